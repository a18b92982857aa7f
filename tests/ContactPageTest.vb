''' <summary>
''' Runs the site end to end: it starts an SMTP server on port 2525, the Mono FastCGI host serving
''' src, and nginx, both rooted four directories above the working directory, then polls the home
''' page once a second for up to 60 tries; if none succeeds, page stays empty and the id checks
''' fail. It posts the visitor fields with __VIEWSTATE and __EVENTVALIDATION scraped from the page,
''' which the postback needs, and expects exactly one HTML mail with fixed sender, recipient and
''' subject, each field HTML-encoded in its first body part. Both processes are killed in Finally.
''' </summary>
Public Class ContactPageTest

    <Fact>
    Public Sub SendMailsTheVisitorsFields()
        Dim root = IO.Path.GetFullPath("../../../..")
        Using smtp = SimpleSmtpServer.Start(2525)
            Dim host = Process.Start(New ProcessStartInfo("fastcgi-mono-server4", "/applications=/:src /socket=tcp:127.0.0.1:9000") With {.WorkingDirectory = root})
            Dim web = Process.Start("nginx", {"-p", root & "/", "-c", "nginx.conf"})
            Try
                Dim client As New Net.Http.HttpClient, page = ""
                For i = 1 To 60
                    Try
                        page = client.GetStringAsync("http://127.0.0.1:8080/").Result
                        Exit For
                    Catch ex As Exception
                        Threading.Thread.Sleep(1000)
                    End Try
                Next
                For Each id In {"txtName", "txtEmail", "txtTel", "txtMessage", "btnSend"}
                    Assert.Contains("id=""" & id & """", page)
                Next
                Dim fields As New Dictionary(Of String, String) From {{"txtName", "Ali ""Veli"""}, {"txtEmail", "ali@example.com"}, {"txtTel", "555 12 34"}, {"txtMessage", "Tom & Jerry ü"}}
                Dim form As New Dictionary(Of String, String)(fields) From {{"btnSend", "Send"}}
                For Each hidden In {"__VIEWSTATE", "__EVENTVALIDATION"}
                    form(hidden) = Text.RegularExpressions.Regex.Match(page, "id=""" & hidden & """ value=""([^""]*)""").Groups(1).Value
                Next
                client.PostAsync("http://127.0.0.1:8080/", New Net.Http.FormUrlEncodedContent(form)).Result.EnsureSuccessStatusCode()
                Dim mail = Assert.Single(smtp.ReceivedEmail)
                Assert.Equal("Noreply@contoso.example", mail.FromAddress.Address)
                Assert.Equal("Info@contoso.example", Assert.Single(mail.ToAddresses).Address)
                Assert.Equal("BİZE ULAŞIN", mail.Subject)
                Assert.Contains("Content-Type: text/html", mail.Data)
                For Each value In fields.Values
                    Assert.Contains(Net.WebUtility.HtmlEncode(value), mail.MessageParts(0).BodyData)
                Next
            Finally
                host.Kill(True) : web.Kill(True)
            End Try
        End Using
    End Sub
End Class
