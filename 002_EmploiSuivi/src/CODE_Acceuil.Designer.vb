<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CODE_Acceuil
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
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

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CODE_Acceuil))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.bt_code_ok = New System.Windows.Forms.Button()
        Me.bt_code_annuler = New System.Windows.Forms.Button()
        Me.bt_code_nouvel_utilisateur = New System.Windows.Forms.Button()
        Me.code_utilisateur = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LigneHorizontale1 = New Emploi_Suivi.LigneHorizontale()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button_Don = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(85, 332)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(202, 13)
        Me.TextBox1.TabIndex = 0
        Me.TextBox1.Text = "Entrez votre CODE UTILISATEUR :"
        '
        'bt_code_ok
        '
        Me.bt_code_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_code_ok.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_code_ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_code_ok.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_code_ok.Location = New System.Drawing.Point(119, 394)
        Me.bt_code_ok.Name = "bt_code_ok"
        Me.bt_code_ok.Size = New System.Drawing.Size(75, 23)
        Me.bt_code_ok.TabIndex = 2
        Me.bt_code_ok.Text = "OK"
        Me.bt_code_ok.UseVisualStyleBackColor = True
        '
        'bt_code_annuler
        '
        Me.bt_code_annuler.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_code_annuler.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_code_annuler.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_code_annuler.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_code_annuler.Location = New System.Drawing.Point(240, 394)
        Me.bt_code_annuler.Name = "bt_code_annuler"
        Me.bt_code_annuler.Size = New System.Drawing.Size(75, 23)
        Me.bt_code_annuler.TabIndex = 3
        Me.bt_code_annuler.Text = "Fermer"
        Me.bt_code_annuler.UseVisualStyleBackColor = True
        '
        'bt_code_nouvel_utilisateur
        '
        Me.bt_code_nouvel_utilisateur.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_code_nouvel_utilisateur.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_code_nouvel_utilisateur.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_code_nouvel_utilisateur.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_code_nouvel_utilisateur.Location = New System.Drawing.Point(119, 285)
        Me.bt_code_nouvel_utilisateur.Name = "bt_code_nouvel_utilisateur"
        Me.bt_code_nouvel_utilisateur.Size = New System.Drawing.Size(156, 23)
        Me.bt_code_nouvel_utilisateur.TabIndex = 5
        Me.bt_code_nouvel_utilisateur.Text = "Nouvel Utilisateur"
        Me.bt_code_nouvel_utilisateur.UseVisualStyleBackColor = True
        '
        'code_utilisateur
        '
        Me.code_utilisateur.Location = New System.Drawing.Point(293, 327)
        Me.code_utilisateur.Name = "code_utilisateur"
        Me.code_utilisateur.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.code_utilisateur.Size = New System.Drawing.Size(70, 20)
        Me.code_utilisateur.TabIndex = 0
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(281, 293)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(15, 15)
        Me.Label34.TabIndex = 50
        Me.Label34.Text = "?"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(369, 332)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 15)
        Me.Label1.TabIndex = 51
        Me.Label1.Text = "?"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AideToolStripMenuItem, Me.FermerToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(436, 24)
        Me.MenuStrip1.TabIndex = 52
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AideToolStripMenuItem
        '
        Me.AideToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AideToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AideToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.AideToolStripMenuItem.Image = CType(resources.GetObject("AideToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AideToolStripMenuItem.Name = "AideToolStripMenuItem"
        Me.AideToolStripMenuItem.Size = New System.Drawing.Size(28, 20)
        Me.AideToolStripMenuItem.Text = "Aide"
        Me.AideToolStripMenuItem.ToolTipText = "Afficher l'AIDE."
        '
        'FermerToolStripMenuItem
        '
        Me.FermerToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FermerToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.FermerToolStripMenuItem.Name = "FermerToolStripMenuItem"
        Me.FermerToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.FermerToolStripMenuItem.Text = "Fermer"
        Me.FermerToolStripMenuItem.ToolTipText = "Quitter EMPLOI Suivi."
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.DarkRed
        Me.TextBox4.Location = New System.Drawing.Point(55, 350)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.TextBox4.Size = New System.Drawing.Size(286, 13)
        Me.TextBox4.TabIndex = 53
        Me.TextBox4.Text = "8 carctères OBLIGATOIRES"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox3.Location = New System.Drawing.Point(94, 253)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(220, 13)
        Me.TextBox3.TabIndex = 54
        Me.TextBox3.Text = "Pour Voir et Découvrir EMPLOI Suivi :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(320, 251)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 15)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "?"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Green
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.DisabledLinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(310, 434)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(114, 14)
        Me.LinkLabel1.TabIndex = 148
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Le Site EMPLOI Suivi"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(12, 434)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(298, 14)
        Me.Label3.TabIndex = 147
        Me.Label3.Text = "© Copyright - 2017/2018 - EMPLOI Suivi -Jean EXEMPLE® -"
        '
        'LigneHorizontale1
        '
        Me.LigneHorizontale1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.LigneHorizontale1.Location = New System.Drawing.Point(0, 428)
        Me.LigneHorizontale1.Name = "LigneHorizontale1"
        Me.LigneHorizontale1.Size = New System.Drawing.Size(438, 2)
        Me.LigneHorizontale1.TabIndex = 149
        '
        'Timer1
        '
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(116, 366)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(219, 18)
        Me.Label7.TabIndex = 150
        Me.Label7.Text = "! Veuillez Saisir la Zone en Rouge !"
        Me.Label7.Visible = False
        '
        'Button_Don
        '
        Me.Button_Don.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button_Don.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Don.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Don.Image = My.Resources.Resources.Don_Paypal_Petit
        Me.Button_Don.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Button_Don.Location = New System.Drawing.Point(27, 202)
        Me.Button_Don.Name = "Button_Don"
        Me.Button_Don.Size = New System.Drawing.Size(102, 34)
        Me.Button_Don.TabIndex = 151
        Me.Button_Don.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 32)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(412, 215)
        Me.PictureBox1.TabIndex = 6
        Me.PictureBox1.TabStop = False
        '
        'CODE_Acceuil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(436, 448)
        Me.Controls.Add(Me.Button_Don)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.LigneHorizontale1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.code_utilisateur)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.bt_code_nouvel_utilisateur)
        Me.Controls.Add(Me.bt_code_annuler)
        Me.Controls.Add(Me.bt_code_ok)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(452, 487)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(452, 487)
        Me.Name = "CODE_Acceuil"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Saisie CODE - EMPLOI Suivi"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents bt_code_ok As System.Windows.Forms.Button
    Friend WithEvents bt_code_annuler As System.Windows.Forms.Button
    Friend WithEvents bt_code_nouvel_utilisateur As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents code_utilisateur As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FermerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LigneHorizontale1 As Emploi_Suivi.LigneHorizontale
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button_Don As System.Windows.Forms.Button
End Class
