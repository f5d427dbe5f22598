''' <summary>
''' Emails the file named in txtAttachment to the address in txtTo, using the SMTP server, port and
''' sender from the application settings. The subject text is also used as the message body. A
''' failure shows the error and leaves the form open, and a success closes it.
''' </summary>
Public Class frmEmailBackup
    Private Sub frmEmailBackup_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub
    Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        If Trim(txtTo.Text) = "" Then
            MsgBox("Enter the email address to send the backup to", MsgBoxStyle.Information, "")
            txtTo.Focus()
            Exit Sub
        End If
        Try
            ' Disposing the message at the end of Using also disposes its attachment, which
            ' releases the attached file.
            Using Msg As New Net.Mail.MailMessage(My.Settings.SmtpSender, Trim(txtTo.Text), txtSubject.Text, txtSubject.Text), Smtp As New Net.Mail.SmtpClient(My.Settings.SmtpServer, My.Settings.SmtpPort)
                ' A missing or unreadable attachment path throws here and is reported by the same
                ' Catch as a send failure.
                Msg.Attachments.Add(New Net.Mail.Attachment(txtAttachment.Text))
                Smtp.Send(Msg)
            End Using
        Catch ex As Exception
            MsgBox("Backup not sent" & Chr(13) & ex.Message, MsgBoxStyle.Critical, "")
            Exit Sub
        End Try
        MsgBox("Backup sent to " & Trim(txtTo.Text), MsgBoxStyle.Information, "")
        Me.Close()
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
End Class
