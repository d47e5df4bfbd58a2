<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OFFRES_Supprimer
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OFFRES_Supprimer))
        Me.bt_supprimer_offres_fermer = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.numero_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Origine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.libelle_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nom_societe_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.contact_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.type_contact_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.date_1_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rep1_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.date2_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.reponse2_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.date3_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.reponse3_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.date_buttoir_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AideSpécifiqueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'bt_supprimer_offres_fermer
        '
        Me.bt_supprimer_offres_fermer.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_supprimer_offres_fermer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_supprimer_offres_fermer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_supprimer_offres_fermer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_supprimer_offres_fermer.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_supprimer_offres_fermer.Location = New System.Drawing.Point(1355, 341)
        Me.bt_supprimer_offres_fermer.Name = "bt_supprimer_offres_fermer"
        Me.bt_supprimer_offres_fermer.Size = New System.Drawing.Size(105, 39)
        Me.bt_supprimer_offres_fermer.TabIndex = 4
        Me.bt_supprimer_offres_fermer.Text = "Fermer"
        Me.bt_supprimer_offres_fermer.UseVisualStyleBackColor = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.numero_offre, Me.Origine, Me.libelle_offre, Me.nom_societe_offre, Me.contact_offre, Me.type_contact_offre, Me.date_1_offre, Me.rep1_offre, Me.date2_offre, Me.reponse2_offre, Me.date3_offre, Me.reponse3_offre, Me.date_buttoir_offre})
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.Location = New System.Drawing.Point(10, 35)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.DataGridView1.Size = New System.Drawing.Size(1450, 300)
        Me.DataGridView1.TabIndex = 3
        '
        'numero_offre
        '
        Me.numero_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.numero_offre.HeaderText = "N° Offre"
        Me.numero_offre.MinimumWidth = 80
        Me.numero_offre.Name = "numero_offre"
        Me.numero_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.numero_offre.Width = 80
        '
        'Origine
        '
        Me.Origine.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Origine.HeaderText = "Origine"
        Me.Origine.Name = "Origine"
        Me.Origine.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Origine.Width = 65
        '
        'libelle_offre
        '
        Me.libelle_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.libelle_offre.HeaderText = "Libellé de l'Offre"
        Me.libelle_offre.MinimumWidth = 160
        Me.libelle_offre.Name = "libelle_offre"
        Me.libelle_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.libelle_offre.Width = 160
        '
        'nom_societe_offre
        '
        Me.nom_societe_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.nom_societe_offre.HeaderText = "Nom de la Société"
        Me.nom_societe_offre.MinimumWidth = 160
        Me.nom_societe_offre.Name = "nom_societe_offre"
        Me.nom_societe_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.nom_societe_offre.Width = 160
        '
        'contact_offre
        '
        Me.contact_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.contact_offre.HeaderText = "NOM du Contact"
        Me.contact_offre.MinimumWidth = 140
        Me.contact_offre.Name = "contact_offre"
        Me.contact_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.contact_offre.Width = 140
        '
        'type_contact_offre
        '
        Me.type_contact_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.type_contact_offre.HeaderText = "Mail - Site"
        Me.type_contact_offre.MinimumWidth = 140
        Me.type_contact_offre.Name = "type_contact_offre"
        Me.type_contact_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.type_contact_offre.Width = 140
        '
        'date_1_offre
        '
        Me.date_1_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.date_1_offre.HeaderText = "Date Offre"
        Me.date_1_offre.MinimumWidth = 85
        Me.date_1_offre.Name = "date_1_offre"
        Me.date_1_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.date_1_offre.Width = 85
        '
        'rep1_offre
        '
        Me.rep1_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.rep1_offre.HeaderText = "Réponse"
        Me.rep1_offre.MinimumWidth = 85
        Me.rep1_offre.Name = "rep1_offre"
        Me.rep1_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.rep1_offre.Width = 85
        '
        'date2_offre
        '
        Me.date2_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.date2_offre.HeaderText = "Relance 1"
        Me.date2_offre.MinimumWidth = 85
        Me.date2_offre.Name = "date2_offre"
        Me.date2_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.date2_offre.Width = 85
        '
        'reponse2_offre
        '
        Me.reponse2_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.reponse2_offre.HeaderText = "Réponse 1"
        Me.reponse2_offre.MinimumWidth = 95
        Me.reponse2_offre.Name = "reponse2_offre"
        Me.reponse2_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.reponse2_offre.Width = 95
        '
        'date3_offre
        '
        Me.date3_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.date3_offre.HeaderText = "Relance 2"
        Me.date3_offre.MinimumWidth = 85
        Me.date3_offre.Name = "date3_offre"
        Me.date3_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.date3_offre.Width = 85
        '
        'reponse3_offre
        '
        Me.reponse3_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.reponse3_offre.HeaderText = "Réponse 2"
        Me.reponse3_offre.MinimumWidth = 95
        Me.reponse3_offre.Name = "reponse3_offre"
        Me.reponse3_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.reponse3_offre.Width = 95
        '
        'date_buttoir_offre
        '
        Me.date_buttoir_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.date_buttoir_offre.HeaderText = "Date Butoir"
        Me.date_buttoir_offre.MinimumWidth = 120
        Me.date_buttoir_offre.Name = "date_buttoir_offre"
        Me.date_buttoir_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.date_buttoir_offre.Width = 120
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(12, 366)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(325, 15)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Cliquez un fois sur la ligne Désirée de votre choix"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AideSpécifiqueToolStripMenuItem, Me.FermerToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(1478, 24)
        Me.MenuStrip1.TabIndex = 7
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AideSpécifiqueToolStripMenuItem
        '
        Me.AideSpécifiqueToolStripMenuItem.BackColor = System.Drawing.Color.DodgerBlue
        Me.AideSpécifiqueToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AideSpécifiqueToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AideSpécifiqueToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.AideSpécifiqueToolStripMenuItem.Image = CType(resources.GetObject("AideSpécifiqueToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AideSpécifiqueToolStripMenuItem.Name = "AideSpécifiqueToolStripMenuItem"
        Me.AideSpécifiqueToolStripMenuItem.Size = New System.Drawing.Size(28, 20)
        Me.AideSpécifiqueToolStripMenuItem.Text = "Aide Spécifique"
        Me.AideSpécifiqueToolStripMenuItem.ToolTipText = "Afficher l'AIDE."
        '
        'FermerToolStripMenuItem
        '
        Me.FermerToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FermerToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.FermerToolStripMenuItem.Name = "FermerToolStripMenuItem"
        Me.FermerToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.FermerToolStripMenuItem.Text = "Fermer"
        Me.FermerToolStripMenuItem.ToolTipText = "Quitter Supprimer des Offres."
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Green
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.DisabledLinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(774, 380)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(114, 14)
        Me.LinkLabel1.TabIndex = 119
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Le Site EMPLOI Suivi"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(480, 380)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(298, 14)
        Me.Label12.TabIndex = 118
        Me.Label12.Text = "© Copyright - 2017/2018 - EMPLOI Suivi -Jean MARTIN® -"
        '
        'Timer1
        '
        '
        'Supprimer_Offres
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(1478, 394)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bt_supprimer_offres_fermer)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Supprimer_Offres"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Supprimer des Offres - EMPLOI Suivi"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bt_supprimer_offres_fermer As Button
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents Label1 As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents AideSpécifiqueToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents Label12 As Label
    Friend WithEvents FermerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents numero_offre As DataGridViewTextBoxColumn
    Friend WithEvents Origine As DataGridViewTextBoxColumn
    Friend WithEvents libelle_offre As DataGridViewTextBoxColumn
    Friend WithEvents nom_societe_offre As DataGridViewTextBoxColumn
    Friend WithEvents contact_offre As DataGridViewTextBoxColumn
    Friend WithEvents type_contact_offre As DataGridViewTextBoxColumn
    Friend WithEvents date_1_offre As DataGridViewTextBoxColumn
    Friend WithEvents rep1_offre As DataGridViewTextBoxColumn
    Friend WithEvents date2_offre As DataGridViewTextBoxColumn
    Friend WithEvents reponse2_offre As DataGridViewTextBoxColumn
    Friend WithEvents date3_offre As DataGridViewTextBoxColumn
    Friend WithEvents reponse3_offre As DataGridViewTextBoxColumn
    Friend WithEvents date_buttoir_offre As DataGridViewTextBoxColumn
    Friend WithEvents Timer1 As Timer
End Class
