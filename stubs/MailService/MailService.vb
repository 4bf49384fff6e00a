' Stand-in for the mail service that clsGeneral.sendEmail posts to (My.Settings.UrlEmail), which sends each mail
' through the shop's SMTP account. This one sends nothing: it listens on this machine, takes the POST as sendEmail
' builds it ({"data": Base64 of a JSON with smtp_user, email_to, subject, temp_email (Base64 HTML), file_b64, ...}),
' answers code 201 when the mail names a sender and a recipient, 400 and what is missing when not, and writes each
' accepted mail into an outbox folder (its attachment, if any, beside it). Replies go out as HTTP 200, so the
' program reads the code from the JSON.
' Usage: mono MailService.exe [port] [outbox]   (defaults: 3600, ./outbox)
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Web.Script.Serialization

Module MailService
    Sub Main(ByVal args As String())
        Dim port As String = If(args.Length > 0, args(0), "3600")
        Dim outbox As String = Path.GetFullPath(If(args.Length > 1, args(1), "outbox"))
        Directory.CreateDirectory(outbox)
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Console.WriteLine("Mail service stand-in on http://127.0.0.1:" & port & "/, outbox " & outbox)
        Dim json As New JavaScriptSerializer
        Dim n As Integer = 0
        Do
            Dim ctx As HttpListenerContext = listener.GetContext()
            Dim code As Integer = 400
            Dim message As String
            Try
                Dim body As String = New StreamReader(ctx.Request.InputStream, Encoding.UTF8).ReadToEnd()
                Dim mail = json.Deserialize(Of Dictionary(Of String, Object))(Texto(json.Deserialize(Of Dictionary(Of String, Object))(body)("data")))
                Dim campo = Function(k As String) If(mail.ContainsKey(k), CStr(mail(k)), "")
                If campo("smtp_user") = "" Then
                    message = "Falta el remitente (smtp_user)"
                ElseIf campo("email_to") = "" Then
                    message = "Falta el destinatario (email_to)"
                Else
                    n += 1
                    Dim archivo As String = Path.Combine(outbox, DateTime.Now.ToString("yyyyMMdd-HHmmss") & "-" & n)
                    File.WriteAllText(archivo & ".txt", "From: " & campo("name_from") & " <" & campo("smtp_user") & ">" & vbLf &
                                      "To: " & campo("email_to") & vbLf & "Subject: " & campo("subject") & vbLf & vbLf & Texto(campo("temp_email")))
                    If campo("file_b64") <> "" Then File.WriteAllBytes(archivo & ".adjunto", Convert.FromBase64String(campo("file_b64")))
                    code = 201
                    message = "Email enviado a " & campo("email_to")
                End If
            Catch ex As Exception
                message = "Datos no válidos: " & ex.Message
            End Try
            Console.WriteLine(code & " " & message)
            Dim reply As Byte() = Encoding.UTF8.GetBytes(json.Serialize(New With {code, message}))
            ctx.Response.ContentType = "application/json"
            ctx.Response.OutputStream.Write(reply, 0, reply.Length)
            ctx.Response.Close()
        Loop
    End Sub

    Private Function Texto(ByVal b64 As String) As String
        Return Encoding.UTF8.GetString(Convert.FromBase64String(b64))
    End Function
End Module
