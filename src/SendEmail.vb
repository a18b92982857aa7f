''' <summary>
''' Builds an HTML message from the sender address and display name to one recipient, attaches the
''' file only when its path is non-empty, and sends it through a default SmtpClient that
''' authenticates with the sender address and the given password.
''' </summary>
Public Class SendEmail

    Public Sub Sender(ByVal From As String, ByVal DisplayName As String, ByVal Password As String, ByVal SendTo As String, ByVal Body As String, ByVal Subject As String, ByVal AttachFile As String)
        Dim Mail As New MailMessage(New MailAddress(From, DisplayName), New MailAddress(SendTo))
        Mail.Subject = Subject
        Mail.Body = Body
        Mail.IsBodyHtml = True
        If AttachFile <> "" Then Mail.Attachments.Add(New Attachment(AttachFile))
        Dim Smtp As New SmtpClient   'host and port from Web.config '
        Smtp.Credentials = New NetworkCredential(From, Password)
        Smtp.Send(Mail)
    End Sub
End Class
