' A small dialog form that shows a notice with an enlarged first character, hides itself on OK,
' opens a web page when a panel is clicked, and shows the same label text as a tooltip for two
' labels.
Imports System
Imports System.Runtime.InteropServices.Marshal

Public Class Form12
    Private Sub Form12_Load(sender As Object, e As EventArgs) Handles Me.Load

        rtbIAC.Text = "© 2019 Northwind Skyworks, Inc."
        ' Selecting just index 0, length 1, makes the font change below apply only to the first
        ' character.
        rtbIAC.Select(0, 1)
        rtbIAC.SelectionFont = New Font("Microsoft Sans Serif", 10.25)

    End Sub

    Private Sub btnOkay_Click(sender As Object, e As EventArgs) Handles btnOkay.Click

        ' Hiding rather than closing keeps the form instance and its controls in place.
        Me.Visible = False

    End Sub

    Private Sub Panel4_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel4.MouseClick
        Try
            System.Diagnostics.Process.Start("http://ascom-standards.org/")
        Catch win32Ex As System.ComponentModel.Win32Exception
            ' Only Win32 errors with this code are shown; other Win32Exceptions are swallowed
            ' silently.
            If win32Ex.ErrorCode = -2147467259 Then
                MessageBox.Show(win32Ex.Message)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    Private Sub Panel4_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Panel4.MouseMove
        ' Cursor.Current is set again on every move event while the pointer is over the panel.
        Cursor.Current = Cursors.Hand
    End Sub

    Private Sub lblDomeDriver_MouseHover(sender As Object, e As System.EventArgs) Handles lblDomeDriver.MouseHover
        ToolTip1.Show(lblDomeDriver.Text, lblDomeDriver)
    End Sub

    Private Sub Label2_MouseHover(sender As Object, e As System.EventArgs) Handles Label2.MouseHover
        ' The text always comes from lblDomeDriver, anchored to whichever label is hovered.
        ToolTip1.Show(lblDomeDriver.Text, Label2)
    End Sub
End Class
