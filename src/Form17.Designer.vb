<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form17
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form17))
        Me.btnOK = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblSunrise = New System.Windows.Forms.Label()
        Me.lblSunset = New System.Windows.Forms.Label()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnFetch = New System.Windows.Forms.Button()
        Me.ckbxDst = New System.Windows.Forms.CheckBox()
        Me.tboxLong = New System.Windows.Forms.TextBox()
        Me.tboxLat = New System.Windows.Forms.TextBox()
        Me.NmUpDnSunsetOffset = New System.Windows.Forms.NumericUpDown()
        Me.NmUpDnSunriseOffset = New System.Windows.Forms.NumericUpDown()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.NmUpDnSunsetOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NmUpDnSunriseOffset, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(185, 229)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 3
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(38, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(115, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Sunrise- Add/Subtract:"
        Me.ToolTip1.SetToolTip(Me.Label1, "Add or subtract minutes to calibrate sunrise and sunset times if needed")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(38, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(113, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Sunset- Add/Subtract:"
        Me.ToolTip1.SetToolTip(Me.Label2, "Add or subtract minutes to calibrate sunrise and sunset times if needed")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(209, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "minutes"
        Me.ToolTip1.SetToolTip(Me.Label3, "Add or subtract minutes to calibrate sunrise and sunset times if needed")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(209, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "minutes"
        Me.ToolTip1.SetToolTip(Me.Label4, "Add or subtract minutes to calibrate sunrise and sunset times if needed")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(268, 62)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Adjusted Sunrise:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(268, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Adjusted Sunset:"
        '
        'lblSunrise
        '
        Me.lblSunrise.AutoSize = True
        Me.lblSunrise.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSunrise.Location = New System.Drawing.Point(358, 62)
        Me.lblSunrise.Name = "lblSunrise"
        Me.lblSunrise.Size = New System.Drawing.Size(27, 13)
        Me.lblSunrise.TabIndex = 10
        Me.lblSunrise.Text = "N/A"
        '
        'lblSunset
        '
        Me.lblSunset.AutoSize = True
        Me.lblSunset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSunset.Location = New System.Drawing.Point(358, 31)
        Me.lblSunset.Name = "lblSunset"
        Me.lblSunset.Size = New System.Drawing.Size(27, 13)
        Me.lblSunset.TabIndex = 11
        Me.lblSunset.Text = "N/A"
        '
        'lbl5
        '
        Me.lbl5.AutoSize = True
        Me.lbl5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.Location = New System.Drawing.Point(38, 62)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(48, 13)
        Me.lbl5.TabIndex = 16
        Me.lbl5.Text = "Latitude:"
        Me.ToolTip1.SetToolTip(Me.lbl5, "Enter coordinates in decimal format. Locations West of the meridian or South of " & _
        "the equator " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "should have a negative value ")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(38, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Longitude:"
        Me.ToolTip1.SetToolTip(Me.Label8, "Enter coordinates in decimal format. Locations West of the meridian or South of " & _
        "the equator " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "should have a negative value ")
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnFetch)
        Me.GroupBox1.Controls.Add(Me.ckbxDst)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.lbl5)
        Me.GroupBox1.Controls.Add(Me.tboxLong)
        Me.GroupBox1.Controls.Add(Me.tboxLat)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(9, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(428, 100)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Enter Geographic Coordinates"
        '
        'btnFetch
        '
        Me.btnFetch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFetch.Location = New System.Drawing.Point(324, 45)
        Me.btnFetch.Name = "btnFetch"
        Me.btnFetch.Size = New System.Drawing.Size(75, 23)
        Me.btnFetch.TabIndex = 18
        Me.btnFetch.Text = "Fetch"
        Me.ToolTip1.SetToolTip(Me.btnFetch, resources.GetString("btnFetch.ToolTip"))
        Me.btnFetch.UseVisualStyleBackColor = True
        '
        'ckbxDst
        '
        Me.ckbxDst.AutoSize = True
        Me.ckbxDst.Checked = My.MySettings.Default.ckbox_dst
        Me.ckbxDst.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ckbox_dst", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxDst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbxDst.Location = New System.Drawing.Point(224, 49)
        Me.ckbxDst.Name = "ckbxDst"
        Me.ckbxDst.Size = New System.Drawing.Size(76, 17)
        Me.ckbxDst.TabIndex = 17
        Me.ckbxDst.Text = "Use DST?"
        Me.ckbxDst.UseVisualStyleBackColor = True
        '
        'tboxLong
        '
        Me.tboxLong.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "tbox_long", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxLong.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tboxLong.Location = New System.Drawing.Point(107, 34)
        Me.tboxLong.Name = "tboxLong"
        Me.tboxLong.Size = New System.Drawing.Size(100, 20)
        Me.tboxLong.TabIndex = 13
        Me.tboxLong.Text = My.MySettings.Default.tbox_long
        Me.ToolTip1.SetToolTip(Me.tboxLong, "Enter coordinates in decimal format. Locations West of the meridian or South of " & _
        "the equator " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "should have a negative value ")
        '
        'tboxLat
        '
        Me.tboxLat.DataBindings.Add(New System.Windows.Forms.Binding("Text", My.MySettings.Default, "tboxLat", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.tboxLat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tboxLat.Location = New System.Drawing.Point(107, 60)
        Me.tboxLat.Name = "tboxLat"
        Me.tboxLat.Size = New System.Drawing.Size(100, 20)
        Me.tboxLat.TabIndex = 14
        Me.tboxLat.Text = My.MySettings.Default.tboxLat
        Me.ToolTip1.SetToolTip(Me.tboxLat, "Enter coordinates in decimal format. Locations West of the meridian or South of " & _
        "the equator " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "should have a negative value ")
        '
        'NmUpDnSunsetOffset
        '
        Me.NmUpDnSunsetOffset.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "sunsetOffset", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NmUpDnSunsetOffset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NmUpDnSunsetOffset.Location = New System.Drawing.Point(158, 29)
        Me.NmUpDnSunsetOffset.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NmUpDnSunsetOffset.Minimum = New Decimal(New Integer() {120, 0, 0, -2147483648})
        Me.NmUpDnSunsetOffset.Name = "NmUpDnSunsetOffset"
        Me.NmUpDnSunsetOffset.Size = New System.Drawing.Size(45, 20)
        Me.NmUpDnSunsetOffset.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.NmUpDnSunsetOffset, "Add or subtract minutes to calibrate sunrise and sunset times if needed")
        Me.NmUpDnSunsetOffset.Value = My.MySettings.Default.sunsetOffset
        '
        'NmUpDnSunriseOffset
        '
        Me.NmUpDnSunriseOffset.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "sunriseOffset", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NmUpDnSunriseOffset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NmUpDnSunriseOffset.Location = New System.Drawing.Point(158, 60)
        Me.NmUpDnSunriseOffset.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NmUpDnSunriseOffset.Minimum = New Decimal(New Integer() {120, 0, 0, -2147483648})
        Me.NmUpDnSunriseOffset.Name = "NmUpDnSunriseOffset"
        Me.NmUpDnSunriseOffset.Size = New System.Drawing.Size(45, 20)
        Me.NmUpDnSunriseOffset.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.NmUpDnSunriseOffset, "Add or subtract minutes to calibrate sunrise and sunset times if needed")
        Me.NmUpDnSunriseOffset.Value = My.MySettings.Default.sunriseOffset
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.NmUpDnSunriseOffset)
        Me.GroupBox2.Controls.Add(Me.lblSunset)
        Me.GroupBox2.Controls.Add(Me.NmUpDnSunsetOffset)
        Me.GroupBox2.Controls.Add(Me.lblSunrise)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(9, 118)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(428, 100)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Calibrate Sunrise/Sunset"
        '
        'Form17
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(444, 267)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form17"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sunset/Sunrise Adjustment"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.NmUpDnSunsetOffset, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NmUpDnSunriseOffset, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NmUpDnSunriseOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents NmUpDnSunsetOffset As System.Windows.Forms.NumericUpDown
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblSunrise As System.Windows.Forms.Label
    Friend WithEvents lblSunset As System.Windows.Forms.Label
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents tboxLat As System.Windows.Forms.TextBox
    Friend WithEvents tboxLong As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ckbxDst As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnFetch As System.Windows.Forms.Button
End Class
