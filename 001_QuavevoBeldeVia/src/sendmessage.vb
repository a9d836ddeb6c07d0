' Builds an e-mail from the form's fields and sends it through System.Net.Mail. The SMTP server,
' port, SSL flag and credentials come from the mail settings. Button2 opens the settings form as
' an MDI child of this form's own parent.
Imports System.Net.Mail
Public Class sendmessage

    Private Sub sendmessage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        SyncLock Me
            Dim f As New mail_settings
            f.MdiParent = MdiParent
            f.Show()
        End SyncLock
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim message As New System.Net.Mail.MailMessage
        Dim smtp As System.Net.Mail.SmtpClient = Nothing
        Try
            message.Body = RichTextBox1.Text
            message.Subject = TextBox1.Text
            ' Indexes 0, 1 and 2 map to High, Normal and Low. With no selection (-1) no case
            ' matches and the message keeps its default priority.
            Select Case ListBox1.SelectedIndex
                Case 0
                    message.Priority = MailPriority.High
                Case 1
                    message.Priority = MailPriority.Normal
                Case 2
                    message.Priority = MailPriority.Low
            End Select
            ' Add parses the text as an address list, and a malformed address throws into the
            ' catch below.
            message.[To].Add(TextBox2.Text)
            ' CC is added only when the box holds more than whitespace, because adding an empty
            ' address throws.
            If TextBox3.Text.Trim() <> "" Then
                message.CC.Add(TextBox3.Text)
            End If

            message.From = New System.Net.Mail.MailAddress("noreply@mailer.example")

            smtp = New System.Net.Mail.SmtpClient(mail.Default.smtp_server)
            smtp.Port = CInt(mail.Default.smtp_port)
            smtp.EnableSsl = mail.Default.ssl
            smtp.Credentials = New System.Net.NetworkCredential(mail.Default.username, mail.Default.passwort)



            smtp.Send(message)
        Catch ex As Exception
            MessageBox.Show(ex.Message, "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' smtp is still Nothing if an exception happens before the client is created, so its
            ' Dispose is guarded. The message is disposed in every case.
            If smtp IsNot Nothing Then smtp.Dispose()
            message.Dispose()
        End Try

    End Sub
End Class
