<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form12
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form12))
        Me.btnOkay = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblDomeDriver = New System.Windows.Forms.Label()
        Me.lblMountDriver = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblDriverName = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblMountVer = New System.Windows.Forms.Label()
        Me.lbldomeVer = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblFirmware = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rtbIAC = New System.Windows.Forms.RichTextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblCloud = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblDarkness = New System.Windows.Forms.Label()
        Me.lblRain = New System.Windows.Forms.Label()
        Me.lblDew = New System.Windows.Forms.Label()
        Me.lblHumid = New System.Windows.Forms.Label()
        Me.lblWind = New System.Windows.Forms.Label()
        Me.LblAmbient = New System.Windows.Forms.Label()
        Me.lblSkyTemp = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOkay
        '
        Me.btnOkay.Location = New System.Drawing.Point(189, 208)
        Me.btnOkay.Name = "btnOkay"
        Me.btnOkay.Size = New System.Drawing.Size(75, 23)
        Me.btnOkay.TabIndex = 0
        Me.btnOkay.Text = "OK"
        Me.btnOkay.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "SkyRoof Version: "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 56)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "ASCOM Dome Driver:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(112, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "ASCOM Mount Driver:"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Location = New System.Drawing.Point(122, 24)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(47, 13)
        Me.lblVersion.TabIndex = 6
        Me.lblVersion.Text = "No Data"
        '
        'lblDomeDriver
        '
        Me.lblDomeDriver.Location = New System.Drawing.Point(122, 56)
        Me.lblDomeDriver.Name = "lblDomeDriver"
        Me.lblDomeDriver.Size = New System.Drawing.Size(80, 13)
        Me.lblDomeDriver.TabIndex = 7
        Me.lblDomeDriver.Text = "No Data"
        '
        'lblMountDriver
        '
        Me.lblMountDriver.AutoSize = True
        Me.lblMountDriver.Location = New System.Drawing.Point(122, 104)
        Me.lblMountDriver.Name = "lblMountDriver"
        Me.lblMountDriver.Size = New System.Drawing.Size(47, 13)
        Me.lblMountDriver.TabIndex = 8
        Me.lblMountDriver.Text = "No Data"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblDriverName)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lblMountVer)
        Me.GroupBox1.Controls.Add(Me.lbldomeVer)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.lblFirmware)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lblMountDriver)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblDomeDriver)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblVersion)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(210, 161)
        Me.GroupBox1.TabIndex = 9
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Version Info"
        '
        'lblDriverName
        '
        Me.lblDriverName.AutoSize = True
        Me.lblDriverName.Location = New System.Drawing.Point(122, 88)
        Me.lblDriverName.Name = "lblDriverName"
        Me.lblDriverName.Size = New System.Drawing.Size(47, 13)
        Me.lblDriverName.TabIndex = 48
        Me.lblDriverName.Text = "No Data"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(11, 88)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.TabIndex = 48
        Me.Label5.Text = "Dome Driver Name:"
        '
        'lblMountVer
        '
        Me.lblMountVer.AutoSize = True
        Me.lblMountVer.Location = New System.Drawing.Point(122, 120)
        Me.lblMountVer.Name = "lblMountVer"
        Me.lblMountVer.Size = New System.Drawing.Size(47, 13)
        Me.lblMountVer.TabIndex = 15
        Me.lblMountVer.Text = "No Data"
        '
        'lbldomeVer
        '
        Me.lbldomeVer.AutoSize = True
        Me.lbldomeVer.Location = New System.Drawing.Point(122, 72)
        Me.lbldomeVer.Name = "lbldomeVer"
        Me.lbldomeVer.Size = New System.Drawing.Size(47, 13)
        Me.lbldomeVer.TabIndex = 13
        Me.lbldomeVer.Text = "No Data"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(11, 120)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(109, 13)
        Me.Label17.TabIndex = 14
        Me.Label17.Text = "Mount Driver Version:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(11, 72)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(107, 13)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "Dome Driver Version:"
        '
        'lblFirmware
        '
        Me.lblFirmware.AutoSize = True
        Me.lblFirmware.Location = New System.Drawing.Point(122, 40)
        Me.lblFirmware.Name = "lblFirmware"
        Me.lblFirmware.Size = New System.Drawing.Size(47, 13)
        Me.lblFirmware.TabIndex = 11
        Me.lblFirmware.Text = "No Data"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(11, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(93, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Firmware Version: "
        '
        'rtbIAC
        '
        Me.rtbIAC.BackColor = System.Drawing.SystemColors.Control
        Me.rtbIAC.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtbIAC.Location = New System.Drawing.Point(144, 181)
        Me.rtbIAC.Name = "rtbIAC"
        Me.rtbIAC.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.rtbIAC.Size = New System.Drawing.Size(170, 16)
        Me.rtbIAC.TabIndex = 10
        Me.rtbIAC.Text = "© 2019 Northwind Skyworks, Inc."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblCloud)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.lblDarkness)
        Me.GroupBox2.Controls.Add(Me.lblRain)
        Me.GroupBox2.Controls.Add(Me.lblDew)
        Me.GroupBox2.Controls.Add(Me.lblHumid)
        Me.GroupBox2.Controls.Add(Me.lblWind)
        Me.GroupBox2.Controls.Add(Me.LblAmbient)
        Me.GroupBox2.Controls.Add(Me.lblSkyTemp)
        Me.GroupBox2.Controls.Add(Me.lblTime)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(237, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(210, 161)
        Me.GroupBox2.TabIndex = 11
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Weather File Data"
        '
        'lblCloud
        '
        Me.lblCloud.AutoSize = True
        Me.lblCloud.Location = New System.Drawing.Point(73, 79)
        Me.lblCloud.Name = "lblCloud"
        Me.lblCloud.Size = New System.Drawing.Size(47, 13)
        Me.lblCloud.TabIndex = 25
        Me.lblCloud.Text = "No Data"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(11, 79)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 13)
        Me.Label14.TabIndex = 24
        Me.Label14.Text = "Cloud:"
        '
        'lblDarkness
        '
        Me.lblDarkness.AutoSize = True
        Me.lblDarkness.Location = New System.Drawing.Point(73, 134)
        Me.lblDarkness.Name = "lblDarkness"
        Me.lblDarkness.Size = New System.Drawing.Size(47, 13)
        Me.lblDarkness.TabIndex = 21
        Me.lblDarkness.Text = "No Data"
        '
        'lblRain
        '
        Me.lblRain.AutoSize = True
        Me.lblRain.Location = New System.Drawing.Point(73, 120)
        Me.lblRain.Name = "lblRain"
        Me.lblRain.Size = New System.Drawing.Size(47, 13)
        Me.lblRain.TabIndex = 20
        Me.lblRain.Text = "No Data"
        '
        'lblDew
        '
        Me.lblDew.AutoSize = True
        Me.lblDew.Location = New System.Drawing.Point(73, 106)
        Me.lblDew.Name = "lblDew"
        Me.lblDew.Size = New System.Drawing.Size(47, 13)
        Me.lblDew.TabIndex = 19
        Me.lblDew.Text = "No Data"
        '
        'lblHumid
        '
        Me.lblHumid.AutoSize = True
        Me.lblHumid.Location = New System.Drawing.Point(73, 92)
        Me.lblHumid.Name = "lblHumid"
        Me.lblHumid.Size = New System.Drawing.Size(47, 13)
        Me.lblHumid.TabIndex = 18
        Me.lblHumid.Text = "No Data"
        '
        'lblWind
        '
        Me.lblWind.AutoSize = True
        Me.lblWind.Location = New System.Drawing.Point(73, 66)
        Me.lblWind.Name = "lblWind"
        Me.lblWind.Size = New System.Drawing.Size(47, 13)
        Me.lblWind.TabIndex = 17
        Me.lblWind.Text = "No Data"
        '
        'LblAmbient
        '
        Me.LblAmbient.AutoSize = True
        Me.LblAmbient.Location = New System.Drawing.Point(73, 52)
        Me.LblAmbient.Name = "LblAmbient"
        Me.LblAmbient.Size = New System.Drawing.Size(47, 13)
        Me.LblAmbient.TabIndex = 16
        Me.LblAmbient.Text = "No Data"
        '
        'lblSkyTemp
        '
        Me.lblSkyTemp.AutoSize = True
        Me.lblSkyTemp.Location = New System.Drawing.Point(73, 38)
        Me.lblSkyTemp.Name = "lblSkyTemp"
        Me.lblSkyTemp.Size = New System.Drawing.Size(47, 13)
        Me.lblSkyTemp.TabIndex = 15
        Me.lblSkyTemp.Text = "No Data"
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Location = New System.Drawing.Point(73, 24)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(47, 13)
        Me.lblTime.TabIndex = 14
        Me.lblTime.Text = "No Data"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(11, 134)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Darkness:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(11, 120)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(32, 13)
        Me.Label12.TabIndex = 12
        Me.Label12.Text = "Rain:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(11, 106)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 13)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Dew Point:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 92)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Humidity:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "Wind:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(11, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Ambient:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Sky Temp:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Time:"
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(409, 187)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(38, 44)
        Me.Panel4.TabIndex = 47
        '
        'Form12
        '
        Me.AcceptButton = Me.btnOkay
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(459, 245)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.rtbIAC)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnOkay)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "Form12"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SkyRoof"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOkay As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents lblDomeDriver As System.Windows.Forms.Label
    Friend WithEvents lblMountDriver As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblFirmware As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents rtbIAC As System.Windows.Forms.RichTextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblDarkness As System.Windows.Forms.Label
    Friend WithEvents lblRain As System.Windows.Forms.Label
    Friend WithEvents lblDew As System.Windows.Forms.Label
    Friend WithEvents lblHumid As System.Windows.Forms.Label
    Friend WithEvents lblWind As System.Windows.Forms.Label
    Friend WithEvents LblAmbient As System.Windows.Forms.Label
    Friend WithEvents lblSkyTemp As System.Windows.Forms.Label
    Friend WithEvents lblTime As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblCloud As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblMountVer As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lbldomeVer As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblDriverName As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
