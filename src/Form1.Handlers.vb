Imports System.IO.Ports
Imports System.Threading
Imports ASCOM.DriverAccess
Imports ASCOM.DeviceInterface
Imports System.Deployment.Application
Imports System.Threading.Thread
Imports System.Runtime


Partial Class Form1
    Inherits System.Windows.Forms.Form

#Region "Start and close"
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' The error and activity logs are written to this folder, so it is created before
            ' anything can write to them. A failure here only sets SubRoutineName and
            ' ErrorMessage.
            My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\gallavex\SkyRoof")
        Catch ex As Exception
            SubRoutineName = "Form1_Load"
            ErrorMessage = ex.Message
        End Try
        ' "Other" is the default attribution, so motion the driver reports before any button or
        ' timer sets localUser is logged as started elsewhere.
        localUser = "Other"
        originator = ""
        alertCondition = ""
        version = My.Application.Info.Version.ToString()
        ' Restores the calibrated travel time and the first-run flag. While notFirstRun is False,
        ' the next opening is timed by TimerCalibrate instead of the travel bar.
        travelTime = My.Settings.travelTime
        notFirstRun = My.Settings.notFirstRun
        PathString = My.Settings.PathString
        ' An empty saved color leaves the travel bar's designer color in place.
        mycolor = My.Settings.backColor
        If Not mycolor.IsEmpty Then lblTravel.BackColor = mycolor
        MailMessageOn = My.Settings.ckbxSendEmail
        SmsMessageOn = My.Settings.CkbxSendSMS
        domeDriverName = My.Settings.DomeDriver
        ' No weather alert is pending at start, so the first safe reading sends no "safe" message.
        wasSafe = True
        Safe = True

        ' Auto-connect calls Form2's own button handlers, so connecting from here behaves the same
        ' as clicking Connect there. The dome needs a saved driver name and the mount needs a
        ' saved mount driver.
        If Form2.AutoConnectCheckbox.Checked = True And domeDriverName <> "" Then
            Form2.btnConnectAscom_Click(Form2.btnConnectAscom, EventArgs.Empty)
        End If
        If Form2.AutoConnectMountCheckbox.Checked = True And My.Settings.MountDriver <> "" Then
            Form2.btnMountConnect_Click(Form2.btnMountConnect, EventArgs.Empty)
        End If
        ' Internet checks run once a minute through TimerPing, which calls Form2.PingCheck.
        If Form2.internetckbx.Checked = True Then
            Form2.dotColor = Color.LimeGreen
            TimerPing.Interval = 60000
            TimerPing.Enabled = True
        End If
        ' The SRO roof file is polled every 10 seconds by Form2's timer, and only when a path was
        ' saved.
        If Form2.ckbxSRO.Checked = True And My.Settings.SROpath_ <> "" Then
            Form2.SROpath = My.Settings.SROpath_
            Form2.rfColor = Color.LimeGreen
            Form2.TimerSROroof.Interval = 10000
            Form2.TimerSROroof.Enabled = True
        End If
        ' If the pickers reject the saved schedule times, the exception is swallowed and the
        ' pickers keep their current values.
        Try
            Form15.DateTimePickerOpen.Value = My.Settings.OpenTime
            Form15.DateTimePickerClose.Value = My.Settings.CloseTime
        Catch ex As Exception
        End Try
        ' Today's sunrise and sunset are worked out before Form15 updates its schedule, the same
        ' order the dusk and dawn timers use.
        If Form15.ckbxSchedule.Checked = True Or Form15.ckbxDuskDawn.Checked = True Then
            CalcSunset()
            Form15.UpdateDuskDawn()
        End If
    End Sub

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Settings are saved before the drivers are disconnected, so a disconnect that throws
        ' cannot stop the save.
        My.Settings.Save()
        Try
            ' Only drivers marked as connected are disconnected. An exception from either one is
            ' logged and closing continues.
            If domeConnected Then myDome.Connected = False
            If mountConnected Then myScope.Connected = False
        Catch ex As Exception
            SubRoutineName = "Form1_FormClosing"
            ErrorMessage = ex.Message
            WriteErrorLog()
        End Try
    End Sub

    Sub WriteErrorLog()
        Try
            ' Each line is the DateString date, a 12-hour time, the routine name and the message,
            ' appended because the append flag is True.
            Dim logPath As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\gallavex\SkyRoof\skyroof_errorlog.txt"
            TrimLog(logPath)
            My.Computer.FileSystem.WriteAllText(logPath, DateString & " " & DateTime.Now.ToString("hh:mm:ss tt") & ": " &
                SubRoutineName & ": " & ErrorMessage & ControlChars.CrLf, True)
        Catch ex As Exception
            ' The error log must never raise an error of its own.
        End Try
    End Sub

    ''' <summary>
    ''' Drops the oldest line of a log that has reached 200 lines, before the next line is appended.
    ''' </summary>
    Sub TrimLog(logPath As String)
        If My.Computer.FileSystem.FileExists(logPath) Then
            Dim lines As List(Of String) = IO.File.ReadAllLines(logPath).ToList()
            ' For example, a 200-line log drops its first line, leaving 199, and the append brings
            ' it back to 200.
            If lines.Count >= 200 Then
                lines.RemoveRange(0, 1)
                IO.File.WriteAllLines(logPath, lines.ToArray())
            End If
        End If
    End Sub
#End Region

#Region "Roof and mount"
    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        ' Setting localUser to "User" makes WriteLogMessage clear any weather-close state and
        ' pending reopen when this motion is logged. originator is the text that log line starts
        ' with.
        localUser = "User"
        originator = "<User> opened roof "
        alertCondition = ""
        OpenRoof()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        localUser = "User"
        originator = "<User> closed roof "
        alertCondition = ""
        CloseRoof()
    End Sub

    ''' <summary>
    ''' No log line is written from here. localUser only marks the next logged motion as the user's.
    ''' </summary>
    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        localUser = "User"
        StopRoof()
    End Sub

    Private Sub btnRoof_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles btnOpen.MouseMove, btnClose.MouseMove, btnStop.MouseMove
        Cursor.Current = Cursors.Hand
    End Sub

    Sub OpenRoof()
        ' Without a connected dome nothing happens, not even the motion watchdog.
        If domeConnected = False Then Return
        Try
            ' The direction flags let getRoofStatus show Opening when the user asked to open even
            ' while the driver still reports closing.
            roofOpening = True
            roofClosing = False
            myDome.OpenShutter()
            ' The open script runs once per opening. getRoofStatus clears OpenScriptExecuted when
            ' the roof reports open.
            If Form2.OpenScriptCkbx.Checked = True And OpenScriptExecuted = False Then
                OpenScriptExecuted = True
                Process.Start(Form2.OpenRoofScriptFilename)
            End If
        Catch ex As Exception
            SubRoutineName = "OpenRoof"
            ErrorMessage = ex.Message
            WriteErrorLog()
        End Try
        ' Raises a motion error when the roof has not reported open within its travel time plus 25 s.
        TimerSkyRoofOpen.Interval = (travelTime * 1000) + 25000
        ' The watchdog is armed even when OpenShutter threw. For example, 40 s of travel gives
        ' 65000 ms. getRoofStatus disables it when the roof reports open or stopped.
        TimerSkyRoofOpen.Enabled = True
    End Sub

    Sub CloseRoof()
        If domeConnected = False Then Return
        ' Read before the close starts, so TimerParkCheck is armed only when a park check is
        ' configured. With neither box checked, ScopeParked returns True and the roof closes at
        ' once.
        Dim parkCheck As Boolean = Form2.AtParkCheckbox.Checked Or Form2.CheckBoxAscomParked.Checked
        Try
            If ScopeParked() = False Then
                ' The roof waits for the scope: the mount is told to park once, and TimerScopePark
                ' calls CloseRoof again each second until it is parked.
                If requestClose = False Then
                    requestClose = True
                    parkCounter = 0
                    ' A mount that is not connected is not told to park, so the wait ends only
                    ' when the configured checks see the scope parked or after the retry limit.
                    If mountConnected Then myScope.Park()
                End If
                TimerScopePark.Interval = 1000
                TimerScopePark.Enabled = True
                Return
            End If
            ' The scope is parked, so polling stops and the close proceeds. requestClose stays
            ' True until getRoofStatus sees the roof closed or StopRoof clears it.
            TimerScopePark.Enabled = False
            roofClosing = True
            roofOpening = False
            myDome.CloseShutter()
            ' The close script runs once per closing. The closed state in getRoofStatus clears
            ' CloseScriptExecuted.
            If Form2.CloseRoofScriptCkbx.Checked = True And CloseScriptExecuted = False Then
                CloseScriptExecuted = True
                Process.Start(Form2.CloseRoofScriptFilename)
            End If
        Catch ex As Exception
            SubRoutineName = "CloseRoof"
            ErrorMessage = ex.Message
            WriteErrorLog()
        End Try
        ' Reached only once the scope is parked, because the wait above returns first. For
        ' example, 20 s of travel gives 45000 ms.
        TimerSkyRoofClose.Interval = (travelTime * 1000) + 25000
        TimerSkyRoofClose.Enabled = True
        ' While the roof closes, TimerParkCheck checks each second that the scope stays parked.
        If parkCheck Then
            TimerParkCheck.Interval = 1000
            TimerParkCheck.Enabled = True
        End If
        ' An automatic close is checked again every 10 minutes while the roof stays closed for weather.
        If localUser = "SkyRoof" Then TimerCloseCheck.Enabled = True
    End Sub

    Sub StopRoof()
        Try
            ' AbortSlew halts dome motion. Errors are logged, and the flags below are cleared
            ' anyway.
            If domeConnected Then myDome.AbortSlew()
        Catch ex As Exception
            SubRoutineName = "StopRoof"
            ErrorMessage = ex.Message
            WriteErrorLog()
        End Try
        roofOpening = False
        roofClosing = False
        ' Clearing requestClose and TimerScopePark drops any close that was waiting for the scope
        ' to park.
        requestClose = False
        TimerScopePark.Enabled = False
    End Sub

    ''' <summary>
    ''' True when every park check that Settings sets finds the scope parked: the mount's AtPark for
    ''' the ASCOM box (a mount that is not connected or does not answer is not parked), the park
    ''' safety switch for the switch box.
    ''' </summary>
    Function ScopeParked() As Boolean
        ' Starts as True, so with neither park box checked the scope counts as parked.
        Dim parked As Boolean = True
        If Form2.CheckBoxAscomParked.Checked = True Then
            Try
                parked = mountConnected AndAlso myScope.AtPark
            Catch ex As Exception
                parked = False
                SubRoutineName = "ScopeParked"
                ErrorMessage = ex.Message
                WriteErrorLog()
            End Try
        End If
        If Form2.AtParkCheckbox.Checked = True Then
            CheckParkStatus()
            ' When both boxes are checked, both checks must pass.
            parked = parked And ParkState
        End If
        Return parked
    End Function

    ''' <summary>
    ''' ParkState is the telescope's park safety switch, wired to the roof controller.
    ''' </summary>
    Sub CheckParkStatus()
        Try
            ' The dome driver's AtPark is read as the switch state. A read error counts as not
            ' parked, so a failed read holds the close.
            ParkState = myDome.AtPark
        Catch ex As Exception
            ParkState = False
            SubRoutineName = "CheckParkStatus"
            ErrorMessage = ex.Message
            WriteErrorLog()
        End Try
    End Sub

    Private Sub TimerScopePark_Tick(sender As Object, e As EventArgs) Handles TimerScopePark.Tick
        ' Disabled at once. CloseRoof enables it again while the scope is still unparked, so the
        ' count rises by one per retry.
        TimerScopePark.Enabled = False
        ' parkCounter is reset only when CloseRoof starts a new close request.
        parkCounter = parkCounter + 1
        ' Gives up after 2 minutes of one-second polls.
        If parkCounter >= 120 Then
            requestClose = False
            localUser = "SkyRoof"
            originator = "SkyRoof could not close roof because the telescope is not parked"
            alertCondition = ""
            ' The log line carries no alert condition. A 5 s alarm then plays up to 20 times.
            WriteLogMessage()
            soundCounter4 = 0
            TimerParkAlert.Interval = 5000
            TimerParkAlert.Enabled = True
            Return
        End If
        CloseRoof()
    End Sub

    Private Sub TimerParkCheck_Tick(sender As Object, e As EventArgs) Handles TimerParkCheck.Tick
        ' The check ends once the close is over, whether the roof was stopped (roofClosing False)
        ' or reported closed.
        If roofClosing = False Or roofPosition = ShutterState.shutterClosed Then
            TimerParkCheck.Enabled = False
            Return
        End If
        If ScopeParked() = False Then
            ' The scope left park while the roof was closing.
            TimerParkCheck.Enabled = False
            ' StopRoof also clears requestClose, so the close is not retried automatically.
            StopRoof()
            localUser = "SkyRoof"
            originator = "SkyRoof stopped roof because the telescope left park "
            alertCondition = ""
            WriteLogMessage()
            soundCounter4 = 0
            TimerParkAlert.Interval = 5000
            TimerParkAlert.Enabled = True
        End If
    End Sub

    Private Sub TimerParkAlert_Tick(sender As Object, e As EventArgs) Handles TimerParkAlert.Tick
        ' soundCounter4 is reset where the alarm starts, which gives up to 20 plays 5 s apart.
        PlayAlarm(TimerParkAlert, soundCounter4)
    End Sub

    Private Sub TimerCloseCheck_Tick(sender As Object, e As EventArgs) Handles TimerCloseCheck.Tick
        ' Retries only while weather closed the roof and the roof is still not closed. A manual
        ' move clears wxClosedRoof in WriteLogMessage, which ends the checks.
        If wxClosedRoof And roofPosition <> ShutterState.shutterClosed Then
            localUser = "SkyRoof"
            ' localUser is set again on each retry because WriteLogMessage resets it to "Other".
            CloseRoof()
        Else
            TimerCloseCheck.Enabled = False
        End If
    End Sub

    Private Sub TimerMount_Tick(sender As Object, e As EventArgs) Handles TimerMount.Tick
        Try
            ' A still-connected mount ends the tick. A Connected read that throws is treated as a
            ' lost connection.
            If myScope.Connected = True Then Return
        Catch ex As Exception
            SubRoutineName = "TimerMount"
            ErrorMessage = ex.Message
            WriteErrorLog()
        End Try
        ' The timer is disabled, so the reset below and the warning run once per lost connection.
        TimerMount.Enabled = False
        mountConnected = False
        Form2.mountConnectCount = 0
        Form2.btnMountConnect.Text = "Connect"
        Form2.lblconnectScope.Text = "Not Connected"
        Form2.btnParkScope.Enabled = False
        localUser = "SkyRoof"
        originator = "SkyRoof"
        alertCondition = " Warning-SkyRoof has lost communication with the mount."
        WriteLogMessage()
    End Sub

    Private Sub TimerComm_Tick(sender As Object, e As EventArgs) Handles TimerComm.Tick
        TimerComm.Enabled = False
        ' Ends the 200 ms blue flash that TimerArduino shows on each poll.
        PicBoxComm.BackColor = Color.Silver
    End Sub

    Private Sub TimerTravel_Tick(sender As Object, e As EventArgs) Handles TimerTravel.Tick
        ' Moves one pixel per tick toward the 315-pixel open width while opening and back toward 0
        ' while closing. The bar stops at either end.
        If roofPosition = ShutterState.shutterOpening And lblTravel.Width < 315 Then lblTravel.Width = lblTravel.Width + 1
        If roofPosition = ShutterState.shutterClosing And lblTravel.Width > 0 Then lblTravel.Width = lblTravel.Width - 1
    End Sub

    Private Sub TimerCalibrate_Tick(sender As Object, e As EventArgs) Handles TimerCalibrate.Tick
        ' Counts ticks during the first opening. getRoofStatus saves the total as travelTime when
        ' the roof reports open.
        travelTime = travelTime + 1
    End Sub
#End Region

#Region "Menus"
    Private Sub OptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OptionsToolStripMenuItem.Click
        Form2.Visible = True
        Form2.BringToFront()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        Form12.lblVersion.Text = version
        Form12.lblDomeDriver.Text = domeDriverName
        Form12.lblDriverName.Text = DomeName
        Form12.lbldomeVer.Text = DomeDriverVersion
        Form12.lblFirmware.Text = Form2.firmVers
        Form12.lblMountDriver.Text = My.Settings.MountDriver
        Try
            ' The mount version is read live and shows "No Data" when the read throws.
            If mountConnected Then Form12.lblMountVer.Text = myScope.DriverVersion
        Catch ex As Exception
            Form12.lblMountVer.Text = "No Data"
        End Try
        ' Date.MinValue means no weather file has been read yet, so the weather labels are copied
        ' only after a first read.
        If wxFileTime <> Date.MinValue Then
            Form12.lblTime.Text = wxFileTime.ToString()
            Form12.LblAmbient.Text = lblAmbient.Text
            Form12.lblSkyTemp.Text = LblSkyTemp.Text
            Form12.lblDew.Text = lblDew.Text
            Form12.lblHumid.Text = LblHumidity.Text
            Form12.lblWind.Text = lblWind.Text
            Form12.lblRain.Text = lblMoisture.Text
            Form12.lblCloud.Text = lblSkyCond.Text
            Form12.lblDarkness.Text = lblLight.Text
        End If
        Form12.Visible = True
        Form12.BringToFront()
    End Sub

    Private Sub OpenDocument(path As String)
        Try
            ' The inner Try handles only the Mono case on Unix. Every other failure, including a
            ' failing xdg-open, reaches the outer catch and is shown to the user.
            Try
                Process.Start(path)
            Catch ex As System.ComponentModel.Win32Exception When Environment.OSVersion.Platform = PlatformID.Unix
                ' Mono tries to run a document rather than open it; the desktop's opener opens it.
                Process.Start("xdg-open", """" & path & """")
            End Try
        Catch ex As Exception
            MessageBox.Show("Unable to open " & path & ": " & ex.Message, "SkyRoof", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub ActivityMenuItem_Click(sender As Object, e As EventArgs) Handles ActivityMenuItem.Click
        OpenDocument(IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "gallavex", "SkyRoof", "skyroof_log.txt"))
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        ' PathString is the weather data file that timerClarity reads.
        OpenDocument(PathString)
    End Sub

    Private Sub ContentsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ContentsToolStripMenuItem.Click
        OpenDocument(IO.Path.Combine(Application.StartupPath, "README.md"))
    End Sub

    Private Sub MotorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MotorToolStripMenuItem.Click
        Dim answer As DialogResult = MessageBox.Show("Is the roof driven by a garage door opener?", "SkyRoof", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
        ' Yes stores True, and getRoofStatus then skips the automatic stop after a motion warning.
        My.Settings.garagedoor = (answer = DialogResult.Yes)
        My.Settings.Save()
    End Sub

    Private Sub UpdateMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateMenuItem.Click
        ' CurrentDeployment throws when the program was not network deployed, so that case is
        ' answered first.
        If ApplicationDeployment.IsNetworkDeployed = False Then
            MessageBox.Show("This copy of SkyRoof was not installed from the network, so it cannot check for updates.", "SkyRoof", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Try
            Dim deployment As ApplicationDeployment = ApplicationDeployment.CurrentDeployment
            If deployment.CheckForUpdate() Then
                If MessageBox.Show("An update is available. Install it now?", "SkyRoof", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' Update installs the new version for the next start. The running copy keeps
                    ' its code until restart.
                    deployment.Update()
                    MessageBox.Show("The update is installed. Restart SkyRoof to use it.", "SkyRoof", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Else
                MessageBox.Show("SkyRoof is up to date.", "SkyRoof", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            SubRoutineName = "UpdateMenuItem"
            ErrorMessage = ex.Message
            WriteErrorLog()
            MessageBox.Show("Unable to check for updates: " & ex.Message, "SkyRoof", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub TimerPing_Tick(sender As Object, e As EventArgs) Handles TimerPing.Tick
        ' Fires every 60 s once Form1_Load has enabled it.
        Form2.PingCheck()
    End Sub
#End Region

#Region "Weather file"
    Private Sub timerClarity_Tick(sender As Object, e As EventArgs) Handles timerClarity.Tick
        ' With the weather file off or no path set, nothing is read, so neither the data-age alarm
        ' nor any weather close can start from this tick.
        If Form2.ckbxWeatherFile.Checked = False Or PathString = "" Then Return
        Dim line As String
        Try
            ' The sensor software rewrites the file while it is read.
            Using fs As New IO.FileStream(PathString, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
                Using sr As New IO.StreamReader(fs)
                    line = sr.ReadLine()
                End Using
            End Using
            ' Taken after the read. The age check below compares it with the current time.
            wxFileTime = IO.File.GetLastWriteTime(PathString)
            ' Date Time T V SkyT AmbT SenT Wind Hum DewPt Hea R W Since Now() c w r d C A
            Dim f() As String = (line & "").Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If f.Length < 21 Then Throw New FormatException("The weather data line has " & f.Length & " fields instead of 21")
            TemperatureScale = f(2)
            windScale = f(3)
            ' Val reads the leading number and gives 0 for text it cannot parse, so a garbled
            ' value becomes 0 rather than an error.
            skyTemp = Val(f(4))
            ambient = Val(f(5))
            sensorTemp = Val(f(6))
            windSpeed = Val(f(7))
            humidity = Val(f(8))
            dewPoint = Val(f(9))
            heaterPower = CInt(Val(f(10)))
            currentRain = CInt(Val(f(11)))
            wet = CInt(Val(f(12)))
            elapsedTime = CInt(Val(f(13)))
            elapsedDays = Val(f(14))
            skyCondition = CInt(Val(f(15)))
            windAlert = CInt(Val(f(16)))
            dampness = CInt(Val(f(17)))
            brightness = CInt(Val(f(18)))
            closeCommand = CInt(Val(f(19)))
            Alert = CInt(Val(f(20)))
            weatherLog = line
        Catch ex As Exception
            SubRoutineName = "timerClarity"
            ErrorMessage = ex.Message
            WriteErrorLog()
            ' Any read or format error counts as stale data and may start the data-failure alarm.
            ' No labels or close conditions are updated on this tick.
            WeatherDataStale()
            Return
        End Try

        ' Temperatures are kept in the scale chosen in Settings.
        farenheitScale = Form2.rbtnFarenheit.Checked
        ' Converted only when the file's scale differs from the chosen one. For example, 20 °C
        ' with Fahrenheit chosen becomes 68 °F, and 50 °F with Celsius chosen becomes 10 °C. A
        ' scale letter other than C or F is shown unconverted.
        If farenheitScale And TemperatureScale = "C" Then
            skyTemp = skyTemp * 9 / 5 + 32
            ambient = ambient * 9 / 5 + 32
            sensorTemp = sensorTemp * 9 / 5 + 32
            dewPoint = dewPoint * 9 / 5 + 32
        ElseIf Not farenheitScale And TemperatureScale = "F" Then
            skyTemp = (skyTemp - 32) * 5 / 9
            ambient = (ambient - 32) * 5 / 9
            sensorTemp = (sensorTemp - 32) * 5 / 9
            dewPoint = (dewPoint - 32) * 5 / 9
        End If
        Dim degrees As String = If(farenheitScale, " °F", " °C")
        lblAmbient.Text = Format(ambient, "0.0") & degrees
        LblSkyTemp.Text = Format(skyTemp, "0.0") & degrees
        lblDew.Text = Format(dewPoint, "0.0") & degrees
        LblHumidity.Text = humidity & " %"
        ' "M" is shown as mph and "m" as m/s. Any other letter is shown as km/h.
        lblWind.Text = windSpeed & If(windScale = "M", " mph", If(windScale = "m", " m/s", " km/h"))
        ' Choose is 1-based, hence the +1: 0 gives Unknown and 3 gives Very Cloudy. Out of range,
        ' Choose returns Nothing, and & "" leaves the label empty.
        lblSkyCond.Text = Choose(skyCondition + 1, "Unknown", "Clear", "Cloudy", "Very Cloudy") & ""
        lblMoisture.Text = Choose(dampness + 1, "Unknown", "Dry", "Wet", "Rain") & ""
        lblLight.Text = Choose(brightness + 1, "Unknown", "Dark", "Light", "Very Light") & ""
        PicBoxData.BackColor = Color.LimeGreen
        TimerDataIcon.Interval = 200
        TimerDataIcon.Enabled = True

        ' Data that has not been rewritten for a minute is as bad as no data.
        If (DateTime.Now - wxFileTime).TotalSeconds > 60 Or elapsedTime > 60 Then
            WeatherDataStale()
        ElseIf FileAgeAlertSent Then
            FileAgeAlertSent = False
            TimerRoofClose.Enabled = False
            TimerSound.Enabled = False
            Form3.Visible = False
        End If

        ' Each condition is recomputed from this reading. While it holds, its timer closes the
        ' roof after its minutes; if it clears first, the timer is stopped.
        WeatherCondition(Form2.CheckboxWind_Close.Checked And windSpeed > Form2.WindNumericUpDownThreshold.Value, WindAlertSent, Timer_Wind, Form2.NumericUpDn_WindCloseMinutes.Value, IconWind, "Wind", "wind above the limit")
        WeatherCondition(Form2.CheckBoxTooCloudy.Checked And skyCondition = 3, CloudAlertSent, Timer_Cloudy, Form2.NumUpDnTooCloudyMinutes.Value, IconCloud, "Cloud", "very cloudy sky")
        WeatherCondition(Form2.CheckBoxTemperature.Checked And ambient < Form2.NumUpDnTemperatureThreshold.Value, TemperatureAlertSent, Timer_Temperature, Form2.NumUpDnTooColdMinutes.Value, IconTemp, "Temp", "temperature below the limit")
        WeatherCondition(Form2.CheckBoxTooHumid.Checked And humidity > Form2.NumUpDnHumidityThreshold.Value, HumidityAlertSent, Timer_Humidity, Form2.NumUpDnTooHumidMinutes.Value, IconHumidity, "Humid", "humidity above the limit")
        WeatherCondition(Form2.CheckBoxTooWet.Checked And dampness = 3, RainAlertSent, Timer_Rain, Form2.NumericUpDownWetMinutes.Value, IconRain, "Rain", "rain")
        ' Rain (dampness 3) and a wet sensor (dampness 2) share the wet checkbox and minutes but
        ' have separate flags and timers.
        WeatherCondition(Form2.CheckBoxTooWet.Checked And dampness = 2, dampAlertSent, TimerDew, Form2.NumericUpDownWetMinutes.Value, IconDew, "Dew", "wet sensor")
        ' Daylight has no icon, so Nothing is passed and the icon updates are skipped.
        WeatherCondition(Form2.CheckBoxTooLight.Checked And brightness = 3, ltCloudAlertsent, TimerDaylight, Form2.NumericUpDownBrightness.Value, Nothing, "", "daylight")

        ' The sensor's own alarm closes the roof at once.
        If Alert = 1 And localAlert = False Then
            localAlert = True
            TimerBoltwood.Interval = 1000
            TimerBoltwood.Enabled = True
            Form6.Visible = True
            TimerSound.Interval = 5000
            TimerSound.Enabled = True
        ElseIf Alert <> 1 Then
            localAlert = False
        End If

        ' Safe is False while any close condition is active, even before its timer has closed the
        ' roof.
        Safe = Not (WindAlertSent Or CloudAlertSent Or TemperatureAlertSent Or HumidityAlertSent Or
            RainAlertSent Or dampAlertSent Or ltCloudAlertsent Or localAlert)
        If Safe = False Then
            ' Only the change from safe to unsafe starts the blinking label and sound and cancels
            ' a pending all-clear message or reopen.
            If wasSafe Then
                AlertLabelTimer.Enabled = True
                soundCounter2 = 0
                TimerAlertSound.Interval = 5000
                TimerAlertSound.Enabled = True
                TimerSafeMessage.Enabled = False
                timerReopen.Enabled = False
            End If
            wasSafe = False
        ElseIf wasSafe = False Then
            ' On the change back to safe, the all-clear message and the reopen each wait their own
            ' minutes. For example, 15 minutes gives 900000 ms.
            wasSafe = True
            AlertLabelTimer.Enabled = False
            Label_Alert.ForeColor = Color.MediumBlue
            TimerAlertSound.Enabled = False
            If Form4.ckbkxAllClearMessage.Checked = True Then
                TimerSafeMessage.Interval = CInt(Form4.NmUpDanSafeMessage.Value * 60000)
                TimerSafeMessage.Enabled = True
            End If
            ' A reopen is scheduled only when weather closed the roof. timerReopen checks the
            ' conditions again when it fires.
            If Form2.ckbxReopen.Checked = True And wxClosedRoof Then
                timerReopen.Interval = CInt(Form2.numUpDnWxokay.Value * 60000)
                timerReopen.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts a close condition's timer once, with its minutes, and stops it when the condition clears.
    ''' </summary>
    Private Sub WeatherCondition(active As Boolean, ByRef started As Boolean, closeTimer As System.Windows.Forms.Timer,
                                 minutes As Decimal, icon As Label, iconText As String, reason As String)
        ' started is passed ByRef, so the caller's alert flag is set and cleared here, and Safe is
        ' computed from it.
        If active And started = False Then
            started = True
            ' A 0-minute setting is raised to 1000 ms because a Windows Forms Timer rejects a zero
            ' Interval. For example, 2.5 minutes gives 150000 ms.
            closeTimer.Interval = Math.Max(1000, CInt(minutes * 60000))
            closeTimer.Enabled = True
            If icon IsNot Nothing Then
                icon.Text = iconText
                icon.BackColor = Color.Red
            End If
            ' The text goes out only when both weather messages and SMS are enabled, and only when
            ' the condition starts.
            If Form4.ckbxWeatherMessage.Checked = True And Form2.CheckBoxSMS.Checked = True Then
                Form2.MessageString = DateString & " " & DateTime.Now.ToString("hh:mm:ss tt") & ": Weather alert: " & reason
                Form2.TextMessage()
            End If
        ElseIf active = False And started Then
            started = False
            closeTimer.Enabled = False
            If icon IsNot Nothing Then
                icon.Text = ""
                icon.BackColor = Color.Silver
            End If
        End If
    End Sub

    Private Sub WeatherDataStale()
        ' Runs once per failure, because FileAgeAlertSent stays True until fresh data arrives in
        ' timerClarity.
        If Form2.failureCkbx.Checked = False Or FileAgeAlertSent Then Return
        FileAgeAlertSent = True
        Form3.Visible = True
        soundCounter = 0
        TimerSound.Interval = 5000
        TimerSound.Enabled = True
        ' The roof closes 2 minutes after the data failure unless fresh data cancels
        ' TimerRoofClose first.
        TimerRoofClose.Interval = 120000
        TimerRoofClose.Enabled = True
    End Sub

    Private Sub TimerRoofClose_Tick(sender As Object, e As EventArgs) Handles TimerRoofClose.Tick
        TimerRoofClose.Enabled = False
        localUser = "SkyRoof"
        originator = "SkyRoof closed roof "
        alertCondition = "due to hardware malfunction or data error "
        ' Like any close, this one still waits for the scope to park when park checks are
        ' configured.
        CloseRoof()
        Form5.Visible = True
    End Sub

    Private Sub TimerDataIcon_Tick(sender As Object, e As EventArgs) Handles TimerDataIcon.Tick
        TimerDataIcon.Enabled = False
        PicBoxData.BackColor = Color.Silver
    End Sub

    Private Sub AlertLabelTimer_Tick(sender As Object, e As EventArgs) Handles AlertLabelTimer.Tick
        ' Counts 1, then 2 and back to 0, so the label turns red on one tick and blue on the next.
        LabelAlertToggle = LabelAlertToggle + 1
        If LabelAlertToggle = 1 Then
            Label_Alert.ForeColor = Color.Red
        Else
            Label_Alert.ForeColor = Color.MediumBlue
            LabelAlertToggle = 0
        End If
    End Sub

    Private Sub TimerAlertSound_Tick(sender As Object, e As EventArgs) Handles TimerAlertSound.Tick
        PlayAlarm(TimerAlertSound, soundCounter2)
    End Sub

    Private Sub TimerSafeMessage_Tick(sender As Object, e As EventArgs) Handles TimerSafeMessage.Tick
        TimerSafeMessage.Enabled = False
        ' Rechecked when the timer fires, so no all-clear goes out if conditions turned unsafe in
        ' the meantime.
        If Safe Then
            Form2.MessageString = DateString & " " & DateTime.Now.ToString("hh:mm:ss tt") & ": Weather conditions are safe"
            Form2.TextMessage()
        End If
    End Sub

    Private Sub timerReopen_Tick(sender As Object, e As EventArgs) Handles timerReopen.Tick
        timerReopen.Enabled = False
        ' brightness below 2 is Unknown or Dark; a lighter sky allows a reopen only when daylight
        ' reopening is checked. wxClosedRoof is cleared before opening, so the reopen happens
        ' once.
        If Safe And wxClosedRoof And (brightness < 2 Or Form2.CheckBoxDaylightReOpen.Checked = True) Then
            wxClosedRoof = False
            localUser = "SkyRoof"
            originator = "SkyRoof opened roof "
            alertCondition = ""
            OpenRoof()
        End If
    End Sub
#End Region

#Region "Schedule"
    ''' <summary>
    ''' Today's sunrise and sunset at Form17's coordinates (sunrise equation, zenith 90.833 degrees),
    ''' in local standard time plus one hour when Form17's DST box is checked.
    ''' </summary>
    Sub CalcSunset()
        Dim lat, lon As Double
        ' Coordinates are parsed with the invariant culture, so a point decimal works on any
        ' system locale. Unparsable or out-of-range values leave every time unchanged.
        If Not Double.TryParse(Form17.tboxLat.Text, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, lat) Or
            Not Double.TryParse(Form17.tboxLong.Text, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, lon) Then Return
        If Math.Abs(lat) > 90 Or Math.Abs(lon) > 180 Then Return
        latitude = lat
        longitude = lon
        ' BaseUtcOffset is the standard-time offset, and the DST box adds the hour. For example,
        ' UTC-5 with DST checked gives -4.
        Dim utcOffset As Double = TimeZoneInfo.Local.BaseUtcOffset.TotalHours
        If Form17.ckbxDst.Checked = True Then utcOffset = utcOffset + 1
        Dim rad As Double = Math.PI / 180
        ' Longitude in hours at 15 degrees per hour, so -120 gives -8.
        Dim lngHour As Double = lon / 15
        For Each rising As Boolean In New Boolean() {True, False}
            ' Day of year plus the fraction of a day for 6 h (rise) or 18 h (set), shifted by
            ' longitude. This is the starting estimate the later steps refine.
            Dim t As Double = Date.Today.DayOfYear + ((If(rising, 6, 18) - lngHour) / 24)
            ' m and l are the sun's mean anomaly and true longitude in degrees, with l folded into
            ' 0 to 360 on the next line.
            Dim m As Double = 0.9856 * t - 3.289
            Dim l As Double = m + 1.916 * Math.Sin(m * rad) + 0.02 * Math.Sin(2 * m * rad) + 282.634
            l = (l + 360) Mod 360
            Dim ra As Double = (Math.Atan(0.91764 * Math.Tan(l * rad)) / rad + 360) Mod 360
            ' Puts the right ascension in the same quadrant as l, then converts it to hours. For
            ' example, l = 200 gives an Atan of 18.47°, which is raised by 180 to 198.47°, or
            ' 13.23 h.
            ra = (ra + (Math.Floor(l / 90) * 90 - Math.Floor(ra / 90) * 90)) / 15
            Dim sinDec As Double = 0.39782 * Math.Sin(l * rad)
            Dim cosDec As Double = Math.Cos(Math.Asin(sinDec))
            ' cosH is the cosine of the sun's hour angle at a zenith of 90.833 degrees. Beyond ±1
            ' the sun stays above or below that zenith all day.
            Dim cosH As Double = (Math.Cos(90.833 * rad) - sinDec * Math.Sin(lat * rad)) / (cosDec * Math.Cos(lat * rad))
            ' No sunrise or no sunset today at this latitude: that time stays as it was.
            If cosH > 1 Or cosH < -1 Then Continue For
            Dim h As Double = Math.Acos(cosH) / rad
            ' Rising uses 360 - h because sunrise comes before local noon.
            If rising Then h = 360 - h
            ' VB's Mod keeps the sign, hence the +24 and the second Mod: -3 becomes 21. The hours
            ' are then added to midnight today.
            Dim localHours As Double = ((h / 15 + ra - 0.06571 * t - 6.622 - lngHour + utcOffset) Mod 24 + 24) Mod 24
            If rising Then sunRise = Date.Today.AddHours(localHours) Else sunSet = Date.Today.AddHours(localHours)
        Next
        ' Form17's offsets are in minutes and may move the times either way. For example, -30
        ' moves sunrise half an hour earlier.
        adjustedSunrise = sunRise.AddMinutes(Convert.ToDouble(Form17.NmUpDnSunriseOffset.Value))
        adjustedSunset = sunSet.AddMinutes(Convert.ToDouble(Form17.NmUpDnSunsetOffset.Value))
        Form17.lblSunrise.Text = adjustedSunrise.ToShortTimeString
        Form17.lblSunset.Text = adjustedSunset.ToShortTimeString
    End Sub

    Private Sub TimerDuskOpen_Tick(sender As Object, e As EventArgs) Handles TimerDuskOpen.Tick
        ' Polls until duskOpenTime has passed, then acts on that one tick.
        If DateTime.Now < duskOpenTime Then Return
        ' Opens only a connected, closed roof in safe weather. Otherwise this dusk is skipped,
        ' since the time is recomputed below either way.
        If domeConnected And roofPosition = ShutterState.shutterClosed And Safe Then
            localUser = "SkyRoof"
            originator = "SkyRoof opened roof "
            alertCondition = "on schedule "
            OpenRoof()
        End If
        ' Moves the opening to the next day.
        CalcSunset()
        Form15.UpdateDuskDawn()
    End Sub

    Private Sub TimerDawnClose_Tick(sender As Object, e As EventArgs) Handles TimerDawnClose.Tick
        If DateTime.Now < dawnCloseTime Then Return
        ' Closes any roof not reported closed. Weather is not checked, and the close still waits
        ' for a parked scope.
        If domeConnected And roofPosition <> ShutterState.shutterClosed Then
            localUser = "SkyRoof"
            originator = "SkyRoof closed roof "
            alertCondition = "on schedule "
            CloseRoof()
        End If
        CalcSunset()
        Form15.UpdateDuskDawn()
    End Sub

    Private Sub TimerDuskOpenOffset_Tick(sender As Object, e As EventArgs) Handles TimerDuskOpenOffset.Tick
        ' The countdown shows only while the roof is closed and the opening is still ahead.
        If roofPosition = ShutterState.shutterClosed And duskOpenTime > DateTime.Now Then
            ' The colons are escaped for the TimeSpan format: 1 h 5 min left shows "01:05:00".
            ' Whole days are not shown.
            lblCountdown.Text = "Roof opens in " & (duskOpenTime - DateTime.Now).ToString("hh\:mm\:ss")
            lblCountdown.Visible = True
        Else
            lblCountdown.Visible = False
        End If
    End Sub
#End Region

End Class
