Imports SkyAlertCommand.My

Public Class ScheduleTests
    <Fact>
    Public Sub SunriseAndSunsetAtTheEquatorAreTwelveHoursAndSevenMinutesApartAroundSixAndEighteen()
        StartProgram()
        Run(Sub()
                Dim coordinates = MyProject.Forms.Form17
                coordinates.Visible = True
                coordinates.tboxLat.Text = "0"
                coordinates.tboxLong.Text = "0"
                coordinates.NmUpDnSunriseOffset.Value = -15
                coordinates.NmUpDnSunsetOffset.Value = 30
                coordinates.btnOK.PerformClick()
                Dim offset As Double = TimeZoneInfo.Local.BaseUtcOffset.TotalHours
                Assert.InRange(Main.sunRise, Date.Today.AddHours(5.65 + offset), Date.Today.AddHours(6.35 + offset))
                Assert.InRange(Main.sunSet, Date.Today.AddHours(17.65 + offset), Date.Today.AddHours(18.35 + offset))
                Assert.InRange((Main.sunSet - Main.sunRise).TotalMinutes, 725.0, 729.0)
                Assert.Equal(Main.sunRise.AddMinutes(-15), Main.adjustedSunrise)
                Assert.Equal(Main.sunSet.AddMinutes(30), Main.adjustedSunset)
                Assert.Equal(Main.adjustedSunset.ToShortTimeString, coordinates.lblSunset.Text)
                ' Bad coordinates change nothing.
                Dim sunset As Date = Main.sunSet
                coordinates.tboxLat.Text = "north"
                Main.CalcSunset()
                Assert.Equal(sunset, Main.sunSet)
            End Sub)
    End Sub
End Class
