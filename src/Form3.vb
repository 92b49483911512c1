''' <summary>
''' Turns off Form1.TimerSound when its button is clicked or the form closes; the button hides the
''' form instead of closing it.
''' </summary>
Public Class Form3


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form1.TimerSound.Enabled = False
        Me.Visible = False
    End Sub

    Private Sub Form3_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Form1.TimerSound.Enabled = False
    End Sub

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
