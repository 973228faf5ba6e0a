<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Barre
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Barre))
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.BottomToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.TopToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.RightToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.LeftToolStripPanel = New System.Windows.Forms.ToolStripPanel
        Me.ContentPanel = New System.Windows.Forms.ToolStripContentPanel
        Me.ClosePictureBox = New System.Windows.Forms.PictureBox
        Me.ProgressPictureBox = New System.Windows.Forms.PictureBox
        Me.ErrorLabel = New System.Windows.Forms.Label
        Me.TrayContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OptionsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FirstSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.MyAccountMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ForumMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ThirdSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SecondSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.DiagnosticsMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LoadIconPictureBox = New System.Windows.Forms.PictureBox
        Me.NewsWebBrowser = New System.Windows.Forms.WebBrowser
        Me.NewMailPictureBox = New System.Windows.Forms.PictureBox
        Me.LoadProgressBar = New System.Windows.Forms.ProgressBar
        Me.WaitingLabel = New System.Windows.Forms.Label
        Me.ConnectionLabelOne = New System.Windows.Forms.Label
        Me.ConnectionLabelTwo = New System.Windows.Forms.Label
        Me.IdGroupBox = New System.Windows.Forms.GroupBox
        Me.PasswordLabel = New System.Windows.Forms.Label
        Me.EmailLabel = New System.Windows.Forms.Label
        Me.PasswordTextBox = New System.Windows.Forms.TextBox
        Me.EmailTextBox = New System.Windows.Forms.TextBox
        Me.MainTabControl = New System.Windows.Forms.TabControl
        Me.PreferencesTab = New System.Windows.Forms.TabPage
        Me.ButtonLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.OkButton = New System.Windows.Forms.Button
        Me.CancelButton = New System.Windows.Forms.Button
        Me.DisplayGroupBox = New System.Windows.Forms.GroupBox
        Me.OpacityLabelFirst = New System.Windows.Forms.Label
        Me.OpacityLabelSecond = New System.Windows.Forms.Label
        Me.OpacityLabelThird = New System.Windows.Forms.Label
        Me.OpacityLabelFourth = New System.Windows.Forms.Label
        Me.TransparencyTrackBar = New System.Windows.Forms.TrackBar
        Me.TransparencyValueLabel = New System.Windows.Forms.Label
        Me.TransparencyTitleLabel = New System.Windows.Forms.Label
        Me.DiagnosticsTab = New System.Windows.Forms.TabPage
        Me.OkDiagButton = New System.Windows.Forms.Button
        Me.VersionLabel = New System.Windows.Forms.Label
        Me.DiagnosticsTextBox = New System.Windows.Forms.RichTextBox
        Me.AboutTab = New System.Windows.Forms.TabPage
        Me.PackBarreLinkLabel = New System.Windows.Forms.LinkLabel
        Me.CopyrightLabel = New System.Windows.Forms.Label
        Me.AboutPictureBox = New System.Windows.Forms.PictureBox
        Me.OkAboutButton = New System.Windows.Forms.Button
        Me.FirstConnectionLabel = New System.Windows.Forms.Label
        CType(Me.ClosePictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TrayContextMenu.SuspendLayout()
        CType(Me.LoadIconPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NewMailPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.IdGroupBox.SuspendLayout()
        Me.MainTabControl.SuspendLayout()
        Me.PreferencesTab.SuspendLayout()
        Me.ButtonLayoutPanel.SuspendLayout()
        Me.DisplayGroupBox.SuspendLayout()
        CType(Me.TransparencyTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DiagnosticsTab.SuspendLayout()
        Me.AboutTab.SuspendLayout()
        CType(Me.AboutPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'RefreshTimer
        '
        Me.RefreshTimer.Enabled = True
        Me.RefreshTimer.Interval = 45000
        '
        'BottomToolStripPanel
        '
        Me.BottomToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.BottomToolStripPanel.Name = "BottomToolStripPanel"
        Me.BottomToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.BottomToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.BottomToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'TopToolStripPanel
        '
        Me.TopToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.TopToolStripPanel.Name = "TopToolStripPanel"
        Me.TopToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.TopToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.TopToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'RightToolStripPanel
        '
        Me.RightToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.RightToolStripPanel.Name = "RightToolStripPanel"
        Me.RightToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.RightToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.RightToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'LeftToolStripPanel
        '
        Me.LeftToolStripPanel.Location = New System.Drawing.Point(0, 0)
        Me.LeftToolStripPanel.Name = "LeftToolStripPanel"
        Me.LeftToolStripPanel.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.LeftToolStripPanel.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.LeftToolStripPanel.Size = New System.Drawing.Size(0, 0)
        '
        'ContentPanel
        '
        Me.ContentPanel.Size = New System.Drawing.Size(76, 29)
        '
        'ClosePictureBox
        '
        Me.ClosePictureBox.BackColor = System.Drawing.Color.Transparent
        Me.ClosePictureBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ClosePictureBox.Image = My.Resources.Resources.Close
        Me.ClosePictureBox.Location = New System.Drawing.Point(534, 1)
        Me.ClosePictureBox.Name = "ClosePictureBox"
        Me.ClosePictureBox.Size = New System.Drawing.Size(8, 8)
        Me.ClosePictureBox.TabIndex = 1
        Me.ClosePictureBox.TabStop = False
        '
        'ProgressPictureBox
        '
        Me.ProgressPictureBox.AccessibleDescription = ""
        Me.ProgressPictureBox.BackColor = System.Drawing.Color.White
        Me.ProgressPictureBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ProgressPictureBox.Location = New System.Drawing.Point(2, 64)
        Me.ProgressPictureBox.Name = "ProgressPictureBox"
        Me.ProgressPictureBox.Size = New System.Drawing.Size(68, 5)
        Me.ProgressPictureBox.TabIndex = 2
        Me.ProgressPictureBox.TabStop = False
        Me.ProgressPictureBox.Tag = ""
        Me.ProgressPictureBox.Visible = False
        '
        'ErrorLabel
        '
        Me.ErrorLabel.AutoEllipsis = True
        Me.ErrorLabel.BackColor = System.Drawing.Color.Transparent
        Me.ErrorLabel.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ErrorLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.ErrorLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ErrorLabel.Location = New System.Drawing.Point(1, 52)
        Me.ErrorLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.ErrorLabel.Name = "ErrorLabel"
        Me.ErrorLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ErrorLabel.Size = New System.Drawing.Size(68, 13)
        Me.ErrorLabel.TabIndex = 3
        Me.ErrorLabel.Text = "Erreur"
        Me.ErrorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ErrorLabel.Visible = False
        '
        'TrayContextMenu
        '
        Me.TrayContextMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(229, Byte), Integer), CType(CType(160, Byte), Integer))
        Me.TrayContextMenu.BackgroundImage = My.Resources.Resources.Menu
        Me.TrayContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsMenuItem, Me.FirstSeparator, Me.MyAccountMenuItem, Me.ForumMenuItem, Me.HelpMenuItem, Me.ThirdSeparator, Me.CloseMenuItem, Me.SecondSeparator, Me.DiagnosticsMenuItem, Me.AboutMenuItem})
        Me.TrayContextMenu.Name = "TrayContextMenu"
        Me.TrayContextMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TrayContextMenu.ShowImageMargin = False
        Me.TrayContextMenu.Size = New System.Drawing.Size(128, 198)
        '
        'OptionsMenuItem
        '
        Me.OptionsMenuItem.Name = "OptionsMenuItem"
        Me.OptionsMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.OptionsMenuItem.Text = "Préférences"
        '
        'FirstSeparator
        '
        Me.FirstSeparator.Name = "FirstSeparator"
        Me.FirstSeparator.Size = New System.Drawing.Size(124, 6)
        '
        'MyAccountMenuItem
        '
        Me.MyAccountMenuItem.Name = "MyAccountMenuItem"
        Me.MyAccountMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.MyAccountMenuItem.Text = "Mail 1und1"
        '
        'ForumMenuItem
        '
        Me.ForumMenuItem.Name = "ForumMenuItem"
        Me.ForumMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.ForumMenuItem.Text = "Forum"
        '
        'HelpMenuItem
        '
        Me.HelpMenuItem.Name = "HelpMenuItem"
        Me.HelpMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.HelpMenuItem.Text = "Aide"
        '
        'ThirdSeparator
        '
        Me.ThirdSeparator.Name = "ThirdSeparator"
        Me.ThirdSeparator.Size = New System.Drawing.Size(124, 6)
        '
        'CloseMenuItem
        '
        Me.CloseMenuItem.Name = "CloseMenuItem"
        Me.CloseMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.CloseMenuItem.Text = "Fermer la Barre"
        '
        'SecondSeparator
        '
        Me.SecondSeparator.Name = "SecondSeparator"
        Me.SecondSeparator.Size = New System.Drawing.Size(124, 6)
        '
        'DiagnosticsMenuItem
        '
        Me.DiagnosticsMenuItem.Name = "DiagnosticsMenuItem"
        Me.DiagnosticsMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.DiagnosticsMenuItem.Text = "Diagnostics"
        '
        'AboutMenuItem
        '
        Me.AboutMenuItem.Name = "AboutMenuItem"
        Me.AboutMenuItem.Size = New System.Drawing.Size(127, 22)
        Me.AboutMenuItem.Text = "A propos de..."
        '
        'LoadIconPictureBox
        '
        Me.LoadIconPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.LoadIconPictureBox.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.LoadIconPictureBox.Location = New System.Drawing.Point(59, 3)
        Me.LoadIconPictureBox.Name = "LoadIconPictureBox"
        Me.LoadIconPictureBox.Size = New System.Drawing.Size(13, 13)
        Me.LoadIconPictureBox.TabIndex = 13
        Me.LoadIconPictureBox.TabStop = False
        Me.LoadIconPictureBox.Visible = False
        '
        'NewsWebBrowser
        '
        Me.NewsWebBrowser.AllowWebBrowserDrop = False
        Me.NewsWebBrowser.ContextMenuStrip = Me.TrayContextMenu
        Me.NewsWebBrowser.IsWebBrowserContextMenuEnabled = False
        Me.NewsWebBrowser.Location = New System.Drawing.Point(72, 9)
        Me.NewsWebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.NewsWebBrowser.Name = "NewsWebBrowser"
        Me.NewsWebBrowser.ScriptErrorsSuppressed = True
        Me.NewsWebBrowser.ScrollBarsEnabled = False
        Me.NewsWebBrowser.Size = New System.Drawing.Size(468, 60)
        Me.NewsWebBrowser.TabIndex = 14
        Me.NewsWebBrowser.Url = New System.Uri("", System.UriKind.Relative)
        Me.NewsWebBrowser.Visible = False
        Me.NewsWebBrowser.WebBrowserShortcutsEnabled = False
        '
        'NewMailPictureBox
        '
        Me.NewMailPictureBox.BackColor = System.Drawing.Color.Transparent
        Me.NewMailPictureBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NewMailPictureBox.Image = My.Resources.Resources.NewMail
        Me.NewMailPictureBox.Location = New System.Drawing.Point(56, 53)
        Me.NewMailPictureBox.Name = "NewMailPictureBox"
        Me.NewMailPictureBox.Size = New System.Drawing.Size(13, 9)
        Me.NewMailPictureBox.TabIndex = 15
        Me.NewMailPictureBox.TabStop = False
        Me.NewMailPictureBox.Visible = False
        '
        'LoadProgressBar
        '
        Me.LoadProgressBar.BackColor = System.Drawing.Color.White
        Me.LoadProgressBar.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Me.LoadProgressBar.ForeColor = System.Drawing.Color.White
        Me.LoadProgressBar.Location = New System.Drawing.Point(188, 35)
        Me.LoadProgressBar.MarqueeAnimationSpeed = 20
        Me.LoadProgressBar.Name = "LoadProgressBar"
        Me.LoadProgressBar.Size = New System.Drawing.Size(218, 23)
        Me.LoadProgressBar.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.LoadProgressBar.TabIndex = 16
        Me.LoadProgressBar.UseWaitCursor = True
        '
        'WaitingLabel
        '
        Me.WaitingLabel.AutoSize = True
        Me.WaitingLabel.BackColor = System.Drawing.Color.Transparent
        Me.WaitingLabel.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WaitingLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.WaitingLabel.Location = New System.Drawing.Point(244, 15)
        Me.WaitingLabel.Name = "WaitingLabel"
        Me.WaitingLabel.Size = New System.Drawing.Size(112, 18)
        Me.WaitingLabel.TabIndex = 17
        Me.WaitingLabel.Text = "Veuillez patienter"
        '
        'ConnectionLabelOne
        '
        Me.ConnectionLabelOne.AutoSize = True
        Me.ConnectionLabelOne.BackColor = System.Drawing.Color.Transparent
        Me.ConnectionLabelOne.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectionLabelOne.ForeColor = System.Drawing.Color.DarkRed
        Me.ConnectionLabelOne.Location = New System.Drawing.Point(159, 20)
        Me.ConnectionLabelOne.Name = "ConnectionLabelOne"
        Me.ConnectionLabelOne.Size = New System.Drawing.Size(285, 18)
        Me.ConnectionLabelOne.TabIndex = 19
        Me.ConnectionLabelOne.Text = "Portable URL (Veuillez patienter)"
        Me.ConnectionLabelOne.Visible = False
        '
        'ConnectionLabelTwo
        '
        Me.ConnectionLabelTwo.AutoSize = True
        Me.ConnectionLabelTwo.BackColor = System.Drawing.Color.Transparent
        Me.ConnectionLabelTwo.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConnectionLabelTwo.ForeColor = System.Drawing.Color.DarkRed
        Me.ConnectionLabelTwo.Location = New System.Drawing.Point(203, 36)
        Me.ConnectionLabelTwo.Name = "ConnectionLabelTwo"
        Me.ConnectionLabelTwo.Size = New System.Drawing.Size(200, 18)
        Me.ConnectionLabelTwo.TabIndex = 20
        Me.ConnectionLabelTwo.Text = "Déjà connecté (Us faible)"
        Me.ConnectionLabelTwo.Visible = False
        '
        'IdGroupBox
        '
        Me.IdGroupBox.BackColor = System.Drawing.Color.Transparent
        Me.IdGroupBox.Controls.Add(Me.PasswordLabel)
        Me.IdGroupBox.Controls.Add(Me.EmailLabel)
        Me.IdGroupBox.Controls.Add(Me.PasswordTextBox)
        Me.IdGroupBox.Controls.Add(Me.EmailTextBox)
        Me.IdGroupBox.Location = New System.Drawing.Point(6, 6)
        Me.IdGroupBox.Name = "IdGroupBox"
        Me.IdGroupBox.Size = New System.Drawing.Size(517, 59)
        Me.IdGroupBox.TabIndex = 4
        Me.IdGroupBox.TabStop = False
        Me.IdGroupBox.Text = "Identifiants de connexion au webmail"
        '
        'PasswordLabel
        '
        Me.PasswordLabel.AutoSize = True
        Me.PasswordLabel.Location = New System.Drawing.Point(250, 26)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(71, 13)
        Me.PasswordLabel.TabIndex = 3
        Me.PasswordLabel.Text = "mot de passe"
        '
        'EmailLabel
        '
        Me.EmailLabel.AutoSize = True
        Me.EmailLabel.Location = New System.Drawing.Point(9, 26)
        Me.EmailLabel.Name = "EmailLabel"
        Me.EmailLabel.Size = New System.Drawing.Size(32, 13)
        Me.EmailLabel.TabIndex = 2
        Me.EmailLabel.Text = "email"
        '
        'PasswordTextBox
        '
        Me.PasswordTextBox.Location = New System.Drawing.Point(324, 23)
        Me.PasswordTextBox.Name = "PasswordTextBox"
        Me.PasswordTextBox.Size = New System.Drawing.Size(187, 20)
        Me.PasswordTextBox.TabIndex = 1
        Me.PasswordTextBox.UseSystemPasswordChar = True
        '
        'EmailTextBox
        '
        Me.EmailTextBox.Location = New System.Drawing.Point(44, 23)
        Me.EmailTextBox.Name = "EmailTextBox"
        Me.EmailTextBox.Size = New System.Drawing.Size(189, 20)
        Me.EmailTextBox.TabIndex = 0
        '
        'MainTabControl
        '
        Me.MainTabControl.ContextMenuStrip = Me.TrayContextMenu
        Me.MainTabControl.Controls.Add(Me.PreferencesTab)
        Me.MainTabControl.Controls.Add(Me.DiagnosticsTab)
        Me.MainTabControl.Controls.Add(Me.AboutTab)
        Me.MainTabControl.HotTrack = True
        Me.MainTabControl.Location = New System.Drawing.Point(3, 79)
        Me.MainTabControl.Name = "MainTabControl"
        Me.MainTabControl.SelectedIndex = 0
        Me.MainTabControl.Size = New System.Drawing.Size(537, 186)
        Me.MainTabControl.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.MainTabControl.TabIndex = 22
        Me.MainTabControl.Visible = False
        '
        'PreferencesTab
        '
        Me.PreferencesTab.Controls.Add(Me.ButtonLayoutPanel)
        Me.PreferencesTab.Controls.Add(Me.DisplayGroupBox)
        Me.PreferencesTab.Controls.Add(Me.IdGroupBox)
        Me.PreferencesTab.Location = New System.Drawing.Point(4, 22)
        Me.PreferencesTab.Name = "PreferencesTab"
        Me.PreferencesTab.Padding = New System.Windows.Forms.Padding(3)
        Me.PreferencesTab.Size = New System.Drawing.Size(529, 160)
        Me.PreferencesTab.TabIndex = 0
        Me.PreferencesTab.Text = "Préférences"
        Me.PreferencesTab.UseVisualStyleBackColor = True
        '
        'ButtonLayoutPanel
        '
        Me.ButtonLayoutPanel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonLayoutPanel.BackColor = System.Drawing.Color.Transparent
        Me.ButtonLayoutPanel.ColumnCount = 2
        Me.ButtonLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonLayoutPanel.Controls.Add(Me.OkButton, 1, 0)
        Me.ButtonLayoutPanel.Controls.Add(Me.CancelButton, 0, 0)
        Me.ButtonLayoutPanel.Location = New System.Drawing.Point(381, 131)
        Me.ButtonLayoutPanel.Name = "ButtonLayoutPanel"
        Me.ButtonLayoutPanel.RowCount = 1
        Me.ButtonLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonLayoutPanel.Size = New System.Drawing.Size(146, 29)
        Me.ButtonLayoutPanel.TabIndex = 23
        '
        'OkButton
        '
        Me.OkButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OkButton.Location = New System.Drawing.Point(76, 3)
        Me.OkButton.Name = "OkButton"
        Me.OkButton.Size = New System.Drawing.Size(67, 23)
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "OK"
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Location = New System.Drawing.Point(3, 3)
        Me.CancelButton.Name = "CancelButton"
        Me.CancelButton.Size = New System.Drawing.Size(67, 23)
        Me.CancelButton.TabIndex = 1
        Me.CancelButton.Text = "Annuler"
        '
        'DisplayGroupBox
        '
        Me.DisplayGroupBox.BackColor = System.Drawing.Color.Transparent
        Me.DisplayGroupBox.Controls.Add(Me.OpacityLabelFirst)
        Me.DisplayGroupBox.Controls.Add(Me.OpacityLabelSecond)
        Me.DisplayGroupBox.Controls.Add(Me.OpacityLabelThird)
        Me.DisplayGroupBox.Controls.Add(Me.OpacityLabelFourth)
        Me.DisplayGroupBox.Controls.Add(Me.TransparencyTrackBar)
        Me.DisplayGroupBox.Controls.Add(Me.TransparencyValueLabel)
        Me.DisplayGroupBox.Controls.Add(Me.TransparencyTitleLabel)
        Me.DisplayGroupBox.Location = New System.Drawing.Point(5, 68)
        Me.DisplayGroupBox.Name = "DisplayGroupBox"
        Me.DisplayGroupBox.Size = New System.Drawing.Size(517, 58)
        Me.DisplayGroupBox.TabIndex = 23
        Me.DisplayGroupBox.TabStop = False
        Me.DisplayGroupBox.Text = "Affichage"
        '
        'OpacityLabelFirst
        '
        Me.OpacityLabelFirst.AutoSize = True
        Me.OpacityLabelFirst.Location = New System.Drawing.Point(372, 39)
        Me.OpacityLabelFirst.Name = "OpacityLabelFirst"
        Me.OpacityLabelFirst.Size = New System.Drawing.Size(27, 13)
        Me.OpacityLabelFirst.TabIndex = 6
        Me.OpacityLabelFirst.Text = "Nuit"
        '
        'OpacityLabelSecond
        '
        Me.OpacityLabelSecond.AutoSize = True
        Me.OpacityLabelSecond.Location = New System.Drawing.Point(256, 39)
        Me.OpacityLabelSecond.Name = "OpacityLabelSecond"
        Me.OpacityLabelSecond.Size = New System.Drawing.Size(27, 13)
        Me.OpacityLabelSecond.TabIndex = 5
        Me.OpacityLabelSecond.Text = "Jour"
        '
        'OpacityLabelThird
        '
        Me.OpacityLabelThird.AutoSize = True
        Me.OpacityLabelThird.Location = New System.Drawing.Point(485, 39)
        Me.OpacityLabelThird.Name = "OpacityLabelThird"
        Me.OpacityLabelThird.Size = New System.Drawing.Size(33, 13)
        Me.OpacityLabelThird.TabIndex = 4
        Me.OpacityLabelThird.Text = "Plein"
        '
        'OpacityLabelFourth
        '
        Me.OpacityLabelFourth.AutoSize = True
        Me.OpacityLabelFourth.Location = New System.Drawing.Point(139, 39)
        Me.OpacityLabelFourth.Name = "OpacityLabelFourth"
        Me.OpacityLabelFourth.Size = New System.Drawing.Size(27, 13)
        Me.OpacityLabelFourth.TabIndex = 1
        Me.OpacityLabelFourth.Text = "Nulle"
        Me.OpacityLabelFourth.UseMnemonic = False
        '
        'TransparencyTrackBar
        '
        Me.TransparencyTrackBar.BackColor = System.Drawing.Color.White
        Me.TransparencyTrackBar.Location = New System.Drawing.Point(136, 10)
        Me.TransparencyTrackBar.Maximum = 100
        Me.TransparencyTrackBar.Minimum = 70
        Me.TransparencyTrackBar.Name = "TransparencyTrackBar"
        Me.TransparencyTrackBar.Size = New System.Drawing.Size(377, 45)
        Me.TransparencyTrackBar.TabIndex = 1
        Me.TransparencyTrackBar.Value = 70
        '
        'TransparencyValueLabel
        '
        Me.TransparencyValueLabel.AutoSize = True
        Me.TransparencyValueLabel.Location = New System.Drawing.Point(88, 27)
        Me.TransparencyValueLabel.Name = "TransparencyValueLabel"
        Me.TransparencyValueLabel.Size = New System.Drawing.Size(33, 13)
        Me.TransparencyValueLabel.TabIndex = 7
        Me.TransparencyValueLabel.Text = "Plein"
        '
        'TransparencyTitleLabel
        '
        Me.TransparencyTitleLabel.AutoSize = True
        Me.TransparencyTitleLabel.Location = New System.Drawing.Point(9, 27)
        Me.TransparencyTitleLabel.Name = "TransparencyTitleLabel"
        Me.TransparencyTitleLabel.Size = New System.Drawing.Size(79, 13)
        Me.TransparencyTitleLabel.TabIndex = 2
        Me.TransparencyTitleLabel.Text = "Transparence"
        '
        'DiagnosticsTab
        '
        Me.DiagnosticsTab.Controls.Add(Me.OkDiagButton)
        Me.DiagnosticsTab.Controls.Add(Me.VersionLabel)
        Me.DiagnosticsTab.Controls.Add(Me.DiagnosticsTextBox)
        Me.DiagnosticsTab.Location = New System.Drawing.Point(4, 22)
        Me.DiagnosticsTab.Name = "DiagnosticsTab"
        Me.DiagnosticsTab.Size = New System.Drawing.Size(529, 160)
        Me.DiagnosticsTab.TabIndex = 2
        Me.DiagnosticsTab.Text = "Diagnostics"
        Me.DiagnosticsTab.UseVisualStyleBackColor = True
        '
        'OkDiagButton
        '
        Me.OkDiagButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OkDiagButton.Location = New System.Drawing.Point(457, 134)
        Me.OkDiagButton.Name = "OkDiagButton"
        Me.OkDiagButton.Size = New System.Drawing.Size(67, 23)
        Me.OkDiagButton.TabIndex = 14
        Me.OkDiagButton.Text = "OK"
        '
        'VersionLabel
        '
        Me.VersionLabel.AutoSize = True
        Me.VersionLabel.Location = New System.Drawing.Point(120, 14)
        Me.VersionLabel.Name = "VersionLabel"
        Me.VersionLabel.Size = New System.Drawing.Size(299, 13)
        Me.VersionLabel.TabIndex = 13
        Me.VersionLabel.Text = "Pack'Voitures - Swap Procedure v4.0.4.4"
        '
        'DiagnosticsTextBox
        '
        Me.DiagnosticsTextBox.BackColor = System.Drawing.Color.White
        Me.DiagnosticsTextBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.DiagnosticsTextBox.Location = New System.Drawing.Point(93, 41)
        Me.DiagnosticsTextBox.Name = "DiagnosticsTextBox"
        Me.DiagnosticsTextBox.ReadOnly = True
        Me.DiagnosticsTextBox.Size = New System.Drawing.Size(344, 114)
        Me.DiagnosticsTextBox.TabIndex = 12
        Me.DiagnosticsTextBox.Text = ""
        '
        'AboutTab
        '
        Me.AboutTab.Controls.Add(Me.PackBarreLinkLabel)
        Me.AboutTab.Controls.Add(Me.CopyrightLabel)
        Me.AboutTab.Controls.Add(Me.AboutPictureBox)
        Me.AboutTab.Controls.Add(Me.OkAboutButton)
        Me.AboutTab.Location = New System.Drawing.Point(4, 22)
        Me.AboutTab.Name = "AboutTab"
        Me.AboutTab.Padding = New System.Windows.Forms.Padding(3)
        Me.AboutTab.Size = New System.Drawing.Size(529, 160)
        Me.AboutTab.TabIndex = 1
        Me.AboutTab.Text = "A propos de..."
        Me.AboutTab.UseVisualStyleBackColor = True
        '
        'PackBarreLinkLabel
        '
        Me.PackBarreLinkLabel.AutoSize = True
        Me.PackBarreLinkLabel.LinkBehavior = System.Windows.Forms.LinkBehavior.AlwaysUnderline
        Me.PackBarreLinkLabel.LinkColor = System.Drawing.Color.Black
        Me.PackBarreLinkLabel.Location = New System.Drawing.Point(196, 112)
        Me.PackBarreLinkLabel.Name = "PackBarreLinkLabel"
        Me.PackBarreLinkLabel.Size = New System.Drawing.Size(136, 13)
        Me.PackBarreLinkLabel.TabIndex = 15
        Me.PackBarreLinkLabel.TabStop = True
        Me.PackBarreLinkLabel.Text = "Confidentialité et Utilisation"
        Me.PackBarreLinkLabel.VisitedLinkColor = System.Drawing.Color.Black
        '
        'CopyrightLabel
        '
        Me.CopyrightLabel.AutoSize = True
        Me.CopyrightLabel.Location = New System.Drawing.Point(179, 82)
        Me.CopyrightLabel.Name = "CopyrightLabel"
        Me.CopyrightLabel.Size = New System.Drawing.Size(170, 26)
        Me.CopyrightLabel.TabIndex = 14
        Me.CopyrightLabel.Text = "Copyright ©2012 Studio Exemple" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tous droits réservés"
        Me.CopyrightLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'AboutPictureBox
        '
        Me.AboutPictureBox.BackgroundImage = My.Resources.Resources.About
        Me.AboutPictureBox.InitialImage = My.Resources.Resources.About
        Me.AboutPictureBox.Location = New System.Drawing.Point(155, 18)
        Me.AboutPictureBox.Name = "AboutPictureBox"
        Me.AboutPictureBox.Size = New System.Drawing.Size(227, 61)
        Me.AboutPictureBox.TabIndex = 13
        Me.AboutPictureBox.TabStop = False
        '
        'OkAboutButton
        '
        Me.OkAboutButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OkAboutButton.Location = New System.Drawing.Point(457, 134)
        Me.OkAboutButton.Name = "OkAboutButton"
        Me.OkAboutButton.Size = New System.Drawing.Size(67, 23)
        Me.OkAboutButton.TabIndex = 12
        Me.OkAboutButton.Text = "OK"
        '
        'FirstConnectionLabel
        '
        Me.FirstConnectionLabel.AutoSize = True
        Me.FirstConnectionLabel.BackColor = System.Drawing.Color.Transparent
        Me.FirstConnectionLabel.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FirstConnectionLabel.ForeColor = System.Drawing.Color.DarkRed
        Me.FirstConnectionLabel.Location = New System.Drawing.Point(123, 28)
        Me.FirstConnectionLabel.Name = "FirstConnectionLabel"
        Me.FirstConnectionLabel.Size = New System.Drawing.Size(366, 18)
        Me.FirstConnectionLabel.TabIndex = 23
        Me.FirstConnectionLabel.Text = "Authentification effectuée (Id trouvé dans le reg.)"
        Me.FirstConnectionLabel.Visible = False
        '
        'Barre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.Background
        Me.ClientSize = New System.Drawing.Size(543, 268)
        Me.ContextMenuStrip = Me.TrayContextMenu
        Me.Controls.Add(Me.FirstConnectionLabel)
        Me.Controls.Add(Me.ConnectionLabelTwo)
        Me.Controls.Add(Me.ConnectionLabelOne)
        Me.Controls.Add(Me.LoadProgressBar)
        Me.Controls.Add(Me.LoadIconPictureBox)
        Me.Controls.Add(Me.MainTabControl)
        Me.Controls.Add(Me.NewMailPictureBox)
        Me.Controls.Add(Me.WaitingLabel)
        Me.Controls.Add(Me.ErrorLabel)
        Me.Controls.Add(Me.ProgressPictureBox)
        Me.Controls.Add(Me.ClosePictureBox)
        Me.Controls.Add(Me.NewsWebBrowser)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(100, 100)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(543, 268)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(543, 72)
        Me.Name = "Barre"
        Me.Opacity = 0.85
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Barre d'action - Pack'Voitures"
        Me.TopMost = True
        CType(Me.ClosePictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TrayContextMenu.ResumeLayout(False)
        CType(Me.LoadIconPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NewMailPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.IdGroupBox.ResumeLayout(False)
        Me.IdGroupBox.PerformLayout()
        Me.MainTabControl.ResumeLayout(False)
        Me.PreferencesTab.ResumeLayout(False)
        Me.ButtonLayoutPanel.ResumeLayout(False)
        Me.DisplayGroupBox.ResumeLayout(False)
        Me.DisplayGroupBox.PerformLayout()
        CType(Me.TransparencyTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DiagnosticsTab.ResumeLayout(False)
        Me.DiagnosticsTab.PerformLayout()
        Me.AboutTab.ResumeLayout(False)
        Me.AboutTab.PerformLayout()
        CType(Me.AboutPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents BottomToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents TopToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents RightToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents LeftToolStripPanel As System.Windows.Forms.ToolStripPanel
    Friend WithEvents ContentPanel As System.Windows.Forms.ToolStripContentPanel
    Friend WithEvents ClosePictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ProgressPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents ErrorLabel As System.Windows.Forms.Label
    Friend WithEvents TrayContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents LoadIconPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents NewsWebBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents NewMailPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents MyAccountMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoadProgressBar As System.Windows.Forms.ProgressBar
    Friend WithEvents WaitingLabel As System.Windows.Forms.Label
    Friend WithEvents ForumMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConnectionLabelOne As System.Windows.Forms.Label
    Friend WithEvents ConnectionLabelTwo As System.Windows.Forms.Label
    Friend WithEvents ThirdSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IdGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents EmailLabel As System.Windows.Forms.Label
    Friend WithEvents PasswordTextBox As System.Windows.Forms.TextBox
    Friend WithEvents EmailTextBox As System.Windows.Forms.TextBox
    Friend WithEvents MainTabControl As System.Windows.Forms.TabControl
    Friend WithEvents PreferencesTab As System.Windows.Forms.TabPage
    Friend WithEvents AboutTab As System.Windows.Forms.TabPage
    Friend WithEvents DisplayGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents OpacityLabelFirst As System.Windows.Forms.Label
    Friend WithEvents OpacityLabelSecond As System.Windows.Forms.Label
    Friend WithEvents OpacityLabelThird As System.Windows.Forms.Label
    Friend WithEvents OpacityLabelFourth As System.Windows.Forms.Label
    Friend WithEvents TransparencyTrackBar As System.Windows.Forms.TrackBar
    Friend WithEvents TransparencyValueLabel As System.Windows.Forms.Label
    Friend WithEvents TransparencyTitleLabel As System.Windows.Forms.Label
    Friend WithEvents ButtonLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OkAboutButton As System.Windows.Forms.Button
    Friend WithEvents AboutPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents DiagnosticsTab As System.Windows.Forms.TabPage
    Friend WithEvents DiagnosticsTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents CopyrightLabel As System.Windows.Forms.Label
    Friend WithEvents PackBarreLinkLabel As System.Windows.Forms.LinkLabel
    Friend WithEvents DiagnosticsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents OkDiagButton As System.Windows.Forms.Button
    Friend WithEvents FirstConnectionLabel As System.Windows.Forms.Label

End Class
