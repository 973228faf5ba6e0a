''' <summary>
''' A small always-open bar window that drives a browser-based mail checker from a timer and hosts
''' its own preference, about and diagnostics panels. On load it starts the browser controller,
''' loads and applies stored settings and hooks mouse events for dragging, in that order. It then
''' either reports missing credentials or logs off. Each tick of RefreshTimer may exit, or refresh
''' the browser and later hand its page text to the notifier, counting ticks in execTime. All three
''' panels share MainTabControl: ShowPanel opens it and the OK and Cancel handlers hide it.
''' </summary>
Public Class Barre

    Public Sub New()
        InitializeComponent()

    End Sub

    Public AuthKey As String = "YOUR_AUTH_KEY"

    Friend _mailNotifier As New BrowserController
    Friend _settingsStore As New UserSettings
    Friend _dragHandler As New WindowDragHandler
    ''' <summary>
    ''' Counts timer ticks that pass the exit check; the tick that returns early leaves it
    ''' unchanged.
    ''' </summary>
    Public execTime As Integer = 0
    ''' <summary>
    ''' Starts at -2 until the new-mail icon is first clicked, then holds the tick count at that
    ''' click.
    ''' </summary>
    Public LastNewMail As Integer = -2


    Private Sub Barre_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Logger.LogBrowse("ACTION:: Lancement de l'application")

        _mailNotifier.InitializeBrowser()
        _settingsStore.LoadSettings()
        _settingsStore.ApplySettings()
        _dragHandler.HookMouseEvents()

        If _settingsStore.IsEmailEmpty() Then
            Logger.CredentialsRead(True)
        Else
            'OK tout va bien on continue
            _mailNotifier.Logoff()
        End If

    End Sub

    Private Sub RefreshTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles RefreshTimer.Tick
        ' VB's And evaluates both sides, so the connection status is queried on every tick. The
        ' exit fires only when that status is 0 and execTime is a multiple of 3, e.g. at 0, 3 or
        ' 6. Because the return skips the increment, execTime stays at that multiple while the
        ' status stays 0, so every later tick exits again.
        If ConnectionChecker.Status() = 0 And execTime Mod 3 = 0 Then
            _mailNotifier.HandleExit()
            Return
        End If

        _mailNotifier.RefreshBrowser()
        ' Page text is handled only once the tick count passes the notifier's ExecutionTime: with
        ' ExecutionTime 5, this runs from execTime 6 onward.
        If execTime - _mailNotifier.ExecutionTime > 0 Then
            _mailNotifier.HandleDocumentText()
        End If
        execTime = execTime + 1
    End Sub

    Private Sub CloseApp(ByVal sender As Object, ByVal e As EventArgs) Handles ClosePictureBox.Click, CloseMenuItem.Click
        _mailNotifier.HandleCloseRequest()
    End Sub

    Private Sub LaunchMailbox(ByVal sender As Object, ByVal e As EventArgs) Handles MyAccountMenuItem.Click
        ' The email is URL-encoded, but the stored hashed password is appended unchanged.
        System.Diagnostics.Process.Start("https://webmail.1und1.fr/loginmap?email=" & System.Net.WebUtility.UrlEncode(SettingsAccess.GetSettings().Email) & "&hash_pwd=" & SettingsAccess.GetSettings().HashedPassword)
    End Sub

    Private Sub OpenForum(ByVal sender As Object, ByVal e As EventArgs) Handles ForumMenuItem.Click
        System.Diagnostics.Process.Start("http://forum.example")
    End Sub

    Private Sub OpenHelp(ByVal sender As Object, ByVal e As EventArgs) Handles HelpMenuItem.Click
        System.Diagnostics.Process.Start("http://forum.example/ipb/si-aide-f13/")
    End Sub

    Private Sub open_1und1(ByVal sender As Object, ByVal e As EventArgs) Handles NewMailPictureBox.Click
        ' Clicking the new-mail icon hides it and stamps LastNewMail before opening the mailbox.
        NewMailPictureBox.Visible = False
        LastNewMail = execTime
        System.Diagnostics.Process.Start("https://webmail.1und1.fr/loginmap?email=" & System.Net.WebUtility.UrlEncode(SettingsAccess.GetSettings().Email) & "&hash_pwd=" & SettingsAccess.GetSettings().HashedPassword)
    End Sub

    Sub DiagnosticsTab_Enter() Handles DiagnosticsTab.Enter
        DiagnosticsTextBox.Text = ConnectionChecker.GetDiagnostics()
    End Sub

    Private Sub ShowPreferences() Handles OptionsMenuItem.Click, FirstConnectionLabel.Click
        Logger.LogBrowse("OpTion::Affichage page Diag")
        ShowPanel(PreferencesTab)
    End Sub

    Private Sub AboutMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AboutMenuItem.Click
        Logger.LogBrowse("OpTion::Affichage A propos de")
        ShowPanel(AboutTab)
    End Sub

    Private Sub TransparencyTrackBar_Scroll(ByVal sender As Object, ByVal e As EventArgs) Handles TransparencyTrackBar.Scroll
        ' The track bar value is treated as a percentage: 75 gives an opacity of 0.75.
        Opacity = TransparencyTrackBar.Value / 100
        TransparencyValueLabel.Text = TransparencyTrackBar.Value & "Mode"
    End Sub

    Sub PrefRecord(ByVal sender As Object, ByVal e As EventArgs) Handles OkButton.Click
        Logger.LogBrowse("OpTion::Enregistrement des préférences")

        ' The current form opacity is stored as a whole percentage: 0.75 becomes 75, and CInt
        ' rounds any fraction.
        _settingsStore.SetOpacity(CInt(Opacity * 100))
        If _settingsStore.EmailChanged Then
            _settingsStore.SetEmail(EmailTextBox.Text)
        End If

        If _settingsStore.PasswordChanged Then
            _settingsStore.SetPassword(PasswordTextBox.Text)
        End If

        ' A change to either credential calls HandleExit. In both cases the settings are saved
        ' afterwards.
        If _settingsStore.EmailChanged Or _settingsStore.PasswordChanged Then
            _mailNotifier.HandleExit()
        End If
        _settingsStore.SaveSettings()
        MainTabControl.Visible = False

    End Sub

    Private Sub revert(ByVal sender As Object, ByVal e As EventArgs) Handles CancelButton.Click
        Logger.LogBrowse("OpTion::Enregistrement des préférences")
        ' Cancel restores only the opacity from the store and leaves the text boxes as typed.
        Opacity = _settingsStore.Opacity
        MainTabControl.Visible = False

    End Sub

    Private Sub PackBarreLinkLabel_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles PackBarreLinkLabel.LinkClicked
        System.Diagnostics.Process.Start("http://www.packbarre.example/rub-conf-i106.html")
    End Sub

    Public Sub DiagnosticsMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles DiagnosticsMenuItem.Click
        Logger.LogBrowse("OpTion::Affichage page diag")
        ShowPanel(DiagnosticsTab)
    End Sub

    Private Sub ClosePanel(ByVal sender As Object, ByVal e As EventArgs) Handles OkAboutButton.Click, OkDiagButton.Click
        Logger.LogBrowse("OpTion::Enregistrement des préférences")
        MainTabControl.Visible = False
    End Sub

    Private Sub ShowPanel(ByVal tab As TabPage)
        MainTabControl.SelectedTab = tab
        MainTabControl.Visible = True
        ' Focus moves to the tab control, then into the tab, as clicks would, so that the tab's Enter
        ' handler runs on each opening.
        MainTabControl.Focus()
        tab.SelectNextControl(Nothing, True, True, True, False)
    End Sub

End Class
