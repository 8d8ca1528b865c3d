' Builds a plain-text mail with an attachment from the form's fields and sends it through the SMTP
' server, port, SSL choice and login entered on the form, showing either a confirmation or the
' full exception.
Imports System.Net.Mail
Public Class FormSendMail

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            Dim smtp As New SmtpClient()
            Dim message As New MailMessage()
            Try
                ' Must come before Credentials, since setting UseDefaultCredentials also replaces
                ' Credentials and would clear the login.
                smtp.UseDefaultCredentials = False
                smtp.Credentials = New System.Net.NetworkCredential(TB_UsernameHost.Text, TB_PasswordHost.Text)
                smtp.Host = TB_NomeHost.Text
                message = New MailMessage()
                message.From = New MailAddress(TB_EmailMittente.Text)
                message.To.Add(TB_EmailDestinatario.Text)
                message.To.Add("mario.rossi@mail.example")
                message.Bcc.Add("assistenza@company.example")
                message.Subject = TB_OggettoEmail.Text
                message.IsBodyHtml = False
                message.Body = TB_CorpoEmail.Text
                ' The relative path resolves against the working directory; a missing file throws
                ' here, before sending.
                message.Attachments.Add(New Attachment("ciao.txt", "text/plain"))
                smtp.EnableSsl = CK_SSL.Checked
                smtp.Port = Convert.ToInt32(NM_Port.Value)
                smtp.Send(message)
                MessageBox.Show("Email inviata")
            Finally
                ' Runs whether or not Send succeeds, so the attachment and connection are released
                ' before the outer Catch reports the error.
                message.Dispose()
                smtp.Dispose()
            End Try
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
End Class
