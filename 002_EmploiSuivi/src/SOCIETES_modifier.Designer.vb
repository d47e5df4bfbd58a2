<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SOCIETES_modifier
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SOCIETES_modifier))
        Me.bt_modifier_societes_fermer = New System.Windows.Forms.Button()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.bt_modifier_societes_sauver = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.societe_nom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.societe_adresse = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.societe_ville = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.societe_telephone = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.societe_mail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.societe_contact = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'bt_modifier_societes_fermer
        '
        Me.bt_modifier_societes_fermer.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_modifier_societes_fermer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_modifier_societes_fermer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_modifier_societes_fermer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_modifier_societes_fermer.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_modifier_societes_fermer.Location = New System.Drawing.Point(812, 242)
        Me.bt_modifier_societes_fermer.Name = "bt_modifier_societes_fermer"
        Me.bt_modifier_societes_fermer.Size = New System.Drawing.Size(105, 40)
        Me.bt_modifier_societes_fermer.TabIndex = 3
        Me.bt_modifier_societes_fermer.Text = "Fermer"
        Me.bt_modifier_societes_fermer.UseVisualStyleBackColor = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.societe_nom, Me.societe_adresse, Me.societe_ville, Me.societe_telephone, Me.societe_mail, Me.societe_contact})
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.Location = New System.Drawing.Point(7, 47)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(910, 150)
        Me.DataGridView1.TabIndex = 2
        '
        'bt_modifier_societes_sauver
        '
        Me.bt_modifier_societes_sauver.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_modifier_societes_sauver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_modifier_societes_sauver.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_modifier_societes_sauver.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_modifier_societes_sauver.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_modifier_societes_sauver.Location = New System.Drawing.Point(701, 243)
        Me.bt_modifier_societes_sauver.Name = "bt_modifier_societes_sauver"
        Me.bt_modifier_societes_sauver.Size = New System.Drawing.Size(105, 39)
        Me.bt_modifier_societes_sauver.TabIndex = 6
        Me.bt_modifier_societes_sauver.Text = "Sauver"
        Me.bt_modifier_societes_sauver.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(17, 242)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(599, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Aide: Double-Cliquez dans la ou les cases à modifier et changez les informations p" &
    "uis cliquez sur Sauver"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Location = New System.Drawing.Point(17, 215)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(351, 13)
        Me.Label2.TabIndex = 82
        Me.Label2.Text = "! Veuillez Modifiez que la Ligne Sélectionée en couleur       !"
        Me.Label2.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Green
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.DisabledLinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(536, 277)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(114, 14)
        Me.LinkLabel1.TabIndex = 115
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Le Site EMPLOI Suivi"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(243, 277)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(298, 14)
        Me.Label12.TabIndex = 114
        Me.Label12.Text = "© Copyright - 2017/2018 - EMPLOI Suivi -Jean MARTIN® -"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AideToolStripMenuItem, Me.FermerToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(929, 24)
        Me.MenuStrip1.TabIndex = 116
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AideToolStripMenuItem
        '
        Me.AideToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AideToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.AideToolStripMenuItem.Image = CType(resources.GetObject("AideToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AideToolStripMenuItem.Name = "AideToolStripMenuItem"
        Me.AideToolStripMenuItem.Size = New System.Drawing.Size(28, 20)
        Me.AideToolStripMenuItem.Text = "Aide"
        '
        'FermerToolStripMenuItem
        '
        Me.FermerToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.FermerToolStripMenuItem.Name = "FermerToolStripMenuItem"
        Me.FermerToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.FermerToolStripMenuItem.Text = "Fermer"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Gray
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Location = New System.Drawing.Point(558, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(18, 15)
        Me.Label4.TabIndex = 118
        Me.Label4.Text = "   "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(424, 200)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 119
        Me.Label5.Text = "Legende :"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Location = New System.Drawing.Point(522, 200)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(18, 15)
        Me.Label6.TabIndex = 120
        Me.Label6.Text = "   "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Tomato
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Location = New System.Drawing.Point(485, 200)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 15)
        Me.Label8.TabIndex = 121
        Me.Label8.Text = "   "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Tomato
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(338, 213)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(18, 15)
        Me.Label9.TabIndex = 122
        Me.Label9.Text = "   "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label7.Location = New System.Drawing.Point(10, 29)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 15)
        Me.Label7.TabIndex = 123
        Me.Label7.Text = "Nom+Prenom"
        '
        'Timer1
        '
        '
        'societe_nom
        '
        Me.societe_nom.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.societe_nom.HeaderText = "Nom"
        Me.societe_nom.MinimumWidth = 160
        Me.societe_nom.Name = "societe_nom"
        Me.societe_nom.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.societe_nom.ToolTipText = "Clic Droit dans une des Cases ci-dessous permet de Copier les Informations de la " &
    "Société"
        Me.societe_nom.Width = 160
        '
        'societe_adresse
        '
        Me.societe_adresse.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.societe_adresse.HeaderText = "Adresse"
        Me.societe_adresse.MinimumWidth = 160
        Me.societe_adresse.Name = "societe_adresse"
        Me.societe_adresse.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.societe_adresse.ToolTipText = "Clic Droit dans une des Cases ci-dessous permet de Copier les Informations de la " &
    "Société"
        Me.societe_adresse.Width = 160
        '
        'societe_ville
        '
        Me.societe_ville.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.societe_ville.HeaderText = "Ville"
        Me.societe_ville.MinimumWidth = 140
        Me.societe_ville.Name = "societe_ville"
        Me.societe_ville.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.societe_ville.ToolTipText = "Clic Droit dans une des Cases ci-dessous permet de Copier les Informations de la " &
    "Société"
        Me.societe_ville.Width = 140
        '
        'societe_telephone
        '
        Me.societe_telephone.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.societe_telephone.HeaderText = "Téléphone"
        Me.societe_telephone.MinimumWidth = 85
        Me.societe_telephone.Name = "societe_telephone"
        Me.societe_telephone.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.societe_telephone.ToolTipText = "Clic Droit dans une des Cases ci-dessous permet de Copier les Informations de la " &
    "Société"
        Me.societe_telephone.Width = 85
        '
        'societe_mail
        '
        Me.societe_mail.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.societe_mail.HeaderText = "Mail"
        Me.societe_mail.MinimumWidth = 140
        Me.societe_mail.Name = "societe_mail"
        Me.societe_mail.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.societe_mail.ToolTipText = "Clic Droit dans une des Cases ci-dessous permet de Copier les Informations de la " &
    "Société"
        Me.societe_mail.Width = 140
        '
        'societe_contact
        '
        Me.societe_contact.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.societe_contact.HeaderText = "Contact"
        Me.societe_contact.MinimumWidth = 140
        Me.societe_contact.Name = "societe_contact"
        Me.societe_contact.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.societe_contact.ToolTipText = "Clic Droit dans une des Cases ci-dessous permet de Copier les Informations de la " &
    "Société"
        Me.societe_contact.Width = 140
        '
        'SOCIETES_modifier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(929, 295)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bt_modifier_societes_fermer)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.bt_modifier_societes_sauver)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SOCIETES_modifier"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modifier des Sociétés - EMPLOI Suivi"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bt_modifier_societes_fermer As Button
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents bt_modifier_societes_sauver As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents Label12 As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents AideToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FermerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents societe_nom As DataGridViewTextBoxColumn
    Friend WithEvents societe_adresse As DataGridViewTextBoxColumn
    Friend WithEvents societe_ville As DataGridViewTextBoxColumn
    Friend WithEvents societe_telephone As DataGridViewTextBoxColumn
    Friend WithEvents societe_mail As DataGridViewTextBoxColumn
    Friend WithEvents societe_contact As DataGridViewTextBoxColumn
End Class
