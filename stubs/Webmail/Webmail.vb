' Stand-in for the webmail server that PackBarre watches (its "webmail" setting points here).
' Usage: Webmail.exe <port> <accounts file>. It listens on http://127.0.0.1:<port>/ and answers
' /loginmap?email=...&hash_pwd=... from the accounts file, read again on each request: one account a
' line, "email;MD5 of the password in hex;unread count". A known account whose hash matches gets a
' page stating its unread count; any other login gets a refusal page; other paths get 404.
Imports System.IO
Imports System.Net
Imports System.Text

Module Webmail

    Sub Main(ByVal args As String())
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & args(0) & "/")
        listener.Start()
        Do
            Dim context = listener.GetContext()
            Dim page = Answer(context.Request, args(1))
            context.Response.StatusCode = If(page Is Nothing, 404, 200)
            context.Response.ContentType = "text/html; charset=utf-8"
            Dim bytes = Encoding.UTF8.GetBytes(If(page, "<html><body>Page introuvable</body></html>"))
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Loop
    End Sub

    Private Function Answer(ByVal request As HttpListenerRequest, ByVal accountsFile As String) As String
        If request.Url.AbsolutePath <> "/loginmap" Then Return Nothing
        For Each line In File.ReadAllLines(accountsFile)
            Dim account = line.Split(";"c)
            If account.Length = 3 AndAlso account(0) = request.QueryString("email") AndAlso account(1) = request.QueryString("hash_pwd") Then
                Return "<html><body>Messages non lus : <span id=""unread"">" & CInt(account(2)) & "</span></body></html>"
            End If
        Next
        Return "<html><body>Connexion refusée : identifiants inconnus</body></html>"
    End Function

End Module
