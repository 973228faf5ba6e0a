Imports System.IO

' Runs the stand-in webmail (stubs/Webmail) on the port of this project's App.config, with one
' account: moi@example.fr, password "motdepasse", two unread mails.
Public Class StandIn
    Implements IDisposable

    Public Const Email As String = "moi@example.fr"
    Public Const Hash As String = "b6edd10559b20cb0a3ddaeb15e5267cc"
    Private ReadOnly _accounts As String = Path.GetTempFileName()
    Private _server As Process

    Sub New()
        File.WriteAllText(_accounts, Email & ";" & Hash & ";2" & vbLf)
        Start()
    End Sub

    Sub Start()
        _server = Process.Start("mono", "Webmail.exe 8792 " & _accounts)
        For i = 1 To 100
            If PackBarre.ConnectionChecker.Status() = 1 Then Return
            Threading.Thread.Sleep(100)
        Next
    End Sub

    Sub [Stop]()
        _server.Kill()
        _server.WaitForExit()
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        [Stop]()
    End Sub

End Class
