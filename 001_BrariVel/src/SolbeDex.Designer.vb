<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SolbeDex
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE: la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SolbeDex))
        Me.picSolbeDex = New System.Windows.Forms.PictureBox()
        Me.btQuit = New System.Windows.Forms.Button()
        Me.btSite = New System.Windows.Forms.Button()
        Me.btForum = New System.Windows.Forms.Button()
        Me.btReload = New System.Windows.Forms.Button()
        Me.btParam = New System.Windows.Forms.Button()
        Me.bt_new_compte = New System.Windows.Forms.Button()
        Me.Timer = New System.Windows.Forms.Timer(Me.components)
        Me.gb_barre = New System.Windows.Forms.GroupBox()
        Me.rb_2 = New System.Windows.Forms.RadioButton()
        Me.rb_1 = New System.Windows.Forms.RadioButton()
        Me.bt_Go = New System.Windows.Forms.Button()
        Me.bt_upd_2 = New System.Windows.Forms.Button()
        Me.bt_add_2 = New System.Windows.Forms.Button()
        Me.bt_upd_1 = New System.Windows.Forms.Button()
        Me.gb_new_compte = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txt_password = New System.Windows.Forms.TextBox()
        Me.txt_id_user = New System.Windows.Forms.TextBox()
        Me.txt_email = New System.Windows.Forms.TextBox()
        Me.bt_annuler = New System.Windows.Forms.Button()
        Me.bt_valider = New System.Windows.Forms.Button()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.lbl_id = New System.Windows.Forms.Label()
        Me.Timer_Vnc = New System.Windows.Forms.Timer(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.picSolbeDex, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gb_barre.SuspendLayout()
        Me.gb_new_compte.SuspendLayout()
        Me.SuspendLayout()
        '
        'picSolbeDex
        '
        Me.picSolbeDex.BackgroundImage = CType(resources.GetObject("picSolbeDex.BackgroundImage"), System.Drawing.Image)
        Me.picSolbeDex.Location = New System.Drawing.Point(0, 0)
        Me.picSolbeDex.Margin = New System.Windows.Forms.Padding(0)
        Me.picSolbeDex.Name = "picSolbeDex"
        Me.picSolbeDex.Size = New System.Drawing.Size(132, 60)
        Me.picSolbeDex.TabIndex = 0
        Me.picSolbeDex.TabStop = False
        '
        'btQuit
        '
        Me.btQuit.BackgroundImage = CType(resources.GetObject("btQuit.BackgroundImage"), System.Drawing.Image)
        Me.btQuit.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btQuit.FlatAppearance.BorderSize = 0
        Me.btQuit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btQuit.Location = New System.Drawing.Point(112, 0)
        Me.btQuit.Margin = New System.Windows.Forms.Padding(0)
        Me.btQuit.Name = "btQuit"
        Me.btQuit.Size = New System.Drawing.Size(20, 20)
        Me.btQuit.TabIndex = 1
        Me.btQuit.UseVisualStyleBackColor = True
        '
        'btSite
        '
        Me.btSite.BackgroundImage = CType(resources.GetObject("btSite.BackgroundImage"), System.Drawing.Image)
        Me.btSite.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btSite.FlatAppearance.BorderSize = 0
        Me.btSite.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btSite.Location = New System.Drawing.Point(0, 0)
        Me.btSite.Margin = New System.Windows.Forms.Padding(0)
        Me.btSite.Name = "btSite"
        Me.btSite.Size = New System.Drawing.Size(20, 20)
        Me.btSite.TabIndex = 2
        Me.btSite.UseVisualStyleBackColor = True
        '
        'btForum
        '
        Me.btForum.BackgroundImage = CType(resources.GetObject("btForum.BackgroundImage"), System.Drawing.Image)
        Me.btForum.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btForum.FlatAppearance.BorderSize = 0
        Me.btForum.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btForum.Location = New System.Drawing.Point(22, 0)
        Me.btForum.Margin = New System.Windows.Forms.Padding(0)
        Me.btForum.Name = "btForum"
        Me.btForum.Size = New System.Drawing.Size(20, 20)
        Me.btForum.TabIndex = 3
        Me.btForum.UseVisualStyleBackColor = True
        '
        'btReload
        '
        Me.btReload.BackgroundImage = CType(resources.GetObject("btReload.BackgroundImage"), System.Drawing.Image)
        Me.btReload.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btReload.FlatAppearance.BorderSize = 0
        Me.btReload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btReload.Location = New System.Drawing.Point(43, 0)
        Me.btReload.Margin = New System.Windows.Forms.Padding(0)
        Me.btReload.Name = "btReload"
        Me.btReload.Size = New System.Drawing.Size(20, 20)
        Me.btReload.TabIndex = 4
        Me.btReload.UseVisualStyleBackColor = True
        '
        'btParam
        '
        Me.btParam.BackgroundImage = CType(resources.GetObject("btParam.BackgroundImage"), System.Drawing.Image)
        Me.btParam.DialogResult = System.Windows.Forms.DialogResult.No
        Me.btParam.FlatAppearance.BorderSize = 0
        Me.btParam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btParam.Location = New System.Drawing.Point(64, 0)
        Me.btParam.Margin = New System.Windows.Forms.Padding(0)
        Me.btParam.Name = "btParam"
        Me.btParam.Size = New System.Drawing.Size(20, 20)
        Me.btParam.TabIndex = 5
        Me.btParam.UseVisualStyleBackColor = True
        '
        'bt_new_compte
        '
        Me.bt_new_compte.BackColor = System.Drawing.Color.Transparent
        Me.bt_new_compte.FlatAppearance.BorderSize = 0
        Me.bt_new_compte.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Yellow
        Me.bt_new_compte.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lime
        Me.bt_new_compte.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_new_compte.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.bt_new_compte.Location = New System.Drawing.Point(182, 18)
        Me.bt_new_compte.Name = "bt_new_compte"
        Me.bt_new_compte.Size = New System.Drawing.Size(368, 24)
        Me.bt_new_compte.TabIndex = 6
        Me.bt_new_compte.Text = "Création d'un nouveau compte"
        Me.bt_new_compte.UseVisualStyleBackColor = False
        Me.bt_new_compte.Visible = False
        '
        'Timer
        '
        Me.Timer.Interval = 300000
        '
        'gb_barre
        '
        Me.gb_barre.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.gb_barre.BackColor = System.Drawing.Color.Transparent
        Me.gb_barre.Controls.Add(Me.rb_2)
        Me.gb_barre.Controls.Add(Me.rb_1)
        Me.gb_barre.Controls.Add(Me.bt_Go)
        Me.gb_barre.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.gb_barre.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gb_barre.ForeColor = System.Drawing.Color.Black
        Me.gb_barre.Location = New System.Drawing.Point(148, 6)
        Me.gb_barre.Margin = New System.Windows.Forms.Padding(0)
        Me.gb_barre.Name = "gb_barre"
        Me.gb_barre.Size = New System.Drawing.Size(454, 48)
        Me.gb_barre.TabIndex = 7
        Me.gb_barre.TabStop = False
        Me.gb_barre.Text = "Sélection de la barre à lancer"
        '
        'rb_2
        '
        Me.rb_2.AutoSize = True
        Me.rb_2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rb_2.Location = New System.Drawing.Point(215, 24)
        Me.rb_2.Name = "rb_2"
        Me.rb_2.Size = New System.Drawing.Size(14, 13)
        Me.rb_2.TabIndex = 2
        Me.rb_2.UseVisualStyleBackColor = True
        '
        'rb_1
        '
        Me.rb_1.AutoSize = True
        Me.rb_1.Checked = True
        Me.rb_1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.rb_1.Location = New System.Drawing.Point(40, 24)
        Me.rb_1.Name = "rb_1"
        Me.rb_1.Size = New System.Drawing.Size(14, 13)
        Me.rb_1.TabIndex = 1
        Me.rb_1.TabStop = True
        Me.rb_1.UseVisualStyleBackColor = True
        '
        'bt_Go
        '
        Me.bt_Go.FlatAppearance.BorderSize = 0
        Me.bt_Go.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Yellow
        Me.bt_Go.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.bt_Go.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_Go.Location = New System.Drawing.Point(400, 16)
        Me.bt_Go.Margin = New System.Windows.Forms.Padding(0)
        Me.bt_Go.Name = "bt_Go"
        Me.bt_Go.Size = New System.Drawing.Size(44, 24)
        Me.bt_Go.TabIndex = 0
        Me.bt_Go.Text = "Go"
        Me.bt_Go.UseVisualStyleBackColor = True
        '
        'bt_upd_2
        '
        Me.bt_upd_2.BackColor = System.Drawing.Color.Transparent
        Me.bt_upd_2.FlatAppearance.BorderSize = 0
        Me.bt_upd_2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Yellow
        Me.bt_upd_2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lime
        Me.bt_upd_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_upd_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.bt_upd_2.Location = New System.Drawing.Point(182, 32)
        Me.bt_upd_2.Name = "bt_upd_2"
        Me.bt_upd_2.Size = New System.Drawing.Size(368, 22)
        Me.bt_upd_2.TabIndex = 10
        Me.bt_upd_2.Text = "Modifier 2"
        Me.bt_upd_2.UseVisualStyleBackColor = False
        '
        'bt_add_2
        '
        Me.bt_add_2.BackColor = System.Drawing.Color.Transparent
        Me.bt_add_2.FlatAppearance.BorderSize = 0
        Me.bt_add_2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Yellow
        Me.bt_add_2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lime
        Me.bt_add_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_add_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.bt_add_2.Location = New System.Drawing.Point(182, 32)
        Me.bt_add_2.Name = "bt_add_2"
        Me.bt_add_2.Size = New System.Drawing.Size(368, 22)
        Me.bt_add_2.TabIndex = 8
        Me.bt_add_2.Text = "Création d'un deuxième compte"
        Me.bt_add_2.UseVisualStyleBackColor = False
        '
        'bt_upd_1
        '
        Me.bt_upd_1.BackColor = System.Drawing.Color.Transparent
        Me.bt_upd_1.FlatAppearance.BorderSize = 0
        Me.bt_upd_1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Yellow
        Me.bt_upd_1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Lime
        Me.bt_upd_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_upd_1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.bt_upd_1.Location = New System.Drawing.Point(182, 5)
        Me.bt_upd_1.Name = "bt_upd_1"
        Me.bt_upd_1.Size = New System.Drawing.Size(368, 22)
        Me.bt_upd_1.TabIndex = 9
        Me.bt_upd_1.Text = "Modifier 1"
        Me.bt_upd_1.UseVisualStyleBackColor = False
        '
        'gb_new_compte
        '
        Me.gb_new_compte.BackColor = System.Drawing.Color.Transparent
        Me.gb_new_compte.Controls.Add(Me.Label3)
        Me.gb_new_compte.Controls.Add(Me.Label2)
        Me.gb_new_compte.Controls.Add(Me.Label1)
        Me.gb_new_compte.Controls.Add(Me.txt_password)
        Me.gb_new_compte.Controls.Add(Me.txt_id_user)
        Me.gb_new_compte.Controls.Add(Me.txt_email)
        Me.gb_new_compte.Controls.Add(Me.bt_annuler)
        Me.gb_new_compte.Controls.Add(Me.bt_valider)
        Me.gb_new_compte.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.gb_new_compte.Location = New System.Drawing.Point(135, 3)
        Me.gb_new_compte.Name = "gb_new_compte"
        Me.gb_new_compte.Size = New System.Drawing.Size(462, 56)
        Me.gb_new_compte.TabIndex = 11
        Me.gb_new_compte.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(176, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Mot de Passe"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(8, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "ID Membre"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(6, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Email"
        '
        'txt_password
        '
        Me.txt_password.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.txt_password.Location = New System.Drawing.Point(253, 32)
        Me.txt_password.Name = "txt_password"
        Me.txt_password.Size = New System.Drawing.Size(117, 21)
        Me.txt_password.TabIndex = 4
        '
        'txt_id_user
        '
        Me.txt_id_user.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.txt_id_user.Location = New System.Drawing.Point(81, 33)
        Me.txt_id_user.Name = "txt_id_user"
        Me.txt_id_user.Size = New System.Drawing.Size(69, 21)
        Me.txt_id_user.TabIndex = 3
        '
        'txt_email
        '
        Me.txt_email.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.txt_email.Location = New System.Drawing.Point(81, 10)
        Me.txt_email.Name = "txt_email"
        Me.txt_email.Size = New System.Drawing.Size(289, 21)
        Me.txt_email.TabIndex = 2
        '
        'bt_annuler
        '
        Me.bt_annuler.BackColor = System.Drawing.Color.Red
        Me.bt_annuler.FlatAppearance.BorderSize = 0
        Me.bt_annuler.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.bt_annuler.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Fuchsia
        Me.bt_annuler.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_annuler.Location = New System.Drawing.Point(376, 33)
        Me.bt_annuler.Name = "bt_annuler"
        Me.bt_annuler.Size = New System.Drawing.Size(80, 21)
        Me.bt_annuler.TabIndex = 1
        Me.bt_annuler.Text = "Annuler"
        Me.bt_annuler.UseVisualStyleBackColor = False
        '
        'bt_valider
        '
        Me.bt_valider.BackColor = System.Drawing.Color.Lime
        Me.bt_valider.FlatAppearance.BorderSize = 0
        Me.bt_valider.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.bt_valider.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Cyan
        Me.bt_valider.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_valider.Location = New System.Drawing.Point(376, 10)
        Me.bt_valider.Name = "bt_valider"
        Me.bt_valider.Size = New System.Drawing.Size(80, 21)
        Me.bt_valider.TabIndex = 0
        Me.bt_valider.Text = "Valider"
        Me.bt_valider.UseVisualStyleBackColor = False
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Location = New System.Drawing.Point(132, 0)
        Me.WebBrowser1.Margin = New System.Windows.Forms.Padding(0)
        Me.WebBrowser1.MaximumSize = New System.Drawing.Size(468, 60)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(468, 60)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScrollBarsEnabled = False
        Me.WebBrowser1.Size = New System.Drawing.Size(468, 60)
        Me.WebBrowser1.TabIndex = 12
        Me.WebBrowser1.Visible = False
        '
        'lbl_id
        '
        Me.lbl_id.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_id.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lbl_id.Image = CType(resources.GetObject("lbl_id.Image"), System.Drawing.Image)
        Me.lbl_id.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_id.Location = New System.Drawing.Point(-2, 24)
        Me.lbl_id.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl_id.Name = "lbl_id"
        Me.lbl_id.Size = New System.Drawing.Size(60, 16)
        Me.lbl_id.TabIndex = 13
        Me.lbl_id.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer_Vnc
        '
        Me.Timer_Vnc.Interval = 30000
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.No
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(105, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "5.2"
        '
        'SolbeDex
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(600, 60)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbl_id)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.bt_upd_2)
        Me.Controls.Add(Me.bt_add_2)
        Me.Controls.Add(Me.bt_upd_1)
        Me.Controls.Add(Me.gb_new_compte)
        Me.Controls.Add(Me.bt_new_compte)
        Me.Controls.Add(Me.gb_barre)
        Me.Controls.Add(Me.btParam)
        Me.Controls.Add(Me.btReload)
        Me.Controls.Add(Me.btForum)
        Me.Controls.Add(Me.btSite)
        Me.Controls.Add(Me.btQuit)
        Me.Controls.Add(Me.picSolbeDex)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(600, 60)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(600, 60)
        Me.Name = "SolbeDex"
        Me.ShowInTaskbar = False
        Me.Text = "SolbeDex"
        Me.TopMost = True
        CType(Me.picSolbeDex, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gb_barre.ResumeLayout(False)
        Me.gb_barre.PerformLayout()
        Me.gb_new_compte.ResumeLayout(False)
        Me.gb_new_compte.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picSolbeDex As System.Windows.Forms.PictureBox
    Friend WithEvents btQuit As System.Windows.Forms.Button
    Friend WithEvents btSite As System.Windows.Forms.Button
    Friend WithEvents btForum As System.Windows.Forms.Button
    Friend WithEvents btReload As System.Windows.Forms.Button
    Friend WithEvents btParam As System.Windows.Forms.Button
    Friend WithEvents bt_new_compte As System.Windows.Forms.Button
    Friend WithEvents Timer As System.Windows.Forms.Timer
    Friend WithEvents bt_Go As System.Windows.Forms.Button
    Friend WithEvents rb_2 As System.Windows.Forms.RadioButton
    Friend WithEvents rb_1 As System.Windows.Forms.RadioButton
    Friend WithEvents bt_add_2 As System.Windows.Forms.Button
    Friend WithEvents bt_upd_1 As System.Windows.Forms.Button
    Friend WithEvents bt_upd_2 As System.Windows.Forms.Button
    Friend WithEvents gb_new_compte As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txt_password As System.Windows.Forms.TextBox
    Friend WithEvents txt_id_user As System.Windows.Forms.TextBox
    Friend WithEvents txt_email As System.Windows.Forms.TextBox
    Friend WithEvents bt_annuler As System.Windows.Forms.Button
    Friend WithEvents bt_valider As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents lbl_id As System.Windows.Forms.Label
    Friend WithEvents gb_barre As System.Windows.Forms.GroupBox
    Friend WithEvents Timer_Vnc As System.Windows.Forms.Timer
    Friend WithEvents Label4 As System.Windows.Forms.Label

End Class
