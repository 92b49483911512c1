Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActivityMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MotorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.UpdateMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblAmbient = New System.Windows.Forms.Label()
        Me.LblSkyTemp = New System.Windows.Forms.Label()
        Me.lblDew = New System.Windows.Forms.Label()
        Me.lblSkyCond = New System.Windows.Forms.Label()
        Me.lblMoisture = New System.Windows.Forms.Label()
        Me.lblWind = New System.Windows.Forms.Label()
        Me.LblHumidity = New System.Windows.Forms.Label()
        Me.lblLight = New System.Windows.Forms.Label()
        Me.timerClarity = New System.Windows.Forms.Timer(Me.components)
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.TimerCollision = New System.Windows.Forms.Timer(Me.components)
        Me.timerBusy = New System.Windows.Forms.Timer(Me.components)
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.TimerDots = New System.Windows.Forms.Timer(Me.components)
        Me.TimerArduino = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Wind = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Cloudy = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Rain = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Humidity = New System.Windows.Forms.Timer(Me.components)
        Me.Timer_Temperature = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TimerMount = New System.Windows.Forms.Timer(Me.components)
        Me.Label_Alert = New System.Windows.Forms.Label()
        Me.LblOpen = New System.Windows.Forms.Label()
        Me.LblClosed = New System.Windows.Forms.Label()
        Me.LblParked = New System.Windows.Forms.Label()
        Me.IconDew = New System.Windows.Forms.Label()
        Me.IconCloud = New System.Windows.Forms.Label()
        Me.IconRain = New System.Windows.Forms.Label()
        Me.IconHumidity = New System.Windows.Forms.Label()
        Me.IconWind = New System.Windows.Forms.Label()
        Me.IconTemp = New System.Windows.Forms.Label()
        Me.AlertLabelTimer = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRoofClose = New System.Windows.Forms.Timer(Me.components)
        Me.TimerRoofMotion = New System.Windows.Forms.Timer(Me.components)
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblMotion = New System.Windows.Forms.Label()
        Me.TimerSound = New System.Windows.Forms.Timer(Me.components)
        Me.lblTravel = New System.Windows.Forms.Label()
        Me.TimerTravel = New System.Windows.Forms.Timer(Me.components)
        Me.TimerCalibrate = New System.Windows.Forms.Timer(Me.components)
        Me.lblBckgrd = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.timerReopen = New System.Windows.Forms.Timer(Me.components)
        Me.TimerDaylight = New System.Windows.Forms.Timer(Me.components)
        Me.TimerPing = New System.Windows.Forms.Timer(Me.components)
        Me.TimerCloseCheck = New System.Windows.Forms.Timer(Me.components)
        Me.TimerDriverCheck = New System.Windows.Forms.Timer(Me.components)
        Me.TimerBoltwood = New System.Windows.Forms.Timer(Me.components)
        Me.TimerScopePark = New System.Windows.Forms.Timer(Me.components)
        Me.TimerParkCheck = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblAutoMode = New System.Windows.Forms.Label()
        Me.PanelMode = New System.Windows.Forms.Panel()
        Me.PicBoxComm = New System.Windows.Forms.PictureBox()
        Me.PicBoxData = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TimerComm = New System.Windows.Forms.Timer(Me.components)
        Me.TimerDataIcon = New System.Windows.Forms.Timer(Me.components)
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.TimerDuskOpen = New System.Windows.Forms.Timer(Me.components)
        Me.TimerDawnClose = New System.Windows.Forms.Timer(Me.components)
        Me.TimerDew = New System.Windows.Forms.Timer(Me.components)
        Me.TimerAlertSound = New System.Windows.Forms.Timer(Me.components)
        Me.TimerSMSDelay = New System.Windows.Forms.Timer(Me.components)
        Me.TimerSafeMessage = New System.Windows.Forms.Timer(Me.components)
        Me.TimerSkyRoofOpen = New System.Windows.Forms.Timer(Me.components)
        Me.TimerSkyRoofClose = New System.Windows.Forms.Timer(Me.components)
        Me.TimerSkyRoofMotionAlert = New System.Windows.Forms.Timer(Me.components)
        Me.TimerParkAlert = New System.Windows.Forms.Timer(Me.components)
        Me.TimerDuskOpenOffset = New System.Windows.Forms.Timer(Me.components)
        Me.lblCountdown = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PanelMode.SuspendLayout()
        CType(Me.PicBoxComm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicBoxData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOpen
        '
        Me.btnOpen.BackColor = System.Drawing.Color.Gainsboro
        Me.btnOpen.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnOpen.FlatAppearance.BorderSize = 2
        Me.btnOpen.FlatAppearance.MouseDownBackColor = System.Drawing.Color.ForestGreen
        Me.btnOpen.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlLight
        Me.btnOpen.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpen.ForeColor = System.Drawing.Color.Black
        Me.btnOpen.Location = New System.Drawing.Point(254, 56)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(72, 24)
        Me.btnOpen.TabIndex = 0
        Me.btnOpen.TabStop = False
        Me.btnOpen.Text = "Open"
        Me.btnOpen.UseVisualStyleBackColor = False
        '
        'btnStop
        '
        Me.btnStop.BackColor = System.Drawing.Color.Gainsboro
        Me.btnStop.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnStop.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnStop.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Firebrick
        Me.btnStop.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnStop.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.ForeColor = System.Drawing.Color.Black
        Me.btnStop.Location = New System.Drawing.Point(132, 56)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(72, 24)
        Me.btnStop.TabIndex = 1
        Me.btnStop.TabStop = False
        Me.btnStop.Text = "Stop"
        Me.btnStop.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Gainsboro
        Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnClose.FlatAppearance.BorderSize = 2
        Me.btnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Lime
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlLight
        Me.btnClose.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Location = New System.Drawing.Point(10, 56)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(72, 24)
        Me.btnClose.TabIndex = 2
        Me.btnClose.TabStop = False
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.ToolsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(338, 24)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ActivityMenuItem, Me.ToolStripSeparator2, Me.ToolStripMenuItem1, Me.ToolStripSeparator4, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ActivityMenuItem
        '
        Me.ActivityMenuItem.Image = CType(resources.GetObject("ActivityMenuItem.Image"), System.Drawing.Image)
        Me.ActivityMenuItem.Name = "ActivityMenuItem"
        Me.ActivityMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ActivityMenuItem.Text = "&Activity Log"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(159, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(162, 22)
        Me.ToolStripMenuItem1.Text = "&Weather File Log"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(159, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(162, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'ToolsToolStripMenuItem
        '
        Me.ToolsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.ToolStripSeparator3, Me.MotorToolStripMenuItem})
        Me.ToolsToolStripMenuItem.Name = "ToolsToolStripMenuItem"
        Me.ToolsToolStripMenuItem.Size = New System.Drawing.Size(48, 20)
        Me.ToolsToolStripMenuItem.Text = "&Tools"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Image = CType(resources.GetObject("OptionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.OptionsToolStripMenuItem.Text = "&Settings"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(133, 6)
        '
        'MotorToolStripMenuItem
        '
        Me.MotorToolStripMenuItem.Image = CType(resources.GetObject("MotorToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MotorToolStripMenuItem.Name = "MotorToolStripMenuItem"
        Me.MotorToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.MotorToolStripMenuItem.Text = "&Motor Type"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.toolStripSeparator5, Me.UpdateMenuItem, Me.ToolStripSeparator1, Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Image = CType(resources.GetObject("ContentsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ContentsToolStripMenuItem.Text = "&Contents"
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(177, 6)
        '
        'UpdateMenuItem
        '
        Me.UpdateMenuItem.Image = CType(resources.GetObject("UpdateMenuItem.Image"), System.Drawing.Image)
        Me.UpdateMenuItem.Name = "UpdateMenuItem"
        Me.UpdateMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.UpdateMenuItem.Text = "Check for &Updates..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(177, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = CType(resources.GetObject("AboutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.AboutToolStripMenuItem.Text = "&About..."
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label5.Location = New System.Drawing.Point(96, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(119, 15)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Weather Conditions"
        '
        'lblAmbient
        '
        Me.lblAmbient.AutoSize = True
        Me.lblAmbient.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmbient.Location = New System.Drawing.Point(73, 30)
        Me.lblAmbient.Name = "lblAmbient"
        Me.lblAmbient.Size = New System.Drawing.Size(19, 15)
        Me.lblAmbient.TabIndex = 10
        Me.lblAmbient.Text = "---"
        '
        'LblSkyTemp
        '
        Me.LblSkyTemp.AutoSize = True
        Me.LblSkyTemp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSkyTemp.Location = New System.Drawing.Point(73, 50)
        Me.LblSkyTemp.Name = "LblSkyTemp"
        Me.LblSkyTemp.Size = New System.Drawing.Size(19, 15)
        Me.LblSkyTemp.TabIndex = 11
        Me.LblSkyTemp.Text = "---"
        '
        'lblDew
        '
        Me.lblDew.AutoSize = True
        Me.lblDew.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDew.Location = New System.Drawing.Point(73, 70)
        Me.lblDew.Name = "lblDew"
        Me.lblDew.Size = New System.Drawing.Size(19, 15)
        Me.lblDew.TabIndex = 12
        Me.lblDew.Text = "---"
        '
        'lblSkyCond
        '
        Me.lblSkyCond.AutoSize = True
        Me.lblSkyCond.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkyCond.Location = New System.Drawing.Point(73, 90)
        Me.lblSkyCond.Name = "lblSkyCond"
        Me.lblSkyCond.Size = New System.Drawing.Size(19, 15)
        Me.lblSkyCond.TabIndex = 13
        Me.lblSkyCond.Text = "---"
        '
        'lblMoisture
        '
        Me.lblMoisture.AutoSize = True
        Me.lblMoisture.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMoisture.Location = New System.Drawing.Point(227, 30)
        Me.lblMoisture.Name = "lblMoisture"
        Me.lblMoisture.Size = New System.Drawing.Size(19, 15)
        Me.lblMoisture.TabIndex = 14
        Me.lblMoisture.Text = "---"
        '
        'lblWind
        '
        Me.lblWind.AutoSize = True
        Me.lblWind.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWind.Location = New System.Drawing.Point(227, 50)
        Me.lblWind.Name = "lblWind"
        Me.lblWind.Size = New System.Drawing.Size(19, 15)
        Me.lblWind.TabIndex = 15
        Me.lblWind.Text = "---"
        '
        'LblHumidity
        '
        Me.LblHumidity.AutoSize = True
        Me.LblHumidity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblHumidity.Location = New System.Drawing.Point(227, 70)
        Me.LblHumidity.Name = "LblHumidity"
        Me.LblHumidity.Size = New System.Drawing.Size(19, 15)
        Me.LblHumidity.TabIndex = 16
        Me.LblHumidity.Text = "---"
        '
        'lblLight
        '
        Me.lblLight.AutoSize = True
        Me.lblLight.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLight.Location = New System.Drawing.Point(227, 90)
        Me.lblLight.Name = "lblLight"
        Me.lblLight.Size = New System.Drawing.Size(19, 15)
        Me.lblLight.TabIndex = 17
        Me.lblLight.Text = "---"
        '
        'timerClarity
        '
        Me.timerClarity.Interval = 1000
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 15)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Ambient:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 15)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "Sky Temp:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(3, 70)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 15)
        Me.Label8.TabIndex = 32
        Me.Label8.Text = "Dew Point:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(157, 30)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 15)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "Dampness:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(157, 70)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 15)
        Me.Label12.TabIndex = 36
        Me.Label12.Text = "Humidity:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(157, 90)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 15)
        Me.Label13.TabIndex = 37
        Me.Label13.Text = "Lightness:"
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Crimson
        Me.lblMessage.Location = New System.Drawing.Point(17, 307)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(305, 14)
        Me.lblMessage.TabIndex = 40
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus
        '
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.SystemColors.InfoText
        Me.lblStatus.Location = New System.Drawing.Point(34, 290)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(271, 14)
        Me.lblStatus.TabIndex = 41
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Silver
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.lblAmbient)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.LblSkyTemp)
        Me.Panel2.Controls.Add(Me.lblLight)
        Me.Panel2.Controls.Add(Me.lblDew)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.LblHumidity)
        Me.Panel2.Controls.Add(Me.lblSkyCond)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.lblWind)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.lblMoisture)
        Me.Panel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Panel2.Location = New System.Drawing.Point(10, 117)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(317, 113)
        Me.Panel2.TabIndex = 43
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Silver
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Location = New System.Drawing.Point(-1, 2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(317, 24)
        Me.Panel3.TabIndex = 39
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(151, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1, 90)
        Me.Panel1.TabIndex = 38
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(3, 90)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(63, 15)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "Sky Cond:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(157, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 15)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Wind Spd:"
        '
        'Label_Alert
        '
        Me.Label_Alert.AutoSize = True
        Me.Label_Alert.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_Alert.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label_Alert.Location = New System.Drawing.Point(68, 2)
        Me.Label_Alert.Name = "Label_Alert"
        Me.Label_Alert.Size = New System.Drawing.Size(41, 15)
        Me.Label_Alert.TabIndex = 18
        Me.Label_Alert.Text = "Alerts" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LblOpen
        '
        Me.LblOpen.BackColor = System.Drawing.Color.Transparent
        Me.LblOpen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.LblOpen.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblOpen.Location = New System.Drawing.Point(243, 3)
        Me.LblOpen.Name = "LblOpen"
        Me.LblOpen.Size = New System.Drawing.Size(68, 18)
        Me.LblOpen.TabIndex = 48
        Me.LblOpen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblClosed
        '
        Me.LblClosed.BackColor = System.Drawing.Color.Transparent
        Me.LblClosed.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblClosed.Location = New System.Drawing.Point(3, 3)
        Me.LblClosed.Name = "LblClosed"
        Me.LblClosed.Size = New System.Drawing.Size(68, 18)
        Me.LblClosed.TabIndex = 49
        Me.LblClosed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LblParked
        '
        Me.LblParked.BackColor = System.Drawing.Color.Transparent
        Me.LblParked.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblParked.Location = New System.Drawing.Point(99, 3)
        Me.LblParked.Name = "LblParked"
        Me.LblParked.Size = New System.Drawing.Size(118, 18)
        Me.LblParked.TabIndex = 50
        Me.LblParked.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IconDew
        '
        Me.IconDew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IconDew.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IconDew.Location = New System.Drawing.Point(117, 36)
        Me.IconDew.Name = "IconDew"
        Me.IconDew.Size = New System.Drawing.Size(60, 18)
        Me.IconDew.TabIndex = 51
        Me.IconDew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IconCloud
        '
        Me.IconCloud.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IconCloud.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IconCloud.Location = New System.Drawing.Point(-1, 36)
        Me.IconCloud.Name = "IconCloud"
        Me.IconCloud.Size = New System.Drawing.Size(60, 18)
        Me.IconCloud.TabIndex = 52
        Me.IconCloud.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IconRain
        '
        Me.IconRain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IconRain.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IconRain.Location = New System.Drawing.Point(-1, 19)
        Me.IconRain.Name = "IconRain"
        Me.IconRain.Size = New System.Drawing.Size(60, 18)
        Me.IconRain.TabIndex = 53
        Me.IconRain.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IconHumidity
        '
        Me.IconHumidity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IconHumidity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IconHumidity.Location = New System.Drawing.Point(58, 19)
        Me.IconHumidity.Name = "IconHumidity"
        Me.IconHumidity.Size = New System.Drawing.Size(60, 18)
        Me.IconHumidity.TabIndex = 54
        Me.IconHumidity.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IconWind
        '
        Me.IconWind.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IconWind.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IconWind.Location = New System.Drawing.Point(58, 36)
        Me.IconWind.Name = "IconWind"
        Me.IconWind.Size = New System.Drawing.Size(60, 18)
        Me.IconWind.TabIndex = 55
        Me.IconWind.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'IconTemp
        '
        Me.IconTemp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IconTemp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IconTemp.Location = New System.Drawing.Point(117, 19)
        Me.IconTemp.Name = "IconTemp"
        Me.IconTemp.Size = New System.Drawing.Size(60, 18)
        Me.IconTemp.TabIndex = 56
        Me.IconTemp.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'AlertLabelTimer
        '
        Me.AlertLabelTimer.Interval = 1000
        '
        'TimerRoofMotion
        '
        Me.TimerRoofMotion.Interval = 120000
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Silver
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.Label_Alert)
        Me.Panel6.Controls.Add(Me.IconDew)
        Me.Panel6.Controls.Add(Me.IconCloud)
        Me.Panel6.Controls.Add(Me.IconTemp)
        Me.Panel6.Controls.Add(Me.IconRain)
        Me.Panel6.Controls.Add(Me.IconWind)
        Me.Panel6.Controls.Add(Me.IconHumidity)
        Me.Panel6.Location = New System.Drawing.Point(79, 232)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(178, 55)
        Me.Panel6.TabIndex = 59
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.DarkGray
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.LblParked)
        Me.Panel5.Controls.Add(Me.LblClosed)
        Me.Panel5.Controls.Add(Me.LblOpen)
        Me.Panel5.Location = New System.Drawing.Point(10, 95)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(317, 26)
        Me.Panel5.TabIndex = 60
        '
        'lblMotion
        '
        Me.lblMotion.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMotion.Location = New System.Drawing.Point(83, 290)
        Me.lblMotion.Name = "lblMotion"
        Me.lblMotion.Size = New System.Drawing.Size(172, 14)
        Me.lblMotion.TabIndex = 62
        Me.lblMotion.Text = "Roof motion error detected"
        Me.lblMotion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblMotion.Visible = False
        '
        'lblTravel
        '
        Me.lblTravel.BackColor = System.Drawing.Color.SkyBlue
        Me.lblTravel.Location = New System.Drawing.Point(11, 85)
        Me.lblTravel.Name = "lblTravel"
        Me.lblTravel.Size = New System.Drawing.Size(0, 6)
        Me.lblTravel.TabIndex = 64
        '
        'TimerCalibrate
        '
        Me.TimerCalibrate.Interval = 1000
        '
        'lblBckgrd
        '
        Me.lblBckgrd.BackColor = System.Drawing.Color.DimGray
        Me.lblBckgrd.Location = New System.Drawing.Point(11, 85)
        Me.lblBckgrd.Name = "lblBckgrd"
        Me.lblBckgrd.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblBckgrd.Size = New System.Drawing.Size(314, 6)
        Me.lblBckgrd.TabIndex = 65
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(85, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 17)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "SkyRoof Control Panel"
        '
        'TimerCloseCheck
        '
        Me.TimerCloseCheck.Interval = 600000
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(3, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 14)
        Me.Label3.TabIndex = 67
        Me.Label3.Text = "Auto Mode:"
        '
        'lblAutoMode
        '
        Me.lblAutoMode.AutoSize = True
        Me.lblAutoMode.BackColor = System.Drawing.Color.Silver
        Me.lblAutoMode.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAutoMode.ForeColor = System.Drawing.Color.DimGray
        Me.lblAutoMode.Location = New System.Drawing.Point(3, 28)
        Me.lblAutoMode.Name = "lblAutoMode"
        Me.lblAutoMode.Size = New System.Drawing.Size(32, 14)
        Me.lblAutoMode.TabIndex = 68
        Me.lblAutoMode.Text = "None"
        '
        'PanelMode
        '
        Me.PanelMode.BackColor = System.Drawing.Color.Silver
        Me.PanelMode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelMode.Controls.Add(Me.Label3)
        Me.PanelMode.Controls.Add(Me.lblAutoMode)
        Me.PanelMode.Location = New System.Drawing.Point(10, 232)
        Me.PanelMode.Name = "PanelMode"
        Me.PanelMode.Size = New System.Drawing.Size(67, 55)
        Me.PanelMode.TabIndex = 69
        '
        'PicBoxComm
        '
        Me.PicBoxComm.BackColor = System.Drawing.Color.Silver
        Me.PicBoxComm.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxComm.Location = New System.Drawing.Point(40, 12)
        Me.PicBoxComm.Name = "PicBoxComm"
        Me.PicBoxComm.Size = New System.Drawing.Size(14, 10)
        Me.PicBoxComm.TabIndex = 70
        Me.PicBoxComm.TabStop = False
        '
        'PicBoxData
        '
        Me.PicBoxData.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PicBoxData.Location = New System.Drawing.Point(40, 31)
        Me.PicBoxData.Name = "PicBoxData"
        Me.PicBoxData.Size = New System.Drawing.Size(14, 10)
        Me.PicBoxData.TabIndex = 71
        Me.PicBoxData.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 12)
        Me.Label4.TabIndex = 72
        Me.Label4.Text = "Rx/Tx"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 30)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(25, 12)
        Me.Label11.TabIndex = 73
        Me.Label11.Text = "Data"
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.Silver
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Controls.Add(Me.Label11)
        Me.Panel8.Controls.Add(Me.PicBoxComm)
        Me.Panel8.Controls.Add(Me.PicBoxData)
        Me.Panel8.Location = New System.Drawing.Point(259, 232)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(68, 55)
        Me.Panel8.TabIndex = 74
        '
        'lblCountdown
        '
        Me.lblCountdown.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountdown.Location = New System.Drawing.Point(76, 309)
        Me.lblCountdown.Name = "lblCountdown"
        Me.lblCountdown.Size = New System.Drawing.Size(196, 16)
        Me.lblCountdown.TabIndex = 75
        Me.lblCountdown.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(338, 331)
        Me.Controls.Add(Me.lblCountdown)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.PanelMode)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblMotion)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.lblTravel)
        Me.Controls.Add(Me.lblBckgrd)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SkyRoof"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.PanelMode.ResumeLayout(False)
        Me.PanelMode.PerformLayout()
        CType(Me.PicBoxComm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicBoxData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
