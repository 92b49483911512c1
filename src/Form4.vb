''' <summary>
''' A notification settings dialog that checks email, SMTP and SMS fields, sends a test message, and
''' sets the mail and SMS flags on Form1 from its checkboxes. The test button validates the fields,
''' builds a timestamped Form2.MessageString, raises testmessage and then calls Form2.TextMessage.
''' Save persists My.Settings, returns the form to its narrow width and hides it rather than closing
''' it. btnToggle and btnMore switch the window between 415 and 1045 pixels wide.
''' </summary>
Public Class Form4
    ''' <summary>
    ''' Set to True just before each test send; nothing here sets it back to False.
    ''' </summary>
    Public Shared testmessage As Boolean


    '..................Toggle between the narrow and the wide (More/Less) view
    Public btnToggle As Integer


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        '----The email address must contain an "@" and the user must enter a valid password
        'and the user must enter a valid host name (has a . ). If they have checked send SMS then they must enter a valid 
        'port number and valid cell phone number.
        If TextBoxEmail.Text.Contains("@") = False Or TextBoxEmail.Text = "" Then
            MessageBox.Show("Please enter a valid email address.", "SkyRoof")
            Exit Sub
        End If
        If TextBoxPassword.Text = "" Then
            MessageBox.Show("Please enter a valid email password.", "SkyRoof")
            Exit Sub
        End If

        If TextBoxSmtpHost.Text.Contains(".") = False Or TextBoxSmtpHost.Text = "" Then
            MessageBox.Show("Please enter a valid SMTP host name.", "SkyRoof")
            Exit Sub
        End If
        ' Port and phone are checked only when SMS is on, so an email-only test skips both.
        If (CheckboxSendSMS.Checked) Then
            If IsNumeric(TextBoxSmtpPort.Text) = False Or TextBoxSmtpPort.Text = "" Then
                MessageBox.Show("Please enter a valid SMTP port number. Depending on your outgoing mail server, this is usually 25 or 587. If you are unsure, check with you email provider.", "SkyRoof")
                Exit Sub
            End If

            If IsNumeric(TextBoxCellPhone.Text) = False Or TextBoxCellPhone.Text = "" Then
                MessageBox.Show("Please enter a valid cell phone number including area code with no spaces or dashes.", "SkyRoof")
                Exit Sub
            End If
        End If

        Dim tm As Date = Date.Now.ToString("hh:mm:ss tt")

        Form2.MessageString = tm & ": Test message from SkyRoof."
        testmessage = True
        ' TextMessage is called only after MessageString and testmessage are both set.
        Form2.TextMessage()
    End Sub


    Private Sub CheckboxSendSMS_Click(sender As Object, e As EventArgs) Handles CheckboxSendSMS.Click
        If (CheckboxSendSMS.Checked = True) Then
            Form1.SmsMessageOn = True
        Else
            Form1.SmsMessageOn = False
        End If
    End Sub

    Private Sub CheckBoxSendEmail_Click(sender As Object, e As EventArgs) Handles CheckBoxSendEmail.Click
        If (CheckBoxSendEmail.Checked = True) Then
            Form1.MailMessageOn = True
        Else
            Form1.MailMessageOn = False
        End If
    End Sub

    Private Sub btnSave_Exit_Click(sender As Object, e As EventArgs) Handles btnSave_Exit.Click
        ' An enabled channel with an empty address or phone number clears Form2's SMS checkbox.
        If (CheckBoxSendEmail.Checked = True And TextBoxEmail.Text = "") Then
            Form2.CheckBoxSMS.Checked = False
        End If
        If (CheckboxSendSMS.Checked = True And TextBoxCellPhone.Text = "") Then
            Form2.CheckBoxSMS.Checked = False
        End If

        ' Clearing the reveal box fires CheckedChanged, which masks the password again before the
        ' form is hidden.
        CheckBox1.Checked = False

        My.Settings.Save()

        ' Resetting the counter together with the width keeps the next More click in step: the
        ' form reopens narrow and that click widens it.
        btnToggle = 0
        Me.Width = 415
        btnMore.Text = "More>"

        ' The form is hidden, not closed, so its instance and field values are kept for the next
        ' showing.
        Me.Visible = False
        Me.Width = 415
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        ' The password is revealed only if its box has focus at that moment; otherwise it stays
        ' masked until the text changes.
        If sender.checked = True And TextBoxPassword.Focused Then
            TextBoxPassword.PasswordChar = ""
        Else
            TextBoxPassword.PasswordChar = "*"
        End If
    End Sub
    Private Sub TextBoxPassword_TextChanged(sender As Object, e As EventArgs) Handles TextBoxPassword.TextChanged
        If CheckBox1.Checked Then
            TextBoxPassword.PasswordChar = ""
        Else
            TextBoxPassword.PasswordChar = "*"
        End If
    End Sub

    Private Sub btnMore_Click(sender As Object, e As EventArgs) Handles btnMore.Click
        ' Trace: 0 becomes 1, so the form widens; 1 becomes 2, so the Else branch resets it to 0
        ' and the form narrows.
        btnToggle += 1
        If btnToggle = 1 Then
            Me.Width = 1045
            btnMore.Text = "<Less"
        Else
            btnToggle = 0
            Me.Width = 415
            btnMore.Text = "More>"
        End If
    End Sub

    Private Sub ComboBoxCarrier_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxCarrier.SelectedIndexChanged
        ' Only this exact item text shows the extra text box.
        If ComboBoxCarrier.Text = "Not Listed" Then
            tboxNotListed.Visible = True
        Else
            tboxNotListed.Visible = False
        End If
    End Sub


End Class
