Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' The bar's settings, kept in HKCU\Software\PackBarre: the webmail email, the MD5 hash of the
''' password (never the password itself) and the opacity as a whole percent.
''' </summary>
Public Class UserSettings

    Private Const KeyName As String = "Software\PackBarre"

    Public Email As String = ""
    Public HashedPassword As String = ""
    Private _opacity As Integer = 85

    ' What the registry holds, against which the text boxes are compared until SaveSettings.
    Private _savedEmail As String = ""
    Private _savedHash As String = ""
    Private _savedOpacity As Integer = 85

    Public Sub LoadSettings()
        Using key = Registry.CurrentUser.CreateSubKey(KeyName)
            _savedEmail = CStr(key.GetValue("Email", ""))
            _savedHash = CStr(key.GetValue("HashedPassword", ""))
            _savedOpacity = CInt(key.GetValue("Opacity", 85))
        End Using
        Email = _savedEmail
        HashedPassword = _savedHash
        _opacity = _savedOpacity
    End Sub

    Public Sub ApplySettings()
        Barre.Opacity = Opacity
        Barre.TransparencyTrackBar.Value = _savedOpacity
        Barre.TransparencyValueLabel.Text = _savedOpacity & "Mode"
        Barre.EmailTextBox.Text = _savedEmail
    End Sub

    Public Function IsEmailEmpty() As Boolean
        Return Email = ""
    End Function

    Public Sub SetOpacity(ByVal percent As Integer)
        _opacity = percent
    End Sub

    Public Function EmailChanged() As Boolean
        Return Barre.EmailTextBox.Text <> _savedEmail
    End Function

    ''' <summary>
    ''' The password box is never filled from the registry, so an empty box keeps the saved password.
    ''' </summary>
    Public Function PasswordChanged() As Boolean
        Return Barre.PasswordTextBox.Text <> "" AndAlso Hash(Barre.PasswordTextBox.Text) <> _savedHash
    End Function

    Public Sub SetEmail(ByVal value As String)
        Email = value
    End Sub

    Public Sub SetPassword(ByVal value As String)
        HashedPassword = Hash(value)
    End Sub

    Public Sub SaveSettings()
        Using key = Registry.CurrentUser.CreateSubKey(KeyName)
            key.SetValue("Email", Email)
            key.SetValue("HashedPassword", HashedPassword)
            key.SetValue("Opacity", _opacity)
        End Using
        _savedEmail = Email
        _savedHash = HashedPassword
        _savedOpacity = _opacity
    End Sub

    ''' <summary>
    ''' The saved opacity, as the form's fraction: 85 gives 0.85.
    ''' </summary>
    Public ReadOnly Property Opacity() As Double
        Get
            Return _savedOpacity / 100
        End Get
    End Property

    Private Shared Function Hash(ByVal password As String) As String
        Using md5 As MD5 = MD5.Create()
            Return BitConverter.ToString(md5.ComputeHash(Encoding.UTF8.GetBytes(password))).Replace("-", "").ToLowerInvariant()
        End Using
    End Function

End Class
