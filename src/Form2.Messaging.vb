' Turns the alert settings entered on Form4 into one e-mail and SMS-gateway message and sends it
' in the background. TextMessage copies Form4's carriers, phone numbers, addresses and SMTP
' settings into shared fields, then starts BackgroundWorker1. Its DoWork handler calls
' Sendmessage, which builds a single MailMessage from those fields and records the outcome in
' messageSuccess. BackgroundWorker1_RunWorkerCompleted then reports that outcome, either in Form9
' for a test message or as a timed error on Form1 that TimerSMSError clears. The remaining
' handlers serve Form2's options: roof script files, the failure check box, the travel graphic,
' calibration, the reopen delay and the bar colour.
Partial Public Class Form2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the UI thread and must fill every shared field before the worker starts, since
    ''' Sendmessage reads only those fields and none of Form4's controls. Boxes left empty are
    ''' skipped rather than copied, so the matching field keeps whatever it held before.
    ''' </summary>
    Public Sub TextMessage()
        Try
            ' CarrierLookup takes its input in carrierName and returns its result in
            ' cellCarrierTemp. Each block therefore sets the name, calls it and copies the result
            ' out before the next block reuses both fields.
            If Form4.ComboBoxCarrier.Text <> "" Then
                carrierName = Form4.ComboBoxCarrier.Text
                CarrierLookup()
                CellCarrier0 = cellCarrierTemp
            End If
            If Form4.ComboBoxCarrier1.Text <> "" Then
                carrierName = Form4.ComboBoxCarrier1.Text
                CarrierLookup()
                CellCarrier1 = cellCarrierTemp
            End If
            If Form4.ComboBoxCarrier2.Text <> "" Then
                carrierName = Form4.ComboBoxCarrier2.Text
                CarrierLookup()
                CellCarrier2 = cellCarrierTemp
            End If
            If Form4.ComboBoxCarrier3.Text <> "" Then
                carrierName = Form4.ComboBoxCarrier3.Text
                CarrierLookup()
                CellCarrier3 = cellCarrierTemp
            End If
            If Form4.ComboBoxCarrier4.Text <> "" Then
                carrierName = Form4.ComboBoxCarrier4.Text
                CarrierLookup()
                CellCarrier4 = cellCarrierTemp
            End If
            If Form4.ComboBoxCarrier5.Text <> "" Then
                carrierName = Form4.ComboBoxCarrier5.Text
                CarrierLookup()
                CellCarrier5 = cellCarrierTemp
            End If
            If Form4.ComboBoxCarrier6.Text <> "" Then
                carrierName = Form4.ComboBoxCarrier6.Text
                CarrierLookup()
                CellCarrier6 = cellCarrierTemp
            End If
            If Form4.ComboBoxCarrier7.Text <> "" Then
                carrierName = Form4.ComboBoxCarrier7.Text
                CarrierLookup()
                CellCarrier7 = cellCarrierTemp
            End If
            If Form4.ComboBoxCarrier8.Text <> "" Then
                carrierName = Form4.ComboBoxCarrier8.Text
                CarrierLookup()
                CellCarrier8 = cellCarrierTemp
            End If
            If Form4.ComboBoxCarrier9.Text <> "" Then
                carrierName = Form4.ComboBoxCarrier9.Text
                CarrierLookup()
                CellCarrier9 = cellCarrierTemp
            End If
            If Form4.ComboBoxCarrier10.Text <> "" Then
                carrierName = Form4.ComboBoxCarrier10.Text
                CarrierLookup()
                CellCarrier10 = cellCarrierTemp
            End If

            If Form4.TextBoxCellPhone.Text <> "" Then cellnumber0 = Form4.TextBoxCellPhone.Text
            If Form4.tboxCell1.Text <> "" Then cellnumber1 = Form4.tboxCell1.Text
            If Form4.tboxCell2.Text <> "" Then cellnumber2 = Form4.tboxCell2.Text
            If Form4.tboxCell3.Text <> "" Then cellnumber3 = Form4.tboxCell3.Text
            If Form4.tboxCell4.Text <> "" Then cellnumber4 = Form4.tboxCell4.Text
            If Form4.tboxCell5.Text <> "" Then cellnumber5 = Form4.tboxCell5.Text
            If Form4.tboxCell6.Text <> "" Then cellnumber6 = Form4.tboxCell6.Text
            If Form4.tboxCell7.Text <> "" Then cellnumber7 = Form4.tboxCell7.Text
            If Form4.tboxCell8.Text <> "" Then cellnumber8 = Form4.tboxCell8.Text
            If Form4.tboxCell9.Text <> "" Then cellnumber9 = Form4.tboxCell9.Text
            If Form4.tboxCell10.Text <> "" Then cellnumber10 = Form4.tboxCell10.Text


            ' Unlike the recipient fields, these are copied even when empty. The sender address is
            ' also the SMTP user name in Sendmessage.
            mailName = Form4.TextBoxEmail.Text
            pw = Form4.TextBoxPassword.Text
            ' Kept as text here. Sendmessage converts it with CInt, so a non-numeric port only
            ' fails once the worker runs.
            serverPort = Form4.TextBoxSmtpPort.Text
            serverHost = Form4.TextBoxSmtpHost.Text
            obsName = Form4.obs_name.Text
            ' An empty observatory name falls back to a fixed subject line.
            If obsName = "" Then
                mailSubject = "Observatory Alert"
            Else
                mailSubject = obsName
            End If

            If Form4.CheckBoxSSL.Checked = True Then
                ssl_switch = True
            Else : ssl_switch = False
            End If
            If Form4.txtbxemail1.Text <> "" Then email1 = Form4.txtbxemail1.Text
            If Form4.txtbxemail2.Text <> "" Then email2 = Form4.txtbxemail2.Text
            If Form4.txtbxemail3.Text <> "" Then email3 = Form4.txtbxemail3.Text
            If Form4.txtbxemail4.Text <> "" Then email4 = Form4.txtbxemail4.Text
            If Form4.txtbxemail5.Text <> "" Then email5 = Form4.txtbxemail5.Text
            If Form4.txtbxemail6.Text <> "" Then email6 = Form4.txtbxemail6.Text
            If Form4.txtbxemail7.Text <> "" Then email7 = Form4.txtbxemail7.Text
            If Form4.txtbxemail8.Text <> "" Then email8 = Form4.txtbxemail8.Text
            If Form4.txtbxemail9.Text <> "" Then email9 = Form4.txtbxemail9.Text
            If Form4.txtbxemail10.Text <> "" Then email10 = Form4.txtbxemail10.Text

            Form4.Focus()
            ' The label is set for every send, but Form9 is shown only for a test message. The
            ' completion handler later replaces this text with the result.
            Form9.lblMessage.Text = "Sending message, please wait."
            If Form4.testmessage Then
                Form9.Visible = True
            End If
            ' A request made while a send is still running is not queued; only the running send
            ' completes and reports.
            If BackgroundWorker1.IsBusy <> True Then
                BackgroundWorker1.RunWorkerAsync()
            End If

        Catch ex As Exception 'report error to user
            ' SubRoutineName and ErrorMessage must be set before WriteErrorLog is called, because
            ' the log call takes no arguments.
            Form1.SubRoutineName = "TextMessage"
            Form1.ErrorMessage = ex.Message
            Form1.WriteErrorLog()
        End Try

    End Sub
    ''' <summary>
    ''' Each If is checked in turn, so a name that matches none of them leaves cellCarrierTemp as
    ''' the previous call set it. Some names share a domain, such as two that both give tmomail.net.
    ''' For Not Listed, the domain is whatever the user typed in tboxNotListed.
    ''' </summary>
    Public Sub CarrierLookup()
        If carrierName = "AT&T" Then cellCarrierTemp = "txt.att.net"
        If carrierName = "Bell Canada" Then cellCarrierTemp = "txt.bellmobility.ca"
        If carrierName = "Boost Mobile" Then cellCarrierTemp = "myboostmobile.com"
        If carrierName = "Cricket" Then cellCarrierTemp = "mms.cricketwireless.net"
        If carrierName = "C-Spire" Then cellCarrierTemp = "cspire1.com"
        If carrierName = "MetroPCS" Then cellCarrierTemp = "mymetropcs.com"
        If carrierName = "Nextel" Then cellCarrierTemp = "messaging.nextel.com"
        If carrierName = "Rogers" Then cellCarrierTemp = "pcs.rogers.com"
        If carrierName = "Sprint" Then cellCarrierTemp = "messaging.sprintpcs.com"
        If carrierName = "T-Mobile" Then cellCarrierTemp = "tmomail.net"
        If carrierName = "Telekom" Then cellCarrierTemp = "tmomail.net"
        If carrierName = "Telus" Then cellCarrierTemp = "msg.telus.com"
        If carrierName = "Tracfone" Then cellCarrierTemp = "txt.att.net"
        If carrierName = "U.S. Cellular" Then cellCarrierTemp = "email.uscc.net"
        If carrierName = "Verizon" Then cellCarrierTemp = "vtext.com"
        If carrierName = "Virgin" Then cellCarrierTemp = "vmobl.com"
        If carrierName = "Vodafone" Then cellCarrierTemp = "vodafone-sms.de"
        If carrierName = "Xfinity Mobile" Then cellCarrierTemp = "vtext.com"
        If carrierName = "Not Listed" Then cellCarrierTemp = Form4.tboxNotListed.Text
    End Sub
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' Runs on a worker thread. When the SMS box is unchecked, nothing is sent and
        ' messageSuccess is left as it was.
        If CheckBoxSMS.Checked = True Then
            Sendmessage()
        End If
    End Sub
    Public Sub Sendmessage()
        ' Cleared first, so a port or sender address that raises before any Try below leaves the
        ' send reported as failed.
        messageSuccess = False
        recipientFailed = False
        ' Configured entirely from fields that TextMessage filled: the sender address and password
        ' as credentials, plus the port, host and SSL flag.
        Dim MyMailClient As New System.Net.Mail.SmtpClient
        Dim cred As New System.Net.NetworkCredential(mailName, pw)
        MyMailClient.Credentials = cred
        MyMailClient.Port = CInt(serverPort)
        MyMailClient.Host = serverHost
        If ssl_switch Then
            MyMailClient.EnableSsl = True
        Else : MyMailClient.EnableSsl = False
        End If
        ' E-mail and SMS-gateway addresses all go into the To list of this one message, so a
        ' single Send reaches every recipient.
        Using mailmessage As New System.Net.Mail.MailMessage
            mailmessage.From = New System.Net.Mail.MailAddress(mailName)
            Try
                ' MailMessageOn and SmsMessageOn are read from Form1 independently, so either
                ' list, both or neither can be included. With neither list, the message has no
                ' recipient, Send raises and the send counts as failed.
                If Form1.MailMessageOn Then
                    mailmessage.To.Add(mailName)
                    ' AddRecipient leaves out a malformed address and goes on with the rest. The
                    ' sender's own address is always the first e-mail recipient.
                    If email1 <> "" Then AddRecipient(mailmessage, email1)
                    If email2 <> "" Then AddRecipient(mailmessage, email2)
                    If email3 <> "" Then AddRecipient(mailmessage, email3)
                    If email4 <> "" Then AddRecipient(mailmessage, email4)
                    If email5 <> "" Then AddRecipient(mailmessage, email5)
                    If email6 <> "" Then AddRecipient(mailmessage, email6)
                    If email7 <> "" Then AddRecipient(mailmessage, email7)
                    If email8 <> "" Then AddRecipient(mailmessage, email8)
                    If email9 <> "" Then AddRecipient(mailmessage, email9)
                    If email10 <> "" Then AddRecipient(mailmessage, email10)
                    messageSuccess = True
                End If
            Catch ex As Exception
                messageSuccess = False
            End Try
            Try
                If Form1.SmsMessageOn Then
                    ' A number and its carrier must both be non-empty. If either is missing, the
                    ' pair is skipped and this does not count as a failure.
                    If CellCarrier0 <> "" And cellnumber0 <> "" Then AddRecipient(mailmessage, cellnumber0 & "@" & CellCarrier0)
                    If CellCarrier1 <> "" And cellnumber1 <> "" Then AddRecipient(mailmessage, cellnumber1 & "@" & CellCarrier1)
                    If CellCarrier2 <> "" And cellnumber2 <> "" Then AddRecipient(mailmessage, cellnumber2 & "@" & CellCarrier2)
                    If CellCarrier3 <> "" And cellnumber3 <> "" Then AddRecipient(mailmessage, cellnumber3 & "@" & CellCarrier3)
                    If CellCarrier4 <> "" And cellnumber4 <> "" Then AddRecipient(mailmessage, cellnumber4 & "@" & CellCarrier4)
                    If CellCarrier5 <> "" And cellnumber5 <> "" Then AddRecipient(mailmessage, cellnumber5 & "@" & CellCarrier5)
                    If CellCarrier6 <> "" And cellnumber6 <> "" Then AddRecipient(mailmessage, cellnumber6 & "@" & CellCarrier6)
                    If CellCarrier7 <> "" And cellnumber7 <> "" Then AddRecipient(mailmessage, cellnumber7 & "@" & CellCarrier7)
                    If CellCarrier8 <> "" And cellnumber8 <> "" Then AddRecipient(mailmessage, cellnumber8 & "@" & CellCarrier8)
                    If CellCarrier9 <> "" And cellnumber9 <> "" Then AddRecipient(mailmessage, cellnumber9 & "@" & CellCarrier9)
                    If CellCarrier10 <> "" And cellnumber10 <> "" Then AddRecipient(mailmessage, cellnumber10 & "@" & CellCarrier10)
                End If
                ' Set even when SmsMessageOn is off, so an SMS block that adds nothing still
                ' counts as success until the Send step decides.
                messageSuccess = True
            Catch ex As Exception
                messageSuccess = False
            End Try
            Try
                ' Subject and body are set only after all recipients are added. MessageString is
                ' read as it stands when the worker reaches this line.
                mailmessage.Subject = mailSubject
                mailmessage.Body = MessageString
                MyMailClient.Send(mailmessage)
                ' Each Try block overwrites messageSuccess in turn, so the value left after this
                ' Send step is the one BackgroundWorker1_RunWorkerCompleted reads. A recipient
                ' left out as malformed makes the send count as failed, though the others have it.
                messageSuccess = Not recipientFailed
            Catch ex As Exception
                messageSuccess = False
            End Try
        End Using
        ' Disposing the client closes its connections to the server.
        MyMailClient.Dispose()
    End Sub

    ''' <summary>
    ''' Adds one recipient. A malformed address is left out and marks the send as failed, so the
    ''' recipients after it still get the message.
    ''' </summary>
    Private Sub AddRecipient(mailmessage As System.Net.Mail.MailMessage, address As String)
        Try
            ' MailAddressCollection.Add raises FormatException for a malformed address. It is
            ' caught here so the caller's list continues.
            mailmessage.To.Add(address)
        Catch ex As Exception
            recipientFailed = True
        End Try
    End Sub
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        ' The first two checks only report a test in Form9. The third raises the Form1 error for a
        ' real alert that failed, and its Else clears er11 in every other case, tests included.
        If Form4.testmessage And messageSuccess Then
            Form9.lblMessage.Text = "Message sent successfully."
            Form9.Visible = True
        End If
        If Form4.testmessage And messageSuccess = False Then
            Form9.lblMessage.Text = "Message failed. Check settings and try again."
            Form9.Visible = True
        End If
        If Form4.testmessage <> True And messageSuccess = False Then
            Form1.lblMessage.Text = "Unable to send SMS message"
            Form1.lblMessage.ForeColor = Color.Crimson
            Form1.er11 = True
            ' 30000 ms, so the error text stays for 30 seconds before TimerSMSError clears it.
            TimerSMSError.Interval = 30000
            TimerSMSError.Enabled = True
        Else : Form1.er11 = False
        End If
        ' Reset here so that the next send is handled as a real alert unless it is flagged again.
        Form4.testmessage = False
    End Sub
    Private Sub TimerSMSError_Tick(sender As Object, e As EventArgs) Handles TimerSMSError.Tick
        ' Disabled first, so the timer fires only once per error.
        TimerSMSError.Enabled = False
        Form1.er11 = False
        Form1.lblMessage.Text = ""
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form4.Visible = True
    End Sub

    Private Sub CheckBoxSMS_Click(sender As Object, e As EventArgs) Handles CheckBoxSMS.Click
        ' Only warns and opens the settings form; the check box keeps its new state.
        If Form4.TextBoxEmail.Text = "" Then
            MessageBox.Show("Please enter text messaging credentials.", "SkyRoof", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Form4.Visible = True
        End If
    End Sub
    Private Sub OpenScriptBtn_Click(sender As Object, e As EventArgs) Handles OpenScriptBtn.Click
        OpenRoofScriptDialog.Title = "Select a script or executable file to launch when roof 'Open' command is issued."
        ' FileName is cleared first and the dialog result is not checked, so Cancel stores an
        ' empty path and empties the text box.
        OpenRoofScriptDialog.FileName = ""
        OpenRoofScriptDialog.ShowDialog()
        OpenRoofScriptFilename = OpenRoofScriptDialog.FileName
        OpenScriptTextbox.Text = OpenRoofScriptFilename
    End Sub

    Private Sub CloseScriptBtn_Click(sender As Object, e As EventArgs) Handles CloseScriptBtn.Click
        CloseRoofScriptDialog.Title = "Select a script or executable file to launch when roof 'Close' command is issued."
        CloseRoofScriptDialog.FileName = ""
        CloseRoofScriptDialog.ShowDialog()
        CloseRoofScriptFilename = CloseRoofScriptDialog.FileName
        CloseScriptTextbox.Text = CloseRoofScriptFilename
    End Sub
    Private Sub OpenScriptTextbox_MouseHover(sender As Object, e As EventArgs) Handles OpenScriptTextbox.MouseHover
        ' The tooltip shows the full stored path after a 50 ms delay.
        ToolTip1.InitialDelay = 50
        ToolTip1.SetToolTip(OpenScriptTextbox, OpenRoofScriptFilename)
    End Sub
    Private Sub CloseScriptTextbox_MouseHover(sender As Object, e As EventArgs) Handles CloseScriptTextbox.MouseHover
        ToolTip1.InitialDelay = 50
        ToolTip1.SetToolTip(CloseScriptTextbox, CloseRoofScriptFilename)
    End Sub
    Private Sub failureCkbx_Click(sender As Object, e As EventArgs) Handles failureCkbx.Click
        ' Checked paints with LimeGreen. Unchecked also hides Form3 and stops Form1's roof close
        ' timer before switching to Silver. Refresh repaints the form at once with the new colour.
        If failureCkbx.Checked Then
            hdwrColor = Color.LimeGreen
            Me.Refresh()
        Else
            Form3.Visible = False
            Form1.TimerRoofClose.Enabled = False
            hdwrColor = Color.Silver
            Me.Refresh()
        End If
    End Sub
    Private Sub btnCalibrate_Click(sender As Object, e As EventArgs) Handles btnCalibrate.Click
        ' Sets Form1's notFirstRun to False and travelTime to 0, and hides its background bar.
        Form1.notFirstRun = False
        Form1.travelTime = 0
        Form1.lblBckgrd.Visible = False
    End Sub
    Private Sub ckbxGraphic_CheckedChanged(sender As Object, e As EventArgs) Handles ckbxGraphic.CheckedChanged
        ' sender is read late-bound as the check box. Unchecking hides both bars and sets
        ' TimerRoofMotion to 360000 ms, which is six minutes. Checking again leaves that interval
        ' as it is.
        If sender.checked Then
            Form1.lblBckgrd.Visible = True
            Form1.lblTravel.Visible = True
        Else
            Form1.lblBckgrd.Visible = False
            Form1.lblTravel.Visible = False
            Form1.TimerRoofMotion.Interval = 360000
        End If
    End Sub
    Private Sub numUpDnWxokay_ValueChanged(sender As Object, e As EventArgs) Handles numUpDnWxokay.ValueChanged
        Try
            ' Converts minutes to milliseconds, so 15 gives 900000. A value that Timer.Interval
            ' rejects, such as 0, raises and is ignored, which keeps the previous interval.
            Form1.timerReopen.Interval = CInt(numUpDnWxokay.Value * 60000)
        Catch ex As Exception

        End Try
    End Sub
    Private Sub btnColor_Click(sender As Object, e As EventArgs) Handles btnColor.Click
        ' Color.Empty means no colour has been stored, so the dialog is preselected only when a
        ' stored colour exists.
        If Not My.Settings.backColor.IsEmpty Then
            ColorDialog1.Color = My.Settings.backColor
        End If
        ' The chosen colour is applied and saved only on OK; Cancel leaves the bar as it was.
        If ColorDialog1.ShowDialog() <> DialogResult.OK Then Return
        ' The colour is written to Form1, to the settings and to the travel bar, so all three
        ' agree.
        Form1.mycolor = ColorDialog1.Color
        My.Settings.backColor = ColorDialog1.Color
        Form1.lblTravel.BackColor = Form1.mycolor
    End Sub
End Class
