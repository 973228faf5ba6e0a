Imports System.Configuration
Imports System.Net

''' <summary>
''' Tells whether the webmail (the "webmail" address in the program's App.config) answers.
''' </summary>
Friend Module ConnectionChecker

    Friend Function Webmail() As String
        Return ConfigurationManager.AppSettings("webmail")
    End Function

    ''' <summary>
    ''' 1 when the webmail answers, whatever its answer; 0 when it cannot be reached.
    ''' </summary>
    Public Function Status() As Integer
        Dim request = WebRequest.Create(Webmail())
        request.Timeout = 5000
        Try
            request.GetResponse().Close()
        Catch ex As WebException When ex.Response IsNot Nothing
            ex.Response.Close()
        Catch ex As WebException
            Return 0
        End Try
        Return 1
    End Function

    Public Function GetDiagnostics() As String
        Return "Connexion au webmail : " & Status() & vbCrLf & "Webmail : " & Webmail() & vbCrLf & "Email : " & SettingsAccess.GetSettings().Email
    End Function

End Module
