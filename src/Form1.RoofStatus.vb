' Polls the roof driver on a timer and turns its shutter state into label text, button colors,
' progress and motion timers, log lines and optional text messages. TimerArduino_Tick calls
' getRoofStatus. A failed poll goes to DomeDriverCheck, which after eight straight failures stops
' polling and lets TimerDriverCheck retry the connection every 5 seconds. The weather and daylight
' timers close the roof, and RetryWeatherClose re-arms them when the driver throws. The shared
' fields localUser, originator and alertCondition must be set before WriteLogMessage runs, and
' that method leaves localUser as "Other" afterwards.
Imports System.Deployment.Application
Imports System.IO
Imports ASCOM.DriverAccess
Imports ASCOM.Utilities
Imports ASCOM.DeviceInterface
Imports System.Net.Sockets
Imports System.Xml.XPath

Partial Friend Class Form1
    Inherits System.Windows.Forms.Form

#Region "SkyRoof Roof Status"
    ''' <summary>
    ''' Each tick either polls the driver or, while domeConnected is False, shows the comm indicator
    ''' red and counts one failure toward DomeDriverCheck's limit.
    ''' </summary>
    Private Sub TimerArduino_Tick(sender As Object, e As EventArgs) Handles TimerArduino.Tick
        If domeConnected = True Then
            getRoofStatus()
            ' Blue marks a poll attempt, and TimerComm is re-armed with a 200 ms interval on every
            ' poll.
            PicBoxComm.BackColor = Color.CornflowerBlue
            TimerComm.Interval = 200
            TimerComm.Enabled = True
        Else
            PicBoxComm.BackColor = Color.Red
            DomeDriverCheck()
        End If
    End Sub

    ''' <summary>
    ''' Counts failed polls in a row. A successful first phase of getRoofStatus, each
    ''' WriteLogMessage and each reconnect set the count back to 0. For example, calls one to seven
    ''' only add to the count; the eighth (count 8 &gt; 7) stops TimerArduino and timerClarity and
    ''' starts TimerDriverCheck at 5 s.
    ''' </summary>
    Sub DomeDriverCheck()
        driverCheckCount = driverCheckCount + 1
        If driverCheckCount > 7 Then
            TimerArduino.Enabled = False
            timerClarity.Enabled = False
            domeConnected = False
            TimerDriverCheck.Interval = 5000
            TimerDriverCheck.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Each tick adds one to ddCheck before trying to connect. Ticks one to nine try
    ''' myDome.Connected = True, and the tenth gives up, so with every attempt failing the warning
    ''' comes after about 50 s. A successful getRoofStatus also sets ddCheck back to 0.
    ''' </summary>
    Private Sub TimerDriverCheck_Tick(sender As Object, e As EventArgs) Handles TimerDriverCheck.Tick
        Try
            ddCheck = ddCheck + 1
            If ddCheck < 10 Then
                ' If this assignment throws, the flags below keep their values and the Catch only
                ' logs, so TimerDriverCheck stays enabled and tries again on its next tick.
                myDome.Connected = True
                ' The driver answers again: the status poll resumes with a new failure count and the
                ' retries end.
                domeConnected = True
                driverCheckCount = 0
                TimerDriverCheck.Enabled = False
                ' Restores the two timers that DomeDriverCheck disabled, in the same step that
                ' clears the failure count.
                TimerArduino.Enabled = True
                timerClarity.Enabled = True
            Else
                ' After giving up, TimerArduino and TimerDriverCheck are both off, so no polling
                ' happens until something enables them again.
                TimerDriverCheck.Enabled = False
                lblMessage.Text = "Dome driver not connected"
                Form16.Visible = True
                Form16.btnOk.Focus()
                ddCheck = 0
                PicBoxComm.BackColor = Color.Red
                ' These three fields are read by WriteLogMessage. An originator containing
                ' "SkyRoof" makes it set autoInvoked to True, and a localUser of "SkyRoof" keeps
                ' this alertCondition instead of clearing it.
                localUser = "SkyRoof"
                originator = "SkyRoof"
                alertCondition = " Warning-SkyRoof has lost communication with the dome driver."
                WriteLogMessage()

                'Write error log
                SubRoutineName = "DomeDriverCheck"
                WriteErrorLog()
            End If
        Catch ex As Exception
            ErrorMessage = ex.Message
            SubRoutineName = "TimerDriverCheck"
            WriteErrorLog()
        End Try
    End Sub

    ''' <summary>
    ''' Works in two phases. The first reads the versions, may trigger a hard-contact close, and
    ''' reads the shutter state; any exception there counts as a failed poll and returns before the
    ''' display is touched. The second maps roofPosition onto labels, buttons and timers; its
    ''' exceptions are only logged and do not count toward the driver-loss limit.
    ''' </summary>
    Sub getRoofStatus()
        'Get SkyRoof firmware version (if connected)
        Dim pointIndex As Integer = 1
        ' These defaults apply when no version is known. They fail the hard-contact test below
        ' (1.3 < 1.7 and 6.0 < 9), so that close never runs without real versions.
        Dim skyRoofVersion As String = "1.3"
        Dim arduinoVersion As String = "6.0"
        Try
            If Not DomeDriverVersion = "" Then
                ' Keeps the version up to one digit after the first dot: "1.7.2" gives IndexOf 1
                ' and Substring(0, 3) = "1.7". With no dot, IndexOf is -1 and only the first
                ' character remains. A dot as the last character makes Substring throw, which
                ' counts as a failed poll.
                pointIndex = DomeDriverVersion.IndexOf(".")
                skyRoofVersion = DomeDriverVersion.Substring(0, pointIndex + 2)
                ' Every "g" is removed after the cut, so "g1.8" (dot at 2, Substring(0, 4))
                ' becomes "1.8".
                If skyRoofVersion.Contains("g") Then skyRoofVersion = skyRoofVersion.Replace("g", "")
            End If
            ' The firmware version is used whole, with only "g" removed, so CDbl must parse all of
            ' it: "9.2" passes the >= 9 test.
            If Not Form2.firmVers = "" Then
                arduinoVersion = Form2.firmVers
                If arduinoVersion.Contains("g") Then arduinoVersion = arduinoVersion.Replace("g", "")
            End If
            ' Hard-contact close runs only for a SkyRoof driver of at least 1.7 with firmware of
            ' at least 9, and only while the previous poll saw the roof open or stopped. A
            ' non-numeric version makes CDbl throw, which counts as a failed poll.
            If domeDriverName.Contains("SkyRoof") And CDbl(skyRoofVersion) >= 1.7 And
                parkcloseflip = False And (roofPosition = ShutterState.shutterOpen Or roofPosition = ShutterState.shutterError) And
                CDbl(arduinoVersion) >= 9 Then
                ' Only a reply containing "true" counts. parkcloseflip is set before CloseRoof so
                ' later polls skip this block, and the closed-state branch clears it again for the
                ' next opening.
                If myDome.Action("parkclose", "").Contains("true") Then
                    parkcloseflip = True
                    CloseRoof()
                    localUser = "SkyRoof"
                    originator = "SkyRoof closed roof due to hard contact closure "
                    Dim timeString As Date = DateTime.Now.ToString("hh:mm:ss tt")
                    ' This close is sent straight to Form2.TextMessage rather than through
                    ' WriteLogMessage, so it adds no line to the log file here. DateString is the
                    ' VB system date string.
                    Form2.MessageString = DateString & " " & timeString & ": " & "SkyRoof closed roof due to hard contact closure "
                    Form2.TextMessage()
                End If
            End If

            ' This reading feeds the whole display pass and the next poll's hard-contact test. The
            ' failure counters reset only after the whole first phase has succeeded.
            roofPosition = myDome.ShutterStatus
            RoofStatus = roofPosition
            driverCheckCount = 0
            ddCheck = 0
        Catch ex As Exception
            SubRoutineName = "getRoofStatus"
            ErrorMessage = ex.Message
            WriteErrorLog()
            ' The Return leaves every label as the last good poll set it.
            DomeDriverCheck()
            Return
        End Try

        Try
            If domeConnected = False Then
                lblMessage.ForeColor = Color.DimGray
                lblMessage.Text = "Not Connected"
                er6 = True
                Form2.hdwrColor = Color.Red
                Form2.GroupBox4.Refresh()
                Return
            Else
                Form2.hdwrColor = Color.LimeGreen
                Form2.GroupBox4.Refresh()
                er6 = False
            End If

            ' Only the "Not Connected" text is cleared, so messages such as "Dome driver not
            ' connected" or "Roof status error" stay until something replaces them.
            If lblMessage.Text = "Not Connected" Then
                lblMessage.Text = ""
            End If

            ' Stops the roof once per motion while lblMotion is shown. The open and closed
            ' branches set StopSubDone back to False. With the garagedoor setting, the flag is
            ' still set but StopRoof is skipped.
            If lblMotion.Visible = True And StopSubDone = False Then
                StopSubDone = True
                If My.Settings.garagedoor = False Then
                    StopRoof()
                End If
            End If

            ' Motion watchdog: the travel time is taken as seconds, plus a 25 s margin, so a
            ' travelTime of 30 gives 55000 ms. If an open, closed or stopped state has not
            ' disabled the timer by then, SkyRoofMotionError runs.
            TimerRoofMotion.Interval = (travelTime * 1000) + 25000

            'We use roofPosition to set anything that's not dependent on dome communication

            'Handle all the different permutations of roof position and at park status
            'Make sure you keep at the start of the If block so it is set first
            If roofPosition = ShutterState.shutterOpen And Form2.AtParkCheckbox.Checked Then
                LblOpen.Text = "Open"
                LblOpen.BackColor = Color.Lime
                LblOpen.BorderStyle = BorderStyle.FixedSingle
                LblClosed.Text = ""
                LblClosed.BackColor = Color.Transparent
                LblClosed.BorderStyle = BorderStyle.None
                btnOpen.BackColor = Color.DarkGray
                btnOpen.ForeColor = Color.Silver
                btnStop.BackColor = Color.DarkGray
                btnStop.ForeColor = Color.Silver
                btnClose.BackColor = Color.Gainsboro
                btnClose.ForeColor = Color.Black
                ' While a close is requested, the roof can still be open as the scope parks, so
                ' the blinking status and the parking text set further down are kept.
                If requestClose = False Then
                    TimerDots.Enabled = False
                    lblStatus.Text = "Roof Open"
                End If
                openCircuit = False
                TimerRoofMotion.Enabled = False
                lblMotion.Visible = False
                motionAlertSent = False
                StopAlertSound()
                Form2.internetFailure = False
                If TimerCalibrate.Enabled = True Then
                    TimerCalibrate.Stop()
                End If
                ' Reaching open ends a travel. The progress bar is drawn full at 315, the current
                ' travelTime is saved, and notFirstRun becomes True, so later openings use
                ' TimerTravel instead of TimerCalibrate.
                TimerTravel.Enabled = False
                lblTravel.Width = 315
                My.Settings.travelTime = travelTime
                notFirstRun = True
                My.Settings.notFirstRun = notFirstRun
                StopSubDone = False
                OpenScriptExecuted = False
                gdDelay = False
                TimerSkyRoofOpen.Enabled = False
            End If

            ' Same open-state reset as the at-park branch, except the blinking always stops and
            ' shows "Roof Open" whatever requestClose holds.
            If roofPosition = ShutterState.shutterOpen And Not Form2.AtParkCheckbox.Checked Then
                LblOpen.Text = "Open"
                LblOpen.BackColor = Color.Lime
                LblOpen.BorderStyle = BorderStyle.FixedSingle
                LblClosed.Text = ""
                LblClosed.BackColor = Color.Transparent
                LblClosed.BorderStyle = BorderStyle.None
                btnOpen.BackColor = Color.DarkGray
                btnOpen.ForeColor = Color.Silver
                btnStop.BackColor = Color.DarkGray
                btnStop.ForeColor = Color.Silver
                btnClose.BackColor = Color.Gainsboro
                btnClose.ForeColor = Color.Black
                TimerDots.Enabled = False
                lblStatus.Text = "Roof Open"
                openCircuit = False
                TimerRoofMotion.Enabled = False
                lblMotion.Visible = False
                motionAlertSent = False
                StopAlertSound()
                TimerTravel.Enabled = False
                lblTravel.Width = 315
                Form2.internetFailure = False
                My.Settings.travelTime = travelTime
                If TimerCalibrate.Enabled = True Then
                    TimerCalibrate.Stop()
                End If
                notFirstRun = True
                My.Settings.notFirstRun = notFirstRun
                StopSubDone = False
                OpenScriptExecuted = False
                gdDelay = False
                TimerSkyRoofOpen.Enabled = False
            End If

            'Handle the At Park checkbox with closed
            'Possible scenarios; closed button changes to a Open button and grays out
            '/Closed button changes to Closing then Closed (Don't need an OPEN button to grey out)
            'Closed and Scope Parked
            If roofPosition = ShutterState.shutterClosed Then
                LblOpen.Text = ""
                LblOpen.BackColor = Color.Transparent
                LblOpen.BorderStyle = BorderStyle.None
                LblClosed.Text = "Closed"
                LblClosed.BackColor = Color.Lime
                LblClosed.BorderStyle = BorderStyle.FixedSingle
                btnClose.BackColor = Color.DarkGray
                btnClose.ForeColor = Color.Silver
                btnOpen.BackColor = Color.Gainsboro
                btnOpen.ForeColor = Color.Black
                TimerDots.Enabled = False
                lblStatus.Text = "Roof Closed"
                ' Clearing requestClose ends the "Scope Parking" display below. The bar drops to
                ' width 0, and parkcloseflip re-arms the hard-contact close.
                requestClose = False
                Label_Alert.ForeColor = Color.MediumBlue
                AlertLabelTimer.Enabled = False
                openCircuit = False
                TimerRoofMotion.Enabled = False
                motionAlertSent = False
                StopAlertSound()
                lblMotion.Visible = False
                btnStop.BackColor = Color.DarkGray
                btnStop.ForeColor = Color.Silver
                StopSubDone = False
                TimerTravel.Enabled = False
                lblTravel.Width = 0
                CloseScriptExecuted = False
                TimerSkyRoofClose.Enabled = False
                parkcloseflip = False
            End If
            ' When roofClosing is set and localUser is "User", the display shows Closing although
            ' the driver still reports opening, so the user's close request appears at once.
            If roofPosition = ShutterState.shutterOpening And openCircuit = False Then
                If roofClosing And localUser = "User" Then
                    LblOpen.Text = ""
                    LblOpen.BackColor = Color.Transparent
                    LblOpen.BorderStyle = BorderStyle.None
                    LblClosed.Text = "Closing"
                    LblClosed.BackColor = Color.Yellow
                    LblClosed.BorderStyle = BorderStyle.FixedSingle
                    dotString = "Roof Closing"
                    TimerDots.Enabled = True
                    btnStop.BackColor = Color.Red
                    btnStop.ForeColor = Color.Black
                    btnClose.BackColor = Color.LimeGreen
                    If Not travelTime = 0 Then
                        ' travelTime / 0.315 ms is travelTime * 1000 / 315, so 315 ticks span
                        ' travelTime seconds, matching the full bar width of 315. For 30 s it is
                        ' 95.24, which Interval takes as 95.
                        TimerTravel.Interval = travelTime / 0.315
                        TimerTravel.Enabled = True
                    End If
                    If Form2.ckbxGraphic.Checked = True Then lblBckgrd.Visible = True
                Else
                    LblOpen.Text = "Opening"
                    LblOpen.BackColor = Color.Yellow
                    LblOpen.BorderStyle = BorderStyle.FixedSingle
                    LblClosed.Text = ""
                    LblClosed.BackColor = Color.Transparent
                    LblClosed.BorderStyle = BorderStyle.None
                    dotString = "Roof Opening"
                    TimerDots.Enabled = True
                    btnStop.BackColor = Color.Red
                    btnStop.ForeColor = Color.Black
                    btnOpen.BackColor = Color.LimeGreen
                    TimerRoofMotion.Enabled = True
                    ' On a first run, TimerCalibrate runs instead of the progress timer and the
                    ' background graphic is hidden.
                    If notFirstRun = False Then
                        TimerCalibrate.Enabled = True
                        lblBckgrd.Visible = False
                    Else
                        If Not travelTime = 0 Then
                            TimerTravel.Interval = travelTime / 0.315
                            TimerTravel.Enabled = True
                        End If
                        If Form2.ckbxGraphic.Checked = True Then lblBckgrd.Visible = True
                    End If
                End If
                ' A motion whose localUser contains "Other" is logged with this text instead of
                ' the last originator. Because WriteLogMessage then sets localUser to "Other", the
                ' "User" tests above hold at most until a message is written.
                If localUser.Contains("Other") Then
                    originator = "<Other> opened roof "
                End If
                ' One log line per opening: openMessageSent is cleared only by the closing branch,
                ' and this branch clears closeMessageSent for the next close.
                If openMessageSent = False Then
                    WriteLogMessage()
                    openMessageSent = True
                End If
                closeMessageSent = False
            End If

            ' Unlike the opening branch, this one has no openCircuit guard, and it always arms the
            ' progress timer (when travelTime is not 0) and the motion watchdog.
            If roofPosition = ShutterState.shutterClosing Then
                If roofOpening And localUser = "User" Then
                    LblOpen.Text = "Opening"
                    LblOpen.BackColor = Color.Yellow
                    LblOpen.BorderStyle = BorderStyle.FixedSingle
                    LblClosed.Text = ""
                    LblClosed.BackColor = Color.Transparent
                    LblClosed.BorderStyle = BorderStyle.None
                    dotString = "Roof Opening"
                    btnStop.BackColor = Color.Red
                    btnStop.ForeColor = Color.Black
                    TimerDots.Enabled = True
                    btnOpen.BackColor = Color.LimeGreen
                Else
                    LblOpen.Text = ""
                    LblOpen.BackColor = Color.Transparent
                    LblOpen.BorderStyle = BorderStyle.None
                    LblClosed.Text = "Closing"
                    LblClosed.BackColor = Color.Yellow
                    LblClosed.BorderStyle = BorderStyle.FixedSingle
                    dotString = "Roof Closing"
                    btnStop.BackColor = Color.Red
                    btnStop.ForeColor = Color.Black
                    TimerDots.Enabled = True
                    btnClose.BackColor = Color.LimeGreen
                End If
                If Not travelTime = 0 Then
                    TimerTravel.Interval = travelTime / 0.315
                    TimerTravel.Enabled = True
                End If
                TimerRoofMotion.Enabled = True
                ' The background graphic shows only after the first run and only with ckbxGraphic
                ' checked. Otherwise it is switched back off in the same poll.
                If notFirstRun = True Then
                    lblBckgrd.Visible = True
                    If Form2.ckbxGraphic.Checked = False Then lblBckgrd.Visible = False
                End If
                If localUser.Contains("Other") And closeMessageSent = False Then
                    originator = "<Other> closed roof "
                End If

                ' One log line per closing, mirroring the opening branch's flag pair.
                If closeMessageSent = False Then
                    WriteLogMessage()
                    closeMessageSent = True
                End If
                openMessageSent = False
                openCircuit = False
            End If
            ' A stopped roof clears roofOpening and roofClosing so neither mirrored display
            ' applies to the next motion. All three motion timers stop. TimerTravel is stopped
            ' without resetting lblTravel, so the bar stays where the roof halted.
            If roofPosition = ShutterState.shutterError Then
                LblOpen.Text = "Stopped"
                LblOpen.BackColor = Color.Red
                LblOpen.BorderStyle = BorderStyle.FixedSingle
                LblClosed.Text = "Stopped"
                LblClosed.BackColor = Color.Red
                LblClosed.BorderStyle = BorderStyle.FixedSingle
                TimerDots.Enabled = False
                lblStatus.Text = "Roof Stopped"
                openCircuit = False
                btnOpen.ForeColor = Color.Black
                btnOpen.BackColor = Color.Gainsboro
                btnClose.ForeColor = Color.Black
                btnClose.BackColor = Color.Gainsboro
                btnStop.BackColor = Color.DarkGray
                btnStop.ForeColor = Color.Silver
                roofOpening = False
                roofClosing = False
                TimerTravel.Stop()
                TimerSkyRoofOpen.Enabled = False
                TimerSkyRoofClose.Enabled = False
                TimerRoofMotion.Enabled = False
            End If

            ' Each AtPark read is a separate driver call. If one throws, it lands in the second
            ' Catch as "Roof status error".
            If mountConnected = True Then
                If myScope.AtPark = True Then
                    LblParked.Text = "Scope Parked"
                    LblParked.BackColor = Color.Lime
                    LblParked.BorderStyle = BorderStyle.FixedSingle
                End If
                If myScope.AtPark = False Then
                    LblParked.Text = "Scope Unparked"
                    LblParked.BackColor = Color.Yellow
                    LblParked.BorderStyle = BorderStyle.FixedSingle
                End If
            End If
            ' With the at-park option and without ASCOM park status, ParkState is read right after
            ' CheckParkStatus, and these labels overwrite the ASCOM ones above. The states are
            ' parked, unparked with no close pending, or "Scope Parking" while a close waits on
            ' the park.
            If Form2.AtParkCheckbox.Checked = True And Form2.CheckBoxAscomParked.Checked = False Then
                CheckParkStatus()
                If ParkState = True Then
                    LblParked.Text = "Scope Parked"
                    LblParked.BackColor = Color.Lime
                    LblParked.BorderStyle = BorderStyle.FixedSingle
                End If
                If ParkState = False And requestClose = False Then
                    LblParked.Text = "Scope Unparked"
                    LblParked.BackColor = Color.Yellow
                    LblParked.BorderStyle = BorderStyle.FixedSingle
                End If
                If ParkState = False And requestClose = True Then
                    LblParked.Text = "Scope Parking"
                    LblParked.BackColor = Color.Yellow
                    LblParked.BorderStyle = BorderStyle.FixedSingle
                    lblStatus.Text = "Telescope Parking..."
                End If
            End If
            ' Reached only when the whole display pass succeeded.
            er7 = False
            portErrorCount = 0
        Catch ex As Exception
            ' A display failure is logged and shown but does not call DomeDriverCheck, so it never
            ' counts toward losing the driver.
            lblMessage.Text = "Roof status error"
            er7 = True
            Form2.hdwrColor = Color.Red
            Form2.GroupBox4.Refresh()
            Form2.lblConnect.Text = "Not Connected"
            SubRoutineName = "getRoofStatus"
            ErrorMessage = ex.Message
            WriteErrorLog()
        End Try
    End Sub

    ''' <summary>
    ''' Appends one line to skyroof_log.txt under Documents, after TrimLog runs on the path, and can
    ''' send it as a text message. Callers set localUser, originator and alertCondition first. On
    ''' exit, localUser is "Other" and driverCheckCount is 0.
    ''' </summary>
    Sub WriteLogMessage()
        Dim logPath As String

        Try
            logPath = My.Computer.FileSystem.SpecialDirectories.MyDocuments + "\gallavex\SkyRoof\skyroof_log.txt"
            TrimLog(logPath)

            Dim timeString As Date = DateTime.Now.ToString("hh:mm:ss tt")

            ' Any move by "User" or "Other" drops alertCondition, clears wxClosedRoof and cancels
            ' timerReopen. Because localUser is left as "Other" after every call, a caller that
            ' does not set localUser also loses its alertCondition; a weather close sets
            ' "SkyRoof", so its reason is kept.
            If localUser.Contains("User") Then
                alertCondition = ""
                wxClosedRoof = False
                timerReopen.Enabled = False
            End If

            If localUser.Contains("Other") Then
                alertCondition = ""
                wxClosedRoof = False
                timerReopen.Enabled = False
            End If

            If originator.Contains("SkyRoof") Then
                autoInvoked = True
            Else
                autoInvoked = False
            End If
            ' For example, "SkyRoof closed roof " with "due to rain " gives "<date> <time>:
            ' SkyRoof closed roof due to rain " followed by CR LF.
            logMessage = DateString & " " & timeString & ": " &
                originator & alertCondition & ControlChars.CrLf
            My.Computer.FileSystem.WriteAllText(logPath, logMessage, True)

            'Send the same message via text
            If Form2.CheckBoxSMS.Checked = True And Form4.ckbxRoofMessage.Checked = True Then
                ' While BackgroundWorker1 is busy, the text goes out 20 s later instead.
                ' TimerSMSDelay reads logMessage when it fires, so it carries the latest line
                ' written by then.
                If Form2.BackgroundWorker1.IsBusy <> True Then
                    Form2.MessageString = logMessage
                    Form2.TextMessage()
                Else
                    TimerSMSDelay.Interval = 20000
                    TimerSMSDelay.Enabled = True
                End If
            End If

            ' Resetting localUser makes the next motion that no caller has tagged show up as
            ' "<Other>" in getRoofStatus.
            localUser = "Other"
            driverCheckCount = 0
        Catch ex As Exception
            SubRoutineName = "WriteLogMessage"
            ErrorMessage = ex.Message
            WriteErrorLog()
        End Try
    End Sub

    ''' <summary>
    ''' One-shot: it disables itself and sends without checking BackgroundWorker1 again.
    ''' </summary>
    Private Sub TimerSMSDelay_Tick(sender As Object, e As EventArgs) Handles TimerSMSDelay.Tick
        TimerSMSDelay.Enabled = False
        Form2.MessageString = logMessage
        Form2.TextMessage()
    End Sub

    ''' <summary>
    ''' All three watchdogs disable themselves before reporting, so each fires once per arming.
    ''' </summary>
    Private Sub TimerRoofMotion_Tick(sender As Object, e As EventArgs) Handles TimerRoofMotion.Tick
        TimerRoofMotion.Enabled = False
        SkyRoofMotionError()
    End Sub

    Private Sub TimerSkyRoofOpen_Tick(sender As Object, e As EventArgs) Handles TimerSkyRoofOpen.Tick
        TimerSkyRoofOpen.Enabled = False
        SkyRoofMotionError()
    End Sub

    Private Sub TimerSkyRoofClose_Tick(sender As Object, e As EventArgs) Handles TimerSkyRoofClose.Tick
        TimerSkyRoofClose.Enabled = False
        SkyRoofMotionError()
    End Sub

    ''' <summary>
    ''' Acts only while TimerRoofMotion is off and failureCkbx is checked. The alarm plays every 5 s
    ''' and stops after 20 plays, about 100 s. motionAlertSent allows one log line per motion until
    ''' an open or closed state clears it. The alertCondition of " " is kept because localUser is
    ''' "SkyRoof".
    ''' </summary>
    Sub SkyRoofMotionError()
        If Not TimerRoofMotion.Enabled And Form2.failureCkbx.Checked = True Then
            Form14.Visible = True
            soundCounter3 = 0
            TimerSkyRoofMotionAlert.Interval = 5000
            TimerSkyRoofMotionAlert.Enabled = True
            localUser = "SkyRoof"
            originator = "Roof motion error detected "
            alertCondition = " "
            If motionAlertSent = False Then
                WriteLogMessage()
                motionAlertSent = True
            End If
        End If
    End Sub

    Private Sub TimerSkyRoofMotionAlert_Tick(sender As Object, e As EventArgs) Handles TimerSkyRoofMotionAlert.Tick
        ' soundCounter3 is passed by reference, so the play count survives between ticks and
        ' SkyRoofMotionError's reset to 0 restarts it.
        PlayAlarm(TimerSkyRoofMotionAlert, soundCounter3)
    End Sub

    ''' <summary>
    ''' Stops the alert sound and resets its count, unless a weather data failure or the sensor's
    ''' alarm is pending: that sound stops at its window's OK or when fresh data comes.
    ''' </summary>
    Private Sub StopAlertSound()
        If FileAgeAlertSent Or localAlert Then Return
        TimerSound.Enabled = False
        soundCounter = 0
    End Sub

    Private Sub TimerSound_Tick(sender As Object, e As EventArgs) Handles TimerSound.Tick
        ' Up to 20 plays; the open and closed states reset soundCounter through StopAlertSound.
        PlayAlarm(TimerSound, soundCounter)
    End Sub

    ''' <summary>
    ''' Plays the alert sound for one tick of an alarm timer and stops that timer after 20 plays.
    ''' </summary>
    Private Sub PlayAlarm(alarm As System.Windows.Forms.Timer, ByRef plays As Integer)
        ' Background mode returns at once, so the UI thread does not wait for the sound.
        My.Computer.Audio.Play(My.Resources.ThruHoopC, AudioPlayMode.Background)
        plays = plays + 1
        If plays >= 20 Then
            alarm.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' The text blinks with a period of two ticks: dotCount 1 shows dotString, and 2 blanks the
    ''' label and resets to 0.
    ''' </summary>
    Private Sub TimerDots_Tick(sender As Object, e As EventArgs) Handles TimerDots.Tick
        dotCount = dotCount + 1
        If dotCount = 1 Then
            lblStatus.Text = dotString
        Else
            lblStatus.Text = ""
            dotCount = 0
        End If
    End Sub

    ''' <summary>
    ''' A roof that does not answer leaves a weather close pending: the error is logged and the
    ''' close timer started again, so the close is tried on its next tick until the condition clears.
    ''' </summary>
    Private Sub RetryWeatherClose(closeTimer As System.Windows.Forms.Timer, timerName As String, ex As Exception)
        closeTimer.Enabled = True
        SubRoutineName = timerName
        ErrorMessage = ex.Message
        WriteErrorLog()
    End Sub

    ''' <summary>
    ''' Disabling first makes one close per firing. If the dome is not connected, the timer simply
    ''' stays off. Only an exception from the status read or from CloseRoof re-arms it, through
    ''' RetryWeatherClose.
    ''' </summary>
    Private Sub Timer_Wind_Tick(sender As Object, e As EventArgs) Handles Timer_Wind.Tick
        Timer_Wind.Enabled = False
        Try
            If domeConnected Then
                If Not myDome.ShutterStatus = ShutterState.shutterClosed Then
                    localUser = "SkyRoof"
                    ' The log fields are set before CloseRoof is called. A "SkyRoof" localUser
                    ' keeps this alertCondition when WriteLogMessage runs.
                    originator = "SkyRoof closed roof "
                    alertCondition = "due to excessive wind "
                    wxClosedRoof = True
                    CloseRoof()
                End If
            End If
        Catch ex As Exception
            RetryWeatherClose(Timer_Wind, "Timer_Wind", ex)
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Same close-and-retry pattern as Timer_Wind_Tick, with cloudiness as the logged reason.
    ''' </summary>
    Private Sub Timer_Cloudy_Tick(sender As Object, e As EventArgs) Handles Timer_Cloudy.Tick
        Timer_Cloudy.Enabled = False
        Try
            If domeConnected Then
                If Not myDome.ShutterStatus = ShutterState.shutterClosed Then
                    localUser = "SkyRoof"
                    originator = "SkyRoof closed roof "
                    alertCondition = "due to excessive cloudiness "
                    wxClosedRoof = True
                    CloseRoof()
                End If
            End If
        Catch ex As Exception
            RetryWeatherClose(Timer_Cloudy, "Timer_Cloudy", ex)
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, with low temperature as the logged reason.
    ''' </summary>
    Private Sub Timer_Temperature_Tick(sender As Object, e As EventArgs) Handles Timer_Temperature.Tick
        Timer_Temperature.Enabled = False
        Try
            If domeConnected Then
                If Not myDome.ShutterStatus = ShutterState.shutterClosed Then
                    localUser = "SkyRoof"
                    originator = "SkyRoof closed roof "
                    alertCondition = "due to low temperature "
                    wxClosedRoof = True
                    CloseRoof()
                End If
            End If
        Catch ex As Exception
            RetryWeatherClose(Timer_Temperature, "Timer_Temperature", ex)
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, with humidity as the logged reason.
    ''' </summary>
    Private Sub Timer_Humidity_Tick(sender As Object, e As EventArgs) Handles Timer_Humidity.Tick
        Timer_Humidity.Enabled = False
        Try
            If domeConnected Then
                If Not myDome.ShutterStatus = ShutterState.shutterClosed Then
                    localUser = "SkyRoof"
                    originator = "SkyRoof closed roof "
                    alertCondition = "due to excessive humidity "
                    wxClosedRoof = True
                    CloseRoof()
                End If
            End If
        Catch ex As Exception
            RetryWeatherClose(Timer_Humidity, "Timer_Humidity", ex)
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, with rain as the logged reason.
    ''' </summary>
    Private Sub Timer_Rain_Tick(sender As Object, e As EventArgs) Handles Timer_Rain.Tick
        Timer_Rain.Enabled = False
        Try
            If domeConnected Then
                If Not myDome.ShutterStatus = ShutterState.shutterClosed Then
                    localUser = "SkyRoof"
                    originator = "SkyRoof closed roof "
                    alertCondition = "due to rain "
                    wxClosedRoof = True
                    CloseRoof()
                End If
            End If
        Catch ex As Exception
            RetryWeatherClose(Timer_Rain, "Timer_Rain", ex)
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, with daylight as the logged reason.
    ''' </summary>
    Private Sub TimerDaylight_Tick(sender As Object, e As EventArgs) Handles TimerDaylight.Tick
        TimerDaylight.Enabled = False
        Try
            If domeConnected Then
                If Not myDome.ShutterStatus = ShutterState.shutterClosed Then
                    localUser = "SkyRoof"
                    originator = "SkyRoof closed roof "
                    alertCondition = "due to daylight "
                    wxClosedRoof = True
                    CloseRoof()
                End If
            End If
        Catch ex As Exception
            RetryWeatherClose(TimerDaylight, "TimerDaylight", ex)
            Return
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, with dew as the logged reason.
    ''' </summary>
    Private Sub TimerDew_Tick(sender As Object, e As EventArgs) Handles TimerDew.Tick
        TimerDew.Enabled = False
        Try
            If domeConnected Then
                If Not myDome.ShutterStatus = ShutterState.shutterClosed Then
                    localUser = "SkyRoof"
                    originator = "SkyRoof closed roof "
                    alertCondition = "due to excessive dew "
                    wxClosedRoof = True
                    CloseRoof()
                End If
            End If
        Catch ex As Exception
            RetryWeatherClose(TimerDew, "TimerDew", ex)
            Return
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern, with a cloud sensor error as the logged reason.
    ''' </summary>
    Private Sub TimerBoltwood_Tick(sender As Object, e As EventArgs) Handles TimerBoltwood.Tick
        TimerBoltwood.Enabled = False
        Try
            If domeConnected Then
                If Not myDome.ShutterStatus = ShutterState.shutterClosed Then
                    localUser = "SkyRoof"
                    originator = "SkyRoof closed roof "
                    alertCondition = "due to cloud sensor error "
                    wxClosedRoof = True
                    CloseRoof()
                End If
            End If
        Catch ex As Exception
            RetryWeatherClose(TimerBoltwood, "TimerBoltwood", ex)
            Return
        End Try
    End Sub

#End Region

End Class
