''' <summary>
''' Mails the user's suggestion to the author. The mail server and the author's address come
''' from the config file's system.net/mailSettings section.
''' </summary>
Public Class msgme

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim author As String = CType(System.Configuration.ConfigurationManager.GetSection("system.net/mailSettings/smtp"), System.Net.Configuration.SmtpSection).From
            Using mail As New System.Net.Mail.MailMessage(author, author, "Mizo - English Dictionary: suggestion", TextBox1.Text)
                Using smtp As New System.Net.Mail.SmtpClient()
                    smtp.Send(mail)
                End Using
            End Using
            MsgBox("Your message has been sent. Thank you!", , "msg me")
            TextBox1.Text = ""
            Close()
        Catch ex As Exception
            MsgBox("The message could not be sent: " & ex.Message, MsgBoxStyle.Exclamation, "msg me")
        End Try
    End Sub

End Class
