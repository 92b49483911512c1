Option Explicit On
Public Class Form14

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Form1.TimerSkyRoofMotionAlert.Enabled = False
        ' Hides instead of closing, so this instance stays usable for the next message.
        Me.Visible = False
    End Sub
End Class
