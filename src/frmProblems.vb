' Lets the user email a problem report. The send button checks that the reply address and message
' are filled in, then builds a high-priority message. Its sender, recipient, SMTP server and login
' all come from application settings. It sends the message and closes the form. Any failure shows
' a generic error and leaves the form open for another try.
Imports System.Net.Mail
Public Class frmProblems
	
	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
		Me.Close()
	End Sub

	Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click
		Try			
			' The message is built before the blank-field checks, so an empty or malformed address
			' in settings throws here and reaches the catch even when the fields are blank.
			Dim msg As New MailMessage(My.Settings.FromEmailAddress, My.Settings.SendToEmailAddress)
			msg.Priority = MailPriority.High
			'Check user isn't leaving fields blank
			If Me.txtReplyaddress.Text = "" Then
				MsgBox("Please enter email address to which we should reply")
				Exit Sub

            Else
                If Me.rtfMessagebody.Text = "" Then
                    MsgBox("Please enter your message")
                    Exit Sub

                End If


            End If

            'Sending message
            msg.Subject = "Problem - FLV Converter"
            ' The reply address is written only into the body; the message's sender stays the
            ' configured From address.
            msg.Body = "From: " & Me.txtReplyaddress.Text & vbNewLine & " Message: " & Me.rtfMessagebody.Text
            Dim SMTPClient As New SmtpClient(My.Settings.SMTPServerName)
            SMTPClient.Credentials = New System.Net.NetworkCredential(My.Settings.SMTPUserName, My.Settings.SMTPPassword)
            'To stop user sending blank fields
            If Not (Me.rtfMessagebody.Text = "") Or Not (Me.txtReplyaddress.Text = "") Then
                ' Send is synchronous, so the form stays unresponsive until the server accepts the
                ' message or throws.
                SMTPClient.Send(msg)
                MsgBox("OK - Message Sent")
                Me.Close()
            End If

        Catch ex As Exception
            MsgBox("The application failed to send your message")

        End Try
    End Sub

    Private Sub frmProblems_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
