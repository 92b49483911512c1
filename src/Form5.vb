' Keeps an alert window above other windows; its button silences Form1's sound timer.
Option Explicit On
Public Class Form5

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = True

    End Sub

    Private Sub btnAlert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAlert.Click
        Form1.TimerSound.Enabled = False
        ' Hiding rather than closing keeps this form instance alive.
        Me.Visible = False

    End Sub
End Class
