' Stand-in for the Gmail Atom feed server (a sign-in service that cannot be reached here).
' Usage: GmailFeed.exe PORT ADDRESS PASSWORD FOLDER
' Serves http://127.0.0.1:PORT/mail/feed/atom to HTTP Basic credentials ADDRESS:PASSWORD, and answers
' 401 with a Basic challenge to any other request. Each file in FOLDER is one unread message whose
' title is the file's first line; the folder is read anew at each request.
Imports System.IO
Imports System.Net
Imports System.Text

Module Program
    Sub Main(ByVal args() As String)
        Dim listener As New HttpListener
        listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/mail/feed/atom/")
        listener.Start()
        Dim expected As String = "Basic " & Convert.ToBase64String(Encoding.UTF8.GetBytes(args(1) & ":" & args(2)))
        While True
            Dim context As HttpListenerContext = listener.GetContext()
            If context.Request.Headers("Authorization") <> expected Then
                context.Response.StatusCode = 401
                context.Response.AddHeader("WWW-Authenticate", "Basic realm=""New mail feed""")
                context.Response.Close()
                Continue While
            End If
            Dim files() As String = Directory.GetFiles(args(3))
            Dim atom As XNamespace = "http://purl.org/atom/ns#"
            Dim feed As New XElement(atom + "feed", New XAttribute("version", "0.3"),
                New XElement(atom + "title", "Gmail - Inbox for " & args(1)),
                New XElement(atom + "fullcount", files.Length),
                From path In files Select New XElement(atom + "entry",
                    New XElement(atom + "title", File.ReadLines(path).FirstOrDefault())))
            Dim body() As Byte = Encoding.UTF8.GetBytes(feed.ToString())
            context.Response.ContentType = "application/atom+xml"
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        End While
    End Sub
End Module
