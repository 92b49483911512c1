Imports SkyAlertCommand.My

<Collection("Program")>
Public Class SettingsTests
    ''' <summary>E-mail and SMS alerts switched on in the saved settings, as the program starts.</summary>
    Private Shared Sub StartWithAlerts()
        StartProgram(Sub()
                         MySettings.Default.ckbxSendEmail = True
                         MySettings.Default.CkbxSendSMS = True
                     End Sub)
    End Sub

    ''' <summary>
    ''' Must be called on the UI thread, inside Run. It fills Form4 with the owner's address, a
    ''' loopback SMTP host on the given port, a phone number and two copy addresses. firstCc lets a
    ''' test put a bad or empty address first.
    ''' </summary>
    Private Shared Sub FillAlertSettings(port As Integer, firstCc As String)
        Dim alerts = MyProject.Forms.Form4
        Settings.Visible = True
        ' SMS is checked in Settings before Settings.Button1 is clicked and Form4's fields are
        ' filled.
        Settings.CheckBoxSMS.Checked = True
        Settings.Button1.PerformClick()
        alerts.TextBoxEmail.Text = "observer@example.org"
        alerts.TextBoxPassword.Text = "secret"
        alerts.TextBoxSmtpHost.Text = "127.0.0.1"
        alerts.TextBoxSmtpPort.Text = port.ToString()
        alerts.TextBoxCellPhone.Text = "5551234567"
        alerts.ComboBoxCarrier.Text = "Verizon"
        alerts.txtbxemail1.Text = firstCc
        alerts.txtbxemail2.Text = "second@example.org"
    End Sub

    <Fact>
    Public Sub TestMessageReachesTheOwnerTheCopiesAndThePhoneGateway()
        StartWithAlerts()
        Using smtp As New SmtpListener()
            Run(Sub()
                    FillAlertSettings(smtp.Port, "first@example.org")
                    ' Form4.Button1 sends the test message. The waiting happens outside Run, so
                    ' the UI thread keeps pumping messages while the message is sent.
                    MyProject.Forms.Form4.Button1.PerformClick()
                End Sub)
            ' The whole SMTP session has at most ten seconds, and Received is set only when the
            ' session ends.
            Assert.True(smtp.Received.WaitOne(10000))
            ' Recipients arrive in the order of their RCPT commands: the owner, the two copies,
            ' then the phone number at its carrier gateway.
            Assert.Equal({"observer@example.org", "first@example.org", "second@example.org", "5551234567@vtext.com"}, smtp.Recipients.ToArray())
            Assert.Contains("Test message from SkyRoof.", smtp.Data)
        End Using
        ' The result is read from Form9 after the listener is disposed, because the session had
        ' already ended by then.
        Assert.True(WaitFor(Function() MyProject.Forms.Form9.lblMessage.Text = "Message sent successfully.", 5))
        ' An e-mail-only test with a port that is not a number fails before anything is sent, after a send that went.
        Run(Sub()
                ' With SMS off and a port that is not a number, no listener is needed. The earlier
                ' success must not leave its text behind.
                MyProject.Forms.Form4.CheckboxSendSMS.Checked = False
                MyProject.Forms.Form4.TextBoxSmtpPort.Text = "smtp"
                MyProject.Forms.Form4.Button1.PerformClick()
            End Sub)
        Assert.True(WaitFor(Function() MyProject.Forms.Form9.lblMessage.Text = "Message failed. Check settings and try again.", 5))
    End Sub

    <Fact>
    Public Sub AMalformedCopyAddressIsLeftOutTheOthersGetTheMessageAndTheSendSaysItFailed()
        StartWithAlerts()
        Using smtp As New SmtpListener()
            Run(Sub()
                    FillAlertSettings(smtp.Port, "not an address")
                    MyProject.Forms.Form4.Button1.PerformClick()
                End Sub)
            Assert.True(smtp.Received.WaitOne(10000))
            ' The malformed copy is skipped, yet the owner, the second copy and the phone still
            ' receive the message.
            Assert.Equal({"observer@example.org", "second@example.org", "5551234567@vtext.com"}, smtp.Recipients.ToArray())
        End Using
        ' The send is reported as failed even though a message went out.
        Assert.True(WaitFor(Function() MyProject.Forms.Form9.lblMessage.Text = "Message failed. Check settings and try again.", 5))
    End Sub

    <Fact>
    Public Sub ATestMessageToAServerThatIsDownSaysItFailed()
        StartWithAlerts()
        ' Opening and then closing a listener yields a loopback port on which nothing listens any
        ' more, so the connection is refused.
        Dim port As Integer
        Using smtp As New SmtpListener()
            port = smtp.Port
        End Using
        Run(Sub()
                FillAlertSettings(port, "")
                MyProject.Forms.Form4.Button1.PerformClick()
            End Sub)
        Assert.True(WaitFor(Function() MyProject.Forms.Form9.lblMessage.Text = "Message failed. Check settings and try again.", 10))
    End Sub

    <Fact>
    Public Sub EveryCarrierOfTheListsGetsItsGateway()
        ' Each carrier name in the drop-down list maps to the gateway domain the program must
        ' choose. Some carriers share a domain.
        Dim gateways As New Dictionary(Of String, String) From {
            {"AT&T", "txt.att.net"}, {"Bell Canada", "txt.bellmobility.ca"}, {"Boost Mobile", "myboostmobile.com"},
            {"Cricket", "mms.cricketwireless.net"}, {"C-Spire", "cspire1.com"}, {"MetroPCS", "mymetropcs.com"},
            {"Nextel", "messaging.nextel.com"}, {"Rogers", "pcs.rogers.com"}, {"Sprint", "messaging.sprintpcs.com"},
            {"T-Mobile", "tmomail.net"}, {"Telekom", "tmomail.net"}, {"Telus", "msg.telus.com"}, {"Tracfone", "txt.att.net"},
            {"U.S. Cellular", "email.uscc.net"}, {"Verizon", "vtext.com"}, {"Virgin", "vmobl.com"},
            {"Vodafone", "vodafone-sms.de"}, {"Xfinity Mobile", "vtext.com"}}
        StartProgram()
        Run(Sub()
                Dim alerts = MyProject.Forms.Form4
                ' Both sides are sorted, so only the set of names matters, not their order in the
                ' list.
                Assert.Equal(gateways.Keys.OrderBy(Function(k) k), alerts.ComboBoxCarrier1.Items.Cast(Of String)().OrderBy(Function(k) k))
                For Each carrier In gateways
                    ' A different gateway first, so a name with no match would keep the wrong one.
                    alerts.ComboBoxCarrier1.Text = If(carrier.Value = "cspire1.com", "AT&T", "C-Spire")
                    ' TextMessage is called directly, and the shared Form2.CellCarrier1 is checked
                    ' after it.
                    Settings.TextMessage()
                    alerts.ComboBoxCarrier1.Text = carrier.Key
                    Settings.TextMessage()
                    ' The carrier name is put on both sides, so a failure shows which carrier got
                    ' the wrong domain.
                    Assert.Equal(carrier.Key & " " & carrier.Value, carrier.Key & " " & SkyAlertCommand.Form2.CellCarrier1)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub TheRoofFileSaysOpenOrClosedAndAnUnwritableFileIsReported()
        Dim roofFile As String = Path.Combine(Scratch, "RoofStatusFile.txt")
        ' The expected line is three question marks, a year-month-day date, a time with AM or PM
        ' joined to the seconds, then the status and one line ending with an optional CR.
        Dim closedLine As String = "^\?\?\?\d{4}-\d\d-\d\d \d\d:\d\d:\d\d[AP]M Roof Status: CLOSED\r?\n$"
        StartProgram(Sub()
                         MySettings.Default.SROchecked = True
                         MySettings.Default.SROpath_ = roofFile
                     End Sub)
        ConnectRoof()
        ' A 200 ms interval makes the status write come well within the five-second wait below.
        Run(Sub() Settings.TimerSROroof.Interval = 200)
        ' The connected roof starts closed, so the first write says CLOSED.
        Assert.True(WaitFor(Function() File.Exists(roofFile) AndAlso File.ReadAllText(roofFile).Contains("CLOSED"), 5))
        Assert.Matches(closedLine, File.ReadAllText(roofFile))
        ' A machine with other AM/PM signs writes the same line.
        Run(Sub()
                Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
                Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
                ' writeSROfile is called directly while the culture is switched, and the culture
                ' is then put back for the UI thread's later work.
                Settings.writeSROfile()
                Threading.Thread.CurrentThread.CurrentCulture = culture
            End Sub)
        Assert.Matches(closedLine, File.ReadAllText(roofFile))
        Run(Sub() Main.btnOpen.PerformClick())
        ' Opening the roof must rewrite the file with OPEN within six seconds.
        Assert.True(WaitFor(Function() File.ReadAllText(roofFile).Contains("Roof Status: OPEN"), 6))
        ' A path inside a folder that does not exist makes the next write fail. The failure shows
        ' on the main form and sets er12.
        Run(Sub() Settings.SROpath = Path.Combine(Scratch, "no such folder", "RoofStatusFile.txt"))
        Assert.True(WaitFor(Function() Main.lblMessage.Text = "Roof status file error", 5))
        Run(Sub() Assert.True(Main.er12))
    End Sub

    <Fact>
    Public Sub FiveFailedPingsInARowCloseTheRoofOnce()
        StartProgram()
        ConnectRoof()
        Run(Sub() Main.btnOpen.PerformClick())
        Assert.True(WaitFor(Function() Main.lblStatus.Text = "Roof Open", 5))
        Run(Sub()
                ' "-" is no host and never answers; a success in between starts the count again.
                MySettings.Default.PingHost = "-"
                For i As Integer = 1 To 4
                    ' Four failures raise the count but stay below the limit.
                    Settings.PingCheck()
                Next
                MySettings.Default.PingHost = "127.0.0.1"
                ' One successful ping to loopback resets pingCounter to 0.
                Settings.PingCheck()
                Assert.Equal(0, Settings.pingCounter)
                MySettings.Default.PingHost = "-"
                For i As Integer = 1 To 4
                    Settings.PingCheck()
                Next
                ' There have been nine failures in all but only four in a row, so no close has
                ' started.
                Assert.False(Main.roofClosing)
                ' The fifth failure in a row starts the close and turns the status dot red.
                Settings.PingCheck()
                Assert.True(Main.roofClosing)
                Assert.Equal(Color.Red, Settings.dotColor)
            End Sub)
        Assert.True(WaitFor(Function() Main.lblStatus.Text = "Roof Closed", 5))
        ' The activity log records the reason for the close.
        Assert.Contains("SkyRoof closed roof due to internet failure " & vbCrLf, ActivityLog())
        Run(Sub()
                ' The host is still "-", so five more failures follow the reopening. roofClosing
                ' must stay false, because the close happens only once.
                Main.btnOpen.PerformClick()
                For i As Integer = 1 To 5
                    Settings.PingCheck()
                Next
                Assert.False(Main.roofClosing)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveExitKeepsTheValuesAndExitSavesAndDisconnects()
        StartProgram()
        ConnectRoof()
        Run(Sub()
                Settings.CheckboxWind_Close.Checked = True
                Settings.WindNumericUpDownThreshold.Value = 40
                ' Save & Exit hides Settings. Reload then rereads the stored settings, so the
                ' checks prove the values were written and not only held in memory.
                Settings.btnSaveExit.PerformClick()
                Assert.False(Settings.Visible)
                MySettings.Default.Reload()
                Assert.True(MySettings.Default.WindCheckBox)
                ' The threshold is stored as a Decimal, hence 40D.
                Assert.Equal(40D, MySettings.Default.WindSpeedLimit)
                Settings.CheckBoxTooHumid.Checked = True
                ' The dome object is kept before Exit so its state can still be read after the
                ' main form is closed.
                Dim roof = Main.myDome
                ' Exit must save the humidity check box without Save & Exit and disconnect the
                ' roof.
                Main.ExitToolStripMenuItem.PerformClick()
                Assert.False(roof.Connected)
                MySettings.Default.Reload()
                Assert.True(MySettings.Default.TooHumid)
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheConnectedDriverAndFirmware()
        StartProgram()
        ' The simulated dome is given a driver version and firmware before connecting. About must
        ' show them next to the saved driver name and the program version.
        Device("travel=1", "driverversion=2.5", "firmware=9.4")
        ConnectRoof()
        Run(Sub()
                Main.AboutToolStripMenuItem.PerformClick()
                Dim about = MyProject.Forms.Form12
                Assert.True(about.Visible)
                Assert.Equal(MySettings.Default.DomeDriver, about.lblDomeDriver.Text)
                Assert.Equal("2.5", about.lbldomeVer.Text)
                Assert.Equal("9.4", about.lblFirmware.Text)
                Assert.Equal(Main.version, about.lblVersion.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub MotorTypeStoresTheAnswerAndTheUpdateCheckSaysThisCopyCannotUpdate()
        StartProgram()
        ' The motor menu asks a yes/no question: Yes stores garagedoor as True and No stores
        ' False.
        AnswerMessageBox(Sub() Main.MotorToolStripMenuItem.PerformClick(), "Yes")
        Run(Sub() Assert.True(MySettings.Default.garagedoor))
        AnswerMessageBox(Sub() Main.MotorToolStripMenuItem.PerformClick(), "No")
        Run(Sub() Assert.False(MySettings.Default.garagedoor))
        ' This copy was not installed from the network, so the update check only shows that
        ' message.
        Dim message As String = AnswerMessageBox(Sub() Main.UpdateMenuItem.PerformClick(), "OK")
        Assert.Contains("was not installed from the network", message)
    End Sub
End Class
