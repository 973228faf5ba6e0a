Imports System.IO

''' <summary>
''' The program's log: PackBarre.log in the program's folder, one dated line an action.
''' </summary>
Friend Module Logger

    Friend ReadOnly LogFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PackBarre.log")

    Public Sub LogBrowse(ByVal message As String)
        File.AppendAllText(LogFile, DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & message & Environment.NewLine)
    End Sub

    ''' <summary>
    ''' Called when the registry holds no email: instead of waiting for a session, the bar shows
    ''' FirstConnectionLabel, whose click opens the preferences.
    ''' </summary>
    Public Sub CredentialsRead(ByVal firstConnection As Boolean)
        LogBrowse("ACTION:: Aucun identifiant dans le registre")
        Barre.FirstConnectionLabel.Visible = firstConnection
        BrowserController.Waiting(Not firstConnection)
    End Sub

End Module
