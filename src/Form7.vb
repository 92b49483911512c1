' Exposes a public recoverBtn flag that this class never sets; Button1 hides the window without
' closing it.
Option Explicit On
Public Class Form7
    Public recoverBtn As Boolean

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Visible = False
    End Sub


    Private Sub ButtonTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonTest.Click

    End Sub
End Class
