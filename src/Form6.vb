' Acknowledges an alert by stopping Form1's sound timer, hiding this window and resetting
' Form1.Alert to zero.
Option Explicit On

Public Class Form6

    Private Sub btnOkay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOkay.Click
        Form1.TimerSound.Enabled = False
        Me.Visible = False
        Form1.Alert = 0

    End Sub
End Class
