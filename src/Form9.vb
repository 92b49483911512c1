Option Explicit On
Public Class Form9

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Hides instead of closing, so this instance stays usable for the next message.
        Me.Visible = False
    End Sub
End Class
