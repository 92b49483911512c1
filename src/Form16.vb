Option Explicit On
Public Class Form16

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Hides instead of closing, so this instance stays usable for the next message.
        Me.Visible = False
    End Sub
End Class
