Imports System.IO
Imports BrariVel.My

' Each test drives the bar the program starts (the SolbeDex default instance) on the run's own
' registry (HOME and MONO_REGISTRY_PATH of run-tests).
Public Class SolbeDexTests
    Implements IDisposable

    Sub New()
        Registry.CurrentUser.CreateSubKey("Software").DeleteSubKeyTree("BrariVel", False)
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        MyProject.Forms.SolbeDex = Nothing
    End Sub

    Private Shared Sub Save(ByVal n As Integer, ByVal idUser As String, Optional ByVal flag As String = "1")
        Using key = Registry.CurrentUser.CreateSubKey("Software\BrariVel")
            key.SetValue("id_compte_" & n, flag)
            key.SetValue("id_user_" & n, idUser)
            key.SetValue("password_" & n, "pw" & n)
            key.SetValue("email_" & n, "membre" & n & "@example.fr")
        End Using
    End Sub

    Private Shared Function Saved(ByVal name As String) As String
        Return CStr(Registry.CurrentUser.OpenSubKey("Software\BrariVel").GetValue(name))
    End Function

    Private Shared Function Bar() As BrariVel.SolbeDex
        Dim f = MyProject.Forms.SolbeDex
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private Shared Sub Fill(ByVal f As BrariVel.SolbeDex, ByVal email As String, ByVal id As String, ByVal password As String)
        f.txt_email.Text = email
        f.txt_id_user.Text = id
        f.txt_password.Text = password
    End Sub

    <Fact> Sub FirstStartCreatesTheKeyAndOffersANewAccount()
        Dim f = Bar()
        Assert.True(f.bt_new_compte.Visible)
        Assert.Equal("0", Saved("id_compte_1"))
        Assert.False(f.WebBrowser1.Visible Or f.gb_barre.Visible)
    End Sub

    <Fact> Sub OneFlaggedAccountLogsInAtOnce()
        Save(1, "11")
        Save(2, "22", flag:="0")
        Dim f = Bar()
        Assert.True(f.WebBrowser1.Visible And f.Timer.Enabled)
        Assert.False(f.gb_barre.Visible Or f.bt_new_compte.Visible)
    End Sub

    <Fact> Sub TwoAccountsOfferTheChoice()
        Save(1, "11")
        Save(2, "22")
        Dim f = Bar()
        Assert.True(f.gb_barre.Visible)
        Assert.Equal("Compte 11", f.rb_1.Text)
        Assert.Equal("Compte 22", f.rb_2.Text)
        Assert.False(f.WebBrowser1.Visible)
    End Sub

    <Fact> Sub FirstAccountIsSavedOrCancelled()
        Dim f = Bar()
        Raise(f.bt_new_compte, "OnClick")
        Assert.True(f.gb_new_compte.Visible)
        Assert.Equal("0", f.txt_id_user.Text)
        Fill(f, "moi@example.fr", "42", "secret")
        Assert.Contains("annulées", Answer(Sub() Raise(f.bt_annuler, "OnClick")))
        Assert.Equal("", Saved("email_1"))
        Assert.Contains("enregistrée", Answer(Sub() Raise(f.bt_valider, "OnClick")))
        Assert.Equal({"1", "42", "moi@example.fr"}, {Saved("id_compte_1"), Saved("id_user_1"), Saved("email_1")})
        ' The password is kept ciphered, and comes back as typed.
        Assert.DoesNotContain("secret", Saved("password_1"))
        Raise(f.btReload, "OnClick")
        Raise(f.btParam, "OnClick")
        Raise(f.bt_upd_1, "OnClick")
        Assert.Equal("secret", f.txt_password.Text)
    End Sub

    <Fact> Sub SettingsOfferWhatTheAccountCountAllows()
        Dim f = Bar()
        Raise(f.btParam, "OnClick")
        Assert.True(f.bt_new_compte.Visible)
        Save(1, "11")
        Raise(f.btReload, "OnClick")
        Raise(f.btParam, "OnClick")
        Assert.False(f.WebBrowser1.Visible Or f.Timer.Enabled)
        Assert.Equal("Modifier le compte 11", f.bt_upd_1.Text)
        Assert.True(f.bt_upd_1.Visible And f.bt_add_2.Visible)
        Save(2, "22")
        Raise(f.btReload, "OnClick")
        Raise(f.btParam, "OnClick")
        Assert.Equal("Modifier le compte 22", f.bt_upd_2.Text)
        Assert.True(f.bt_upd_1.Visible And f.bt_upd_2.Visible)
        Assert.False(f.bt_add_2.Visible Or f.gb_barre.Visible)
    End Sub

    <Fact> Sub SecondAccountIsAdded()
        Save(1, "11")
        Dim f = Bar()
        Raise(f.btParam, "OnClick")
        Raise(f.bt_add_2, "OnClick")
        Assert.True(f.gb_new_compte.Visible)
        Fill(f, "deux@example.fr", "22", "pw")
        Answer(Sub() Raise(f.bt_valider, "OnClick"))
        Assert.Equal({"1", "22", "deux@example.fr"}, {Saved("id_compte_2"), Saved("id_user_2"), Saved("email_2")})
        Assert.Equal("11", Saved("id_user_1"))
    End Sub

    <Fact> Sub ModifyBringsBackAndOverwritesEachAccount()
        Save(1, "11")
        Save(2, "22")
        Dim f = Bar()
        Raise(f.btParam, "OnClick")
        Raise(f.bt_upd_2, "OnClick")
        Assert.Equal({"membre2@example.fr", "22", "pw2"}, {f.txt_email.Text, f.txt_id_user.Text, f.txt_password.Text})
        f.txt_email.Text = "nouveau@example.fr"
        Answer(Sub() Raise(f.bt_valider, "OnClick"))
        Assert.Equal("nouveau@example.fr", Saved("email_2"))
        Raise(f.btParam, "OnClick")
        Raise(f.bt_upd_1, "OnClick")
        Assert.Equal({"membre1@example.fr", "11", "pw1"}, {f.txt_email.Text, f.txt_id_user.Text, f.txt_password.Text})
        f.txt_id_user.Text = "12"
        Answer(Sub() Raise(f.bt_valider, "OnClick"))
        Assert.Equal({"12", "nouveau@example.fr"}, {Saved("id_user_1"), Saved("email_2")})
    End Sub

    <Fact> Sub ReloadRecountsAndANonNumericIdCountsAsAbsent()
        Save(1, "11")
        Save(2, "abc")
        Dim f = Bar()
        Assert.True(f.WebBrowser1.Visible)
        Save(2, "22")
        Raise(f.btReload, "OnClick")
        Assert.True(f.gb_barre.Visible)
        Assert.False(f.WebBrowser1.Visible)
        Save(1, "x1")
        Raise(f.btReload, "OnClick")
        Assert.True(f.WebBrowser1.Visible)
        Assert.False(f.gb_barre.Visible)
    End Sub

    <Fact> Sub GoLogsInWithTheChosenAccount()
        Save(1, "11")
        Save(2, "22")
        Dim f = Bar()
        f.rb_2.Checked = True
        Raise(f.bt_Go, "OnClick")
        Assert.Equal("22", f.lbl_id.Text)
        Assert.True(f.WebBrowser1.Visible And f.Timer.Enabled)
        Assert.False(f.gb_barre.Visible)
    End Sub

    <Fact> Sub SiteAndForumOpenInTheRegisteredBrowser()
        ' getDefaultBrowser lower-cases the command, so the stand-in goes to a lower-case folder.
        Dim folder = "/tmp/brarivel-" & Guid.NewGuid().ToString("n")
        Directory.CreateDirectory(folder)
        File.Copy("browser.exe", folder & "/browser.exe")
        Registry.ClassesRoot.CreateSubKey("HTTP\shell\open\command").SetValue("", """" & folder & "/browser.exe"" ""%1""")
        Dim f = Bar()
        Raise(f.btSite, "OnClick")
        Raise(f.btForum, "OnClick")
        Dim log = folder & "/browser.log"
        For i = 1 To 50
            If File.Exists(log) AndAlso File.ReadAllLines(log).Length = 2 Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal({"http://www.toolbar-site.example/", "http://www.toolbar-forum.example/"}, File.ReadAllLines(log).OrderByDescending(Function(l) l.Contains("site")))
    End Sub

    <Fact> Sub QuitClosesTheBar()
        Dim f = Bar()
        Raise(f.btQuit, "OnClick")
        Assert.True(f.IsDisposed)
    End Sub

    <Fact> Sub DraggingTheLogoMovesTheBar()
        Dim f = Bar()
        Raise(f.picSolbeDex, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 7, 5, 0))
        Raise(f.picSolbeDex, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 0, 0, 0))
        Dim expected = Control.MousePosition
        expected.Offset(-7, -5)
        Assert.Equal(expected, f.Location)
    End Sub

    Private Shared Function Released(ByVal f As BrariVel.SolbeDex, ByVal x As Integer, ByVal y As Integer) As Point
        f.Location = New Point(x, y)
        Raise(f.picSolbeDex, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Return f.Location
    End Function

    <Fact, Trait("Screens", "1")> Sub ReleaseKeepsTheBarInsideOneScreen()
        Dim f = Bar()
        Dim s = Screen.AllScreens.Single().Bounds
        Assert.Equal(New Point(0, 0), Released(f, -30, -8))
        Assert.Equal(New Point(s.Width - 600, s.Height - 60), Released(f, s.Width, s.Height))
        Assert.Equal(New Point(10, 20), Released(f, 10, 20))
    End Sub

    ' Run by the test command under a second display with two screens of 1024x768 and 800x600.
    <Fact, Trait("Screens", "2")> Sub ReleaseKeepsTheBarInsideTwoScreens()
        Dim f = Bar()
        Assert.Equal(2, Screen.AllScreens.Length)
        Assert.Equal(New Point(1224, 540), Released(f, 1500, 700))
        Assert.Equal(New Point(300, 708), Released(f, 300, 760))
        Assert.Equal(New Point(500, 500), Released(f, 500, 500))
    End Sub

    <Fact> Sub TimerKeepsTheBarOnTop()
        Dim f = Bar()
        f.TopMost = False
        Raise(f.Timer, "OnTick")
        Assert.True(f.TopMost)
    End Sub

    Private Shared Function RemoteControl(ByVal name As String) As Process
        Dim folder = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("n"))).FullName
        File.Copy("/bin/sleep", Path.Combine(folder, name))
        Process.Start("chmod", "+x " & Path.Combine(folder, name)).WaitForExit()
        Dim started = Process.Start(Path.Combine(folder, name), "60")
        For i = 1 To 100
            If Process.GetProcessesByName(name).Any() Then Exit For
            Threading.Thread.Sleep(50)
        Next
        Return started
    End Function

    <Fact> Sub RemoteControlProgramClosesTheBar()
        Dim f = Bar()
        Assert.Equal(30000, f.Timer_Vnc.Interval)
        Assert.True(f.Timer_Vnc.Enabled)
        Raise(f.Timer_Vnc, "OnTick")
        Assert.False(f.IsDisposed)
        Using p = RemoteControl("TeamViewer")
            Try
                Assert.Contains(": TeamViewer.", Answer(Sub() Raise(f.Timer_Vnc, "OnTick")))
                Assert.True(f.IsDisposed)
            Finally
                p.Kill()
            End Try
        End Using
    End Sub

    <Fact> Sub RemoteControlIsNamedByProduct()
        Dim f = Bar()
        Using p = RemoteControl("BRClient")
            Try
                Assert.Contains(": Beyond Remote Control.", Answer(Sub() Raise(f.Timer_Vnc, "OnTick")))
            Finally
                p.Kill()
            End Try
        End Using
    End Sub

End Class
