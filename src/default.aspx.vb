' Builds an HTML message from the contact form fields when the send button is clicked and passes
' it to SendEmail with fixed addresses.
Partial Class _Default
    Inherits System.Web.UI.Page

    Dim ES As SendEmail

    Protected Sub btnSend_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSend.Click
        ES = New SendEmail   'make new instance '
        ' Each field is HTML-encoded before joining with <br /> so typed text shows as text, not
        ' markup.
        ES.Sender("Noreply@contoso.example", "NoReply", "YOUR_SMTP_PASSWORD", "Info@contoso.example", "Date & Time : " & Now.ToString & "<br />From : " & Server.HtmlEncode(txtName.Value) & "<br />Email : " & Server.HtmlEncode(txtEmail.Value) & "<br />Phone : " & Server.HtmlEncode(txtTel.Value) & "<br />Message : <br />" & Server.HtmlEncode(txtMessage.Value), "BİZE ULAŞIN", "")
    End Sub
End Class
