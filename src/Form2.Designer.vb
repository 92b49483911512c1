Partial Class Form2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form2))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblconnectScope = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.btnMountConnect = New System.Windows.Forms.Button()
        Me.btnMountChoose = New System.Windows.Forms.Button()
        Me.lblConnect = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnConnectAscom = New System.Windows.Forms.Button()
        Me.btnChooseAscom = New System.Windows.Forms.Button()
        Me.btnOpenPath = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.btnSaveExit = New System.Windows.Forms.Button()
        Me.LblTempScale = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblMph_Kmh = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnParkScope = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.btnSetSchedule = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CloseScriptBtn = New System.Windows.Forms.Button()
        Me.OpenScriptBtn = New System.Windows.Forms.Button()
        Me.btnCalibrate = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.btnDewHeater = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CloseScriptTextbox = New System.Windows.Forms.TextBox()
        Me.OpenScriptTextbox = New System.Windows.Forms.TextBox()
        Me.OpenRoofScriptDialog = New System.Windows.Forms.OpenFileDialog()
        Me.CloseRoofScriptDialog = New System.Windows.Forms.OpenFileDialog()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.btnColor = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.btnSRO = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.TimerSROroof = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRetry = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRfColor = New System.Windows.Forms.Timer(Me.components)
        Me.TimerSMSError = New System.Windows.Forms.Timer(Me.components)
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ckbxSRO = New System.Windows.Forms.CheckBox()
        Me.ckbxGraphic = New System.Windows.Forms.CheckBox()
        Me.CloseRoofScriptCkbx = New System.Windows.Forms.CheckBox()
        Me.OpenScriptCkbx = New System.Windows.Forms.CheckBox()
        Me.CheckBoxDewHeater = New System.Windows.Forms.CheckBox()
        Me.internetckbx = New System.Windows.Forms.CheckBox()
        Me.NumericUpDownBrightness = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxDaylightReOpen = New System.Windows.Forms.CheckBox()
        Me.CheckBoxTooLight = New System.Windows.Forms.CheckBox()
        Me.numUpDnWxokay = New System.Windows.Forms.NumericUpDown()
        Me.ckbxReopen = New System.Windows.Forms.CheckBox()
        Me.failureCkbx = New System.Windows.Forms.CheckBox()
        Me.CheckBoxSMS = New System.Windows.Forms.CheckBox()
        Me.NumUpDnTooColdMinutes = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxTemperature = New System.Windows.Forms.CheckBox()
        Me.NumUpDnTooHumidMinutes = New System.Windows.Forms.NumericUpDown()
        Me.NumUpDnTemperatureThreshold = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxTooHumid = New System.Windows.Forms.CheckBox()
        Me.NumUpDnHumidityThreshold = New System.Windows.Forms.NumericUpDown()
        Me.NumericUpDownWetMinutes = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxTooWet = New System.Windows.Forms.CheckBox()
        Me.WindNumericUpDownThreshold = New System.Windows.Forms.NumericUpDown()
        Me.NumUpDnTooCloudyMinutes = New System.Windows.Forms.NumericUpDown()
        Me.CheckBoxTooCloudy = New System.Windows.Forms.CheckBox()
        Me.NumericUpDn_WindCloseMinutes = New System.Windows.Forms.NumericUpDown()
        Me.CheckboxWind_Close = New System.Windows.Forms.CheckBox()
        Me.CheckBoxAscomParked = New System.Windows.Forms.CheckBox()
        Me.AtParkCheckbox = New System.Windows.Forms.CheckBox()
        Me.ckbxWeatherFile = New System.Windows.Forms.CheckBox()
        Me.AutoConnectMountCheckbox = New System.Windows.Forms.CheckBox()
        Me.AutoConnectCheckbox = New System.Windows.Forms.CheckBox()
        Me.rbtnFarenheit = New System.Windows.Forms.RadioButton()
        Me.rbtnCelsius = New System.Windows.Forms.RadioButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.NumericUpDownBrightness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.numUpDnWxokay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDnTooColdMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDnTooHumidMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDnTemperatureThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDnHumidityThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDownWetMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WindNumericUpDownThreshold, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumUpDnTooCloudyMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDn_WindCloseMinutes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Panel5)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.ckbxWeatherFile)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.AutoConnectMountCheckbox)
        Me.GroupBox1.Controls.Add(Me.AutoConnectCheckbox)
        Me.GroupBox1.Controls.Add(Me.rbtnFarenheit)
        Me.GroupBox1.Controls.Add(Me.rbtnCelsius)
        Me.GroupBox1.Controls.Add(Me.lblconnectScope)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.btnMountConnect)
        Me.GroupBox1.Controls.Add(Me.btnMountChoose)
        Me.GroupBox1.Controls.Add(Me.lblConnect)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.btnConnectAscom)
        Me.GroupBox1.Controls.Add(Me.btnChooseAscom)
        Me.GroupBox1.Controls.Add(Me.btnOpenPath)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(692, 144)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Program Settings"
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Location = New System.Drawing.Point(183, 94)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(2, 48)
        Me.Panel5.TabIndex = 25
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Location = New System.Drawing.Point(456, 94)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(2, 48)
        Me.Panel4.TabIndex = 24
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Location = New System.Drawing.Point(1, 56)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(692, 1)
        Me.Panel3.TabIndex = 23
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Location = New System.Drawing.Point(0, 94)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(692, 1)
        Me.Panel1.TabIndex = 22
        '
        'lblconnectScope
        '
        Me.lblconnectScope.AutoSize = True
        Me.lblconnectScope.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblconnectScope.ForeColor = System.Drawing.Color.Blue
        Me.lblconnectScope.Location = New System.Drawing.Point(217, 68)
        Me.lblconnectScope.Name = "lblconnectScope"
        Me.lblconnectScope.Size = New System.Drawing.Size(78, 14)
        Me.lblconnectScope.TabIndex = 16
        Me.lblconnectScope.Text = "Not Connected"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(9, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(45, 15)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Mount:"
        '
        'btnMountConnect
        '
        Me.btnMountConnect.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMountConnect.Location = New System.Drawing.Point(140, 63)
        Me.btnMountConnect.Name = "btnMountConnect"
        Me.btnMountConnect.Size = New System.Drawing.Size(72, 23)
        Me.btnMountConnect.TabIndex = 14
        Me.btnMountConnect.Text = "Connect"
        Me.ToolTip1.SetToolTip(Me.btnMountConnect, "Connect SkyRoof to ASCOM driver")
        Me.btnMountConnect.UseVisualStyleBackColor = True
        '
        'btnMountChoose
        '
        Me.btnMountChoose.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMountChoose.Location = New System.Drawing.Point(57, 63)
        Me.btnMountChoose.Name = "btnMountChoose"
        Me.btnMountChoose.Size = New System.Drawing.Size(72, 23)
        Me.btnMountChoose.TabIndex = 13
        Me.btnMountChoose.Text = "Choose"
        Me.ToolTip1.SetToolTip(Me.btnMountChoose, "Choose ASCOM mount driver")
        Me.btnMountChoose.UseVisualStyleBackColor = True
        '
        'lblConnect
        '
        Me.lblConnect.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConnect.ForeColor = System.Drawing.Color.Blue
        Me.lblConnect.Location = New System.Drawing.Point(217, 30)
        Me.lblConnect.Name = "lblConnect"
        Me.lblConnect.Size = New System.Drawing.Size(220, 14)
        Me.lblConnect.TabIndex = 12
        Me.lblConnect.Text = "Not Connected"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(191, 111)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 14)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Temperature Scale:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(9, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 15)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Roof:"
        '
        'btnConnectAscom
        '
        Me.btnConnectAscom.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnConnectAscom.Location = New System.Drawing.Point(140, 25)
        Me.btnConnectAscom.Name = "btnConnectAscom"
        Me.btnConnectAscom.Size = New System.Drawing.Size(72, 23)
        Me.btnConnectAscom.TabIndex = 7
        Me.btnConnectAscom.Text = "Connect"
        Me.ToolTip1.SetToolTip(Me.btnConnectAscom, "Connect SkyRoof to ASCOM driver")
        Me.btnConnectAscom.UseVisualStyleBackColor = True
        '
        'btnChooseAscom
        '
        Me.btnChooseAscom.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChooseAscom.Location = New System.Drawing.Point(57, 25)
        Me.btnChooseAscom.Name = "btnChooseAscom"
        Me.btnChooseAscom.Size = New System.Drawing.Size(72, 23)
        Me.btnChooseAscom.TabIndex = 6
        Me.btnChooseAscom.Text = "Choose"
        Me.ToolTip1.SetToolTip(Me.btnChooseAscom, "Choose ASCOM dome driver")
        Me.btnChooseAscom.UseVisualStyleBackColor = True
        '
        'btnOpenPath
        '
        Me.btnOpenPath.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenPath.Location = New System.Drawing.Point(137, 107)
        Me.btnOpenPath.Name = "btnOpenPath"
        Me.btnOpenPath.Size = New System.Drawing.Size(27, 23)
        Me.btnOpenPath.TabIndex = 3
        Me.btnOpenPath.Text = "..."
        Me.ToolTip1.SetToolTip(Me.btnOpenPath, "Select path to weather file")
        Me.btnOpenPath.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(201, 379)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(91, 23)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Sms Settings"
        Me.ToolTip1.SetToolTip(Me.Button1, "Click to set-up SMS/email messaging.")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'btnSaveExit
        '
        Me.btnSaveExit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveExit.Location = New System.Drawing.Point(629, 587)
        Me.btnSaveExit.Name = "btnSaveExit"
        Me.btnSaveExit.Size = New System.Drawing.Size(75, 23)
        Me.btnSaveExit.TabIndex = 0
        Me.btnSaveExit.Text = "Save/Exit"
        Me.btnSaveExit.UseVisualStyleBackColor = True
        '
        'LblTempScale
        '
        Me.LblTempScale.AutoSize = True
        Me.LblTempScale.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTempScale.Location = New System.Drawing.Point(198, 113)
        Me.LblTempScale.Name = "LblTempScale"
        Me.LblTempScale.Size = New System.Drawing.Size(0, 14)
        Me.LblTempScale.TabIndex = 13
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(200, 87)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 14)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "%   for"
        '
        'lblMph_Kmh
        '
        Me.lblMph_Kmh.AutoSize = True
        Me.lblMph_Kmh.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMph_Kmh.Location = New System.Drawing.Point(199, 60)
        Me.lblMph_Kmh.Name = "lblMph_Kmh"
        Me.lblMph_Kmh.Size = New System.Drawing.Size(44, 14)
        Me.lblMph_Kmh.TabIndex = 2
        Me.lblMph_Kmh.Text = "mph for"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBoxAscomParked)
        Me.GroupBox3.Controls.Add(Me.btnParkScope)
        Me.GroupBox3.Controls.Add(Me.AtParkCheckbox)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(372, 161)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(332, 103)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Park Check Settings"
        '
        'btnParkScope
        '
        Me.btnParkScope.Enabled = False
        Me.btnParkScope.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnParkScope.Location = New System.Drawing.Point(228, 61)
        Me.btnParkScope.Name = "btnParkScope"
        Me.btnParkScope.Size = New System.Drawing.Size(78, 23)
        Me.btnParkScope.TabIndex = 2
        Me.btnParkScope.Text = "Park Scope"
        Me.btnParkScope.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.btnSetSchedule)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.internetckbx)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.NumericUpDownBrightness)
        Me.GroupBox4.Controls.Add(Me.CheckBoxDaylightReOpen)
        Me.GroupBox4.Controls.Add(Me.CheckBoxTooLight)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.numUpDnWxokay)
        Me.GroupBox4.Controls.Add(Me.ckbxReopen)
        Me.GroupBox4.Controls.Add(Me.Panel6)
        Me.GroupBox4.Controls.Add(Me.failureCkbx)
        Me.GroupBox4.Controls.Add(Me.Button1)
        Me.GroupBox4.Controls.Add(Me.Panel2)
        Me.GroupBox4.Controls.Add(Me.LblTempScale)
        Me.GroupBox4.Controls.Add(Me.CheckBoxSMS)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.NumUpDnTooColdMinutes)
        Me.GroupBox4.Controls.Add(Me.CheckBoxTemperature)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.NumUpDnTooHumidMinutes)
        Me.GroupBox4.Controls.Add(Me.NumUpDnTemperatureThreshold)
        Me.GroupBox4.Controls.Add(Me.CheckBoxTooHumid)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.NumUpDnHumidityThreshold)
        Me.GroupBox4.Controls.Add(Me.NumericUpDownWetMinutes)
        Me.GroupBox4.Controls.Add(Me.CheckBoxTooWet)
        Me.GroupBox4.Controls.Add(Me.lblMph_Kmh)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.WindNumericUpDownThreshold)
        Me.GroupBox4.Controls.Add(Me.NumUpDnTooCloudyMinutes)
        Me.GroupBox4.Controls.Add(Me.CheckBoxTooCloudy)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.NumericUpDn_WindCloseMinutes)
        Me.GroupBox4.Controls.Add(Me.CheckboxWind_Close)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(12, 161)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(354, 416)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Actions/Alerts"
        Me.ToolTip1.SetToolTip(Me.GroupBox4, "Leave all alert boxes unchecked except ""Hardware failure detected"" if you are usin" & _
                "g" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " a third party program to automate roof closure (i.e ACP," & _
                " CCD Autopilot)")
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(14, 337)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(133, 14)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Schedule roof automation:"
        '
        'btnSetSchedule
        '
        Me.btnSetSchedule.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnSetSchedule.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSetSchedule.Location = New System.Drawing.Point(150, 334)
        Me.btnSetSchedule.Name = "btnSetSchedule"
        Me.btnSetSchedule.Size = New System.Drawing.Size(23, 20)
        Me.btnSetSchedule.TabIndex = 32
        Me.btnSetSchedule.Text = ">>"
        Me.btnSetSchedule.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolTip1.SetToolTip(Me.btnSetSchedule, "Set/adjust roof automation settings")
        Me.btnSetSchedule.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(247, 216)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 14)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "Status:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(247, 242)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 14)
        Me.Label7.TabIndex = 28
        Me.Label7.Text = "Status:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(299, 191)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 14)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "minutes"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(299, 284)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 14)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "minutes"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Location = New System.Drawing.Point(0, 270)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(354, 1)
        Me.Panel6.TabIndex = 19
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Location = New System.Drawing.Point(0, 365)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(354, 1)
        Me.Panel2.TabIndex = 17
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(299, 113)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 14)
        Me.Label15.TabIndex = 15
        Me.Label15.Text = "minutes"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(299, 87)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 14)
        Me.Label14.TabIndex = 12
        Me.Label14.Text = "minutes"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(299, 165)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 14)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "minutes"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(299, 139)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 14)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "minutes"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(14, 31)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 14)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Close roof if:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(299, 61)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 14)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "minutes"
        '
        'CloseScriptBtn
        '
        Me.CloseScriptBtn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseScriptBtn.Location = New System.Drawing.Point(180, 53)
        Me.CloseScriptBtn.Name = "CloseScriptBtn"
        Me.CloseScriptBtn.Size = New System.Drawing.Size(27, 23)
        Me.CloseScriptBtn.TabIndex = 3
        Me.CloseScriptBtn.Text = "..."
        Me.ToolTip1.SetToolTip(Me.CloseScriptBtn, "Locate script or executable to launch when roof close command is issued.")
        Me.CloseScriptBtn.UseVisualStyleBackColor = True
        '
        'OpenScriptBtn
        '
        Me.OpenScriptBtn.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenScriptBtn.Location = New System.Drawing.Point(180, 20)
        Me.OpenScriptBtn.Name = "OpenScriptBtn"
        Me.OpenScriptBtn.Size = New System.Drawing.Size(27, 23)
        Me.OpenScriptBtn.TabIndex = 2
        Me.OpenScriptBtn.Text = "..."
        Me.ToolTip1.SetToolTip(Me.OpenScriptBtn, "Locate script or executable to launch when roof open command is issued.")
        Me.OpenScriptBtn.UseVisualStyleBackColor = True
        '
        'btnCalibrate
        '
        Me.btnCalibrate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCalibrate.Location = New System.Drawing.Point(127, 16)
        Me.btnCalibrate.Name = "btnCalibrate"
        Me.btnCalibrate.Size = New System.Drawing.Size(58, 23)
        Me.btnCalibrate.TabIndex = 0
        Me.btnCalibrate.Text = "Calibrate "
        Me.ToolTip1.SetToolTip(Me.btnCalibrate, "To re-calibrate roof animation, starting with a fully closed roof, click this but" & _
                "ton and then open the roof fully.")
        Me.btnCalibrate.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.btnDewHeater)
        Me.GroupBox5.Controls.Add(Me.CheckBoxDewHeater)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(372, 266)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(332, 109)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Dew Heater"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(12, 71)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(102, 14)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Dew heater power:"
        '
        'btnDewHeater
        '
        Me.btnDewHeater.BackColor = System.Drawing.SystemColors.Control
        Me.btnDewHeater.Enabled = False
        Me.btnDewHeater.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDewHeater.Location = New System.Drawing.Point(120, 67)
        Me.btnDewHeater.Name = "btnDewHeater"
        Me.btnDewHeater.Size = New System.Drawing.Size(63, 23)
        Me.btnDewHeater.TabIndex = 1
        Me.btnDewHeater.Text = "Off"
        Me.btnDewHeater.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CloseScriptTextbox)
        Me.GroupBox2.Controls.Add(Me.OpenScriptTextbox)
        Me.GroupBox2.Controls.Add(Me.CloseScriptBtn)
        Me.GroupBox2.Controls.Add(Me.OpenScriptBtn)
        Me.GroupBox2.Controls.Add(Me.CloseRoofScriptCkbx)
        Me.GroupBox2.Controls.Add(Me.OpenScriptCkbx)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(372, 377)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(333, 92)
        Me.GroupBox2.TabIndex = 9
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Scripting"
        '
        'CloseScriptTextbox
        '
        Me.CloseScriptTextbox.BackColor = System.Drawing.SystemColors.Control
        Me.CloseScriptTextbox.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.CloseScriptTextbox.Location = New System.Drawing.Point(218, 54)
        Me.CloseScriptTextbox.Name = "CloseScriptTextbox"
        Me.CloseScriptTextbox.Size = New System.Drawing.Size(100, 20)
        Me.CloseScriptTextbox.TabIndex = 5
        '
        'OpenScriptTextbox
        '
        Me.OpenScriptTextbox.BackColor = System.Drawing.SystemColors.Control
        Me.OpenScriptTextbox.ForeColor = System.Drawing.SystemColors.ControlDark
        Me.OpenScriptTextbox.Location = New System.Drawing.Point(218, 21)
        Me.OpenScriptTextbox.Name = "OpenScriptTextbox"
        Me.OpenScriptTextbox.Size = New System.Drawing.Size(100, 20)
        Me.OpenScriptTextbox.TabIndex = 4
        '
        'OpenRoofScriptDialog
        '
        Me.OpenRoofScriptDialog.FileName = "OpenFileDialog2"
        '
        'CloseRoofScriptDialog
        '
        Me.CloseRoofScriptDialog.FileName = "OpenFileDialog2"
        '
        'BackgroundWorker1
        '
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.btnColor)
        Me.GroupBox7.Controls.Add(Me.btnCalibrate)
        Me.GroupBox7.Controls.Add(Me.ckbxGraphic)
        Me.GroupBox7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(372, 471)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(333, 51)
        Me.GroupBox7.TabIndex = 12
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Graphic"
        '
        'btnColor
        '
        Me.btnColor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnColor.Location = New System.Drawing.Point(204, 16)
        Me.btnColor.Name = "btnColor"
        Me.btnColor.Size = New System.Drawing.Size(58, 23)
        Me.btnColor.TabIndex = 12
        Me.btnColor.Text = "Color"
        Me.btnColor.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.btnSRO)
        Me.GroupBox8.Controls.Add(Me.ckbxSRO)
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(373, 524)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(333, 53)
        Me.GroupBox8.TabIndex = 13
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "SRO Roof File"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(183, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 14)
        Me.Label16.TabIndex = 29
        Me.Label16.Text = "Status:"
        '
        'btnSRO
        '
        Me.btnSRO.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSRO.Location = New System.Drawing.Point(142, 17)
        Me.btnSRO.Name = "btnSRO"
        Me.btnSRO.Size = New System.Drawing.Size(27, 23)
        Me.btnSRO.TabIndex = 1
        Me.btnSRO.Text = "..."
        Me.btnSRO.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(340, 679)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 13)
        Me.Label5.TabIndex = 14
        '
        'ckbxSRO
        '
        Me.ckbxSRO.AutoSize = True
        Me.ckbxSRO.Checked = My.MySettings.Default.SROchecked
        Me.ckbxSRO.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "SROchecked", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxSRO.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbxSRO.Location = New System.Drawing.Point(14, 21)
        Me.ckbxSRO.Name = "ckbxSRO"
        Me.ckbxSRO.Size = New System.Drawing.Size(121, 18)
        Me.ckbxSRO.TabIndex = 0
        Me.ckbxSRO.Text = "Write SRO Roof File"
        Me.ToolTip1.SetToolTip(Me.ckbxSRO, "Create file for ACP SRO weather server object")
        Me.ckbxSRO.UseVisualStyleBackColor = True
        '
        'ckbxGraphic
        '
        Me.ckbxGraphic.AutoSize = True
        Me.ckbxGraphic.Checked = My.MySettings.Default.ckbxGraphic
        Me.ckbxGraphic.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ckbxGraphic", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxGraphic.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbxGraphic.Location = New System.Drawing.Point(17, 19)
        Me.ckbxGraphic.Name = "ckbxGraphic"
        Me.ckbxGraphic.Size = New System.Drawing.Size(104, 18)
        Me.ckbxGraphic.TabIndex = 11
        Me.ckbxGraphic.Text = "Show Animation"
        Me.ckbxGraphic.UseVisualStyleBackColor = True
        '
        'CloseRoofScriptCkbx
        '
        Me.CloseRoofScriptCkbx.AutoSize = True
        Me.CloseRoofScriptCkbx.Checked = My.MySettings.Default.CloseRoofScript_
        Me.CloseRoofScriptCkbx.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CloseRoofScript_", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CloseRoofScriptCkbx.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseRoofScriptCkbx.Location = New System.Drawing.Point(17, 57)
        Me.CloseRoofScriptCkbx.Name = "CloseRoofScriptCkbx"
        Me.CloseRoofScriptCkbx.Size = New System.Drawing.Size(157, 18)
        Me.CloseRoofScriptCkbx.TabIndex = 1
        Me.CloseRoofScriptCkbx.Text = "Run Script on Roof Closure"
        Me.ToolTip1.SetToolTip(Me.CloseRoofScriptCkbx, "Script will execute when roof close command is issued." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Script is executed before" & _
                " roof closes. Roof remains open until script is completed.")
        Me.CloseRoofScriptCkbx.UseVisualStyleBackColor = True
        '
        'OpenScriptCkbx
        '
        Me.OpenScriptCkbx.AutoSize = True
        Me.OpenScriptCkbx.Checked = My.MySettings.Default.OpenScript_
        Me.OpenScriptCkbx.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "OpenScript_", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.OpenScriptCkbx.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OpenScriptCkbx.Location = New System.Drawing.Point(17, 24)
        Me.OpenScriptCkbx.Name = "OpenScriptCkbx"
        Me.OpenScriptCkbx.Size = New System.Drawing.Size(160, 18)
        Me.OpenScriptCkbx.TabIndex = 0
        Me.OpenScriptCkbx.Text = "Run Script on Roof Opening"
        Me.ToolTip1.SetToolTip(Me.OpenScriptCkbx, "Script will execute when roof open command is issued. Script must complete before" & _
                " roof will open.")
        Me.OpenScriptCkbx.UseVisualStyleBackColor = True
        '
        'CheckBoxDewHeater
        '
        Me.CheckBoxDewHeater.AutoSize = True
        Me.CheckBoxDewHeater.Checked = My.MySettings.Default.DewHeaterPwr
        Me.CheckBoxDewHeater.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DewHeaterPwr", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxDewHeater.Enabled = False
        Me.CheckBoxDewHeater.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxDewHeater.Location = New System.Drawing.Point(15, 29)
        Me.CheckBoxDewHeater.Name = "CheckBoxDewHeater"
        Me.CheckBoxDewHeater.Size = New System.Drawing.Size(264, 18)
        Me.CheckBoxDewHeater.TabIndex = 0
        Me.CheckBoxDewHeater.Text = "Turn on dew heaters when dew point is reached"
        Me.CheckBoxDewHeater.UseVisualStyleBackColor = True
        '
        'internetckbx
        '
        Me.internetckbx.AutoSize = True
        Me.internetckbx.Checked = My.MySettings.Default.internetChck
        Me.internetckbx.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "internetChck", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.internetckbx.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.internetckbx.Location = New System.Drawing.Point(17, 241)
        Me.internetckbx.Name = "internetckbx"
        Me.internetckbx.Size = New System.Drawing.Size(196, 18)
        Me.internetckbx.TabIndex = 27
        Me.internetckbx.Text = "Internet connection failure detected"
        Me.internetckbx.UseVisualStyleBackColor = True
        '
        'NumericUpDownBrightness
        '
        Me.NumericUpDownBrightness.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "BrightnessTimer", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumericUpDownBrightness.Location = New System.Drawing.Point(249, 189)
        Me.NumericUpDownBrightness.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDownBrightness.Name = "NumericUpDownBrightness"
        Me.NumericUpDownBrightness.Size = New System.Drawing.Size(47, 20)
        Me.NumericUpDownBrightness.TabIndex = 25
        Me.NumericUpDownBrightness.Value = My.MySettings.Default.BrightnessTimer
        '
        'CheckBoxDaylightReOpen
        '
        Me.CheckBoxDaylightReOpen.AutoSize = True
        Me.CheckBoxDaylightReOpen.Checked = My.MySettings.Default.DaylightReopen
        Me.CheckBoxDaylightReOpen.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DaylightReopen", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxDaylightReOpen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxDaylightReOpen.Location = New System.Drawing.Point(17, 308)
        Me.CheckBoxDaylightReOpen.Name = "CheckBoxDaylightReOpen"
        Me.CheckBoxDaylightReOpen.Size = New System.Drawing.Size(140, 18)
        Me.CheckBoxDaylightReOpen.TabIndex = 24
        Me.CheckBoxDaylightReOpen.Text = "Re-open during daylight"
        Me.ToolTip1.SetToolTip(Me.CheckBoxDaylightReOpen, "This option is not available when 'Dusk/Dawn' automation is enabled.")
        Me.CheckBoxDaylightReOpen.UseVisualStyleBackColor = True
        '
        'CheckBoxTooLight
        '
        Me.CheckBoxTooLight.AutoSize = True
        Me.CheckBoxTooLight.Checked = My.MySettings.Default.DaylightClose
        Me.CheckBoxTooLight.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "DaylightClose", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxTooLight.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTooLight.Location = New System.Drawing.Point(17, 189)
        Me.CheckBoxTooLight.Name = "CheckBoxTooLight"
        Me.CheckBoxTooLight.Size = New System.Drawing.Size(180, 18)
        Me.CheckBoxTooLight.TabIndex = 23
        Me.CheckBoxTooLight.Text = "Daylight detected for more than:"
        Me.ToolTip1.SetToolTip(Me.CheckBoxTooLight, "This option is not available when 'Dusk/Dawn' automation is enabled.")
        Me.CheckBoxTooLight.UseVisualStyleBackColor = True
        '
        'numUpDnWxokay
        '
        Me.numUpDnWxokay.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "wxokay", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.numUpDnWxokay.Location = New System.Drawing.Point(249, 281)
        Me.numUpDnWxokay.Maximum = New Decimal(New Integer() {300, 0, 0, 0})
        Me.numUpDnWxokay.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.numUpDnWxokay.Name = "numUpDnWxokay"
        Me.numUpDnWxokay.Size = New System.Drawing.Size(47, 20)
        Me.numUpDnWxokay.TabIndex = 21
        Me.numUpDnWxokay.Value = My.MySettings.Default.wxokay
        '
        'ckbxReopen
        '
        Me.ckbxReopen.AutoSize = True
        Me.ckbxReopen.Checked = My.MySettings.Default.wxokckbx
        Me.ckbxReopen.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "wxokckbx", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxReopen.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbxReopen.Location = New System.Drawing.Point(17, 282)
        Me.ckbxReopen.Name = "ckbxReopen"
        Me.ckbxReopen.Size = New System.Drawing.Size(203, 18)
        Me.ckbxReopen.TabIndex = 20
        Me.ckbxReopen.Text = "Re-open roof if conditions okay for : "
        Me.ToolTip1.SetToolTip(Me.ckbxReopen, "Re-open roof when all of the above conditions are okay." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This function is only applica" & _
                "ble when the roof has been previously" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "closed automatically due to a weather event." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10))
        Me.ckbxReopen.UseVisualStyleBackColor = True
        '
        'failureCkbx
        '
        Me.failureCkbx.AutoSize = True
        Me.failureCkbx.Checked = My.MySettings.Default._FailureCheckbox
        Me.failureCkbx.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "_FailureCheckbox", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.failureCkbx.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.failureCkbx.Location = New System.Drawing.Point(17, 215)
        Me.failureCkbx.Name = "failureCkbx"
        Me.failureCkbx.Size = New System.Drawing.Size(218, 18)
        Me.failureCkbx.TabIndex = 18
        Me.failureCkbx.Text = "Hardware failure or other alert detected"
        Me.ToolTip1.SetToolTip(Me.failureCkbx, "Close roof if Alert flag is detected in weather data file or a hardware malfuncti" & _
                "on has been detected. " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Leave this box checked unless you have a specific re" & _
                "ason to uncheck it. (Testing, etc.)")
        Me.failureCkbx.UseVisualStyleBackColor = True
        '
        'CheckBoxSMS
        '
        Me.CheckBoxSMS.AutoSize = True
        Me.CheckBoxSMS.Checked = My.MySettings.Default.SendSMS
        Me.CheckBoxSMS.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "SendSms", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxSMS.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxSMS.Location = New System.Drawing.Point(17, 382)
        Me.CheckBoxSMS.Name = "CheckBoxSMS"
        Me.CheckBoxSMS.Size = New System.Drawing.Size(149, 18)
        Me.CheckBoxSMS.TabIndex = 16
        Me.CheckBoxSMS.Text = "Send Sms/Email Message"
        Me.ToolTip1.SetToolTip(Me.CheckBoxSMS, "Send an SMS message and/or email if any set weather alerts are exceeded or alarms" & _
                " triggered.")
        Me.CheckBoxSMS.UseVisualStyleBackColor = True
        '
        'NumUpDnTooColdMinutes
        '
        Me.NumUpDnTooColdMinutes.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "TooColdMinutes", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumUpDnTooColdMinutes.Location = New System.Drawing.Point(249, 110)
        Me.NumUpDnTooColdMinutes.Name = "NumUpDnTooColdMinutes"
        Me.NumUpDnTooColdMinutes.Size = New System.Drawing.Size(47, 20)
        Me.NumUpDnTooColdMinutes.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.NumUpDnTooColdMinutes, "A setting of 0 minutes will trigger roof closure immediately when the conditions a" & _
                "re met.")
        Me.NumUpDnTooColdMinutes.Value = My.MySettings.Default.TooColdMinutes
        '
        'CheckBoxTemperature
        '
        Me.CheckBoxTemperature.AutoSize = True
        Me.CheckBoxTemperature.Checked = My.MySettings.Default.TooCold
        Me.CheckBoxTemperature.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "TooCold", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxTemperature.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTemperature.Location = New System.Drawing.Point(17, 111)
        Me.CheckBoxTemperature.Name = "CheckBoxTemperature"
        Me.CheckBoxTemperature.Size = New System.Drawing.Size(133, 18)
        Me.CheckBoxTemperature.TabIndex = 13
        Me.CheckBoxTemperature.Text = "Temperature is below:"
        Me.CheckBoxTemperature.UseVisualStyleBackColor = True
        '
        'NumUpDnTooHumidMinutes
        '
        Me.NumUpDnTooHumidMinutes.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "TooHumidTime", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumUpDnTooHumidMinutes.Location = New System.Drawing.Point(249, 84)
        Me.NumUpDnTooHumidMinutes.Name = "NumUpDnTooHumidMinutes"
        Me.NumUpDnTooHumidMinutes.Size = New System.Drawing.Size(47, 20)
        Me.NumUpDnTooHumidMinutes.TabIndex = 11
        Me.ToolTip1.SetToolTip(Me.NumUpDnTooHumidMinutes, "A setting of 0 minutes will trigger roof closure immediately when the conditions a" & _
                "re met.")
        Me.NumUpDnTooHumidMinutes.Value = My.MySettings.Default.TooHumidTime
        '
        'NumUpDnTemperatureThreshold
        '
        Me.NumUpDnTemperatureThreshold.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "TempLimit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumUpDnTemperatureThreshold.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDnTemperatureThreshold.Location = New System.Drawing.Point(152, 110)
        Me.NumUpDnTemperatureThreshold.Maximum = New Decimal(New Integer() {150, 0, 0, 0})
        Me.NumUpDnTemperatureThreshold.Minimum = New Decimal(New Integer() {100, 0, 0, -2147483648})
        Me.NumUpDnTemperatureThreshold.Name = "NumUpDnTemperatureThreshold"
        Me.NumUpDnTemperatureThreshold.Size = New System.Drawing.Size(44, 20)
        Me.NumUpDnTemperatureThreshold.TabIndex = 7
        Me.NumUpDnTemperatureThreshold.Value = My.MySettings.Default.TempLimit
        '
        'CheckBoxTooHumid
        '
        Me.CheckBoxTooHumid.AutoSize = True
        Me.CheckBoxTooHumid.Checked = My.MySettings.Default.TooHumid
        Me.CheckBoxTooHumid.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "TooHumid", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxTooHumid.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTooHumid.Location = New System.Drawing.Point(17, 85)
        Me.CheckBoxTooHumid.Name = "CheckBoxTooHumid"
        Me.CheckBoxTooHumid.Size = New System.Drawing.Size(113, 18)
        Me.CheckBoxTooHumid.TabIndex = 10
        Me.CheckBoxTooHumid.Text = "Humidity is above:"
        Me.CheckBoxTooHumid.UseVisualStyleBackColor = True
        '
        'NumUpDnHumidityThreshold
        '
        Me.NumUpDnHumidityThreshold.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "HumidityLimit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumUpDnHumidityThreshold.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumUpDnHumidityThreshold.Location = New System.Drawing.Point(152, 84)
        Me.NumUpDnHumidityThreshold.Name = "NumUpDnHumidityThreshold"
        Me.NumUpDnHumidityThreshold.Size = New System.Drawing.Size(44, 20)
        Me.NumUpDnHumidityThreshold.TabIndex = 4
        Me.NumUpDnHumidityThreshold.Value = My.MySettings.Default.HumidityLimit
        '
        'NumericUpDownWetMinutes
        '
        Me.NumericUpDownWetMinutes.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "NumUpDnWet", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumericUpDownWetMinutes.Location = New System.Drawing.Point(249, 162)
        Me.NumericUpDownWetMinutes.Name = "NumericUpDownWetMinutes"
        Me.NumericUpDownWetMinutes.Size = New System.Drawing.Size(47, 20)
        Me.NumericUpDownWetMinutes.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.NumericUpDownWetMinutes, "A setting of 0 minutes will trigger roof closure immediately when the conditions a" & _
                "re met.")
        Me.NumericUpDownWetMinutes.Value = My.MySettings.Default.NumUpDnWet
        '
        'CheckBoxTooWet
        '
        Me.CheckBoxTooWet.AutoSize = True
        Me.CheckBoxTooWet.Checked = My.MySettings.Default.TooMoist
        Me.CheckBoxTooWet.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "TooMoist", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxTooWet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTooWet.Location = New System.Drawing.Point(17, 163)
        Me.CheckBoxTooWet.Name = "CheckBoxTooWet"
        Me.CheckBoxTooWet.Size = New System.Drawing.Size(183, 18)
        Me.CheckBoxTooWet.TabIndex = 7
        Me.CheckBoxTooWet.Text = "Moisture detected for more than:"
        Me.CheckBoxTooWet.UseVisualStyleBackColor = True
        '
        'WindNumericUpDownThreshold
        '
        Me.WindNumericUpDownThreshold.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "WindSpeedLimit", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.WindNumericUpDownThreshold.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindNumericUpDownThreshold.Location = New System.Drawing.Point(152, 58)
        Me.WindNumericUpDownThreshold.Name = "WindNumericUpDownThreshold"
        Me.WindNumericUpDownThreshold.Size = New System.Drawing.Size(44, 20)
        Me.WindNumericUpDownThreshold.TabIndex = 1
        Me.WindNumericUpDownThreshold.Value = My.MySettings.Default.WindSpeedLimit
        '
        'NumUpDnTooCloudyMinutes
        '
        Me.NumUpDnTooCloudyMinutes.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "TooCloudyMinutes", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumUpDnTooCloudyMinutes.Location = New System.Drawing.Point(249, 136)
        Me.NumUpDnTooCloudyMinutes.Name = "NumUpDnTooCloudyMinutes"
        Me.NumUpDnTooCloudyMinutes.Size = New System.Drawing.Size(47, 20)
        Me.NumUpDnTooCloudyMinutes.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.NumUpDnTooCloudyMinutes, "A setting of 0 minutes will trigger roof closure immediately when the conditions a" & _
                "re met.")
        Me.NumUpDnTooCloudyMinutes.Value = My.MySettings.Default.TooCloudyMinutes
        '
        'CheckBoxTooCloudy
        '
        Me.CheckBoxTooCloudy.AutoSize = True
        Me.CheckBoxTooCloudy.Checked = My.MySettings.Default.CkbxTooCloudy
        Me.CheckBoxTooCloudy.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "CkbxTooCloudy", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxTooCloudy.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTooCloudy.Location = New System.Drawing.Point(17, 137)
        Me.CheckBoxTooCloudy.Name = "CheckBoxTooCloudy"
        Me.CheckBoxTooCloudy.Size = New System.Drawing.Size(186, 18)
        Me.CheckBoxTooCloudy.TabIndex = 4
        Me.CheckBoxTooCloudy.Text = "Sky is very cloudy for more than:"
        Me.CheckBoxTooCloudy.UseVisualStyleBackColor = True
        '
        'NumericUpDn_WindCloseMinutes
        '
        Me.NumericUpDn_WindCloseMinutes.DataBindings.Add(New System.Windows.Forms.Binding("Value", My.MySettings.Default, "WindNumericUpDn", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.NumericUpDn_WindCloseMinutes.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDn_WindCloseMinutes.Location = New System.Drawing.Point(249, 58)
        Me.NumericUpDn_WindCloseMinutes.Name = "NumericUpDn_WindCloseMinutes"
        Me.NumericUpDn_WindCloseMinutes.Size = New System.Drawing.Size(47, 20)
        Me.NumericUpDn_WindCloseMinutes.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.NumericUpDn_WindCloseMinutes, "A setting of 0 minutes will trigger roof closure immediately when the conditions a" & _
                "re met.")
        Me.NumericUpDn_WindCloseMinutes.Value = My.MySettings.Default.WindNumericUpDn
        '
        'CheckboxWind_Close
        '
        Me.CheckboxWind_Close.AutoSize = True
        Me.CheckboxWind_Close.Checked = My.MySettings.Default.WindCheckBox
        Me.CheckboxWind_Close.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "WindCheckBox", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckboxWind_Close.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckboxWind_Close.Location = New System.Drawing.Point(17, 59)
        Me.CheckboxWind_Close.Name = "CheckboxWind_Close"
        Me.CheckboxWind_Close.Size = New System.Drawing.Size(97, 18)
        Me.CheckboxWind_Close.TabIndex = 0
        Me.CheckboxWind_Close.Text = "Wind is above:"
        Me.CheckboxWind_Close.UseVisualStyleBackColor = True
        '
        'CheckBoxAscomParked
        '
        Me.CheckBoxAscomParked.AutoSize = True
        Me.CheckBoxAscomParked.Checked = My.MySettings.Default.AscomParked
        Me.CheckBoxAscomParked.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "AscomParked", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.CheckBoxAscomParked.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAscomParked.Location = New System.Drawing.Point(15, 64)
        Me.CheckBoxAscomParked.Name = "CheckBoxAscomParked"
        Me.CheckBoxAscomParked.Size = New System.Drawing.Size(199, 18)
        Me.CheckBoxAscomParked.TabIndex = 3
        Me.CheckBoxAscomParked.Text = "Use ASCOM to detect parked scope"
        Me.ToolTip1.SetToolTip(Me.CheckBoxAscomParked, "Choose this method if using ASCOM driver to detect parked scope.")
        Me.CheckBoxAscomParked.UseVisualStyleBackColor = True
        '
        'AtParkCheckbox
        '
        Me.AtParkCheckbox.AutoSize = True
        Me.AtParkCheckbox.Checked = My.MySettings.Default.AtParkSafe
        Me.AtParkCheckbox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "AtParkSafe", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.AtParkCheckbox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AtParkCheckbox.Location = New System.Drawing.Point(15, 34)
        Me.AtParkCheckbox.Name = "AtParkCheckbox"
        Me.AtParkCheckbox.Size = New System.Drawing.Size(253, 18)
        Me.AtParkCheckbox.TabIndex = 1
        Me.AtParkCheckbox.Text = "Use park safety switch to detect parked scope"
        Me.ToolTip1.SetToolTip(Me.AtParkCheckbox, "Use this method if mount has a park detection switch installed and connected to t" & _
                "he SkyRoof module")
        Me.AtParkCheckbox.UseVisualStyleBackColor = True
        '
        'ckbxWeatherFile
        '
        Me.ckbxWeatherFile.AutoSize = True
        Me.ckbxWeatherFile.Checked = My.MySettings.Default.ReadWeatherFile
        Me.ckbxWeatherFile.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "ReadWeatherFile", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbxWeatherFile.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckbxWeatherFile.Location = New System.Drawing.Point(17, 110)
        Me.ckbxWeatherFile.Name = "ckbxWeatherFile"
        Me.ckbxWeatherFile.Size = New System.Drawing.Size(114, 18)
        Me.ckbxWeatherFile.TabIndex = 23
        Me.ckbxWeatherFile.Text = "Read Weather File"
        Me.ToolTip1.SetToolTip(Me.ckbxWeatherFile, "Read data from one line weather file.")
        Me.ckbxWeatherFile.UseVisualStyleBackColor = True
        '
        'AutoConnectMountCheckbox
        '
        Me.AutoConnectMountCheckbox.AutoSize = True
        Me.AutoConnectMountCheckbox.Checked = My.MySettings.Default.AutoConnectMount
        Me.AutoConnectMountCheckbox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "AutoConnectMount", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.AutoConnectMountCheckbox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoConnectMountCheckbox.Location = New System.Drawing.Point(447, 68)
        Me.AutoConnectMountCheckbox.Name = "AutoConnectMountCheckbox"
        Me.AutoConnectMountCheckbox.Size = New System.Drawing.Size(91, 18)
        Me.AutoConnectMountCheckbox.TabIndex = 21
        Me.AutoConnectMountCheckbox.Text = "Auto connect"
        Me.ToolTip1.SetToolTip(Me.AutoConnectMountCheckbox, "Automatically connect to driver on subsequent program launches.")
        Me.AutoConnectMountCheckbox.UseVisualStyleBackColor = True
        '
        'AutoConnectCheckbox
        '
        Me.AutoConnectCheckbox.AutoSize = True
        Me.AutoConnectCheckbox.Checked = My.MySettings.Default.AutoConnect
        Me.AutoConnectCheckbox.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "AutoConnect", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.AutoConnectCheckbox.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AutoConnectCheckbox.Location = New System.Drawing.Point(447, 30)
        Me.AutoConnectCheckbox.Name = "AutoConnectCheckbox"
        Me.AutoConnectCheckbox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AutoConnectCheckbox.Size = New System.Drawing.Size(91, 18)
        Me.AutoConnectCheckbox.TabIndex = 20
        Me.AutoConnectCheckbox.Text = "Auto connect"
        Me.ToolTip1.SetToolTip(Me.AutoConnectCheckbox, "Automatically connect to driver on subsequent program launches.")
        Me.AutoConnectCheckbox.UseVisualStyleBackColor = True
        '
        'rbtnFarenheit
        '
        Me.rbtnFarenheit.AutoSize = True
        Me.rbtnFarenheit.Checked = My.MySettings.Default.RbtnF
        Me.rbtnFarenheit.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "RbtnF", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rbtnFarenheit.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnFarenheit.Location = New System.Drawing.Point(361, 110)
        Me.rbtnFarenheit.Name = "rbtnFarenheit"
        Me.rbtnFarenheit.Size = New System.Drawing.Size(76, 18)
        Me.rbtnFarenheit.TabIndex = 19
        Me.rbtnFarenheit.Text = "Fahrenheit"
        Me.rbtnFarenheit.UseVisualStyleBackColor = True
        '
        'rbtnCelsius
        '
        Me.rbtnCelsius.AutoSize = True
        Me.rbtnCelsius.Checked = My.MySettings.Default.rbtnC
        Me.rbtnCelsius.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "rbtnC", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.rbtnCelsius.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbtnCelsius.Location = New System.Drawing.Point(295, 110)
        Me.rbtnCelsius.Name = "rbtnCelsius"
        Me.rbtnCelsius.Size = New System.Drawing.Size(60, 18)
        Me.rbtnCelsius.TabIndex = 18
        Me.rbtnCelsius.TabStop = True
        Me.rbtnCelsius.Text = "Celsius"
        Me.rbtnCelsius.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = My.MySettings.Default.PathString
        '
        'ColorDialog1
        '
        Me.ColorDialog1.Color = My.MySettings.Default.backColor
        '
        'Form2
        '
        Me.AcceptButton = Me.btnSaveExit
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(754, 630)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnSaveExit)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(753, 760)
        Me.Name = "Form2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.NumericUpDownBrightness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.numUpDnWxokay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDnTooColdMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDnTooHumidMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDnTemperatureThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDnHumidityThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDownWetMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WindNumericUpDownThreshold, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumUpDnTooCloudyMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDn_WindCloseMinutes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
