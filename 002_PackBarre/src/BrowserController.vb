Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>
''' The mail watcher. A session logs in to the webmail with the saved email and password hash; each
''' tick fetches the session's page here (Mono's WebBrowser loads nothing) and hands it to
''' NewsWebBrowser, and HandleDocumentText reads from it whether there is new mail.
''' </summary>
Public Class BrowserController

    ''' <summary>
    ''' The tick at which the current session began.
    ''' </summary>
    Public ExecutionTime As Integer = 0

    ' Set when a session is left: the next refresh starts one with the saved credentials.
    Private _loginDue As Boolean = False
    Private _address As String = Nothing
    Private _document As String = Nothing

    Public Sub InitializeBrowser()
        Barre.NewsWebBrowser.Visible = False
        Waiting(True)
    End Sub

    Public Sub Logoff()
        _address = Nothing
        _document = Nothing
        _loginDue = True
        Barre.NewsWebBrowser.Visible = False
        Waiting(True)
    End Sub

    Public Sub HandleExit()
        Logger.LogBrowse("ACTION:: Sortie de la session webmail")
        Logoff()
    End Sub

    Public Sub RefreshBrowser()
        If _loginDue Then
            _address = ConnectionChecker.Webmail() & "/loginmap?email=" & WebUtility.UrlEncode(SettingsAccess.GetSettings().Email) & "&hash_pwd=" & SettingsAccess.GetSettings().HashedPassword
            ExecutionTime = Barre.execTime
            _loginDue = False
            Logger.LogBrowse("ACTION:: Connexion au webmail")
        End If
        If _address Is Nothing Then Return
        Try
            Using client As New WebClient With {.Encoding = Encoding.UTF8}
                _document = client.DownloadString(_address)
            End Using
            Barre.NewsWebBrowser.DocumentText = _document
        Catch ex As WebException
            _document = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' A page of the session states its unread count; any other page is a refused login.
    ''' </summary>
    Public Sub HandleDocumentText()
        If _document Is Nothing Then Return
        Dim unread = Regex.Match(_document, "<span id=""unread"">(\d+)</span>")
        Waiting(False)
        Barre.ErrorLabel.Visible = Not unread.Success
        Barre.NewsWebBrowser.Visible = unread.Success
        If Not unread.Success OrElse CInt(unread.Groups(1).Value) = 0 Then
            Barre.NewMailPictureBox.Visible = False
        ElseIf Barre.execTime > Barre.LastNewMail Then
            Barre.NewMailPictureBox.Visible = True
        End If
    End Sub

    Public Sub HandleCloseRequest()
        Logger.LogBrowse("ACTION:: Fermeture de l'application")
        Barre.Close()
    End Sub

    Friend Shared Sub Waiting(ByVal shown As Boolean)
        Barre.WaitingLabel.Visible = shown
        Barre.LoadProgressBar.Visible = shown
    End Sub

End Class
