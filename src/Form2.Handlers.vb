' Event handlers for the settings form: they track internet reachability, write a roof status file
' on a timer, keep the daylight and dusk/dawn checkboxes consistent, and connect ASCOM dome and
' telescope drivers. Shared fields such as dotColor, hdwrColor, rfColor, pingCounter and rcount,
' together with Form1's flags, carry the state between handlers. A handler changes a colour field
' and then calls Refresh, so the GroupBox Paint handlers redraw the status dots. Roof-file writing
' runs on three timers: TimerSROroof ticks every 10 seconds, TimerRetry gives up to three quick
' retries after a failed write, and TimerRfColor ends a half-second flash. SaveFileDialog1's
' FileOk handler stores the chosen path and starts the roof timer, and the connect buttons toggle
' on a 0/1 count while starting or stopping Form1's timers.
Imports System.IO
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    Public Sub PingCheck()
        'ping the internet check host (www.google.com unless set) to obtain internet status, change color of dot
        Dim pingSucceeded As Boolean
        Try

            ' Ping returns False when no reply arrives but can also throw, for example when there
            ' is no network, so both the Else branch and the Catch block count the attempt as one
            ' failure.
            pingSucceeded = My.Computer.Network.Ping(My.Settings.PingHost)
            If pingSucceeded = True Then
                dotColor = Color.LimeGreen
                ' Any successful reply resets the streak, so only five failures in a row turn the
                ' dot red.
                pingCounter = 0
            Else
                pingCounter = pingCounter + 1
                ' The equality test means this branch runs once, on the fifth consecutive failure.
                ' Later failures keep counting but do nothing more until a success resets the
                ' counter; for example, fail, fail, success, then five fails reaches this branch
                ' on the last one.
                If pingCounter = 5 Then
                    dotColor = Color.Red
                    ' Repaints at once so the red dot shows before CloseRoof is called.
                    Me.GroupBox4.Refresh()
                    ' The roof is closed only when it is not already closed and this handler has
                    ' not already closed it, which internetFailure records.
                    If Form1.RoofStatus <> ASCOM.DeviceInterface.ShutterState.shutterClosed And internetFailure = False Then
                        Form1.localUser = "SkyRoof"
                        Form1.originator = "SkyRoof closed roof "
                        Form1.alertCondition = "due to internet failure "
                        Form1.CloseRoof()
                        internetFailure = True
                    End If
                End If
            End If
            Me.GroupBox4.Refresh()
        Catch ex As Exception
            ' An exception from Ping is handled exactly like a False reply and counts toward the
            ' same five-failure limit.
            pingCounter = pingCounter + 1
            If pingCounter = 5 Then
                dotColor = Color.Red
                Me.GroupBox4.Refresh()
                If Form1.RoofStatus <> ASCOM.DeviceInterface.ShutterState.shutterClosed And internetFailure = False Then
                    Form1.localUser = "SkyRoof"
                    Form1.originator = "SkyRoof closed roof "
                    Form1.alertCondition = "due to internet failure "
                    Form1.CloseRoof()
                    internetFailure = True
                End If
            End If
        End Try
    End Sub
    Private Sub internetckbx_Click(sender As Object, e As EventArgs) Handles internetckbx.Click
        Try
            ' One ping runs at once so the dot updates without waiting for the timer; 60000 ms
            ' sets TimerPing to one minute.
            If internetckbx.Checked = True Then
                PingCheck()
                Form1.TimerPing.Interval = 60000
                Form1.TimerPing.Enabled = True
            Else
                Form1.TimerPing.Enabled = False
                ' Silver marks monitoring as off; Me.Refresh also redraws child controls, which
                ' repaints the GroupBox4 dot.
                dotColor = Color.Silver
                Me.Refresh()
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnOpenPath_MouseHover(sender As Object, e As EventArgs) Handles btnOpenPath.MouseHover
        If Form1.PathString = "" Then
            ToolTip1.Show("Choose path to weather data (Clarity, WeatherData, etc.) file.", Me.btnOpenPath)
        Else
            ToolTip1.Show(Form1.PathString, btnOpenPath)
        End If


    End Sub
    Public Sub duskDawnState()
        'Prevent TooLight and DaylightReOpen checkboxes from being checked if ckbxDuskDawn is checked
        If Form15.ckbxDuskDawn.Checked = True Then
            ' Clearing these boxes fires their CheckedChanged handlers below, which re-enable
            ' controls, so the Enabled = False lines must come after the Checked = False lines.
            Me.CheckBoxTooLight.Checked = False
            Me.CheckBoxDaylightReOpen.Checked = False
            Me.CheckBoxTooLight.Enabled = False
            Me.CheckBoxDaylightReOpen.Enabled = False
            Me.NumericUpDownBrightness.Enabled = False
        Else
            ' Re-enabling does not restore an earlier checked state; the user has to check the
            ' boxes again.
            Me.CheckBoxTooLight.Enabled = True
            Me.CheckBoxDaylightReOpen.Enabled = True
            Me.NumericUpDownBrightness.Enabled = True
        End If
    End Sub
    Private Sub btnSRO_Click(sender As Object, e As EventArgs) Handles btnSRO.Click
        OpenSROsfd()

    End Sub
    Public Sub OpenSROsfd()
        SaveFileDialog1.Title = "Choose a location and filename for the SRO roof file:"
        'If the SkyRoof-set path isn't an empty string, set the SFD filename as the most recent entry
        If My.Settings.SROpath_ <> "" Then
            SaveFileDialog1.FileName = My.Settings.SROpath_
        Else
            SaveFileDialog1.FileName = "RoofStatusFile.txt"
        End If

        SaveFileDialog1.Filter = "text file|*.txt|All Files (*.*)|*.*"
        ' The dialog result is ignored here. The path is taken only in SaveFileDialog1_FileOk,
        ' which fires on confirmation, so Cancel leaves the path and the timer unchanged.
        SaveFileDialog1.ShowDialog()

    End Sub


    Private Sub SaveFileDialog1_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles SaveFileDialog1.FileOk
        ' Keeps the field and the saved setting in step, because the tick handler tests the
        ' setting while writeSROfile writes to the field. 10000 ms refreshes the file every 10
        ' seconds.
        SROpath = SaveFileDialog1.FileName
        My.Settings.SROpath_ = SROpath
        TimerSROroof.Interval = 10000
        TimerSROroof.Enabled = True
    End Sub

    Private Sub ckbxSRO_Click(sender As Object, e As EventArgs) Handles ckbxSRO.Click
        If ckbxSRO.Checked = True Then

            'if no SRO path is set, ask user to set it
            If SROpath = "" Then
                MessageBox.Show("Choose a path to save the SRO roof file.", "SkyRoof", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                OpenSROsfd()

            Else
                TimerSROroof.Interval = 10000
                TimerSROroof.Enabled = True
                rfColor = Color.LimeGreen
                Me.Refresh()
            End If
        Else
            ' Unchecking only stops the writes; nothing here removes the existing file, which
            ' keeps its last status.
            TimerSROroof.Enabled = False
            rfColor = Color.Silver
            Me.Refresh()
        End If
    End Sub

    Private Sub TimerSROroof_Tick(sender As Object, e As EventArgs) Handles TimerSROroof.Tick
        'write the roof file, every 10 sec
        If My.Settings.SROpath_ = "" Then
            ' The timer stops before the dialogs, and choosing a file in the dialog restarts it.
            TimerSROroof.Enabled = False
            MessageBox.Show("Choose a path to save the SRO roof file.", "SkyRoof", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            OpenSROsfd()
            Exit Sub
        End If

        ' Any roofPosition other than open or closed leaves RoofWord at its last value.
        If Form1.roofPosition = ASCOM.DeviceInterface.ShutterState.shutterClosed Then
            RoofWord = "CLOSED"
        End If
        If Form1.roofPosition = ASCOM.DeviceInterface.ShutterState.shutterOpen Then
            RoofWord = "OPEN"
        End If
        'Flash rfColor
        rfColor = Color.LightSkyBlue
        Me.Refresh() 'Roof status control
        ' TimerRfColor is one-shot: its tick after 500 ms turns the dot back to LimeGreen, giving
        ' a half-second blue flash for each write.
        TimerRfColor.Interval = 500
        TimerRfColor.Enabled = True
        writeSROfile()
    End Sub
    Public Sub writeSROfile()

        Try
            ' "hh" is the 12-hour clock with "tt" for AM/PM, so 19:05:09 is written as 07:05:09PM,
            ' whatever this machine's culture.
            Dim updated As String = DateTime.Now.ToString("yyyy-MM-dd hh:mm:sstt", Globalization.CultureInfo.InvariantCulture)
            ' False overwrites the file, so it holds just the latest status line rather than a
            ' history.
            Dim sw As New System.IO.StreamWriter(SROpath, False)
            With sw
                .WriteLine("???" & updated & " Roof Status: " & RoofWord)
                .Close()
                .Dispose()
            End With
            ' A successful write clears the error flag and the failure count, so a later failure
            ' starts a fresh set of three retries.
            Form1.er12 = False
            rcount = 0
        Catch ex As Exception
            ' rcount counts consecutive failures across retries and ticks. Failures 1 to 3
            ' schedule a retry after 150 ms, and the fourth (rcount = 4) reports the error.
            ' Nothing resets rcount here, so a failure on the next 10-second tick makes it 5 and
            ' reports at once with no retry.
            rcount = rcount + 1
            If rcount < 4 Then
                TimerRetry.Interval = 150
                TimerRetry.Enabled = True
                Exit Sub
            End If

            ' This point is reached only when retries are used up; er12 stays True until a write
            ' succeeds.
            Form1.lblMessage.Text = "Roof status file error"
            Form1.er12 = True
            rfColor = Color.Red
            Me.Refresh()

        End Try

    End Sub

    Private Sub TimerRetry_Tick(sender As Object, e As EventArgs) Handles TimerRetry.Tick
        ' Disabled first so each scheduled retry fires once; a failed writeSROfile re-enables it
        ' only while retries remain.
        TimerRetry.Enabled = False
        writeSROfile()
    End Sub

    Private Sub TimerRfColor_Tick(sender As Object, e As EventArgs) Handles TimerRfColor.Tick
        TimerRfColor.Enabled = False
        rfColor = Color.LimeGreen
        Me.Refresh() 'Roof status control
    End Sub

    Private Sub btnSRO_MouseHover(sender As Object, e As EventArgs) Handles btnSRO.MouseHover
        ' Shows the current SRO path; an empty path shows no tooltip.
        ToolTip1.SetToolTip(btnSRO, SROpath)
    End Sub

    Private Sub btnSetSchedule_Click(sender As Object, e As EventArgs) Handles btnSetSchedule.Click
        ' Loads the saved open and close times into Form15's pickers. The empty Catch lets the
        ' schedule form still open if a saved value can't be assigned, such as one outside a
        ' picker's MinDate to MaxDate range.
        Try
            Form15.DateTimePickerOpen.Value = My.Settings.OpenTime
            Form15.DateTimePickerClose.Value = My.Settings.CloseTime
        Catch ex As Exception

        End Try
        Try
            ' Dusk/dawn scheduling needs both latitude and longitude, so if either Form17 box is
            ' empty, Form17 is shown instead of the schedule form.
            If Form15.ckbxDuskDawn.Checked = True And (Form17.tboxLat.Text = "" Or Form17.tboxLong.Text = "") Then
                MessageBox.Show("Please enter geographic coordinates before continuing.", "SkyRoof", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Form17.Visible = True
            Else

                ' If either call throws, the error goes to Form1's error log under btnSetSchedule
                ' and Form15 is not shown.
                Form1.CalcSunset()
                Form15.UpdateDuskDawn()
                Form15.Visible = True
            End If
        Catch ex As Exception
            Form1.SubRoutineName = "btnSetSchedule"
            Form1.ErrorMessage = ex.Message
            Form1.WriteErrorLog()


        End Try
    End Sub

    Private Sub CheckBoxDaylightReOpen_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxDaylightReOpen.CheckedChanged
        'Toggle CheckBoxTooLight setting
        If sender.checked Then
            Me.CheckBoxTooLight.Checked = False
            Me.CheckBoxTooLight.Enabled = False
            Me.NumericUpDownBrightness.Enabled = False
        Else
            Me.CheckBoxTooLight.Enabled = True
            Me.NumericUpDownBrightness.Enabled = True
        End If
    End Sub

    Private Sub CheckBoxTooLight_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxTooLight.CheckedChanged
        'toggle CheckBoxDaylightReOpen setting
        If sender.checked Then
            Me.CheckBoxDaylightReOpen.Checked = False
            Me.CheckBoxDaylightReOpen.Enabled = False

        Else
            Me.CheckBoxDaylightReOpen.Enabled = True

        End If
    End Sub

    Private Sub CheckBoxTooWet_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBoxTooWet.CheckedChanged

    End Sub

    Private Sub lblConnect_MouseHover(sender As Object, e As EventArgs) Handles lblConnect.MouseHover
        ' The tooltip repeats the label's own text, which is the driver ID or "Not Connected".
        ToolTip1.Show(Me.lblConnect.Text, Me.lblConnect)
    End Sub

    Private Sub lblconnectScope_MouseHover(sender As Object, e As EventArgs) Handles lblconnectScope.MouseHover
        ToolTip1.Show(Me.lblconnectScope.Text, Me.lblconnectScope)
    End Sub

    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Colours come from the checkboxes before the first paint, so the dots match the options
        ' when the form opens.
        If failureCkbx.Checked Then hdwrColor = Color.LimeGreen Else hdwrColor = Color.Silver
        If internetckbx.Checked Then dotColor = Color.LimeGreen Else dotColor = Color.Silver
        If ckbxSRO.Checked Then rfColor = Color.LimeGreen Else rfColor = Color.Silver
        If rbtnFarenheit.Checked Then LblTempScale.Text = "°F" Else LblTempScale.Text = "°C"
        ' Copies the saved path into SROpath, which ckbxSRO_Click and writeSROfile read.
        SROpath = My.Settings.SROpath_
        ' Runs last so the dusk/dawn option can clear and disable the daylight checkboxes after
        ' everything else is set.
        duskDawnState()
    End Sub

    Private Sub btnSaveExit_Click(sender As Object, e As EventArgs) Handles btnSaveExit.Click
        ' Saves settings changed by this form, such as SROpath_, PathString and the driver IDs.
        ' The form is hidden, not closed, so its instance and timers such as TimerSROroof keep
        ' running.
        My.Settings.Save()
        Me.Visible = False
    End Sub

    Private Sub btnOpenPath_Click(sender As Object, e As EventArgs) Handles btnOpenPath.Click
        OpenFileDialog1.Title = "Choose the weather data file"
        ' Only OK updates the path; Cancel leaves Form1.PathString and the setting as they were.
        If OpenFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Form1.PathString = OpenFileDialog1.FileName
            My.Settings.PathString = Form1.PathString
        End If
    End Sub

    ''' <summary>
    ''' Status dots: a small circle in each status colour right of its "Status:" label.
    ''' </summary>
    Private Sub GroupBox4_Paint(sender As Object, e As PaintEventArgs) Handles GroupBox4.Paint
        ' Colours are read at paint time, which is why handlers call Refresh after changing a
        ' colour field. Each dot is 12 by 12 pixels, 2 pixels right of its label and level with
        ' its top.
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Using brush As New SolidBrush(hdwrColor)
            e.Graphics.FillEllipse(brush, Label9.Right + 2, Label9.Top, 12, 12)
        End Using
        Using brush As New SolidBrush(dotColor)
            e.Graphics.FillEllipse(brush, Label7.Right + 2, Label7.Top, 12, 12)
        End Using
    End Sub

    ''' <summary>
    ''' Draws the roof-file dot beside Label16 the same way GroupBox4_Paint draws its two dots.
    ''' </summary>
    Private Sub GroupBox8_Paint(sender As Object, e As PaintEventArgs) Handles GroupBox8.Paint
        e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        Using brush As New SolidBrush(rfColor)
            e.Graphics.FillEllipse(brush, Label16.Right + 2, Label16.Top, 12, 12)
        End Using
    End Sub

    Private Sub btnChooseAscom_Click(sender As Object, e As EventArgs) Handles btnChooseAscom.Click
        Try
            ' The ASCOM chooser opens with the current driver preselected and returns an empty
            ' string on cancel, so only a real choice replaces the driver. The new driver is used
            ' on the next connect, which builds the Dome from Form1.domeDriverName.
            Dim driverId As String = ASCOM.DriverAccess.Dome.Choose(Form1.domeDriverName)
            If driverId <> "" Then
                Form1.domeDriverName = driverId
                My.Settings.DomeDriver = driverId
                lblConnect.Text = driverId
            End If
        Catch ex As Exception
            Form1.SubRoutineName = "btnChooseAscom"
            Form1.ErrorMessage = ex.Message
            Form1.WriteErrorLog()
        End Try
    End Sub

    ''' <summary>
    ''' Connects the chosen dome driver, or disconnects it when connected. Form1 calls it at start
    ''' when Auto connect is checked.
    ''' </summary>
    Friend Sub btnConnectAscom_Click(sender As Object, e As EventArgs) Handles btnConnectAscom.Click
        ' domeConnectCount holds the toggle state: 0 means the next click connects and 1 means it
        ' disconnects. It becomes 1 only after every connect step succeeds, so a failure leaves
        ' the button ready to try again.
        If domeConnectCount = 0 Then
            Try
                Form1.myDome = New ASCOM.DriverAccess.Dome(Form1.domeDriverName)
                Form1.myDome.Connected = True
                Form1.domeConnected = True
                Form1.DomeName = Form1.myDome.Description
                Form1.DomeDriverVersion = Form1.myDome.DriverVersion
                ' Firmware is requested only if the driver lists a firmware action, so drivers
                ' without one still connect.
                If Form1.myDome.SupportedActions.Contains("firmware") Then firmVers = Form1.myDome.Action("firmware", "")
                lblConnect.Text = Form1.domeDriverName
                btnConnectAscom.Text = "Disconnect"
                domeConnectCount = 1
                Form1.driverCheckCount = 0
                ' Form1's timers start only after a successful connection.
                Form1.TimerArduino.Enabled = True
                Form1.timerClarity.Enabled = True
            Catch ex As Exception
                Form1.domeConnected = False
                lblConnect.Text = "Not Connected"
                Form1.SubRoutineName = "btnConnectAscom"
                Form1.ErrorMessage = ex.Message
                Form1.WriteErrorLog()
            End Try
        Else
            ' The timers are stopped and domeConnected is cleared before the driver call. The UI
            ' reset below also runs when disconnecting throws, because that error is caught and
            ' logged.
            Form1.TimerArduino.Enabled = False
            Form1.timerClarity.Enabled = False
            Form1.domeConnected = False
            Try
                Form1.myDome.Connected = False
            Catch ex As Exception
                Form1.SubRoutineName = "btnConnectAscom"
                Form1.ErrorMessage = ex.Message
                Form1.WriteErrorLog()
            End Try
            lblConnect.Text = "Not Connected"
            btnConnectAscom.Text = "Connect"
            domeConnectCount = 0
        End If
    End Sub

    Private Sub btnMountChoose_Click(sender As Object, e As EventArgs) Handles btnMountChoose.Click
        Try
            ' The mount driver ID lives only in My.Settings.MountDriver, which
            ' btnMountConnect_Click reads.
            Dim driverId As String = ASCOM.DriverAccess.Telescope.Choose(My.Settings.MountDriver)
            If driverId <> "" Then
                My.Settings.MountDriver = driverId
                lblconnectScope.Text = driverId
            End If
        Catch ex As Exception
            Form1.SubRoutineName = "btnMountChoose"
            Form1.ErrorMessage = ex.Message
            Form1.WriteErrorLog()
        End Try
    End Sub

    ''' <summary>
    ''' Connects the chosen mount driver, or disconnects it when connected.
    ''' </summary>
    Friend Sub btnMountConnect_Click(sender As Object, e As EventArgs) Handles btnMountConnect.Click
        ' mountConnectCount toggles like domeConnectCount. While connected, TimerMount runs every
        ' 5000 ms (5 seconds) and btnParkScope is enabled.
        If mountConnectCount = 0 Then
            Try
                Form1.myScope = New ASCOM.DriverAccess.Telescope(My.Settings.MountDriver)
                Form1.myScope.Connected = True
                Form1.mountConnected = True
                lblconnectScope.Text = My.Settings.MountDriver
                btnMountConnect.Text = "Disconnect"
                btnParkScope.Enabled = True
                mountConnectCount = 1
                Form1.TimerMount.Interval = 5000
                Form1.TimerMount.Enabled = True
            Catch ex As Exception
                Form1.mountConnected = False
                lblconnectScope.Text = "Not Connected"
                Form1.SubRoutineName = "btnMountConnect"
                Form1.ErrorMessage = ex.Message
                Form1.WriteErrorLog()
            End Try
        Else
            ' Same order as the dome: stop TimerMount and clear mountConnected first, then reset
            ' the UI after the caught disconnect call.
            Form1.TimerMount.Enabled = False
            Form1.mountConnected = False
            Try
                Form1.myScope.Connected = False
            Catch ex As Exception
                Form1.SubRoutineName = "btnMountConnect"
                Form1.ErrorMessage = ex.Message
                Form1.WriteErrorLog()
            End Try
            lblconnectScope.Text = "Not Connected"
            btnMountConnect.Text = "Connect"
            btnParkScope.Enabled = False
            mountConnectCount = 0
        End If
    End Sub

    Private Sub btnParkScope_Click(sender As Object, e As EventArgs) Handles btnParkScope.Click
        Try
            ' mountConnected keeps Park from being called on a scope that is not connected; Park
            ' errors are logged, not shown.
            If Form1.mountConnected Then Form1.myScope.Park()
        Catch ex As Exception
            Form1.SubRoutineName = "btnParkScope"
            Form1.ErrorMessage = ex.Message
            Form1.WriteErrorLog()
        End Try
    End Sub

End Class
