Imports SkyAlertCommand.My

<Collection("Program")>
Public Class StartTests
    <Fact>
    Public Sub StartReadsItsSettingsAndConnectsTheRoofWhenAutoConnectIsSaved()
        ' These settings are saved before the main form is shown, so startup reads them.
        StartProgram(Sub()
                         MySettings.Default.AutoConnect = True
                         MySettings.Default.ckbxSendEmail = True
                         MySettings.Default.travelTime = 7
                     End Sub)
        Run(Sub()
                ' AutoConnect connects the roof during startup. Settings must show the driver name
                ' and offer Disconnect.
                Assert.True(Main.domeConnected)
                Assert.Equal(MySettings.Default.DomeDriver, Settings.lblConnect.Text)
                Assert.Equal("Disconnect", Settings.btnConnectAscom.Text)
                ' Only e-mail was switched on, so the SMS flag stays off.
                Assert.True(SkyAlertCommand.Form1.MailMessageOn)
                Assert.False(SkyAlertCommand.Form1.SmsMessageOn)
                ' travelTime must come back as the saved 7.
                Assert.Equal(7.0, Main.travelTime)
                Assert.Equal("Other", Main.localUser)
            End Sub)
        ' After connecting, the roof must report itself closed.
        Assert.True(WaitFor(Function() Main.lblStatus.Text = "Roof Closed", 5))
    End Sub

    <Fact>
    Public Sub CheckBoxesSavedUncheckedStartUncheckedBeforeTheirWindowIsShown()
        ' Every box is saved unchecked. The values must be applied when the forms are created, not
        ' only when they are shown.
        StartProgram(Sub()
                         With MySettings.Default
                             .ckbxGraphic = False
                             ._FailureCheckbox = False
                             .TooMoist = False
                             .AtParkSafe = False
                             .ReadWeatherFile = False
                             .roofmsg = False
                             .clearmsg = False
                             .walertmessage = False
                             .ckbxSendEmail = False
                             .CkbxSendSMS = False
                             .CkbxSSL = False
                         End With
                     End Sub)
        Run(Sub()
                Dim alerts = MyProject.Forms.Form4
                ' Neither Settings nor Form4 has been shown yet.
                Assert.False(Settings.Visible Or alerts.Visible)
                For Each box As CheckBox In {Settings.ckbxGraphic, Settings.failureCkbx, Settings.CheckBoxTooWet, Settings.AtParkCheckbox,
                                             Settings.ckbxWeatherFile, alerts.ckbxRoofMessage, alerts.ckbkxAllClearMessage,
                                             alerts.ckbxWeatherMessage, alerts.CheckBoxSendEmail, alerts.CheckboxSendSMS, alerts.CheckBoxSSL}
                    ' The box name is the failure message, so it names the box that came up
                    ' checked.
                    Assert.False(box.Checked, box.Name)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub AFailedConnectIsWrittenToTheErrorLogWhichKeepsTwoHundredLines()
        StartProgram()
        ' The error log sits under HOME. It is filled with 200 numbered lines before the failing
        ' connect.
        Dim log As String = Path.Combine(Environment.GetEnvironmentVariable("HOME"), "gallavex", "SkyRoof", "skyroof_errorlog.txt")
        File.WriteAllLines(log, Enumerable.Range(1, 200).Select(Function(i) "old line " & i))
        Run(Sub()
                ' An empty driver name makes the connect fail and be logged.
                Main.domeDriverName = ""
                Main.OptionsToolStripMenuItem.PerformClick()
                Settings.btnConnectAscom.PerformClick()
                Assert.False(Main.domeConnected)
                Assert.Equal("Not Connected", Settings.lblConnect.Text)
            End Sub)
        Dim lines() As String = File.ReadAllLines(log)
        Assert.Equal(200, lines.Length)
        Assert.Equal("old line 2", lines(0))
        ' The entry has a two-two-four digit date and a 12-hour time with AM or PM, then the
        ' method name and the message.
        Assert.Matches("^\d\d-\d\d-\d{4} \d\d:\d\d:\d\d [AP]M: btnConnectAscom: No dome driver was chosen$", lines(199))
    End Sub
End Class
