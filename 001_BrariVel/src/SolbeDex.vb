Imports Microsoft.Win32
Imports System.IO.IsolatedStorage
Imports System.IO
Imports System.Threading

''' <summary>
''' A borderless toolbar window that logs one of up to two stored accounts into a web page shown in
''' an embedded browser. On load and on reload it reads both account slots from a per-user registry
''' key, creating that key with empty defaults the first time. It then counts the filled slots and
''' either logs in directly, offers a choice between the two accounts, or shows a button to create
''' one. The parameter button and its add and modify buttons fill a shared edit panel, and
''' init_compte tells the validate button which slot to write. One timer keeps the window topmost
''' while a page is shown, another closes the app when a listed remote-control process is running,
''' and dragging the logo moves the window with clamping to the screens.
''' </summary>
Public Class SolbeDex

    Private Const SWP_NOSIZE As Long = &H1
    Private Const SWP_NOMOVE As Long = &H2
    Private Const SWP_NOACTIVATE As Long = &H10
    Private Const SW_SHOWNOACTIVATE As Long = &H4
    Private Const HWND_TOPMOST As Long = -1
    'Déclaration du numéro de compte
    Dim id_compte_1 As Integer
    ''' <summary>
    ''' id_compte_1 and id_compte_2 mark whether slot 1 or slot 2 holds an account: a fresh key
    ''' stores "0", bt_valider_Click stores "1", and any non-zero value counts toward nb_compte.
    ''' </summary>
    Dim id_compte_2 As Integer
    ''' <summary>
    ''' Number of filled slots (0, 1 or 2), recomputed on load and on reload; it picks the startup
    ''' view and which buttons btParam_Click offers.
    ''' </summary>
    Dim nb_compte As Integer
    ''' <summary>
    ''' Slot (1 or 2) that bt_valider_Click writes to; set by whichever new, add or modify button
    ''' opened the edit panel, and 0 until one of them has run.
    ''' </summary>
    Dim init_compte As Integer
    ''' <summary>
    ''' Set to 1 when the edit panel is opened to add an account and to 2 when it is opened to
    ''' modify one.
    ''' </summary>
    Dim op_compte As Integer
    ''' <summary>
    ''' Account used for the next login, copied from slot 1 or slot 2 just before the login URL is
    ''' built.
    ''' </summary>
    Dim id_user As Integer
    Dim id_user_1 As Integer
    Dim id_user_2 As Integer
    Dim password As String
    Dim password_1 As String
    Dim password_2 As String
    Dim email As String
    Dim email_1 As String
    Dim email_2 As String
    ''' <summary>
    ''' Negated press point inside the logo; declared Object, so the move handler reads its X and Y
    ''' through late binding.
    ''' </summary>
    Dim mouse_offset As Object
    Dim mouse_x As Integer
    Dim mouse_y As Integer

    ''' <summary>
    ''' Opens a fixed site page by starting the executable returned by getDefaultBrowser with the
    ''' URL as its argument; only an IOException from the start is reported, in a message box.
    ''' </summary>
    Private Sub btSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSite.Click
        'Récupération du navigateur par defaut
        Dim MyBrowser As String = getDefaultBrowser()
        Try
            Process.Start(MyBrowser, "http://www.toolbar-site.example/")
        Catch ex As System.IO.IOException
            MsgBox(ex.Message + " - " + ex.Source)
        End Try
    End Sub

    ''' <summary>
    ''' Same as btSite_Click, with the forum page.
    ''' </summary>
    Private Sub btForum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btForum.Click
        'Récupération du navigateur par defaut
        Dim MyBrowser As String = getDefaultBrowser()
        Try
            Process.Start(MyBrowser, "http://www.toolbar-forum.example/")
        Catch ex As System.IO.IOException
            MsgBox(ex.Message + " - " + ex.Source)
        End Try
    End Sub

    'Fermeture du logiciel
    Private Sub btQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btQuit.Click
        Me.Close()

    End Sub
    ''' <summary>
    ''' Walks the running processes and returns a display label for the first one whose name is in
    ''' the fixed list, or "" when none matches. Timer_Vnc_Tick treats any non-empty result as a
    ''' reason to close. The comparison is case-sensitive, which is why two differently cased names
    ''' map to two different labels.
    ''' </summary>
    Private Function detect_vnc()
        Dim liste_processus() As Process
        Dim col_processus As String
        liste_processus = Process.GetProcesses
        col_processus = ""
        Dim i As Integer
        For i = 0 To liste_processus.Length - 1
            If liste_processus(i).ProcessName = "TeamViewer" Then
                col_processus = "TeamViewer"
                Exit For
            ElseIf liste_processus(i).ProcessName = "LogMeIn" Then
                col_processus = "LogMeIn"
                Exit For
            ElseIf liste_processus(i).ProcessName = "winvnc4" Then
                col_processus = "winvnc4"
                Exit For
            ElseIf liste_processus(i).ProcessName = "BRClient" Then
                col_processus = "Beyond Remote Control"
                Exit For
            ElseIf liste_processus(i).ProcessName = "BRSupport" Then
                col_processus = "Beyond Remote Support"
                Exit For
            ElseIf liste_processus(i).ProcessName = "vncviewer" Then
                col_processus = "Ultra/Tight VNC Client"
                Exit For
            ElseIf liste_processus(i).ProcessName = "winvnc" Then
                col_processus = "Ultra VNC Server"
                Exit For
            ElseIf liste_processus(i).ProcessName = "WinVNC" Then
                col_processus = "Tight VNC Server"
                Exit For
            ElseIf liste_processus(i).ProcessName = "WRPCAgent" Then
                col_processus = "Win Remote PC"
                Exit For
            End If
        Next i
        Return col_processus
    End Function
    ''' <summary>
    ''' Reads both slots, lays out the overlapping panels at fixed positions, hides them all, and
    ''' then shows exactly one view chosen by nb_compte.
    ''' </summary>
    Private Sub SolbeDex_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim key, SoftwareKey As RegistryKey
        Dim url_ec As String = ""
        ' The remote-control check starts before anything else, so it runs even when no account
        ' exists yet.
        Timer_Vnc.Start()
        ' Software is opened writable because CreateSubKey below needs write access on the parent;
        ' the app key itself is opened read-only for reading.
        SoftwareKey = Registry.CurrentUser.OpenSubKey("Software", True)
        key = SoftwareKey.OpenSubKey("BrariVel", False)
        ' If the specific subkey can not be found, then create it
        If key Is Nothing Then
            ' First run: every value is created as a string, with "0" for the numeric ones, so the
            ' reads below convert them to 0 and both slots count as empty.
            key = SoftwareKey.CreateSubKey("BrariVel", RegistryKeyPermissionCheck.ReadWriteSubTree)
            key.SetValue("id_compte_1", "0", RegistryValueKind.String)
            key.SetValue("id_compte_2", "0", RegistryValueKind.String)
            key.SetValue("id_user_1", "0", RegistryValueKind.String)
            key.SetValue("id_user_2", "0", RegistryValueKind.String)
            key.SetValue("password_1", "", RegistryValueKind.String)
            key.SetValue("password_2", "", RegistryValueKind.String)
            key.SetValue("email_1", "", RegistryValueKind.String)
            key.SetValue("email_2", "", RegistryValueKind.String)
        End If
        Try
            ' GetValue returns strings that are converted on assignment to Integer; a non-numeric
            ' value throws, and the Catch then marks slot 1 as empty.
            id_compte_1 = key.GetValue("id_compte_1", 0)
            id_user_1 = key.GetValue("id_user_1", 0)
            ' dechiffre_password also accepts a value that was never encrypted and returns it
            ' unchanged, so older stored passwords still load.
            password_1 = dechiffre_password(key.GetValue("password_1", ""))
            email_1 = key.GetValue("email_1", "")
        Catch ex As Exception
            id_compte_1 = 0
        End Try
        'Initialisation des comptes s'ils sont vide.
        Try
            ' Slot 2 is read in its own Try, so a bad slot 1 does not stop slot 2 from loading.
            id_compte_2 = key.GetValue("id_compte_2", 0)
            id_user_2 = key.GetValue("id_user_2", 0)
            password_2 = dechiffre_password(key.GetValue("password_2", ""))
            email_2 = key.GetValue("email_2", "")
        Catch ex As Exception
            id_compte_2 = 0
        End Try
        key.Close()
        SoftwareKey.Close()
        'Calcul du nombre de comptes
        nb_compte = 0
        ' Example: slot 1 validated ("1") and slot 2 still "0" gives nb_compte = 1, which leads to
        ' a direct login below.
        If id_compte_1 <> 0 Then nb_compte = nb_compte + 1
        If id_compte_2 <> 0 Then nb_compte = nb_compte + 1
        'Positionnement du form 
        Me.WebBrowser1.Location = New Point(132, 0)
        Me.bt_new_compte.Location = New Point(182, 18)
        Me.bt_new_compte.Size = New Point(368, 24)
        Me.gb_barre.Location = New Point(138, 6)
        Me.gb_barre.Size = New Point(452, 48)
        Me.gb_new_compte.Location = New Point(134, 2)
        Me.gb_new_compte.Size = New Point(464, 56)
        'Cache control du form 
        bt_new_compte.Visible = False
        gb_new_compte.Visible = False
        gb_barre.Visible = False
        bt_add_2.Visible = False
        bt_upd_1.Visible = False
        bt_upd_2.Visible = False
        'Lancement de l'app
        If nb_compte = 1 Then
            id_user = id_user_1
            password = password_1
            email = email_1
            ' Password and email are URL-encoded, while id_user is an Integer and is concatenated
            ' as plain digits.
            url_ec = String.Concat("http://www.toolbar-login.example/barre_v5/v4_1_login.php?id=", id_user, "&password=", System.Net.WebUtility.UrlEncode(password), "&direct=1" & "&ver=5.2&email=", System.Net.WebUtility.UrlEncode(email))
            ' Timer re-asserts TopMost on every tick while the logged-in page is shown;
            ' btParam_Click stops it.
            Timer.Start()
            Me.WebBrowser1.Navigate(url_ec)
            Me.WebBrowser1.Visible = True
        ElseIf nb_compte = 2 Then
            ' With two accounts, the user picks one with rb_1 or rb_2 and confirms with bt_Go.
            rb_1.Text = "Compte " & id_user_1
            rb_2.Text = "Compte " & id_user_2
            Me.gb_barre.Visible = True
        Else
            ' No account yet, so only the new-account button is shown.
            bt_new_compte.Visible = True
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' The press point is stored negated, so adding it to the screen cursor position gives the
    ''' form's new top-left corner.
    ''' </summary>
    Private Sub picSolbeDex_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSolbeDex.MouseDown
        If e.Button = MouseButtons.Left Then
            mouse_offset = New Point(-e.X, -e.Y)
        End If
    End Sub
    Private Sub picSolbeDex_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSolbeDex.MouseMove
        If e.Button = MouseButtons.Left Then
            Dim mousePos As System.Drawing.Point = Control.MousePosition
            ' Example: a press at (10, 5) with the cursor now at screen (300, 200) moves the form
            ' to (290, 195).
            mousePos.Offset(mouse_offset.X, mouse_offset.Y)
            Me.Location = mousePos

        End If
    End Sub

    ''' <summary>
    ''' On release, clamps the form, treated as 600 wide and 60 high, to the first screen, or to the
    ''' second screen when exactly two screens exist and the second is taken to lie to the right of
    ''' the first.
    ''' </summary>
    Private Sub picSolbeDex_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles picSolbeDex.MouseUp
        Dim x, y As Integer
        If e.Button = MouseButtons.Left Then
            x = Me.Left
            y = Me.Top 'stockage de la position avant finin du déplacement
            Dim h, w, h2, w2, w3 As Integer
            Dim nb As Integer

            ' With one screen, h2 stays 0; the right-edge clamp then keeps x at or below w - 600,
            ' so the second-screen branches below cannot apply.
            nb = Screen.AllScreens.Length 'Compte du nombre d'ecran
            w = Screen.AllScreens(0).Bounds.Width
            h = Screen.AllScreens(0).Bounds.Height
            If nb = 2 Then 'declaration si 2 ecrans
                w3 = Screen.AllScreens(0).Bounds.Width + Screen.AllScreens(1).Bounds.Width
                w2 = Screen.AllScreens(1).Bounds.Width
                h2 = Screen.AllScreens(1).Bounds.Height
            Else
                w3 = Screen.AllScreens(0).Bounds.Width
            End If
            If x < 0 Then x = 0 'pour eviter les sorties de l'ecran
            If y < 0 Then y = 0 'par la gauche et le haut

            ' A form that starts past w - 600 with its bottom below the second screen's height is
            ' raised to fit that screen.
            If x > w - 600 And y > h2 - 60 And nb = 2 Then
                y = h2 - 60
            End If

            ' Example: two 1920-wide screens give w3 = 3840, so x is capped at 3240.
            If x > w3 - 600 Then
                x = w3 - 600 'par la droite
            End If

            ' Example: on a 1080-high first screen, y above 1020 becomes 1020 as long as the form
            ' starts no further right than w - 600.
            If y > h - 60 And x <= w - 600 Then
                y = h - 60 'ecran 1
            ElseIf y > h2 - 60 And x > w Then
                y = h2 - 60 'ecran 2
            End If
            Me.Location = New Point(x, y)
        End If
    End Sub
    ''' <summary>
    ''' Copies the checked radio button's slot into the current account and logs in; if neither
    ''' button is checked, the previous id_user, password and email are used.
    ''' </summary>
    Private Sub bt_Go_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_Go.Click
        Dim url_ec As String = ""
        If Me.rb_1.Checked = True Then
            id_user = id_user_1
            password = password_1
            email = email_1
        ElseIf Me.rb_2.Checked = True Then
            id_user = id_user_2
            password = password_2
            email = email_2
        End If
        Me.lbl_id.Text = id_user
        url_ec = String.Concat("http://www.toolbar-login.example/barre_v5/v4_1_login.php?id=", id_user, "&password=", System.Net.WebUtility.UrlEncode(password), "&direct=1" & "&ver=5.2&email=", System.Net.WebUtility.UrlEncode(email))
        Timer.Start()
        Me.WebBrowser1.Navigate(url_ec)
        Me.gb_barre.Visible = False
        Me.WebBrowser1.Visible = True
    End Sub

    ''' <summary>
    ''' Opens a blank edit panel for slot 2 in add mode; the id box starts with the text 0.
    ''' </summary>
    Private Sub bt_add_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_add_2.Click
        bt_add_2.Visible = False
        bt_upd_1.Visible = False
        Me.gb_new_compte.Visible = True
        Me.gb_barre.Visible = False
        txt_id_user.Text = 0
        txt_password.Text = ""
        txt_email.Text = ""
        init_compte = 2
        op_compte = 1

    End Sub

    ''' <summary>
    ''' Leaves the logged-in view by blanking and hiding the browser and stopping the topmost timer.
    ''' It then offers buttons that match nb_compte: modify slot 1 or add slot 2 with one account,
    ''' modify either slot with two, or the new-account button with none.
    ''' </summary>
    Private Sub btParam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btParam.Click
        bt_new_compte.Visible = False
        Me.gb_new_compte.Visible = False
        Me.gb_barre.Visible = False
        bt_add_2.Visible = False
        bt_upd_1.Visible = False
        bt_upd_2.Visible = False
        Me.WebBrowser1.Navigate("")
        Me.WebBrowser1.Visible = False
        Me.gb_barre.Visible = False
        Timer.Stop()
        If nb_compte = 1 Then
            bt_upd_1.Text = "Modifier le compte " & id_user_1
            bt_upd_1.Location = New Point(186, 5)
            bt_upd_1.Size = New Point(368, 22)
            bt_add_2.Location = New Point(186, 32)
            bt_add_2.Size = New Point(368, 22)
            bt_add_2.Visible = True
            bt_upd_1.Visible = True
        ElseIf nb_compte = 2 Then
            bt_upd_1.Text = "Modifier le compte " & id_user_1
            bt_upd_2.Text = "Modifier le compte " & id_user_2
            bt_upd_1.Location = New Point(186, 5)
            bt_upd_1.Size = New Point(368, 22)
            bt_upd_2.Location = New Point(186, 32)
            bt_upd_2.Size = New Point(368, 22)
            bt_upd_2.Visible = True
            bt_upd_1.Visible = True
        Else
            bt_new_compte.Visible = True
        End If


    End Sub

    ''' <summary>
    ''' Reloads slot 2 from the registry, decrypting its password, so the edit panel shows what is
    ''' stored now rather than the in-memory copy.
    ''' </summary>
    Private Sub bt_upd_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_upd_2.Click
        Dim key, SoftwareKey As RegistryKey

        SoftwareKey = Registry.CurrentUser.OpenSubKey("Software", True)
        key = SoftwareKey.OpenSubKey("BrariVel", False)
        Try
            id_compte_2 = key.GetValue("id_compte_2", 0)
            id_user_2 = key.GetValue("id_user_2", 0)
            password_2 = dechiffre_password(key.GetValue("password_2", ""))
            email_2 = key.GetValue("email_2", "")
        Catch ex As Exception
            id_compte_2 = 0
        End Try
        key.Close()
        SoftwareKey.Close()
        txt_id_user.Text = id_user_2
        txt_password.Text = password_2
        txt_email.Text = email_2
        bt_upd_2.Visible = False
        bt_upd_1.Visible = False
        Me.gb_barre.Visible = False
        Me.gb_new_compte.Visible = True
        init_compte = 2
        op_compte = 2
    End Sub

    ''' <summary>
    ''' Same as bt_upd_2_Click for slot 1; it also hides bt_add_2, which shares the second button
    ''' position.
    ''' </summary>
    Private Sub bt_upd_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_upd_1.Click
        Dim key, SoftwareKey As RegistryKey

        SoftwareKey = Registry.CurrentUser.OpenSubKey("Software", True)
        key = SoftwareKey.OpenSubKey("BrariVel", False)
        'Initialisation des comptes s'ils sont vide.
        Try
            id_compte_1 = key.GetValue("id_compte_1", 0)
            id_user_1 = key.GetValue("id_user_1", 0)
            password_1 = dechiffre_password(key.GetValue("password_1", ""))
            email_1 = key.GetValue("email_1", "")
        Catch ex As Exception
            id_compte_1 = 0
        End Try
        key.Close()
        SoftwareKey.Close()
        txt_id_user.Text = id_user_1
        txt_password.Text = password_1
        txt_email.Text = email_1
        bt_upd_1.Visible = False
        bt_add_2.Visible = False
        bt_upd_2.Visible = False
        Me.gb_barre.Visible = False
        Me.gb_new_compte.Visible = True
        init_compte = 1
        op_compte = 2

    End Sub

    ''' <summary>
    ''' Writes the edit panel to the slot chosen by init_compte, marks that slot filled with "1" and
    ''' encrypts the password first. nb_compte and the visible view change only after btReload_Click
    ''' runs.
    ''' </summary>
    Private Sub bt_valider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_valider.Click
        Dim key, SoftwareKey As RegistryKey

        SoftwareKey = Registry.CurrentUser.OpenSubKey("Software", True)
        key = SoftwareKey.OpenSubKey("BrariVel", True)
        ' With init_compte still 0, because no panel was opened, nothing is written and the
        ' message still appears.
        If init_compte = 1 Then
            key.SetValue("id_compte_1", "1", RegistryValueKind.String)
            key.SetValue("id_user_1", txt_id_user.Text, RegistryValueKind.String)
            key.SetValue("email_1", txt_email.Text, RegistryValueKind.String)
            key.SetValue("password_1", chiffre_password(txt_password.Text), RegistryValueKind.String)
        ElseIf init_compte = 2 Then
            key.SetValue("id_compte_2", "1", RegistryValueKind.String)
            key.SetValue("id_user_2", txt_id_user.Text, RegistryValueKind.String)
            key.SetValue("email_2", txt_email.Text, RegistryValueKind.String)
            key.SetValue("password_2", chiffre_password(txt_password.Text), RegistryValueKind.String)
        End If
        key.Close()
        SoftwareKey.Close()
        MsgBox("Les informations ont été enregistrée. Cliquez sur 'R' pour continuer")
    End Sub

    ''' <summary>
    ''' Only shows a message: nothing is written to the registry and the typed values stay in the
    ''' boxes.
    ''' </summary>
    Private Sub bt_annuler_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_annuler.Click
        MsgBox("Les modification sont annulées. Cliquez sur 'R' pour annuler")

    End Sub

    ''' <summary>
    ''' Repeats the reading and view selection of SolbeDex_Load without creating the key, which load
    ''' has already created if it was missing.
    ''' </summary>
    Private Sub btReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btReload.Click
        Dim key, SoftwareKey As RegistryKey
        Dim url_ec As String = ""
        ' nb_compte is zeroed first because the counting below only adds to it.
        nb_compte = 0
        'Recalcul des comptes
        Me.WebBrowser1.Navigate("")
        Me.WebBrowser1.Location = New Point(132, 0)
        Me.bt_new_compte.Location = New Point(182, 18)
        Me.bt_new_compte.Size = New Point(368, 24)
        Me.gb_barre.Location = New Point(138, 6)
        Me.gb_barre.Size = New Point(454, 48)
        Me.gb_new_compte.Location = New Point(134, 2)
        Me.gb_new_compte.Size = New Point(464, 56)
        WebBrowser1.Visible = False
        bt_new_compte.Visible = False
        gb_barre.Visible = False
        gb_new_compte.Visible = False
        bt_add_2.Visible = False
        bt_upd_1.Visible = False
        bt_upd_2.Visible = False
        'Verification du nombre de user restant
        SoftwareKey = Registry.CurrentUser.OpenSubKey("Software", True)
        key = SoftwareKey.OpenSubKey("BrariVel", False)
        'Initialisation des comptes s'ils sont vide.
        Try
            id_compte_1 = key.GetValue("id_compte_1", 0)
            id_user_1 = key.GetValue("id_user_1", 0)
            password_1 = dechiffre_password(key.GetValue("password_1", ""))
            email_1 = key.GetValue("email_1", "")
        Catch ex As Exception
            id_compte_1 = 0
        End Try
        Try
            id_compte_2 = key.GetValue("id_compte_2", 0)
            id_user_2 = key.GetValue("id_user_2", 0)
            password_2 = dechiffre_password(key.GetValue("password_2", ""))
            email_2 = key.GetValue("email_2", "")
        Catch ex As Exception
            id_compte_2 = 0
        End Try
        key.Close()
        SoftwareKey.Close()
        'Calcul du nombre de comptes
        If id_compte_1 <> 0 Then nb_compte = nb_compte + 1
        If id_compte_2 <> 0 Then nb_compte = nb_compte + 1


        'Lancement de l'app
        If nb_compte = 1 Then
            id_user = id_user_1
            password = password_1
            email = email_1
            url_ec = String.Concat("http://www.toolbar-login.example/barre_v5/v4_1_login.php?id=", id_user, "&password=", System.Net.WebUtility.UrlEncode(password), "&direct=1" & "&ver=5.2&email=", System.Net.WebUtility.UrlEncode(email))
            Timer.Start()
            Me.WebBrowser1.Navigate(url_ec)
            Me.WebBrowser1.Visible = True
        ElseIf nb_compte = 2 Then
            rb_1.Text = "Compte " & id_user_1
            rb_2.Text = "Compte " & id_user_2
            Me.gb_barre.Visible = True
        Else
            bt_new_compte.Visible = True
            Exit Sub
        End If

    End Sub

    'Le mot de passe est enregistré chiffré pour l'utilisateur Windows (DPAPI)
    Private Function chiffre_password(ByVal password As String) As String
        ' DPAPI with CurrentUser scope and no extra entropy: the Base64 result can be decrypted
        ' only under the same Windows user.
        Return Convert.ToBase64String(ProtectedData.Protect(Encoding.UTF8.GetBytes(password), Nothing, DataProtectionScope.CurrentUser))
    End Function

    'Un mot de passe enregistré en clair (avant le chiffrement) est rendu tel quel
    Private Function dechiffre_password(ByVal valeur As String) As String
        Try
            ' A value that is not valid Base64 or cannot be decrypted by this user falls into the
            ' Catch and is returned unchanged.
            Return Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(valeur), Nothing, DataProtectionScope.CurrentUser))
        Catch ex As Exception
            Return valeur
        End Try
    End Function

    ''' <summary>
    ''' Reads the command registered for the HTTP scheme, removes its quotes, lowercases it and
    ''' keeps only the part up to the last ".exe".
    ''' </summary>
    Private Function getDefaultBrowser() As String

        Dim br As String
        Dim regKey As RegistryKey

        br = ""

        'Récupération du navigateur par defaut
        regKey = Registry.ClassesRoot.OpenSubKey("HTTP\shell\open\command", False)
        br = LCase(Replace(regKey.GetValue(""), Chr(34), ""))
        regKey.Close()

        If Not br.EndsWith("exe") Then
            ' Example: "C:\App\browser.exe" -- "%1" becomes c:\app\browser.exe -- %1, which is
            ' then cut to c:\app\browser.exe.
            br = br.Substring(0, br.LastIndexOf(".exe") + 4)
        End If

        Return br

    End Function

    ''' <summary>
    ''' Opens a blank edit panel for the first account, which goes to slot 1 in add mode.
    ''' </summary>
    Private Sub bt_new_compte_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_new_compte.Click
        txt_id_user.Text = 0
        txt_password.Text = ""
        txt_email.Text = ""
        bt_new_compte.Visible = False
        Me.gb_new_compte.Visible = True
        init_compte = 1
        op_compte = 1
    End Sub
    ''' <summary>
    ''' Sets TopMost again on each tick, so the window returns above others while the timer runs.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Me.TopMost = True
    End Sub

    ''' <summary>
    ''' Stops itself before showing the modal message, so later ticks cannot open more boxes, and
    ''' then closes the form.
    ''' </summary>
    Private Sub Timer_Vnc_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer_Vnc.Tick
        Dim message As String
        message = detect_vnc()
        If message <> "" Then
            Timer_Vnc.Stop()
            MsgBox("Un logiciel incompatible avec SolbeDex fonctionne sur votre PC : " & message & ". Veuillez fermer ce logiciel.")
            Me.Close()
        End If
    End Sub

End Class
