<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form4))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnSave_Exit = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnMore = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.tboxNotListed = New System.Windows.Forms.TextBox()
        Me.ComboBoxCarrier10 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCarrier9 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCarrier8 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCarrier7 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCarrier6 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCarrier5 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCarrier4 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCarrier3 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCarrier2 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxCarrier1 = New System.Windows.Forms.ComboBox()
        Me.tboxCell10 = New System.Windows.Forms.TextBox()
        Me.tboxCell9 = New System.Windows.Forms.TextBox()
        Me.tboxCell8 = New System.Windows.Forms.TextBox()
        Me.tboxCell7 = New System.Windows.Forms.TextBox()
        Me.tboxCell6 = New System.Windows.Forms.TextBox()
        Me.tboxCell5 = New System.Windows.Forms.TextBox()
        Me.tboxCell4 = New System.Windows.Forms.TextBox()
        Me.tboxCell3 = New System.Windows.Forms.TextBox()
        Me.tboxCell2 = New System.Windows.Forms.TextBox()
        Me.tboxCell1 = New System.Windows.Forms.TextBox()
        Me.obs_name = New System.Windows.Forms.TextBox()
        Me.NmUpDanSafeMessage = New System.Windows.Forms.NumericUpDown()
        Me.ckbxRoofMessage = New System.Windows.Forms.CheckBox()
        Me.ckbkxAllClearMessage = New System.Windows.Forms.CheckBox()
        Me.ckbxWeatherMessage = New System.Windows.Forms.CheckBox()
        Me.txtbxemail10 = New System.Windows.Forms.TextBox()
        Me.txtbxemail9 = New System.Windows.Forms.TextBox()
        Me.txtbxemail8 = New System.Windows.Forms.TextBox()
        Me.txtbxemail7 = New System.Windows.Forms.TextBox()
        Me.txtbxemail6 = New System.Windows.Forms.TextBox()
        Me.txtbxemail5 = New System.Windows.Forms.TextBox()
        Me.txtbxemail4 = New System.Windows.Forms.TextBox()
        Me.txtbxemail3 = New System.Windows.Forms.TextBox()
        Me.txtbxemail2 = New System.Windows.Forms.TextBox()
        Me.txtbxemail1 = New System.Windows.Forms.TextBox()
        Me.CheckBoxSendEmail = New System.Windows.Forms.CheckBox()
        Me.CheckboxSendSMS = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSSL = New System.Windows.Forms.CheckBox()
        Me.ComboBoxCarrier = New System.Windows.Forms.ComboBox()
        Me.TextBoxSmtpHost = New System.Windows.Forms.TextBox()
        Me.TextBoxCellPhone = New System.Windows.Forms.TextBox()
        Me.TextBoxSmtpPort = New System.Windows.Forms.TextBox()
        Me.TextBoxPassword = New System.Windows.Forms.TextBox()
        Me.TextBoxEmail = New System.Windows.Forms.TextBox()
        Me.Panel1.SuspendLayout()
        CType(Me.NmUpDanSafeMessage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 72)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Email Address:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Password:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 207)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Cell Phone #:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 236)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Cell Carrier:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "SMTP Host:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 165)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "SMTP Port:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(264, 72)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 14)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "i.e. john@yahoo.com"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(141, 165)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 14)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Usually 25 or 587"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(264, 133)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(129, 14)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "i.e. smtp.mail.yahoo.com"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(177, 207)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(112, 14)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "No dashes or spaces"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(19, 390)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "Test"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(418, 77)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 13)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "cc Email 1:"
        Me.ToolTip1.SetToolTip(Me.Label13, "Send email alert to additional mailboxes.")
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(418, 105)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "cc Email 2:"
        Me.ToolTip1.SetToolTip(Me.Label14, "Send email alert to additional mailboxes.")
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(267, 103)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(102, 17)
        Me.CheckBox1.TabIndex = 30
        Me.CheckBox1.Text = "Show Password"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "Show password characters while typing.")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(418, 161)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 33
        Me.Label12.Text = "cc Email 4:"
        Me.ToolTip1.SetToolTip(Me.Label12, "Send email alert to additional mailboxes.")
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(418, 133)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(59, 13)
        Me.Label15.TabIndex = 32
        Me.Label15.Text = "cc Email 3:"
        Me.ToolTip1.SetToolTip(Me.Label15, "Send email alert to additional mailboxes.")
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(418, 217)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(59, 13)
        Me.Label16.TabIndex = 37
        Me.Label16.Text = "cc Email 6:"
        Me.ToolTip1.SetToolTip(Me.Label16, "Send email alert to additional mailboxes.")
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(418, 189)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 13)
        Me.Label17.TabIndex = 36
        Me.Label17.Text = "cc Email 5:"
        Me.ToolTip1.SetToolTip(Me.Label17, "Send email alert to additional mailboxes.")
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(418, 329)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 13)
        Me.Label18.TabIndex = 45
        Me.Label18.Text = "cc Email 10:"
        Me.ToolTip1.SetToolTip(Me.Label18, "Send email alert to additional mailboxes.")
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(418, 301)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(59, 13)
        Me.Label19.TabIndex = 44
        Me.Label19.Text = "cc Email 9:"
        Me.ToolTip1.SetToolTip(Me.Label19, "Send email alert to additional mailboxes.")
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(418, 273)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(59, 13)
        Me.Label20.TabIndex = 41
        Me.Label20.Text = "cc Email 8:"
        Me.ToolTip1.SetToolTip(Me.Label20, "Send email alert to additional mailboxes.")
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(418, 245)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(59, 13)
        Me.Label21.TabIndex = 40
        Me.Label21.Text = "cc Email 7:"
        Me.ToolTip1.SetToolTip(Me.Label21, "Send email alert to additional mailboxes.")
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(267, 302)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(43, 13)
        Me.Label22.TabIndex = 53
        Me.Label22.Text = "minutes"
        Me.ToolTip1.SetToolTip(Me.Label22, "Wait for 'X' minutes of safe weather before sending weather safe message. ")
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(12, 353)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(81, 13)
        Me.Label23.TabIndex = 54
        Me.Label23.Text = "Observatory ID:"
        Me.ToolTip1.SetToolTip(Me.Label23, "Name or title of observatory which will appear in the subject line of the message" & _
        ". (optional)")
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(161, 26)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(185, 14)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Select either or both alert method(s)"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Location = New System.Drawing.Point(0, 59)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1040, 2)
        Me.Panel2.TabIndex = 19
        '
        'btnSave_Exit
        '
        Me.btnSave_Exit.Location = New System.Drawing.Point(172, 390)
        Me.btnSave_Exit.Name = "btnSave_Exit"
        Me.btnSave_Exit.Size = New System.Drawing.Size(75, 23)
        Me.btnSave_Exit.TabIndex = 23
        Me.btnSave_Exit.Text = "Save/Exit"
        Me.btnSave_Exit.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Location = New System.Drawing.Point(0, 264)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(410, 2)
        Me.Panel3.TabIndex = 25
        '
        'btnMore
        '
        Me.btnMore.Location = New System.Drawing.Point(337, 390)
        Me.btnMore.Name = "btnMore"
        Me.btnMore.Size = New System.Drawing.Size(46, 23)
        Me.btnMore.TabIndex = 31
        Me.btnMore.Text = "More>"
        Me.btnMore.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Location = New System.Drawing.Point(407, 61)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(2, 366)
        Me.Panel5.TabIndex = 48
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(667, 78)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(71, 13)
        Me.Label24.TabIndex = 56
        Me.Label24.Text = "Cell Phone #:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(667, 105)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(71, 13)
        Me.Label25.TabIndex = 57
        Me.Label25.Text = "Cell Phone #:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(667, 133)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(71, 13)
        Me.Label26.TabIndex = 58
        Me.Label26.Text = "Cell Phone #:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(667, 161)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(71, 13)
        Me.Label27.TabIndex = 59
        Me.Label27.Text = "Cell Phone #:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(667, 189)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(71, 13)
        Me.Label28.TabIndex = 60
        Me.Label28.Text = "Cell Phone #:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(667, 217)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(71, 13)
        Me.Label29.TabIndex = 61
        Me.Label29.Text = "Cell Phone #:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(667, 245)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(71, 13)
        Me.Label30.TabIndex = 62
        Me.Label30.Text = "Cell Phone #:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(667, 273)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(71, 13)
        Me.Label31.TabIndex = 63
        Me.Label31.Text = "Cell Phone #:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(667, 301)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(71, 13)
        Me.Label32.TabIndex = 64
        Me.Label32.Text = "Cell Phone #:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(667, 329)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(71, 13)
        Me.Label33.TabIndex = 65
        Me.Label33.Text = "Cell Phone #:"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(838, 77)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(60, 13)
        Me.Label34.TabIndex = 76
        Me.Label34.Text = "Cell Carrier:"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(838, 105)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 13)
        Me.Label35.TabIndex = 77
        Me.Label35.Text = "Cell Carrier:"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(838, 133)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(60, 13)
        Me.Label36.TabIndex = 78
        Me.Label36.Text = "Cell Carrier:"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(838, 161)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(60, 13)
        Me.Label37.TabIndex = 79
        Me.Label37.Text = "Cell Carrier:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(838, 189)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(60, 13)
        Me.Label38.TabIndex = 80
        Me.Label38.Text = "Cell Carrier:"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(838, 217)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(60, 13)
        Me.Label39.TabIndex = 81
        Me.Label39.Text = "Cell Carrier:"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(838, 245)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(60, 13)
        Me.Label40.TabIndex = 82
        Me.Label40.Text = "Cell Carrier:"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(838, 273)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(60, 13)
        Me.Label41.TabIndex = 83
        Me.Label41.Text = "Cell Carrier:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(838, 301)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(60, 13)
        Me.Label42.TabIndex = 84
        Me.Label42.Text = "Cell Carrier:"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(838, 329)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(60, 13)
        Me.Label43.TabIndex = 85
        Me.Label43.Text = "Cell Carrier:"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Location = New System.Drawing.Point(0, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(405, 2)
        Me.Panel4.TabIndex = 19
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.Panel4)
        Me.Panel1.Location = New System.Drawing.Point(0, 191)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(408, 2)
        Me.Panel1.TabIndex = 18
        '
        'tboxNotListed
        '
        Me.tboxNotListed.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "unlistedCarrier", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxNotListed.Location = New System.Drawing.Point(256, 233)
        Me.tboxNotListed.Name = "tboxNotListed"
        Me.tboxNotListed.Size = New System.Drawing.Size(137, 20)
        Me.tboxNotListed.TabIndex = 96
        Me.tboxNotListed.Text = My.MySettings.Default.unlistedCarrier
        Me.ToolTip1.SetToolTip(Me.tboxNotListed, "Enter carrier SMS email address extension here. i.e. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "txt.att.net")
        Me.tboxNotListed.Visible = False
        '
        'ComboBoxCarrier10
        '
        Me.ComboBoxCarrier10.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "CarrierName10", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBoxCarrier10.FormattingEnabled = True
        Me.ComboBoxCarrier10.Items.AddRange(New Object() {"AT&T", "Bell Canada", "Boost Mobile", "Cricket", "C-Spire", "MetroPCS", "Nextel", "Rogers", "Sprint", "T-Mobile", "Telekom", "Telus", "Tracfone", "U.S. Cellular", "Verizon", "Virgin", "Vodafone", "Xfinity Mobile"})
        Me.ComboBoxCarrier10.Location = New System.Drawing.Point(904, 326)
        Me.ComboBoxCarrier10.Name = "ComboBoxCarrier10"
        Me.ComboBoxCarrier10.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCarrier10.TabIndex = 95
        Me.ComboBoxCarrier10.Text = My.MySettings.Default.CarrierName10
        Me.ToolTip1.SetToolTip(Me.ComboBoxCarrier10, "Select your cell phone carrier from the drop down list. If your carrier is not lis" & _
        "ted, contact support@vendor.example.")
        '
        'ComboBoxCarrier9
        '
        Me.ComboBoxCarrier9.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "CarrierName9", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBoxCarrier9.FormattingEnabled = True
        Me.ComboBoxCarrier9.Items.AddRange(New Object() {"AT&T", "Bell Canada", "Boost Mobile", "Cricket", "C-Spire", "MetroPCS", "Nextel", "Rogers", "Sprint", "T-Mobile", "Telekom", "Telus", "Tracfone", "U.S. Cellular", "Verizon", "Virgin", "Vodafone", "Xfinity Mobile"})
        Me.ComboBoxCarrier9.Location = New System.Drawing.Point(904, 298)
        Me.ComboBoxCarrier9.Name = "ComboBoxCarrier9"
        Me.ComboBoxCarrier9.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCarrier9.TabIndex = 94
        Me.ComboBoxCarrier9.Text = My.MySettings.Default.CarrierName9
        Me.ToolTip1.SetToolTip(Me.ComboBoxCarrier9, "Select your cell phone carrier from the drop down list. If your carrier is not lis" & _
        "ted, contact support@vendor.example.")
        '
        'ComboBoxCarrier8
        '
        Me.ComboBoxCarrier8.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "CarrierName8", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBoxCarrier8.FormattingEnabled = True
        Me.ComboBoxCarrier8.Items.AddRange(New Object() {"AT&T", "Bell Canada", "Boost Mobile", "Cricket", "C-Spire", "MetroPCS", "Nextel", "Rogers", "Sprint", "T-Mobile", "Telekom", "Telus", "Tracfone", "U.S. Cellular", "Verizon", "Virgin", "Vodafone", "Xfinity Mobile"})
        Me.ComboBoxCarrier8.Location = New System.Drawing.Point(904, 270)
        Me.ComboBoxCarrier8.Name = "ComboBoxCarrier8"
        Me.ComboBoxCarrier8.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCarrier8.TabIndex = 93
        Me.ComboBoxCarrier8.Text = My.MySettings.Default.CarrierName8
        Me.ToolTip1.SetToolTip(Me.ComboBoxCarrier8, "Select your cell phone carrier from the drop down list. If your carrier is not lis" & _
        "ted, contact support@vendor.example.")
        '
        'ComboBoxCarrier7
        '
        Me.ComboBoxCarrier7.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "CarrierName7", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBoxCarrier7.FormattingEnabled = True
        Me.ComboBoxCarrier7.Items.AddRange(New Object() {"AT&T", "Bell Canada", "Boost Mobile", "Cricket", "C-Spire", "MetroPCS", "Nextel", "Rogers", "Sprint", "T-Mobile", "Telekom", "Telus", "Tracfone", "U.S. Cellular", "Verizon", "Virgin", "Vodafone", "Xfinity Mobile"})
        Me.ComboBoxCarrier7.Location = New System.Drawing.Point(906, 243)
        Me.ComboBoxCarrier7.Name = "ComboBoxCarrier7"
        Me.ComboBoxCarrier7.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCarrier7.TabIndex = 92
        Me.ComboBoxCarrier7.Text = My.MySettings.Default.CarrierName7
        Me.ToolTip1.SetToolTip(Me.ComboBoxCarrier7, "Select your cell phone carrier from the drop down list. If your carrier is not lis" & _
        "ted, contact support@vendor.example.")
        '
        'ComboBoxCarrier6
        '
        Me.ComboBoxCarrier6.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "CarrierName6", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBoxCarrier6.FormattingEnabled = True
        Me.ComboBoxCarrier6.Items.AddRange(New Object() {"AT&T", "Bell Canada", "Boost Mobile", "Cricket", "C-Spire", "MetroPCS", "Nextel", "Rogers", "Sprint", "T-Mobile", "Telekom", "Telus", "Tracfone", "U.S. Cellular", "Verizon", "Virgin", "Vodafone", "Xfinity Mobile"})
        Me.ComboBoxCarrier6.Location = New System.Drawing.Point(904, 214)
        Me.ComboBoxCarrier6.Name = "ComboBoxCarrier6"
        Me.ComboBoxCarrier6.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCarrier6.TabIndex = 91
        Me.ComboBoxCarrier6.Text = My.MySettings.Default.CarrierName6
        Me.ToolTip1.SetToolTip(Me.ComboBoxCarrier6, "Select your cell phone carrier from the drop down list. If your carrier is not lis" & _
        "ted, contact support@vendor.example.")
        '
        'ComboBoxCarrier5
        '
        Me.ComboBoxCarrier5.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "CarrierName5", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBoxCarrier5.FormattingEnabled = True
        Me.ComboBoxCarrier5.Items.AddRange(New Object() {"AT&T", "Bell Canada", "Boost Mobile", "Cricket", "C-Spire", "MetroPCS", "Nextel", "Rogers", "Sprint", "T-Mobile", "Telekom", "Telus", "Tracfone", "U.S. Cellular", "Verizon", "Virgin", "Vodafone", "Xfinity Mobile"})
        Me.ComboBoxCarrier5.Location = New System.Drawing.Point(904, 186)
        Me.ComboBoxCarrier5.Name = "ComboBoxCarrier5"
        Me.ComboBoxCarrier5.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCarrier5.TabIndex = 90
        Me.ComboBoxCarrier5.Text = My.MySettings.Default.CarrierName5
        Me.ToolTip1.SetToolTip(Me.ComboBoxCarrier5, "Select your cell phone carrier from the drop down list. If your carrier is not lis" & _
        "ted, contact support@vendor.example.")
        '
        'ComboBoxCarrier4
        '
        Me.ComboBoxCarrier4.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "CarrierName4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBoxCarrier4.FormattingEnabled = True
        Me.ComboBoxCarrier4.Items.AddRange(New Object() {"AT&T", "Bell Canada", "Boost Mobile", "Cricket", "C-Spire", "MetroPCS", "Nextel", "Rogers", "Sprint", "T-Mobile", "Telekom", "Telus", "Tracfone", "U.S. Cellular", "Verizon", "Virgin", "Vodafone", "Xfinity Mobile"})
        Me.ComboBoxCarrier4.Location = New System.Drawing.Point(904, 158)
        Me.ComboBoxCarrier4.Name = "ComboBoxCarrier4"
        Me.ComboBoxCarrier4.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCarrier4.TabIndex = 89
        Me.ComboBoxCarrier4.Text = My.MySettings.Default.CarrierName4
        Me.ToolTip1.SetToolTip(Me.ComboBoxCarrier4, "Select your cell phone carrier from the drop down list. If your carrier is not lis" & _
        "ted, contact support@vendor.example.")
        '
        'ComboBoxCarrier3
        '
        Me.ComboBoxCarrier3.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "CarrierName3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBoxCarrier3.FormattingEnabled = True
        Me.ComboBoxCarrier3.Items.AddRange(New Object() {"AT&T", "Bell Canada", "Boost Mobile", "Cricket", "C-Spire", "MetroPCS", "Nextel", "Rogers", "Sprint", "T-Mobile", "Telekom", "Telus", "Tracfone", "U.S. Cellular", "Verizon", "Virgin", "Vodafone", "Xfinity Mobile"})
        Me.ComboBoxCarrier3.Location = New System.Drawing.Point(904, 130)
        Me.ComboBoxCarrier3.Name = "ComboBoxCarrier3"
        Me.ComboBoxCarrier3.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCarrier3.TabIndex = 88
        Me.ComboBoxCarrier3.Text = My.MySettings.Default.CarrierName3
        Me.ToolTip1.SetToolTip(Me.ComboBoxCarrier3, "Select your cell phone carrier from the drop down list. If your carrier is not lis" & _
        "ted, contact support@vendor.example.")
        '
        'ComboBoxCarrier2
        '
        Me.ComboBoxCarrier2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "CarrierName2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBoxCarrier2.FormattingEnabled = True
        Me.ComboBoxCarrier2.Items.AddRange(New Object() {"AT&T", "Bell Canada", "Boost Mobile", "Cricket", "C-Spire", "MetroPCS", "Nextel", "Rogers", "Sprint", "T-Mobile", "Telekom", "Telus", "Tracfone", "U.S. Cellular", "Verizon", "Virgin", "Vodafone", "Xfinity Mobile"})
        Me.ComboBoxCarrier2.Location = New System.Drawing.Point(904, 102)
        Me.ComboBoxCarrier2.Name = "ComboBoxCarrier2"
        Me.ComboBoxCarrier2.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCarrier2.TabIndex = 87
        Me.ComboBoxCarrier2.Text = My.MySettings.Default.CarrierName2
        Me.ToolTip1.SetToolTip(Me.ComboBoxCarrier2, "Select your cell phone carrier from the drop down list. If your carrier is not lis" & _
        "ted, contact support@vendor.example.")
        '
        'ComboBoxCarrier1
        '
        Me.ComboBoxCarrier1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "CarrierName1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBoxCarrier1.FormattingEnabled = True
        Me.ComboBoxCarrier1.Items.AddRange(New Object() {"AT&T", "Bell Canada", "Boost Mobile", "Cricket", "C-Spire", "MetroPCS", "Nextel", "Rogers", "Sprint", "T-Mobile", "Telekom", "Telus", "Tracfone", "U.S. Cellular", "Verizon", "Virgin", "Vodafone", "Xfinity Mobile"})
        Me.ComboBoxCarrier1.Location = New System.Drawing.Point(904, 75)
        Me.ComboBoxCarrier1.Name = "ComboBoxCarrier1"
        Me.ComboBoxCarrier1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCarrier1.TabIndex = 86
        Me.ComboBoxCarrier1.Text = My.MySettings.Default.CarrierName1
        Me.ToolTip1.SetToolTip(Me.ComboBoxCarrier1, "Select your cell phone carrier from the drop down list. If your carrier is not lis" & _
        "ted, contact support@vendor.example.")
        '
        'tboxCell10
        '
        Me.tboxCell10.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cellnumber10", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxCell10.Location = New System.Drawing.Point(744, 326)
        Me.tboxCell10.Name = "tboxCell10"
        Me.tboxCell10.Size = New System.Drawing.Size(77, 20)
        Me.tboxCell10.TabIndex = 75
        Me.tboxCell10.Text = My.MySettings.Default.cellnumber10
        Me.ToolTip1.SetToolTip(Me.tboxCell10, "Enter your 10 digit cell phone number here without any spaces or dashes.")
        '
        'tboxCell9
        '
        Me.tboxCell9.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cellnumber9", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxCell9.Location = New System.Drawing.Point(744, 298)
        Me.tboxCell9.Name = "tboxCell9"
        Me.tboxCell9.Size = New System.Drawing.Size(77, 20)
        Me.tboxCell9.TabIndex = 74
        Me.tboxCell9.Text = My.MySettings.Default.cellnumber9
        Me.ToolTip1.SetToolTip(Me.tboxCell9, "Enter your 10 digit cell phone number here without any spaces or dashes.")
        '
        'tboxCell8
        '
        Me.tboxCell8.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cellnumber8", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxCell8.Location = New System.Drawing.Point(744, 270)
        Me.tboxCell8.Name = "tboxCell8"
        Me.tboxCell8.Size = New System.Drawing.Size(77, 20)
        Me.tboxCell8.TabIndex = 73
        Me.tboxCell8.Text = My.MySettings.Default.cellnumber8
        Me.ToolTip1.SetToolTip(Me.tboxCell8, "Enter your 10 digit cell phone number here without any spaces or dashes.")
        '
        'tboxCell7
        '
        Me.tboxCell7.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cellnumber7", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxCell7.Location = New System.Drawing.Point(744, 242)
        Me.tboxCell7.Name = "tboxCell7"
        Me.tboxCell7.Size = New System.Drawing.Size(77, 20)
        Me.tboxCell7.TabIndex = 72
        Me.tboxCell7.Text = My.MySettings.Default.cellnumber7
        Me.ToolTip1.SetToolTip(Me.tboxCell7, "Enter your 10 digit cell phone number here without any spaces or dashes.")
        '
        'tboxCell6
        '
        Me.tboxCell6.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cellnumber6", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxCell6.Location = New System.Drawing.Point(744, 214)
        Me.tboxCell6.Name = "tboxCell6"
        Me.tboxCell6.Size = New System.Drawing.Size(77, 20)
        Me.tboxCell6.TabIndex = 71
        Me.tboxCell6.Text = My.MySettings.Default.cellnumber6
        Me.ToolTip1.SetToolTip(Me.tboxCell6, "Enter your 10 digit cell phone number here without any spaces or dashes.")
        '
        'tboxCell5
        '
        Me.tboxCell5.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cellnumber5", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxCell5.Location = New System.Drawing.Point(744, 186)
        Me.tboxCell5.Name = "tboxCell5"
        Me.tboxCell5.Size = New System.Drawing.Size(77, 20)
        Me.tboxCell5.TabIndex = 70
        Me.tboxCell5.Text = My.MySettings.Default.cellnumber5
        Me.ToolTip1.SetToolTip(Me.tboxCell5, "Enter your 10 digit cell phone number here without any spaces or dashes.")
        '
        'tboxCell4
        '
        Me.tboxCell4.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cellnumber4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxCell4.Location = New System.Drawing.Point(744, 158)
        Me.tboxCell4.Name = "tboxCell4"
        Me.tboxCell4.Size = New System.Drawing.Size(77, 20)
        Me.tboxCell4.TabIndex = 69
        Me.tboxCell4.Text = My.MySettings.Default.cellnumber4
        Me.ToolTip1.SetToolTip(Me.tboxCell4, "Enter your 10 digit cell phone number here without any spaces or dashes.")
        '
        'tboxCell3
        '
        Me.tboxCell3.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cellnumber3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxCell3.Location = New System.Drawing.Point(744, 130)
        Me.tboxCell3.Name = "tboxCell3"
        Me.tboxCell3.Size = New System.Drawing.Size(77, 20)
        Me.tboxCell3.TabIndex = 68
        Me.tboxCell3.Text = My.MySettings.Default.cellnumber3
        Me.ToolTip1.SetToolTip(Me.tboxCell3, "Enter your 10 digit cell phone number here without any spaces or dashes.")
        '
        'tboxCell2
        '
        Me.tboxCell2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cellnumber2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxCell2.Location = New System.Drawing.Point(744, 102)
        Me.tboxCell2.Name = "tboxCell2"
        Me.tboxCell2.Size = New System.Drawing.Size(77, 20)
        Me.tboxCell2.TabIndex = 67
        Me.tboxCell2.Text = My.MySettings.Default.cellnumber2
        Me.ToolTip1.SetToolTip(Me.tboxCell2, "Enter your 10 digit cell phone number here without any spaces or dashes.")
        '
        'tboxCell1
        '
        Me.tboxCell1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cellnumber1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxCell1.Location = New System.Drawing.Point(744, 75)
        Me.tboxCell1.Name = "tboxCell1"
        Me.tboxCell1.Size = New System.Drawing.Size(77, 20)
        Me.tboxCell1.TabIndex = 66
        Me.tboxCell1.Text = My.MySettings.Default.cellnumber1
        Me.ToolTip1.SetToolTip(Me.tboxCell1, "Enter your 10 digit cell phone number here without any spaces or dashes.")
        '
        'obs_name
        '
        Me.obs_name.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "obsname", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.obs_name.Location = New System.Drawing.Point(94, 350)
        Me.obs_name.Name = "obs_name"
        Me.obs_name.Size = New System.Drawing.Size(164, 20)
        Me.obs_name.TabIndex = 55
        Me.obs_name.Text = My.MySettings.Default.obsname
        Me.ToolTip1.SetToolTip(Me.obs_name, "Name or title of observatory which will appear in the subject line of the message" & _
        ". (optional)")
        '
        'NmUpDanSafeMessage
        '
        Me.NmUpDanSafeMessage.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "safeDelay", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NmUpDanSafeMessage.Location = New System.Drawing.Point(213, 300)
        Me.NmUpDanSafeMessage.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.NmUpDanSafeMessage.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NmUpDanSafeMessage.Name = "NmUpDanSafeMessage"
        Me.NmUpDanSafeMessage.Size = New System.Drawing.Size(51, 20)
        Me.NmUpDanSafeMessage.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.NmUpDanSafeMessage, "Wait for 'X' minutes of safe weather before sending weather safe message. ")
        Me.NmUpDanSafeMessage.Value = My.MySettings.Default.safeDelay
        '
        'ckbxRoofMessage
        '
        Me.ckbxRoofMessage.AutoSize = True
        Me.ckbxRoofMessage.Checked = My.MySettings.Default.roofmsg
        Me.ckbxRoofMessage.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "roofmsg", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxRoofMessage.Location = New System.Drawing.Point(15, 324)
        Me.ckbxRoofMessage.Name = "ckbxRoofMessage"
        Me.ckbxRoofMessage.Size = New System.Drawing.Size(156, 17)
        Me.ckbxRoofMessage.TabIndex = 51
        Me.ckbxRoofMessage.Text = "Send Roof Action Message"
        Me.ToolTip1.SetToolTip(Me.ckbxRoofMessage, "Send a message when the roof is opened or closed")
        Me.ckbxRoofMessage.UseVisualStyleBackColor = True
        '
        'ckbkxAllClearMessage
        '
        Me.ckbkxAllClearMessage.AutoSize = True
        Me.ckbkxAllClearMessage.Checked = My.MySettings.Default.clearmsg
        Me.ckbkxAllClearMessage.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "clearmsg", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbkxAllClearMessage.Location = New System.Drawing.Point(15, 301)
        Me.ckbkxAllClearMessage.Name = "ckbkxAllClearMessage"
        Me.ckbkxAllClearMessage.Size = New System.Drawing.Size(200, 17)
        Me.ckbkxAllClearMessage.TabIndex = 50
        Me.ckbkxAllClearMessage.Text = "Send Weather ""Safe"" Message after"
        Me.ToolTip1.SetToolTip(Me.ckbkxAllClearMessage, "Wait for 'X' minutes of safe weather before sending weather safe message. ")
        Me.ckbkxAllClearMessage.UseVisualStyleBackColor = True
        '
        'ckbxWeatherMessage
        '
        Me.ckbxWeatherMessage.AutoSize = True
        Me.ckbxWeatherMessage.Checked = My.MySettings.Default.walertmessage
        Me.ckbxWeatherMessage.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "walertmessage", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxWeatherMessage.Location = New System.Drawing.Point(15, 278)
        Me.ckbxWeatherMessage.Name = "ckbxWeatherMessage"
        Me.ckbxWeatherMessage.Size = New System.Drawing.Size(165, 17)
        Me.ckbxWeatherMessage.TabIndex = 49
        Me.ckbxWeatherMessage.Text = "Send Weather Alert Message"
        Me.ToolTip1.SetToolTip(Me.ckbxWeatherMessage, "Send a message when the weather is changing")
        Me.ckbxWeatherMessage.UseVisualStyleBackColor = True
        '
        'txtbxemail10
        '
        Me.txtbxemail10.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ccemail10", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtbxemail10.Location = New System.Drawing.Point(483, 326)
        Me.txtbxemail10.Name = "txtbxemail10"
        Me.txtbxemail10.Size = New System.Drawing.Size(164, 20)
        Me.txtbxemail10.TabIndex = 47
        Me.txtbxemail10.Text = My.MySettings.Default.ccemail10
        Me.ToolTip1.SetToolTip(Me.txtbxemail10, "Send email alert to additional mailboxes.")
        '
        'txtbxemail9
        '
        Me.txtbxemail9.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ccemail9", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtbxemail9.Location = New System.Drawing.Point(483, 298)
        Me.txtbxemail9.Name = "txtbxemail9"
        Me.txtbxemail9.Size = New System.Drawing.Size(164, 20)
        Me.txtbxemail9.TabIndex = 46
        Me.txtbxemail9.Text = My.MySettings.Default.ccemail9
        Me.ToolTip1.SetToolTip(Me.txtbxemail9, "Send email alert to additional mailboxes.")
        '
        'txtbxemail8
        '
        Me.txtbxemail8.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cceamail8", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtbxemail8.Location = New System.Drawing.Point(483, 270)
        Me.txtbxemail8.Name = "txtbxemail8"
        Me.txtbxemail8.Size = New System.Drawing.Size(164, 20)
        Me.txtbxemail8.TabIndex = 43
        Me.txtbxemail8.Text = My.MySettings.Default.cceamail8
        Me.ToolTip1.SetToolTip(Me.txtbxemail8, "Send email alert to additional mailboxes.")
        '
        'txtbxemail7
        '
        Me.txtbxemail7.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ccemail7", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtbxemail7.Location = New System.Drawing.Point(483, 242)
        Me.txtbxemail7.Name = "txtbxemail7"
        Me.txtbxemail7.Size = New System.Drawing.Size(164, 20)
        Me.txtbxemail7.TabIndex = 42
        Me.txtbxemail7.Text = My.MySettings.Default.ccemail7
        Me.ToolTip1.SetToolTip(Me.txtbxemail7, "Send email alert to additional mailboxes.")
        '
        'txtbxemail6
        '
        Me.txtbxemail6.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ccemail6", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtbxemail6.Location = New System.Drawing.Point(483, 214)
        Me.txtbxemail6.Name = "txtbxemail6"
        Me.txtbxemail6.Size = New System.Drawing.Size(164, 20)
        Me.txtbxemail6.TabIndex = 39
        Me.txtbxemail6.Text = My.MySettings.Default.ccemail6
        Me.ToolTip1.SetToolTip(Me.txtbxemail6, "Send email alert to additional mailboxes.")
        '
        'txtbxemail5
        '
        Me.txtbxemail5.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ccemail5", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtbxemail5.Location = New System.Drawing.Point(483, 186)
        Me.txtbxemail5.Name = "txtbxemail5"
        Me.txtbxemail5.Size = New System.Drawing.Size(164, 20)
        Me.txtbxemail5.TabIndex = 38
        Me.txtbxemail5.Text = My.MySettings.Default.ccemail5
        Me.ToolTip1.SetToolTip(Me.txtbxemail5, "Send email alert to additional mailboxes.")
        '
        'txtbxemail4
        '
        Me.txtbxemail4.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ccemail4", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtbxemail4.Location = New System.Drawing.Point(483, 158)
        Me.txtbxemail4.Name = "txtbxemail4"
        Me.txtbxemail4.Size = New System.Drawing.Size(164, 20)
        Me.txtbxemail4.TabIndex = 35
        Me.txtbxemail4.Text = My.MySettings.Default.ccemail4
        Me.ToolTip1.SetToolTip(Me.txtbxemail4, "Send email alert to additional mailboxes.")
        '
        'txtbxemail3
        '
        Me.txtbxemail3.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "ccemail3", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtbxemail3.Location = New System.Drawing.Point(483, 130)
        Me.txtbxemail3.Name = "txtbxemail3"
        Me.txtbxemail3.Size = New System.Drawing.Size(164, 20)
        Me.txtbxemail3.TabIndex = 34
        Me.txtbxemail3.Text = My.MySettings.Default.ccemail3
        Me.ToolTip1.SetToolTip(Me.txtbxemail3, "Send email alert to additional mailboxes.")
        '
        'txtbxemail2
        '
        Me.txtbxemail2.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cc_email2", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtbxemail2.Location = New System.Drawing.Point(483, 102)
        Me.txtbxemail2.Name = "txtbxemail2"
        Me.txtbxemail2.Size = New System.Drawing.Size(164, 20)
        Me.txtbxemail2.TabIndex = 29
        Me.txtbxemail2.Text = My.MySettings.Default.cc_email2
        Me.ToolTip1.SetToolTip(Me.txtbxemail2, "Send email alert to additional mailboxes.")
        '
        'txtbxemail1
        '
        Me.txtbxemail1.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "cc_email1", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.txtbxemail1.Location = New System.Drawing.Point(483, 74)
        Me.txtbxemail1.Name = "txtbxemail1"
        Me.txtbxemail1.Size = New System.Drawing.Size(164, 20)
        Me.txtbxemail1.TabIndex = 28
        Me.txtbxemail1.Text = My.MySettings.Default.cc_email1
        Me.ToolTip1.SetToolTip(Me.txtbxemail1, "Send email alert to additional mailboxes.")
        '
        'CheckBoxSendEmail
        '
        Me.CheckBoxSendEmail.AutoSize = True
        Me.CheckBoxSendEmail.Checked = My.MySettings.Default.ckbxSendEmail
        Me.CheckBoxSendEmail.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ckbxSendEmail", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxSendEmail.Location = New System.Drawing.Point(15, 35)
        Me.CheckBoxSendEmail.Name = "CheckBoxSendEmail"
        Me.CheckBoxSendEmail.Size = New System.Drawing.Size(79, 17)
        Me.CheckBoxSendEmail.TabIndex = 21
        Me.CheckBoxSendEmail.Text = "Send Email"
        Me.CheckBoxSendEmail.UseVisualStyleBackColor = True
        '
        'CheckboxSendSMS
        '
        Me.CheckboxSendSMS.AutoSize = True
        Me.CheckboxSendSMS.Checked = My.MySettings.Default.CkbxSendSMS
        Me.CheckboxSendSMS.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CkbxSendSMS", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckboxSendSMS.Location = New System.Drawing.Point(15, 12)
        Me.CheckboxSendSMS.Name = "CheckboxSendSMS"
        Me.CheckboxSendSMS.Size = New System.Drawing.Size(123, 17)
        Me.CheckboxSendSMS.TabIndex = 20
        Me.CheckboxSendSMS.Text = "Send SMS Message"
        Me.CheckboxSendSMS.UseVisualStyleBackColor = True
        '
        'CheckBoxSSL
        '
        Me.CheckBoxSSL.AutoSize = True
        Me.CheckBoxSSL.Checked = My.MySettings.Default.CkbxSSL
        Me.CheckBoxSSL.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CkbxSSL", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxSSL.Location = New System.Drawing.Point(267, 164)
        Me.CheckBoxSSL.Name = "CheckBoxSSL"
        Me.CheckBoxSSL.Size = New System.Drawing.Size(82, 17)
        Me.CheckBoxSSL.TabIndex = 19
        Me.CheckBoxSSL.Text = "Enable SSL"
        Me.ToolTip1.SetToolTip(Me.CheckBoxSSL, "May be required by email server. If you are not sure, leave this box checked.")
        Me.CheckBoxSSL.UseVisualStyleBackColor = True
        '
        'ComboBoxCarrier
        '
        Me.ComboBoxCarrier.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "CarrierName", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ComboBoxCarrier.FormattingEnabled = True
        Me.ComboBoxCarrier.Items.AddRange(New Object() {"AT&T", "Bell Canada", "Boost Mobile", "Cricket", "C-Spire", "MetroPCS", "Nextel", "Rogers", "Sprint", "T-Mobile", "Telekom", "Telus", "Tracfone", "U.S. Cellular", "Verizon", "Virgin", "Vodafone", "Xfinity Mobile", "Not Listed"})
        Me.ComboBoxCarrier.Location = New System.Drawing.Point(94, 233)
        Me.ComboBoxCarrier.Name = "ComboBoxCarrier"
        Me.ComboBoxCarrier.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxCarrier.TabIndex = 6
        Me.ComboBoxCarrier.Text = My.MySettings.Default.CarrierName
        Me.ToolTip1.SetToolTip(Me.ComboBoxCarrier, "Select your cell phone carrier from the drop down list. If your carrier is not lis" & _
        "ted, " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "select the ""Not Listed"" item and manually enter the informat" & _
        "ion.")
        '
        'TextBoxSmtpHost
        '
        Me.TextBoxSmtpHost.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SMTPHost", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxSmtpHost.Location = New System.Drawing.Point(94, 131)
        Me.TextBoxSmtpHost.Name = "TextBoxSmtpHost"
        Me.TextBoxSmtpHost.Size = New System.Drawing.Size(164, 20)
        Me.TextBoxSmtpHost.TabIndex = 3
        Me.TextBoxSmtpHost.Text = My.MySettings.Default.SMTPHost
        Me.ToolTip1.SetToolTip(Me.TextBoxSmtpHost, "Enter your SMTP outgoing server host name here. If you are unsure of this name, ch" & _
        "eck with your email provider.")
        '
        'TextBoxCellPhone
        '
        Me.TextBoxCellPhone.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "CellNumber", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxCellPhone.Location = New System.Drawing.Point(94, 204)
        Me.TextBoxCellPhone.Name = "TextBoxCellPhone"
        Me.TextBoxCellPhone.Size = New System.Drawing.Size(77, 20)
        Me.TextBoxCellPhone.TabIndex = 5
        Me.TextBoxCellPhone.Text = My.MySettings.Default.CellNumber
        Me.ToolTip1.SetToolTip(Me.TextBoxCellPhone, "Enter your 10 digit cell phone number here without any spaces or dashes.")
        '
        'TextBoxSmtpPort
        '
        Me.TextBoxSmtpPort.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "SmtpPort", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxSmtpPort.Location = New System.Drawing.Point(94, 162)
        Me.TextBoxSmtpPort.Name = "TextBoxSmtpPort"
        Me.TextBoxSmtpPort.Size = New System.Drawing.Size(41, 20)
        Me.TextBoxSmtpPort.TabIndex = 4
        Me.TextBoxSmtpPort.Text = My.MySettings.Default.SmtpPort
        Me.ToolTip1.SetToolTip(Me.TextBoxSmtpPort, "Enter your outgoing mail server port number here. This is usually 25 or 587 but m" & _
        "ay differ depending on your email provider. If you are unsure, check with your e" & _
        "mail provider. ")
        '
        'TextBoxPassword
        '
        Me.TextBoxPassword.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "EmailPassword", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxPassword.Location = New System.Drawing.Point(94, 100)
        Me.TextBoxPassword.Name = "TextBoxPassword"
        Me.TextBoxPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TextBoxPassword.Size = New System.Drawing.Size(164, 20)
        Me.TextBoxPassword.TabIndex = 2
        Me.TextBoxPassword.Text = My.MySettings.Default.EmailPassword
        Me.ToolTip1.SetToolTip(Me.TextBoxPassword, "Enter your email password here.")
        '
        'TextBoxEmail
        '
        Me.TextBoxEmail.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "Email", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.TextBoxEmail.Location = New System.Drawing.Point(94, 69)
        Me.TextBoxEmail.Name = "TextBoxEmail"
        Me.TextBoxEmail.Size = New System.Drawing.Size(164, 20)
        Me.TextBoxEmail.TabIndex = 1
        Me.TextBoxEmail.Text = My.MySettings.Default.Email
        Me.ToolTip1.SetToolTip(Me.TextBoxEmail, "Enter your email address here. This email address must be accessible by this comp" & _
        "uter.")
        '
        'Form4
        '
        Me.AcceptButton = Me.btnSave_Exit
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1039, 428)
        Me.ControlBox = False
        Me.Controls.Add(Me.tboxNotListed)
        Me.Controls.Add(Me.ComboBoxCarrier10)
        Me.Controls.Add(Me.ComboBoxCarrier9)
        Me.Controls.Add(Me.ComboBoxCarrier8)
        Me.Controls.Add(Me.ComboBoxCarrier7)
        Me.Controls.Add(Me.ComboBoxCarrier6)
        Me.Controls.Add(Me.ComboBoxCarrier5)
        Me.Controls.Add(Me.ComboBoxCarrier4)
        Me.Controls.Add(Me.ComboBoxCarrier3)
        Me.Controls.Add(Me.ComboBoxCarrier2)
        Me.Controls.Add(Me.ComboBoxCarrier1)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.tboxCell10)
        Me.Controls.Add(Me.tboxCell9)
        Me.Controls.Add(Me.tboxCell8)
        Me.Controls.Add(Me.tboxCell7)
        Me.Controls.Add(Me.tboxCell6)
        Me.Controls.Add(Me.tboxCell5)
        Me.Controls.Add(Me.tboxCell4)
        Me.Controls.Add(Me.tboxCell3)
        Me.Controls.Add(Me.tboxCell2)
        Me.Controls.Add(Me.tboxCell1)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.obs_name)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.NmUpDanSafeMessage)
        Me.Controls.Add(Me.ckbxRoofMessage)
        Me.Controls.Add(Me.ckbkxAllClearMessage)
        Me.Controls.Add(Me.ckbxWeatherMessage)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.txtbxemail10)
        Me.Controls.Add(Me.txtbxemail9)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtbxemail8)
        Me.Controls.Add(Me.txtbxemail7)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.txtbxemail6)
        Me.Controls.Add(Me.txtbxemail5)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtbxemail4)
        Me.Controls.Add(Me.txtbxemail3)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.btnMore)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.txtbxemail2)
        Me.Controls.Add(Me.txtbxemail1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.btnSave_Exit)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.CheckBoxSendEmail)
        Me.Controls.Add(Me.CheckboxSendSMS)
        Me.Controls.Add(Me.CheckBoxSSL)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ComboBoxCarrier)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBoxSmtpHost)
        Me.Controls.Add(Me.TextBoxCellPhone)
        Me.Controls.Add(Me.TextBoxSmtpPort)
        Me.Controls.Add(Me.TextBoxPassword)
        Me.Controls.Add(Me.TextBoxEmail)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Alert Notifications"
        Me.Panel1.ResumeLayout(False)
        CType(Me.NmUpDanSafeMessage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TextBoxEmail As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxPassword As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSmtpPort As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCellPhone As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSmtpHost As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCarrier As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CheckBoxSSL As System.Windows.Forms.CheckBox
    Friend WithEvents CheckboxSendSMS As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBoxSendEmail As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnSave_Exit As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtbxemail1 As System.Windows.Forms.TextBox
    Friend WithEvents txtbxemail2 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents btnMore As System.Windows.Forms.Button
    Friend WithEvents txtbxemail4 As System.Windows.Forms.TextBox
    Friend WithEvents txtbxemail3 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtbxemail6 As System.Windows.Forms.TextBox
    Friend WithEvents txtbxemail5 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtbxemail10 As System.Windows.Forms.TextBox
    Friend WithEvents txtbxemail9 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtbxemail8 As System.Windows.Forms.TextBox
    Friend WithEvents txtbxemail7 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents ckbxWeatherMessage As System.Windows.Forms.CheckBox
    Friend WithEvents ckbkxAllClearMessage As System.Windows.Forms.CheckBox
    Friend WithEvents ckbxRoofMessage As System.Windows.Forms.CheckBox
    Friend WithEvents NmUpDanSafeMessage As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents obs_name As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents tboxCell1 As System.Windows.Forms.TextBox
    Friend WithEvents tboxCell2 As System.Windows.Forms.TextBox
    Friend WithEvents tboxCell3 As System.Windows.Forms.TextBox
    Friend WithEvents tboxCell4 As System.Windows.Forms.TextBox
    Friend WithEvents tboxCell5 As System.Windows.Forms.TextBox
    Friend WithEvents tboxCell6 As System.Windows.Forms.TextBox
    Friend WithEvents tboxCell7 As System.Windows.Forms.TextBox
    Friend WithEvents tboxCell8 As System.Windows.Forms.TextBox
    Friend WithEvents tboxCell9 As System.Windows.Forms.TextBox
    Friend WithEvents tboxCell10 As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxCarrier1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCarrier2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCarrier3 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCarrier4 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCarrier5 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCarrier6 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCarrier7 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCarrier8 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCarrier9 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxCarrier10 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tboxNotListed As System.Windows.Forms.TextBox
End Class
