<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SUIVIS_Modifier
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SUIVIS_Modifier))
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.bt_modif_suivis_fermer = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CodesCouleursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.quitter_choix = New System.Windows.Forms.Button()
        Me.Box_Choix = New System.Windows.Forms.GroupBox()
        Me.RadioButton_RF = New System.Windows.Forms.RadioButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.RadioButton_vider = New System.Windows.Forms.RadioButton()
        Me.RadioButton_refus = New System.Windows.Forms.RadioButton()
        Me.RadioButton_non = New System.Windows.Forms.RadioButton()
        Me.RadioButton_oui = New System.Windows.Forms.RadioButton()
        Me.bt_modifier_suivis_sauver = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.numero_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Origine = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.libelle_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.nom_societe_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.contact_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.type_contact_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.date_0_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rep_0_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.relance1_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.reponse1_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.relance2_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.reponse2_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.date_buttoir_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Doc_offre = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Doc_Reponse = New System.Windows.Forms.DataGridViewImageColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Box_Choix.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.numero_offre, Me.Origine, Me.libelle_offre, Me.nom_societe_offre, Me.contact_offre, Me.type_contact_offre, Me.date_0_offre, Me.rep_0_offre, Me.relance1_offre, Me.reponse1_offre, Me.relance2_offre, Me.reponse2_offre, Me.date_buttoir_offre, Me.Doc_offre, Me.Doc_Reponse})
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.Location = New System.Drawing.Point(12, 59)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1460, 280)
        Me.DataGridView1.TabIndex = 139
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label9.Location = New System.Drawing.Point(518, 41)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(581, 13)
        Me.Label9.TabIndex = 138
        Me.Label9.Text = "Seules les CASES BLEUES sont MODIFIABLES - Cliquez dans ces CASES BLEUES pour les" &
    " Modifier."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.DarkTurquoise
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label14.Location = New System.Drawing.Point(568, 345)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 15)
        Me.Label14.TabIndex = 137
        Me.Label14.Text = "RF"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.DarkTurquoise
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(534, 345)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(18, 15)
        Me.Label13.TabIndex = 136
        Me.Label13.Text = "   "
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Green
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.DisabledLinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(659, 370)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(114, 14)
        Me.LinkLabel1.TabIndex = 135
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Le Site EMPLOI Suivi"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(364, 370)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(298, 14)
        Me.Label12.TabIndex = 134
        Me.Label12.Text = "© Copyright - 2017/2018 - EMPLOI Suivi -Jean MARTIN® -"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.LightGray
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label8.Location = New System.Drawing.Point(610, 346)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 15)
        Me.Label8.TabIndex = 133
        Me.Label8.Text = "   "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(469, 347)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 13)
        Me.Label6.TabIndex = 132
        Me.Label6.Text = "Légende :"
        '
        'bt_modif_suivis_fermer
        '
        Me.bt_modif_suivis_fermer.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_modif_suivis_fermer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_modif_suivis_fermer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_modif_suivis_fermer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_modif_suivis_fermer.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_modif_suivis_fermer.Location = New System.Drawing.Point(1358, 345)
        Me.bt_modif_suivis_fermer.Name = "bt_modif_suivis_fermer"
        Me.bt_modif_suivis_fermer.Size = New System.Drawing.Size(105, 39)
        Me.bt_modif_suivis_fermer.TabIndex = 130
        Me.bt_modif_suivis_fermer.Text = "Fermer"
        Me.bt_modif_suivis_fermer.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label7.Location = New System.Drawing.Point(9, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 15)
        Me.Label7.TabIndex = 129
        Me.Label7.Text = "Nom+Prenom"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AideToolStripMenuItem, Me.CodesCouleursToolStripMenuItem, Me.FermerToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(1489, 24)
        Me.MenuStrip1.TabIndex = 128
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
        Me.AideToolStripMenuItem.ToolTipText = "Afficher l'AIDE."
        '
        'CodesCouleursToolStripMenuItem
        '
        Me.CodesCouleursToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CodesCouleursToolStripMenuItem.Name = "CodesCouleursToolStripMenuItem"
        Me.CodesCouleursToolStripMenuItem.Size = New System.Drawing.Size(103, 20)
        Me.CodesCouleursToolStripMenuItem.Text = "Codes Couleurs"
        Me.CodesCouleursToolStripMenuItem.ToolTipText = "Afficher la Légende des Codes Couleurs."
        '
        'FermerToolStripMenuItem
        '
        Me.FermerToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.FermerToolStripMenuItem.Name = "FermerToolStripMenuItem"
        Me.FermerToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.FermerToolStripMenuItem.Text = "Fermer"
        Me.FermerToolStripMenuItem.ToolTipText = "Quitter Modifier Les Suivis."
        '
        'quitter_choix
        '
        Me.quitter_choix.BackColor = System.Drawing.Color.Red
        Me.quitter_choix.Cursor = System.Windows.Forms.Cursors.Hand
        Me.quitter_choix.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.quitter_choix.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quitter_choix.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.quitter_choix.Location = New System.Drawing.Point(926, 344)
        Me.quitter_choix.Name = "quitter_choix"
        Me.quitter_choix.Size = New System.Drawing.Size(18, 18)
        Me.quitter_choix.TabIndex = 141
        Me.quitter_choix.Text = "X"
        Me.quitter_choix.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.quitter_choix.UseVisualStyleBackColor = False
        Me.quitter_choix.Visible = False
        '
        'Box_Choix
        '
        Me.Box_Choix.BackColor = System.Drawing.Color.PaleGreen
        Me.Box_Choix.Controls.Add(Me.RadioButton_RF)
        Me.Box_Choix.Controls.Add(Me.Label34)
        Me.Box_Choix.Controls.Add(Me.RadioButton_vider)
        Me.Box_Choix.Controls.Add(Me.RadioButton_refus)
        Me.Box_Choix.Controls.Add(Me.RadioButton_non)
        Me.Box_Choix.Controls.Add(Me.RadioButton_oui)
        Me.Box_Choix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Choix.Location = New System.Drawing.Point(779, 345)
        Me.Box_Choix.Name = "Box_Choix"
        Me.Box_Choix.Size = New System.Drawing.Size(147, 112)
        Me.Box_Choix.TabIndex = 140
        Me.Box_Choix.TabStop = False
        Me.Box_Choix.Text = "Choix de Réponse"
        Me.Box_Choix.Visible = False
        '
        'RadioButton_RF
        '
        Me.RadioButton_RF.AutoSize = True
        Me.RadioButton_RF.Location = New System.Drawing.Point(17, 73)
        Me.RadioButton_RF.Name = "RadioButton_RF"
        Me.RadioButton_RF.Size = New System.Drawing.Size(114, 19)
        Me.RadioButton_RF.TabIndex = 104
        Me.RadioButton_RF.TabStop = True
        Me.RadioButton_RF.Text = "Relance Faite"
        Me.RadioButton_RF.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(69, 95)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(17, 17)
        Me.Label34.TabIndex = 103
        Me.Label34.Text = "?"
        '
        'RadioButton_vider
        '
        Me.RadioButton_vider.AutoSize = True
        Me.RadioButton_vider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton_vider.Location = New System.Drawing.Point(83, 45)
        Me.RadioButton_vider.Name = "RadioButton_vider"
        Me.RadioButton_vider.Size = New System.Drawing.Size(58, 19)
        Me.RadioButton_vider.TabIndex = 0
        Me.RadioButton_vider.TabStop = True
        Me.RadioButton_vider.Text = "Vider"
        Me.RadioButton_vider.UseVisualStyleBackColor = True
        '
        'RadioButton_refus
        '
        Me.RadioButton_refus.AutoSize = True
        Me.RadioButton_refus.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton_refus.Location = New System.Drawing.Point(6, 45)
        Me.RadioButton_refus.Name = "RadioButton_refus"
        Me.RadioButton_refus.Size = New System.Drawing.Size(71, 19)
        Me.RadioButton_refus.TabIndex = 0
        Me.RadioButton_refus.TabStop = True
        Me.RadioButton_refus.Text = "REFUS"
        Me.RadioButton_refus.UseVisualStyleBackColor = True
        '
        'RadioButton_non
        '
        Me.RadioButton_non.AutoSize = True
        Me.RadioButton_non.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton_non.Location = New System.Drawing.Point(83, 20)
        Me.RadioButton_non.Name = "RadioButton_non"
        Me.RadioButton_non.Size = New System.Drawing.Size(55, 19)
        Me.RadioButton_non.TabIndex = 0
        Me.RadioButton_non.TabStop = True
        Me.RadioButton_non.Text = "NON"
        Me.RadioButton_non.UseVisualStyleBackColor = True
        '
        'RadioButton_oui
        '
        Me.RadioButton_oui.AutoSize = True
        Me.RadioButton_oui.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton_oui.Location = New System.Drawing.Point(6, 20)
        Me.RadioButton_oui.Name = "RadioButton_oui"
        Me.RadioButton_oui.Size = New System.Drawing.Size(49, 19)
        Me.RadioButton_oui.TabIndex = 0
        Me.RadioButton_oui.TabStop = True
        Me.RadioButton_oui.Text = "OUI"
        Me.RadioButton_oui.UseVisualStyleBackColor = True
        '
        'bt_modifier_suivis_sauver
        '
        Me.bt_modifier_suivis_sauver.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_modifier_suivis_sauver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_modifier_suivis_sauver.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_modifier_suivis_sauver.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_modifier_suivis_sauver.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_modifier_suivis_sauver.Location = New System.Drawing.Point(1245, 345)
        Me.bt_modifier_suivis_sauver.Name = "bt_modifier_suivis_sauver"
        Me.bt_modifier_suivis_sauver.Size = New System.Drawing.Size(105, 39)
        Me.bt_modifier_suivis_sauver.TabIndex = 142
        Me.bt_modifier_suivis_sauver.Text = "Sauver"
        Me.bt_modifier_suivis_sauver.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Help
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(649, 347)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox1.TabIndex = 145
        Me.PictureBox1.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.GhostWhite
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label16.Location = New System.Drawing.Point(646, 346)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(18, 15)
        Me.Label16.TabIndex = 148
        Me.Label16.Text = "   "
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(719, 347)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(15, 15)
        Me.Label25.TabIndex = 147
        Me.Label25.Text = "?"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Help
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(685, 348)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox2.TabIndex = 146
        Me.PictureBox2.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.GhostWhite
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label17.Location = New System.Drawing.Point(682, 347)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(18, 15)
        Me.Label17.TabIndex = 149
        Me.Label17.Text = "   "
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(1431, 43)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(15, 15)
        Me.Label19.TabIndex = 151
        Me.Label19.Text = "?"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(1382, 43)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(15, 15)
        Me.Label18.TabIndex = 150
        Me.Label18.Text = "?"
        '
        'numero_offre
        '
        Me.numero_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.numero_offre.HeaderText = "N° Offre"
        Me.numero_offre.MinimumWidth = 80
        Me.numero_offre.Name = "numero_offre"
        Me.numero_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.numero_offre.ToolTipText = "Clic Droit dans une des Cases ci-dessous permet de Copier les Informations de l'O" &
    "ffre."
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
        'date_0_offre
        '
        Me.date_0_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.date_0_offre.DefaultCellStyle = DataGridViewCellStyle16
        Me.date_0_offre.HeaderText = "Date  offre"
        Me.date_0_offre.MinimumWidth = 85
        Me.date_0_offre.Name = "date_0_offre"
        Me.date_0_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.date_0_offre.Width = 85
        '
        'rep_0_offre
        '
        Me.rep_0_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.rep_0_offre.DefaultCellStyle = DataGridViewCellStyle17
        Me.rep_0_offre.HeaderText = "Réponse"
        Me.rep_0_offre.MinimumWidth = 65
        Me.rep_0_offre.Name = "rep_0_offre"
        Me.rep_0_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.rep_0_offre.Width = 65
        '
        'relance1_offre
        '
        Me.relance1_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.relance1_offre.DefaultCellStyle = DataGridViewCellStyle18
        Me.relance1_offre.HeaderText = "Relance 1"
        Me.relance1_offre.MinimumWidth = 85
        Me.relance1_offre.Name = "relance1_offre"
        Me.relance1_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.relance1_offre.Width = 85
        '
        'reponse1_offre
        '
        Me.reponse1_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.reponse1_offre.DefaultCellStyle = DataGridViewCellStyle19
        Me.reponse1_offre.HeaderText = "Réponse 1"
        Me.reponse1_offre.MinimumWidth = 65
        Me.reponse1_offre.Name = "reponse1_offre"
        Me.reponse1_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.reponse1_offre.Width = 65
        '
        'relance2_offre
        '
        Me.relance2_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.relance2_offre.DefaultCellStyle = DataGridViewCellStyle20
        Me.relance2_offre.HeaderText = "Relance 2"
        Me.relance2_offre.MinimumWidth = 85
        Me.relance2_offre.Name = "relance2_offre"
        Me.relance2_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.relance2_offre.Width = 85
        '
        'reponse2_offre
        '
        Me.reponse2_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.reponse2_offre.DefaultCellStyle = DataGridViewCellStyle21
        Me.reponse2_offre.HeaderText = "Réponse 2"
        Me.reponse2_offre.MinimumWidth = 65
        Me.reponse2_offre.Name = "reponse2_offre"
        Me.reponse2_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.reponse2_offre.Width = 65
        '
        'date_buttoir_offre
        '
        Me.date_buttoir_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.date_buttoir_offre.DefaultCellStyle = DataGridViewCellStyle22
        Me.date_buttoir_offre.HeaderText = "Date Butoir"
        Me.date_buttoir_offre.MinimumWidth = 120
        Me.date_buttoir_offre.Name = "date_buttoir_offre"
        Me.date_buttoir_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.date_buttoir_offre.Width = 120
        '
        'Doc_offre
        '
        Me.Doc_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Doc_offre.HeaderText = "O.Doc"
        Me.Doc_offre.MinimumWidth = 50
        Me.Doc_offre.Name = "Doc_offre"
        Me.Doc_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Doc_offre.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Doc_offre.ToolTipText = "Cliquez dans une des Cases ci-dessous; si le voyant est Vert ou Rouge; pour plus " &
    "d'Options."
        Me.Doc_offre.Width = 50
        '
        'Doc_Reponse
        '
        Me.Doc_Reponse.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Doc_Reponse.HeaderText = "R.Doc"
        Me.Doc_Reponse.MinimumWidth = 50
        Me.Doc_Reponse.Name = "Doc_Reponse"
        Me.Doc_Reponse.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Doc_Reponse.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Doc_Reponse.ToolTipText = "Cliquez dans une des Cases ci-dessous; si le voyant est Vert ou Rouge; pour plus " &
    "d'Options."
        Me.Doc_Reponse.Width = 50
        '
        'SUIVIS_Modifier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(1489, 387)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.bt_modifier_suivis_sauver)
        Me.Controls.Add(Me.quitter_choix)
        Me.Controls.Add(Me.Box_Choix)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.bt_modif_suivis_fermer)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Name = "SUIVIS_Modifier"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modifier les Suivis"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Box_Choix.ResumeLayout(False)
        Me.Box_Choix.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As Windows.Forms.DataGridView
    Friend WithEvents Label9 As Windows.Forms.Label
    Friend WithEvents Label14 As Windows.Forms.Label
    Friend WithEvents Label13 As Windows.Forms.Label
    Friend WithEvents LinkLabel1 As Windows.Forms.LinkLabel
    Friend WithEvents Label12 As Windows.Forms.Label
    Friend WithEvents Label8 As Windows.Forms.Label
    Friend WithEvents Label6 As Windows.Forms.Label
    Friend WithEvents bt_modif_suivis_fermer As Windows.Forms.Button
    Friend WithEvents Label7 As Windows.Forms.Label
    Friend WithEvents MenuStrip1 As Windows.Forms.MenuStrip
    Friend WithEvents AideToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents CodesCouleursToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents FermerToolStripMenuItem As Windows.Forms.ToolStripMenuItem
    Friend WithEvents quitter_choix As Windows.Forms.Button
    Friend WithEvents Box_Choix As Windows.Forms.GroupBox
    Friend WithEvents RadioButton_RF As Windows.Forms.RadioButton
    Friend WithEvents Label34 As Windows.Forms.Label
    Friend WithEvents RadioButton_vider As Windows.Forms.RadioButton
    Friend WithEvents RadioButton_refus As Windows.Forms.RadioButton
    Friend WithEvents RadioButton_non As Windows.Forms.RadioButton
    Friend WithEvents RadioButton_oui As Windows.Forms.RadioButton
    Friend WithEvents bt_modifier_suivis_sauver As Windows.Forms.Button
    Friend WithEvents Timer1 As Windows.Forms.Timer
    Friend WithEvents PictureBox1 As Windows.Forms.PictureBox
    Friend WithEvents Label16 As Windows.Forms.Label
    Friend WithEvents Label25 As Windows.Forms.Label
    Friend WithEvents PictureBox2 As Windows.Forms.PictureBox
    Friend WithEvents Label17 As Windows.Forms.Label
    Friend WithEvents Label19 As Windows.Forms.Label
    Friend WithEvents Label18 As Windows.Forms.Label
    Friend WithEvents numero_offre As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Origine As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents libelle_offre As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nom_societe_offre As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents contact_offre As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents type_contact_offre As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents date_0_offre As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rep_0_offre As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents relance1_offre As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents reponse1_offre As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents relance2_offre As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents reponse2_offre As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents date_buttoir_offre As Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Doc_offre As Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Doc_Reponse As Windows.Forms.DataGridViewImageColumn
End Class
