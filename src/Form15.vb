Option Explicit On
Public Class Form15

    ''' <summary>
    ''' Puts the next scheduled open and close times into Form1 and runs or stops the schedule
    ''' timers. Dusk/dawn mode takes the adjusted sunset and sunrise from Form1.CalcSunset.
    ''' </summary>
    Public Sub UpdateDuskDawn()
        lblDusk.Text = Form1.adjustedSunset.ToShortTimeString
        lblDawn.Text = Form1.adjustedSunrise.ToShortTimeString
        Dim openAt, closeAt As Date
        ' Dusk/dawn needs a computed sunset (Form17's coordinates); until then nothing is scheduled.
        If ckbxDuskDawn.Checked = True And Form1.adjustedSunset <> Date.MinValue Then
            openAt = Form1.adjustedSunset
            closeAt = Form1.adjustedSunrise
            Form1.lblAutoMode.Text = "Dusk"
        ElseIf ckbxSchedule.Checked = True And ckbxDuskDawn.Checked = False Then
            openAt = DateTimePickerOpen.Value
            closeAt = DateTimePickerClose.Value
            Form1.lblAutoMode.Text = "Timer"
        Else
            Form1.lblAutoMode.Text = "None"
            Form1.TimerDuskOpen.Enabled = False
            Form1.TimerDawnClose.Enabled = False
            Form1.TimerDuskOpenOffset.Enabled = False
            Form1.lblCountdown.Visible = False
            Return
        End If
        ' The next time of day each happens: today, or tomorrow when today's has passed.
        Form1.duskOpenTime = Date.Today.Add(openAt.TimeOfDay)
        If Form1.duskOpenTime <= DateTime.Now Then Form1.duskOpenTime = Form1.duskOpenTime.AddDays(1)
        Form1.dawnCloseTime = Date.Today.Add(closeAt.TimeOfDay)
        If Form1.dawnCloseTime <= DateTime.Now Then Form1.dawnCloseTime = Form1.dawnCloseTime.AddDays(1)
        Form1.TimerDuskOpen.Interval = 1000
        Form1.TimerDuskOpen.Enabled = True
        Form1.TimerDawnClose.Interval = 1000
        Form1.TimerDawnClose.Enabled = True
        Form1.TimerDuskOpenOffset.Interval = 1000
        Form1.TimerDuskOpenOffset.Enabled = True
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        My.Settings.OpenTime = DateTimePickerOpen.Value
        My.Settings.CloseTime = DateTimePickerClose.Value
        My.Settings.Save()
        UpdateDuskDawn()
        Form2.duskDawnState()
        Me.Visible = False
    End Sub

    Private Sub btnCoordinates_Click(sender As Object, e As EventArgs) Handles btnCoordinates.Click
        Form17.Visible = True
        Form17.BringToFront()
    End Sub
End Class
