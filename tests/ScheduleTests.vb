Imports System.Net
Imports SkyAlertCommand.My

<Collection("Program")>
Public Class ScheduleTests
    <Fact>
    Public Sub SunriseAndSunsetAtTheEquatorAreTwelveHoursAndSevenMinutesApartAroundSixAndEighteen()
        ' StartProgram resets the saved settings and shows a new main form; everything below runs
        ' inside Run, on the UI thread that owns Form17's controls.
        StartProgram()
        Run(Sub()
                Dim coordinates = MyProject.Forms.Form17
                coordinates.Visible = True
                coordinates.tboxLat.Text = "0"
                coordinates.tboxLong.Text = "0"
                ' The offsets of -15 and +30 minutes are checked against adjustedSunrise and
                ' adjustedSunset below, and the times are read right after OK is pressed.
                coordinates.NmUpDnSunriseOffset.Value = -15
                coordinates.NmUpDnSunsetOffset.Value = 30
                coordinates.btnOK.PerformClick()
                ' At latitude 0 and longitude 0 the sun rises near 06:00 and sets near 18:00 UTC.
                ' The 0.35-hour margin (21 minutes) on each side, shifted by the machine's
                ' standard UTC offset, allows for the date of the run.
                Dim offset As Double = TimeZoneInfo.Local.BaseUtcOffset.TotalHours
                Assert.InRange(Main.sunRise, Date.Today.AddHours(5.65 + offset), Date.Today.AddHours(6.35 + offset))
                Assert.InRange(Main.sunSet, Date.Today.AddHours(17.65 + offset), Date.Today.AddHours(18.35 + offset))
                ' The day length must be 725 to 729 minutes, which is 12 h 7 min give or take two
                ' minutes, in any time zone.
                Assert.InRange((Main.sunSet - Main.sunRise).TotalMinutes, 725.0, 729.0)
                Assert.Equal(Main.sunRise.AddMinutes(-15), Main.adjustedSunrise)
                Assert.Equal(Main.sunSet.AddMinutes(30), Main.adjustedSunset)
                ' The label shows the adjusted sunset, not the raw one, in short time format.
                Assert.Equal(Main.adjustedSunset.ToShortTimeString, coordinates.lblSunset.Text)
                ' Bad coordinates change nothing.
                Dim sunset As Date = Main.sunSet
                ' A latitude that is not a number must leave the last computed sunset in place
                ' when CalcSunset runs again.
                coordinates.tboxLat.Text = "north"
                Main.CalcSunset()
                Assert.Equal(sunset, Main.sunSet)
            End Sub)
    End Sub

    <Fact>
    Public Sub ATimedOpeningOpensTheClosedRoofOnceAndMovesToTheNextDay()
        ' Opening four seconds ahead leaves time for the program to start before the opening is
        ' due. The close time lies two hours earlier in the day.
        Dim openAt As Date = DateTime.Now.AddSeconds(4)
        StartProgram(Sub()
                         MySettings.Default.AutoConnect = True
                         MySettings.Default.Scheduled = True
                         MySettings.Default.OpenTime = openAt
                         MySettings.Default.CloseTime = openAt.AddHours(-2)
                     End Sub)
        Run(Sub()
                Assert.Equal("Timer", Main.lblAutoMode.Text)
                ' Times are compared in whole seconds. Integer division of ticks drops the
                ' fraction, so 10:00:04.7 and 10:00:04.2 both give 36004.
                Assert.Equal(openAt.TimeOfDay.Ticks \ TimeSpan.TicksPerSecond, Main.duskOpenTime.TimeOfDay.Ticks \ TimeSpan.TicksPerSecond)
                ' The close time, two hours before the opening, is expected on tomorrow's date.
                Assert.Equal(Date.Today.AddDays(1), Main.dawnCloseTime.Date)
            End Sub)
        ' With under ten seconds left, the countdown reads "Roof opens in 00:00:0" followed by the
        ' last digit. WaitFor polls every 100 ms on the UI thread.
        Assert.True(WaitFor(Function() Main.lblCountdown.Visible AndAlso Main.lblCountdown.Text.StartsWith("Roof opens in 00:00:0"), 3))
        Assert.True(WaitFor(Function() Main.lblStatus.Text = "Roof Open", 10))
        ' The log entry ends with a space and CRLF, so the whole line is matched.
        Assert.Contains("SkyRoof opened roof on schedule " & vbCrLf, ActivityLog())
        Run(Sub()
                ' After the opening, duskOpenTime must move to the day after openAt.
                Assert.Equal(openAt.Date.AddDays(1), Main.duskOpenTime.Date)
                Main.btnClose.PerformClick()
            End Sub)
        Assert.True(WaitFor(Function() Main.lblStatus.Text = "Roof Closed", 5))
        ' The roof is closed by hand, then the test waits 1.5 s more to show that the schedule
        ' does not open it a second time.
        Threading.Thread.Sleep(1500)
        Run(Sub() Assert.Equal("Roof Closed", Main.lblStatus.Text))
    End Sub

    <Fact>
    Public Sub DuskAndDawnModeTakesTheAdjustedSunsetAndSunriseAndTheScheduleWindowReachesTheOffsets()
        ' Offsets of +30 at dusk and -20 at dawn are saved before the main form starts, so startup
        ' itself must pick Dusk mode and apply them.
        StartProgram(Sub()
                         MySettings.Default.DuskDawn = True
                         MySettings.Default.tboxLat = "0"
                         MySettings.Default.tbox_long = "0"
                         MySettings.Default.sunsetOffset = 30
                         MySettings.Default.sunriseOffset = -20
                     End Sub)
        Run(Sub()
                Assert.Equal("Dusk", Main.lblAutoMode.Text)
                Assert.Equal(Main.sunSet.AddMinutes(30), Main.adjustedSunset)
                Assert.Equal(Main.sunRise.AddMinutes(-20), Main.adjustedSunrise)
                ' Only the time of day is compared, because the open and close times take the
                ' adjusted clock times on whatever date comes next.
                Assert.Equal(Main.adjustedSunset.TimeOfDay, Main.duskOpenTime.TimeOfDay)
                Assert.Equal(Main.adjustedSunrise.TimeOfDay, Main.dawnCloseTime.TimeOfDay)
                ' The next opening must lie within the coming 24 hours: never in the past and
                ' never more than a day ahead.
                Assert.InRange(Main.duskOpenTime, DateTime.Now, DateTime.Now.AddDays(1))
                Assert.Equal(Main.adjustedSunset.ToShortTimeString, MyProject.Forms.Form15.lblDusk.Text)
                ' Settings opens the schedule window, whose button opens the coordinates; a new offset there moves dusk.
                Dim coordinates = MyProject.Forms.Form17
                ' The same Form17 instance is reached through the menus: the options menu, then
                ' Settings' schedule button, then Form15's coordinates button.
                Main.OptionsToolStripMenuItem.PerformClick()
                Settings.btnSetSchedule.PerformClick()
                MyProject.Forms.Form15.btnCoordinates.PerformClick()
                Assert.True(coordinates.Visible)
                coordinates.NmUpDnSunsetOffset.Value = 45
                coordinates.btnOK.PerformClick()
                ' After OK, Form15's dusk label follows the new 45-minute offset without the
                ' schedule window being opened again.
                Assert.Equal(Main.sunSet.AddMinutes(45).ToShortTimeString, MyProject.Forms.Form15.lblDusk.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub DuskAndDawnWithoutCoordinatesLeavesTheRoofUnscheduled()
        ' Only DuskDawn is set and no coordinates are saved, so the mode label must fall back to
        ' None and none of the three timers may run.
        StartProgram(Sub() MySettings.Default.DuskDawn = True)
        Run(Sub()
                Assert.Equal("None", Main.lblAutoMode.Text)
                Assert.False(Main.TimerDuskOpen.Enabled Or Main.TimerDawnClose.Enabled Or Main.TimerDuskOpenOffset.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub FetchFillsTheCoordinatesFromTheLocationServiceAndSaysSoWhenNothingAnswers()
        ' GeoLocation.exe runs under mono from the test output folder, with the arguments "0" and
        ' the coordinates it should report. Its first line of output is the port it listens on.
        Dim service As New ProcessStartInfo("mono", """" & Path.Combine(Path.GetDirectoryName(GetType(ScheduleTests).Assembly.Location), "GeoLocation.exe") & """ 0 51.4779,-0.0015") With {
            .UseShellExecute = False, .RedirectStandardOutput = True}
        Using geo As Process = Process.Start(service)
            Dim port As Integer = Integer.Parse(geo.StandardOutput.ReadLine())
            Dim proxy As IWebProxy = WebRequest.DefaultWebProxy
            Try
                StartProgram()
                ' The proxy is set after StartProgram. It sends every WebRequest that uses the
                ' default proxy to the local service, so the fetch never leaves the machine.
                WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port)
                Run(Sub()
                        ' On a machine that writes a comma for decimals, as the service never does.
                        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
                        ' Under de-DE a comma is the decimal sign. The text boxes must still show
                        ' points, and latitude must still parse to 51.4779.
                        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
                        Try
                            Dim coordinates = MyProject.Forms.Form17
                            coordinates.Visible = True
                            coordinates.btnFetch.PerformClick()
                            Assert.Equal("51.4779", coordinates.tboxLat.Text)
                            Assert.Equal("-0.0015", coordinates.tboxLong.Text)
                            Assert.Equal(51.4779, Main.latitude)
                        Finally
                            Threading.Thread.CurrentThread.CurrentCulture = culture
                        End Try
                    End Sub)
                ' With the service killed and waited for, the next fetch gets no answer and must
                ' show the error box.
                geo.Kill()
                geo.WaitForExit()
                ' A latitude typed before the failed fetch must survive it, and so must the
                ' longitude from the earlier successful fetch.
                Run(Sub() MyProject.Forms.Form17.tboxLat.Text = "40.5")
                Dim message As String = AnswerMessageBox(Sub() MyProject.Forms.Form17.btnFetch.PerformClick(), "OK")
                Assert.Contains("Unable to retrieve coordinates", message)
                Run(Sub()
                        Dim coordinates = MyProject.Forms.Form17
                        Assert.Equal("40.5", coordinates.tboxLat.Text)
                        Assert.Equal("-0.0015", coordinates.tboxLong.Text)
                    End Sub)
            Finally
                ' The saved proxy is restored and the service killed even when an assertion fails,
                ' so later tests are not sent to a dead port.
                WebRequest.DefaultWebProxy = proxy
                If Not geo.HasExited Then geo.Kill()
            End Try
        End Using
    End Sub
End Class
