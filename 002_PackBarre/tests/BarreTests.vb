Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports PackBarre.My

' Each test drives the bar the program starts (the Barre default instance) on the run's own
' registry (HOME and MONO_REGISTRY_PATH of run-tests), with the stand-in webmail running.
Public Class BarreTests
    Implements IClassFixture(Of StandIn), IDisposable

    Private ReadOnly _webmail As StandIn

    Sub New(ByVal webmail As StandIn)
        _webmail = webmail
        Registry.CurrentUser.CreateSubKey("Software").DeleteSubKeyTree("PackBarre", False)
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        MyProject.Forms.Barre = Nothing
    End Sub

    Private Shared Sub Save(ByVal email As String, ByVal hash As String, ByVal opacity As Integer)
        Using key = Registry.CurrentUser.CreateSubKey("Software\PackBarre")
            key.SetValue("Email", email)
            key.SetValue("HashedPassword", hash)
            key.SetValue("Opacity", opacity)
        End Using
    End Sub

    Private Shared Function Saved(ByVal name As String) As String
        Return Registry.CurrentUser.OpenSubKey("Software\PackBarre").GetValue(name).ToString()
    End Function

    Private Shared Function Bar() As PackBarre.Barre
        Dim f = MyProject.Forms.Barre
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' A bar logged in with the stand-in's account, two ticks on: the second tick reads the page.
    Private Shared Function Session() As PackBarre.Barre
        Save(StandIn.Email, StandIn.Hash, 85)
        Dim f = Bar()
        Tick(f, 2)
        Return f
    End Function

    Private Shared Sub Tick(ByVal f As PackBarre.Barre, Optional ByVal times As Integer = 1)
        For i = 1 To times
            Raise(f.RefreshTimer, "OnTick")
        Next
    End Sub

    Private Shared Function LastLog() As String
        Return File.ReadAllLines(PackBarre.Logger.LogFile).Last()
    End Function

    <Fact> Sub StartLogsAndAppliesTheSavedSettings()
        Save(StandIn.Email, StandIn.Hash, 90)
        Dim f = Bar()
        Assert.Contains("ACTION:: Lancement de l'application", File.ReadAllText(PackBarre.Logger.LogFile))
        Assert.Equal(0.9, f.Opacity, 2)
        Assert.Equal(90, f.TransparencyTrackBar.Value)
        Assert.Equal("90Mode", f.TransparencyValueLabel.Text)
        Assert.Equal(StandIn.Email, f.EmailTextBox.Text)
        Assert.False(f.FirstConnectionLabel.Visible)
        Assert.True(f.WaitingLabel.Visible)
    End Sub

    <Fact> Sub StartWithoutEmailLeadsToThePreferences()
        Dim f = Bar()
        Assert.True(f.FirstConnectionLabel.Visible)
        Assert.False(f.LoadProgressBar.Visible)
        Assert.Equal(0.85, f.Opacity, 2)
        Tick(f, 2)
        Assert.False(f.NewMailPictureBox.Visible Or f.ErrorLabel.Visible)
        Raise(f.FirstConnectionLabel, "OnClick")
        Assert.True(f.MainTabControl.Visible)
        Assert.Same(f.PreferencesTab, f.MainTabControl.SelectedTab)
    End Sub

    <Fact> Sub NewMailShowsFromTheTickAfterTheSessionStarted()
        Save(StandIn.Email, StandIn.Hash, 85)
        Dim f = Bar()
        Tick(f)
        Assert.Equal(0, f._mailNotifier.ExecutionTime)
        Assert.False(f.NewMailPictureBox.Visible)
        Tick(f)
        Assert.True(f.NewMailPictureBox.Visible)
        Assert.False(f.ErrorLabel.Visible Or f.WaitingLabel.Visible Or f.LoadProgressBar.Visible)
    End Sub

    <Fact> Sub RefusedLoginShowsTheErrorState()
        Save(StandIn.Email, "0123456789abcdef0123456789abcdef", 85)
        Dim f = Bar()
        Tick(f, 2)
        Assert.True(f.ErrorLabel.Visible)
        Assert.False(f.NewMailPictureBox.Visible)
    End Sub

    <Fact> Sub LostConnectionLeavesTheSessionOnEveryTickUntilTheWebmailAnswers()
        Dim f = Session()
        _webmail.Stop()
        Try
            Tick(f)
            Assert.False(f.WaitingLabel.Visible)
            Tick(f)
            Assert.Equal("ACTION:: Sortie de la session webmail", LastLog().Substring(20))
            Assert.True(f.WaitingLabel.Visible)
            Tick(f, 2)
            Assert.Equal(3, f.execTime)
        Finally
            _webmail.Start()
        End Try
        Tick(f)
        Assert.Equal(3, f._mailNotifier.ExecutionTime)
        Assert.True(f.WaitingLabel.Visible)
        Tick(f)
        Assert.True(f.NewMailPictureBox.Visible)
    End Sub

    <Fact> Sub ClickedIconIsHeldBackForTheNextCheck()
        Dim f = Session()
        ' Process.Start(url) cannot reach a browser under Mono: the click is traced up to it.
        Dim e = Assert.Throws(Of TargetInvocationException)(Sub() Raise(f.NewMailPictureBox, "OnClick"))
        Assert.IsType(Of Win32Exception)(e.InnerException)
        Assert.False(f.NewMailPictureBox.Visible)
        Assert.Equal(2, f.LastNewMail)
        Tick(f)
        Assert.False(f.NewMailPictureBox.Visible)
        Tick(f)
        Assert.True(f.NewMailPictureBox.Visible)
    End Sub

    <Fact> Sub MenuAddressesGoToTheBrowser()
        Dim f = Session()
        ' Traced: each reaches Process.Start(url), which cannot reach a browser under Mono.
        For Each item In {f.MyAccountMenuItem, f.ForumMenuItem, f.HelpMenuItem}
            Assert.Throws(Of Win32Exception)(Sub() item.PerformClick())
        Next
        Assert.Throws(Of TargetInvocationException)(Sub() Raise(f.PackBarreLinkLabel, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(f.PackBarreLinkLabel.Links(0))))
    End Sub

    <Fact> Sub PanelOpensOnEachTabAndItsButtonsCloseIt()
        Dim f = Bar()
        For Each c In {({f.OptionsMenuItem, f.PreferencesTab, f.OkButton}), ({f.OptionsMenuItem, f.PreferencesTab, f.CancelButton}),
                       ({f.DiagnosticsMenuItem, f.DiagnosticsTab, f.OkDiagButton}), ({f.AboutMenuItem, f.AboutTab, f.OkAboutButton})}
            DirectCast(c(0), ToolStripMenuItem).PerformClick()
            Assert.True(f.MainTabControl.Visible)
            Assert.Same(c(1), f.MainTabControl.SelectedTab)
            Raise(c(2), "OnClick")
            Assert.False(f.MainTabControl.Visible)
        Next
    End Sub

    <Fact> Sub SliderSetsTheOpacityAndItsLabel()
        Dim f = Bar()
        f.TransparencyTrackBar.Value = 73
        Raise(f.TransparencyTrackBar, "OnScroll")
        Assert.Equal(0.73, f.Opacity, 2)
        Assert.Equal("73Mode", f.TransparencyValueLabel.Text)
    End Sub

    <Fact> Sub OkSavesThePreferencesAndCancelBringsBackTheSavedOpacity()
        Dim f = Session()
        f.OptionsMenuItem.PerformClick()
        f.EmailTextBox.Text = "autre@example.fr"
        f.PasswordTextBox.Text = "motdepasse"
        f.TransparencyTrackBar.Value = 73
        Raise(f.TransparencyTrackBar, "OnScroll")
        Raise(f.OkButton, "OnClick")
        Assert.Equal({"autre@example.fr", StandIn.Hash, "73"}, {Saved("Email"), Saved("HashedPassword"), Saved("Opacity")})
        Assert.True(f.WaitingLabel.Visible)
        Assert.Equal("autre@example.fr", PackBarre.SettingsAccess.GetSettings().Email)
        f.TransparencyTrackBar.Value = 95
        Raise(f.TransparencyTrackBar, "OnScroll")
        Raise(f.CancelButton, "OnClick")
        Assert.Equal(0.73, f.Opacity, 2)
        MyProject.Forms.Barre = Nothing
        Assert.Equal(73, Bar().TransparencyTrackBar.Value)
    End Sub

    <Fact> Sub OkKeepsTheSessionWhenNoCredentialChanged()
        Dim f = Session()
        Raise(f.OkButton, "OnClick")
        Assert.False(f.WaitingLabel.Visible)
        Assert.Equal(StandIn.Hash, Saved("HashedPassword"))
    End Sub

    <Fact> Sub CredentialsCountAsChangedUntilSaved()
        Dim f = Session()
        Dim settings = f._settingsStore
        Assert.False(settings.EmailChanged Or settings.PasswordChanged)
        f.EmailTextBox.Text = "autre@example.fr"
        f.PasswordTextBox.Text = "nouveau"
        settings.SetEmail(f.EmailTextBox.Text)
        settings.SetPassword(f.PasswordTextBox.Text)
        Assert.True(settings.EmailChanged And settings.PasswordChanged)
        settings.SaveSettings()
        Assert.False(settings.EmailChanged Or settings.PasswordChanged)
        f.PasswordTextBox.Text = ""
        Assert.False(settings.PasswordChanged)
    End Sub

    <Fact> Sub DiagnosticsAreReadAgainOnEachEntry()
        Dim f = Session()
        f.DiagnosticsMenuItem.PerformClick()
        Assert.Equal("Connexion au webmail : 1" & vbCrLf & "Webmail : http://127.0.0.1:8792" & vbCrLf & "Email : " & StandIn.Email, f.DiagnosticsTextBox.Text)
        Raise(f.OkDiagButton, "OnClick")
        f._settingsStore.SetEmail("autre@example.fr")
        f.DiagnosticsMenuItem.PerformClick()
        Assert.EndsWith("Email : autre@example.fr", f.DiagnosticsTextBox.Text)
    End Sub

    <Fact> Sub CloseEndsTheProgram()
        Dim f = Bar()
        Raise(f.ClosePictureBox, "OnClick")
        Assert.True(f.IsDisposed)
        Assert.Equal("ACTION:: Fermeture de l'application", LastLog().Substring(20))
        f = Bar()
        f.CloseMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact> Sub DraggingMovesTheBar()
        Dim f = Bar()
        Dim start = f.Location
        Raise(f, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
        Raise(f, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 25, 4, 0))
        Assert.Equal(New Point(start.X + 15, start.Y - 6), f.Location)
    End Sub

    <Fact> Sub ActionsAddDatedLinesToTheLog()
        Dim f = Bar()
        Dim before = File.ReadAllLines(PackBarre.Logger.LogFile).Length
        f.AboutMenuItem.PerformClick()
        Assert.Equal(before + 1, File.ReadAllLines(PackBarre.Logger.LogFile).Length)
        Assert.Matches("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d OpTion::Affichage A propos de$", LastLog())
    End Sub

End Class
