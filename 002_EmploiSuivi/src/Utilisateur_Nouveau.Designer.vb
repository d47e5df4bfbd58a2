<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Utilisateur_Nouveau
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

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.mdp1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.mdp2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.nom_utilisateur_saisie = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.prenom_utilisateur_saisie = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.adresse_utilisateur_saisie = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.complement_adresse_utilisateur_saisie = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.code_postal_utilisateur_saisie = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ville_utilisateur_saisie = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.numero_utilisateur_saisie = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.mail_utilisateur_saisie = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.telephone_utilisateur_saisie = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.relance_utilisateur_saisie = New System.Windows.Forms.ListBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.nbr_relances_utilisateur_saisie = New System.Windows.Forms.ListBox()

        Me.bt_valider = New System.Windows.Forms.Button()
        Me.bt_vider = New System.Windows.Forms.Button()
        Me.bt_fermer = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AideToolStripMenuItem, Me.FermerToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(560, 24)
        Me.MenuStrip1.TabIndex = 50
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AideToolStripMenuItem
        '
        Me.AideToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.AideToolStripMenuItem.Name = "AideToolStripMenuItem"
        Me.AideToolStripMenuItem.Size = New System.Drawing.Size(43, 20)
        Me.AideToolStripMenuItem.Text = "Aide"
        Me.AideToolStripMenuItem.ToolTipText = "Afficher l'AIDE."
        '
        'FermerToolStripMenuItem
        '
        Me.FermerToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.FermerToolStripMenuItem.Name = "FermerToolStripMenuItem"
        Me.FermerToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.FermerToolStripMenuItem.Text = "Fermer"
        Me.FermerToolStripMenuItem.ToolTipText = "Quitter sans Créer de Compte."
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Yellow
        Me.Label15.Location = New System.Drawing.Point(30, 38)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(250, 16)
        Me.Label15.TabIndex = 51
        Me.Label15.Text = "CRÉATION de votre COMPTE"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(30, 73)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 13)
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "Code Utilisateur :"
        '
        'mdp1
        '
        Me.mdp1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.mdp1.MaxLength = 8
        Me.mdp1.Location = New System.Drawing.Point(240, 70)
        Me.mdp1.Name = "mdp1"
        Me.mdp1.Size = New System.Drawing.Size(280, 20)
        Me.mdp1.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Location = New System.Drawing.Point(30, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 13)
        Me.Label2.TabIndex = 102
        Me.Label2.Text = "Confirmez le Code :"
        '
        'mdp2
        '
        Me.mdp2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.mdp2.MaxLength = 8
        Me.mdp2.Location = New System.Drawing.Point(240, 100)
        Me.mdp2.Name = "mdp2"
        Me.mdp2.Size = New System.Drawing.Size(280, 20)
        Me.mdp2.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label3.Location = New System.Drawing.Point(30, 133)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 13)
        Me.Label3.TabIndex = 103
        Me.Label3.Text = "Nom :"
        '
        'nom_utilisateur_saisie
        '
        Me.nom_utilisateur_saisie.Location = New System.Drawing.Point(240, 130)
        Me.nom_utilisateur_saisie.Name = "nom_utilisateur_saisie"
        Me.nom_utilisateur_saisie.Size = New System.Drawing.Size(280, 20)
        Me.nom_utilisateur_saisie.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label4.Location = New System.Drawing.Point(30, 163)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(110, 13)
        Me.Label4.TabIndex = 104
        Me.Label4.Text = "Prénom :"
        '
        'prenom_utilisateur_saisie
        '
        Me.prenom_utilisateur_saisie.Location = New System.Drawing.Point(240, 160)
        Me.prenom_utilisateur_saisie.Name = "prenom_utilisateur_saisie"
        Me.prenom_utilisateur_saisie.Size = New System.Drawing.Size(280, 20)
        Me.prenom_utilisateur_saisie.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label5.Location = New System.Drawing.Point(30, 193)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(110, 13)
        Me.Label5.TabIndex = 105
        Me.Label5.Text = "Adresse :"
        '
        'adresse_utilisateur_saisie
        '
        Me.adresse_utilisateur_saisie.Location = New System.Drawing.Point(240, 190)
        Me.adresse_utilisateur_saisie.Name = "adresse_utilisateur_saisie"
        Me.adresse_utilisateur_saisie.Size = New System.Drawing.Size(280, 20)
        Me.adresse_utilisateur_saisie.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label6.Location = New System.Drawing.Point(30, 223)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 13)
        Me.Label6.TabIndex = 106
        Me.Label6.Text = "Complément d'Adresse :"
        '
        'complement_adresse_utilisateur_saisie
        '
        Me.complement_adresse_utilisateur_saisie.Location = New System.Drawing.Point(240, 220)
        Me.complement_adresse_utilisateur_saisie.Name = "complement_adresse_utilisateur_saisie"
        Me.complement_adresse_utilisateur_saisie.Size = New System.Drawing.Size(280, 20)
        Me.complement_adresse_utilisateur_saisie.TabIndex = 6
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label7.Location = New System.Drawing.Point(30, 253)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(110, 13)
        Me.Label7.TabIndex = 107
        Me.Label7.Text = "Code Postal :"
        '
        'code_postal_utilisateur_saisie
        '
        Me.code_postal_utilisateur_saisie.MaxLength = 5
        Me.code_postal_utilisateur_saisie.Location = New System.Drawing.Point(240, 250)
        Me.code_postal_utilisateur_saisie.Name = "code_postal_utilisateur_saisie"
        Me.code_postal_utilisateur_saisie.Size = New System.Drawing.Size(280, 20)
        Me.code_postal_utilisateur_saisie.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label8.Location = New System.Drawing.Point(30, 283)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(110, 13)
        Me.Label8.TabIndex = 108
        Me.Label8.Text = "Ville :"
        '
        'ville_utilisateur_saisie
        '
        Me.ville_utilisateur_saisie.Location = New System.Drawing.Point(240, 280)
        Me.ville_utilisateur_saisie.Name = "ville_utilisateur_saisie"
        Me.ville_utilisateur_saisie.Size = New System.Drawing.Size(280, 20)
        Me.ville_utilisateur_saisie.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label9.Location = New System.Drawing.Point(30, 313)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 13)
        Me.Label9.TabIndex = 109
        Me.Label9.Text = "N° Référent(e) Pôle Emploi :"
        '
        'numero_utilisateur_saisie
        '
        Me.numero_utilisateur_saisie.MaxLength = 8
        Me.numero_utilisateur_saisie.Location = New System.Drawing.Point(240, 310)
        Me.numero_utilisateur_saisie.Name = "numero_utilisateur_saisie"
        Me.numero_utilisateur_saisie.Size = New System.Drawing.Size(280, 20)
        Me.numero_utilisateur_saisie.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label10.Location = New System.Drawing.Point(30, 343)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 13)
        Me.Label10.TabIndex = 110
        Me.Label10.Text = "Mail :"
        '
        'mail_utilisateur_saisie
        '
        Me.mail_utilisateur_saisie.Location = New System.Drawing.Point(240, 340)
        Me.mail_utilisateur_saisie.Name = "mail_utilisateur_saisie"
        Me.mail_utilisateur_saisie.Size = New System.Drawing.Size(280, 20)
        Me.mail_utilisateur_saisie.TabIndex = 10
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label11.Location = New System.Drawing.Point(30, 373)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(110, 13)
        Me.Label11.TabIndex = 111
        Me.Label11.Text = "Téléphone :"
        '
        'telephone_utilisateur_saisie
        '
        Me.telephone_utilisateur_saisie.Location = New System.Drawing.Point(240, 370)
        Me.telephone_utilisateur_saisie.Name = "telephone_utilisateur_saisie"
        Me.telephone_utilisateur_saisie.Size = New System.Drawing.Size(280, 20)
        Me.telephone_utilisateur_saisie.TabIndex = 11
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label13.Location = New System.Drawing.Point(30, 403)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 13)
        Me.Label13.TabIndex = 112
        Me.Label13.Text = "Durée entre Relances (jours) :"
        '
        'relance_utilisateur_saisie
        '
        Me.relance_utilisateur_saisie.Location = New System.Drawing.Point(240, 400)
        Me.relance_utilisateur_saisie.Name = "relance_utilisateur_saisie"
        Me.relance_utilisateur_saisie.Size = New System.Drawing.Size(80, 56)
        Me.relance_utilisateur_saisie.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label14.Location = New System.Drawing.Point(30, 469)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(110, 13)
        Me.Label14.TabIndex = 113
        Me.Label14.Text = "Nombre de Relances :"
        '
        'nbr_relances_utilisateur_saisie
        '
        Me.nbr_relances_utilisateur_saisie.Items.AddRange(New Object() {"1", "2"})
        Me.nbr_relances_utilisateur_saisie.Location = New System.Drawing.Point(240, 466)
        Me.nbr_relances_utilisateur_saisie.Name = "nbr_relances_utilisateur_saisie"
        Me.nbr_relances_utilisateur_saisie.Size = New System.Drawing.Size(80, 30)
        Me.nbr_relances_utilisateur_saisie.TabIndex = 13
        '
        'bt_valider
        '
        Me.bt_valider.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_valider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_valider.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_valider.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_valider.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_valider.Location = New System.Drawing.Point(195, 520)
        Me.bt_valider.Name = "bt_valider"
        Me.bt_valider.Size = New System.Drawing.Size(105, 39)
        Me.bt_valider.TabIndex = 20
        Me.bt_valider.Text = "Créer le Compte"
        Me.bt_valider.UseVisualStyleBackColor = False
        '
        'bt_vider
        '
        Me.bt_vider.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_vider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_vider.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_vider.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_vider.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_vider.Location = New System.Drawing.Point(305, 520)
        Me.bt_vider.Name = "bt_vider"
        Me.bt_vider.Size = New System.Drawing.Size(105, 39)
        Me.bt_vider.TabIndex = 21
        Me.bt_vider.Text = "Vider"
        Me.bt_vider.UseVisualStyleBackColor = False
        '
        'bt_fermer
        '
        Me.bt_fermer.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_fermer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_fermer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_fermer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_fermer.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_fermer.Location = New System.Drawing.Point(415, 520)
        Me.bt_fermer.Name = "bt_fermer"
        Me.bt_fermer.Size = New System.Drawing.Size(105, 39)
        Me.bt_fermer.TabIndex = 22
        Me.bt_fermer.Text = "Fermer"
        Me.bt_fermer.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(30, 570)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(298, 14)
        Me.Label12.TabIndex = 52
        Me.Label12.Text = "© Copyright - EMPLOI Suivi"
        '
        'Utilisateur_Nouveau
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(560, 595)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.mdp1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.mdp2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.nom_utilisateur_saisie)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.prenom_utilisateur_saisie)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.adresse_utilisateur_saisie)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.complement_adresse_utilisateur_saisie)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.code_postal_utilisateur_saisie)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ville_utilisateur_saisie)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.numero_utilisateur_saisie)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.mail_utilisateur_saisie)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.telephone_utilisateur_saisie)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.relance_utilisateur_saisie)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.nbr_relances_utilisateur_saisie)

        Me.Controls.Add(Me.bt_valider)
        Me.Controls.Add(Me.bt_vider)
        Me.Controls.Add(Me.bt_fermer)
        Me.Controls.Add(Me.Label12)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Utilisateur_Nouveau"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nouvel Utilisateur - EMPLOI Suivi"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FermerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents mdp1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents mdp2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents nom_utilisateur_saisie As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents prenom_utilisateur_saisie As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents adresse_utilisateur_saisie As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents complement_adresse_utilisateur_saisie As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents code_postal_utilisateur_saisie As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ville_utilisateur_saisie As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents numero_utilisateur_saisie As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents mail_utilisateur_saisie As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents telephone_utilisateur_saisie As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents relance_utilisateur_saisie As System.Windows.Forms.ListBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents nbr_relances_utilisateur_saisie As System.Windows.Forms.ListBox
    Friend WithEvents bt_valider As System.Windows.Forms.Button
    Friend WithEvents bt_vider As System.Windows.Forms.Button
    Friend WithEvents bt_fermer As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label

End Class
