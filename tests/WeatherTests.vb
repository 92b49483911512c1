Imports SkyAlertCommand.My

<Collection("Program")>
Public Class WeatherTests
    Private Shared ReadOnly WeatherFile As String = Path.Combine(Scratch, "weather.txt")

    ''' <summary>One line in the sensor's format; the arguments replace the fields they name.</summary>
    Private Shared Sub Weather(Optional scale As String = "C", Optional ambient As String = "18.7", Optional wind As String = "12.5",
                               Optional humidity As String = "75", Optional since As String = "00004", Optional cloud As String = "1",
                               Optional rain As String = "1", Optional light As String = "1", Optional alarm As String = "0")
        ' Overwrites the whole file with a single sensor line, so the program never sees the
        ' previous line. The fields run: date, time, temperature scale, wind scale "K", sky
        ' temperature -28.5, ambient, 22.5, wind, humidity, 10.3 3 0 0, seconds since the last
        ' update, 046371.92180, cloud, 0, rain, light, 0, alarm. With no arguments the line is
        ' safe weather, which the tests write to clear a condition.
        File.WriteAllText(WeatherFile, "2026-12-15 22:07:23.34 " & scale & " K -28.5 " & ambient & " 22.5 " & wind & " " & humidity &
                          " 10.3 3 0 0 " & since & " 046371.92180 " & cloud & " 0 " & rain & " " & light & " 0 " & alarm & vbCrLf)
    End Sub

    ''' <summary>Starts the program reading the weather file with an open roof.</summary>
    Private Shared Sub StartWithOpenRoof(Optional settingsBefore As Action = Nothing)
        ' Writes a safe line before start-up, so the program's first read cannot trip a close
        ' condition.
        Weather()
        ' The program is pointed at this test's file first; settingsBefore runs last, so a test
        ' can override these settings or add others.
        StartProgram(Sub()
                         MySettings.Default.ReadWeatherFile = True
                         MySettings.Default.PathString = WeatherFile
                         If settingsBefore IsNot Nothing Then settingsBefore()
                     End Sub)
        ' The roof is connected and opened before any test line is written. The method fails
        ' unless the status reaches "Roof Open" within the wait.
        ConnectRoof()
        Run(Sub() Main.btnOpen.PerformClick())
        Assert.True(WaitFor(Function() Main.lblStatus.Text = "Roof Open", 5))
    End Sub

    <Fact>
    Public Sub TheDataLineIsReadIntoItsFieldsAndShownInTheChosenScale()
        StartWithOpenRoof(Sub()
                              ' Fahrenheit is selected while the file stays in Celsius, so every
                              ' temperature shown must be converted.
                              MySettings.Default.RbtnF = True
                              MySettings.Default.rbtnC = False
                          End Sub)
        Weather(scale:="C", ambient:="20.0", wind:="12.5", humidity:="75", cloud:="2", rain:="2", light:="3")
        ' 20.0 °C × 1.8 + 32 = 68.0 °F. Waiting on the label shows that the new line has been read
        ' before the fields are checked.
        Assert.True(WaitFor(Function() Main.lblAmbient.Text = "68.0 °F", 3))
        Run(Sub()
                ' The scale field keeps the file's "C" even though the display is in Fahrenheit.
                Assert.Equal("C", Main.TemperatureScale)
                Assert.Equal("K", Main.windScale)
                Assert.Equal(68.0, Main.ambient, 6)
                ' The sky temperature is converted too: -28.5 °C × 1.8 + 32 = -19.3 °F.
                Assert.Equal(-19.3, Main.skyTemp, 6)
                Assert.Equal(12.5, Main.windSpeed)
                Assert.Equal(75.0, Main.humidity)
                ' The since field "00004" is parsed to the number 4.
                Assert.Equal(4, Main.elapsedTime)
                Assert.Equal(2, Main.skyCondition)
                Assert.Equal(2, Main.dampness)
                Assert.Equal(3, Main.brightness)
                ' Wind speed is shown unconverted, and the "K" wind scale gives the km/h unit.
                Assert.Equal("12.5 km/h", Main.lblWind.Text)
                Assert.Equal("Cloudy", Main.lblSkyCond.Text)
                Assert.Equal("Wet", Main.lblMoisture.Text)
                Assert.Equal("Very Light", Main.lblLight.Text)
                Assert.Equal("75 %", Main.LblHumidity.Text)
                ' The program records the file's last write time along with its data.
                Assert.Equal(IO.File.GetLastWriteTime(WeatherFile), Main.wxFileTime)
            End Sub)
    End Sub

    <Fact>
    Public Sub EachCloseConditionStartsItsOwnTimerWithItsMinutesAndStopsWhenItClears()
        StartWithOpenRoof(Sub()
                              MySettings.Default.WindCheckBox = True
                              MySettings.Default.WindSpeedLimit = 30
                              MySettings.Default.WindNumericUpDn = 3
                              MySettings.Default.CkbxTooCloudy = True
                              MySettings.Default.TooCloudyMinutes = 4
                              MySettings.Default.TooCold = True
                              MySettings.Default.TempLimit = 5
                              MySettings.Default.TooColdMinutes = 6
                              MySettings.Default.TooHumid = True
                              MySettings.Default.HumidityLimit = 90
                              MySettings.Default.TooHumidTime = 7
                              MySettings.Default.TooMoist = True
                              MySettings.Default.NumUpDnWet = 8
                              MySettings.Default.DaylightClose = True
                              MySettings.Default.BrightnessTimer = 9
                          End Sub)
        ' Each case pairs the line that trips one condition with that condition's timer and its
        ' configured minutes. The timer is a Func so it is read again at every check. Rain "3"
        ' starts Timer_Rain and rain "2" starts TimerDew, and both use NumUpDnWet's 8 minutes.
        Dim cases = New(Line As Action, Timer As Func(Of Windows.Forms.Timer), Minutes As Integer)() {
            (Sub() Weather(wind:="45.0"), Function() Main.Timer_Wind, 3),
            (Sub() Weather(cloud:="3"), Function() Main.Timer_Cloudy, 4),
            (Sub() Weather(ambient:="2.0"), Function() Main.Timer_Temperature, 6),
            (Sub() Weather(humidity:="95"), Function() Main.Timer_Humidity, 7),
            (Sub() Weather(rain:="3"), Function() Main.Timer_Rain, 8),
            (Sub() Weather(rain:="2"), Function() Main.TimerDew, 8),
            (Sub() Weather(light:="3"), Function() Main.TimerDaylight, 9)}
        ' The cases run one after another on the same open roof. Each case ends by writing safe
        ' weather, so the next case starts clear.
        For Each condition In cases
            condition.Line()
            Assert.True(WaitFor(Function() condition.Timer().Enabled, 3))
            Run(Sub()
                    ' Timer intervals are in milliseconds, so 3 minutes gives 180000.
                    Assert.Equal(condition.Minutes * 60000, condition.Timer().Interval)
                    Assert.False(Main.Safe)
                    Assert.True(Main.TimerAlertSound.Enabled)
                    ' Only the tripped condition's timer runs, which shows that one bad field
                    ' starts no other timer.
                    Assert.Equal(1, {Main.Timer_Wind, Main.Timer_Cloudy, Main.Timer_Temperature, Main.Timer_Humidity,
                                     Main.Timer_Rain, Main.TimerDew, Main.TimerDaylight}.Count(Function(t) t.Enabled))
                End Sub)
            ' Safe weather must stop the timer and set Safe back to True.
            Weather()
            Assert.True(WaitFor(Function() Not condition.Timer().Enabled, 3))
            Run(Sub() Assert.True(Main.Safe))
        Next
        ' None of the timers gets to elapse, so the roof is still open after all the cases.
        Run(Sub() Assert.Equal("Open", Main.LblOpen.Text))
    End Sub

    <Fact>
    Public Sub WindOverTheLimitClosesTheRoofAndItReopensAfterTheOkayTime()
        StartWithOpenRoof(Sub()
                              MySettings.Default.WindCheckBox = True
                              MySettings.Default.WindSpeedLimit = 30
                              MySettings.Default.WindNumericUpDn = 0
                              ' This setting lets the roof reopen once the weather is okay again,
                              ' through timerReopen.
                              MySettings.Default.wxokckbx = True
                          End Sub)
        Weather(wind:="45.0")
        ' The roof does not answer when the close is due: the error is logged and the close tried again.
        Assert.True(WaitFor(Function() Main.Timer_Wind.Enabled, 3))
        ' Takes the simulated roof offline before the wind timer fires.
        Device("travel=1", "offline=true")
        ' Shortens the wind timer from its minutes to 50 ms so the close is due almost at once.
        Run(Sub() Main.Timer_Wind.Interval = 50)
        ' A failed close is logged with a "Timer_Wind: Dome " prefix.
        Assert.True(WaitFor(Function() ErrorLog().Contains("Timer_Wind: Dome "), 2))
        ' Brings the roof back online, so the retried close succeeds.
        Device("travel=1")
        Assert.True(WaitFor(Function() Main.LblClosed.Text = "Closed", 6))
        Assert.Contains("SkyRoof closed roof due to excessive wind " & vbCrLf, ActivityLog())
        Run(Sub()
                ' This flag records that the weather closed the roof, and the reopen depends on
                ' it.
                Assert.True(Main.wxClosedRoof)
                Assert.Equal("Wind", Main.IconWind.Text)
            End Sub)
        Weather()
        ' Safe weather after a weather close starts the reopen timer.
        Assert.True(WaitFor(Function() Main.timerReopen.Enabled, 3))
        Run(Sub()
                ' With the settings used here the reopen wait is 30 minutes (1800000 ms). It is
                ' cut to 200 ms so the reopen happens during the test.
                Assert.Equal(30 * 60000, Main.timerReopen.Interval)
                Main.timerReopen.Interval = 200
            End Sub)
        Assert.True(WaitFor(Function() Main.lblStatus.Text = "Roof Open", 6))
        Assert.Contains("SkyRoof opened roof " & vbCrLf, ActivityLog())
        Run(Sub() Assert.False(Main.wxClosedRoof))
    End Sub

    <Fact>
    Public Sub StaleDataShowsForm3AndClosesTheRoofAfterTheDelay()
        ' Turns on the check for stale or missing sensor data.
        StartWithOpenRoof(Sub() MySettings.Default._FailureCheckbox = True)
        ' A since value of 75 is treated as stale data.
        Weather(since:="00075")
        Assert.True(WaitFor(Function() MyProject.Forms.Form3.Visible, 3))
        ' The open roof's status polls leave the alarm sounding.
        Threading.Thread.Sleep(500)
        Run(Sub()
                ' The close is delayed 120000 ms, which is 2 minutes.
                Assert.Equal(120000, Main.TimerRoofClose.Interval)
                Assert.True(Main.TimerSound.Enabled)
            End Sub)
        ' Fresh data calls the close off and silences the alarm.
        Weather()
        Assert.True(WaitFor(Function() Not MyProject.Forms.Form3.Visible, 3))
        Run(Sub() Assert.False(Main.TimerRoofClose.Enabled Or Main.TimerSound.Enabled))
        ' Content that cannot be parsed counts as a data failure and starts the close timer again.
        File.WriteAllText(WeatherFile, "no data")
        Assert.True(WaitFor(Function() Main.TimerRoofClose.Enabled, 3))
        Run(Sub()
                ' Button1 silences the alarm but leaves the pending close running.
                MyProject.Forms.Form3.Button1.PerformClick()
                Assert.False(Main.TimerSound.Enabled)
            End Sub)
        ' The close delay is cut short so the test can see the close happen.
        Run(Sub() Main.TimerRoofClose.Interval = 200)
        Assert.True(WaitFor(Function() Main.LblClosed.Text = "Closed", 6))
        Assert.Contains("SkyRoof closed roof due to hardware malfunction or data error " & vbCrLf, ActivityLog())
        ' Form5 is shown once the roof has closed for a data failure.
        Run(Sub() Assert.True(MyProject.Forms.Form5.Visible))
    End Sub

    <Fact>
    Public Sub TheSensorsAlarmClosesTheRoofAtOnceAndShowsForm6()
        StartWithOpenRoof()
        ' An alarm field of 1 closes the roof with no timer delay.
        Weather(alarm:="1")
        Assert.True(WaitFor(Function() MyProject.Forms.Form6.Visible, 3))
        Assert.True(WaitFor(Function() Main.LblClosed.Text = "Closed", 6))
        Assert.Contains("SkyRoof closed roof due to cloud sensor error " & vbCrLf, ActivityLog())
        Run(Sub()
                ' btnOkay clears Alert to 0 and stops the alarm sound.
                MyProject.Forms.Form6.btnOkay.PerformClick()
                Assert.Equal(0, Main.Alert)
                Assert.False(Main.TimerSound.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub AConditionThatStartsSendsAWeatherAlertAndSafeWeatherSendsTheAllClear()
        StartWithOpenRoof(Sub()
                              MySettings.Default.WindCheckBox = True
                              MySettings.Default.WindSpeedLimit = 30
                              MySettings.Default.WindNumericUpDn = 5
                              ' Both SMS and email are enabled, and SMTP is pointed at the
                              ' loopback address. The alert and all-clear messages are both turned
                              ' on.
                              MySettings.Default.SendSMS = True
                              MySettings.Default.ckbxSendEmail = True
                              MySettings.Default.walertmessage = True
                              MySettings.Default.clearmsg = True
                              MySettings.Default.Email = "observer@example.org"
                              MySettings.Default.EmailPassword = "secret"
                              MySettings.Default.SMTPHost = "127.0.0.1"
                          End Sub)
        ' The local SmtpListener catches the mail. The program takes its port and SSL choice from
        ' Form4's controls, so they are set there.
        Using alert As New SmtpListener()
            Run(Sub()
                    MyProject.Forms.Form4.TextBoxSmtpPort.Text = alert.Port.ToString()
                    MyProject.Forms.Form4.CheckBoxSSL.Checked = False
                End Sub)
            Weather(wind:="45.0")
            ' Waits up to 10000 ms for the listener to receive a message.
            Assert.True(alert.Received.WaitOne(10000))
            Assert.Contains(": Weather alert: wind above the limit", alert.Data)
        End Using
        ' A new listener is used, so its data holds only the all-clear.
        Using allClear As New SmtpListener()
            Run(Sub() MyProject.Forms.Form4.TextBoxSmtpPort.Text = allClear.Port.ToString())
            Weather()
            ' The all-clear waits on TimerSafeMessage, which is 30 minutes here. It is cut to 200
            ' ms so the message is sent during the test.
            Assert.True(WaitFor(Function() Main.TimerSafeMessage.Enabled, 3))
            Run(Sub()
                    Assert.Equal(30 * 60000, Main.TimerSafeMessage.Interval)
                    Main.TimerSafeMessage.Interval = 200
                End Sub)
            Assert.True(allClear.Received.WaitOne(10000))
            Assert.Contains(": Weather conditions are safe", allClear.Data)
        End Using
    End Sub
End Class
