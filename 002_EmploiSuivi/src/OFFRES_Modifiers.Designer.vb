Partial Class OFFRES_Modifiers
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OFFRES_Modifiers))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.bt_modifier_offres_fermer = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.bt_modifier_offres_sauver = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AideSpécifiqueToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CodesCouleursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Box_Choix = New System.Windows.Forms.GroupBox()
        Me.RadioButton_RF = New System.Windows.Forms.RadioButton()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.RadioButton_vider = New System.Windows.Forms.RadioButton()
        Me.RadioButton_refus = New System.Windows.Forms.RadioButton()
        Me.RadioButton_non = New System.Windows.Forms.RadioButton()
        Me.RadioButton_oui = New System.Windows.Forms.RadioButton()
        Me.quitter_choix = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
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
        Me.doc_offre = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Reponse_Doc = New System.Windows.Forms.DataGridViewImageColumn()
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
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.numero_offre, Me.Origine, Me.libelle_offre, Me.nom_societe_offre, Me.contact_offre, Me.type_contact_offre, Me.date_0_offre, Me.rep_0_offre, Me.relance1_offre, Me.reponse1_offre, Me.relance2_offre, Me.reponse2_offre, Me.date_buttoir_offre, Me.doc_offre, Me.Reponse_Doc})
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.Location = New System.Drawing.Point(10, 60)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1480, 300)
        Me.DataGridView1.TabIndex = 0
        '
        'bt_modifier_offres_fermer
        '
        Me.bt_modifier_offres_fermer.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_modifier_offres_fermer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_modifier_offres_fermer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_modifier_offres_fermer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_modifier_offres_fermer.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_modifier_offres_fermer.Location = New System.Drawing.Point(1385, 369)
        Me.bt_modifier_offres_fermer.Name = "bt_modifier_offres_fermer"
        Me.bt_modifier_offres_fermer.Size = New System.Drawing.Size(105, 39)
        Me.bt_modifier_offres_fermer.TabIndex = 3
        Me.bt_modifier_offres_fermer.Text = "Fermer"
        Me.bt_modifier_offres_fermer.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Red
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label6.Location = New System.Drawing.Point(595, 367)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(18, 15)
        Me.Label6.TabIndex = 111
        Me.Label6.Text = "   "
        '
        'bt_modifier_offres_sauver
        '
        Me.bt_modifier_offres_sauver.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_modifier_offres_sauver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_modifier_offres_sauver.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_modifier_offres_sauver.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_modifier_offres_sauver.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_modifier_offres_sauver.Location = New System.Drawing.Point(1274, 369)
        Me.bt_modifier_offres_sauver.Name = "bt_modifier_offres_sauver"
        Me.bt_modifier_offres_sauver.Size = New System.Drawing.Size(105, 39)
        Me.bt_modifier_offres_sauver.TabIndex = 71
        Me.bt_modifier_offres_sauver.Text = "Sauver"
        Me.bt_modifier_offres_sauver.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Location = New System.Drawing.Point(320, 366)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 78
        Me.Label4.Text = "Légende :"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label10.Location = New System.Drawing.Point(752, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 15)
        Me.Label10.TabIndex = 84
        Me.Label10.Text = "Label10"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label9.Location = New System.Drawing.Point(614, 39)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(138, 15)
        Me.Label9.TabIndex = 83
        Me.Label9.Text = "Nombre d'Offre(s) = "
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AideSpécifiqueToolStripMenuItem, Me.CodesCouleursToolStripMenuItem, Me.FermerToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(1514, 24)
        Me.MenuStrip1.TabIndex = 85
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
        'CodesCouleursToolStripMenuItem
        '
        Me.CodesCouleursToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodesCouleursToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.CodesCouleursToolStripMenuItem.Name = "CodesCouleursToolStripMenuItem"
        Me.CodesCouleursToolStripMenuItem.Size = New System.Drawing.Size(103, 20)
        Me.CodesCouleursToolStripMenuItem.Text = "Codes Couleurs"
        Me.CodesCouleursToolStripMenuItem.ToolTipText = "Afficher la Légende des Codes Couleurs."
        '
        'FermerToolStripMenuItem
        '
        Me.FermerToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FermerToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.FermerToolStripMenuItem.Name = "FermerToolStripMenuItem"
        Me.FermerToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.FermerToolStripMenuItem.Text = "Fermer"
        Me.FermerToolStripMenuItem.ToolTipText = "Quitter Modifier les Offres."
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
        Me.Box_Choix.Location = New System.Drawing.Point(844, 366)
        Me.Box_Choix.Name = "Box_Choix"
        Me.Box_Choix.Size = New System.Drawing.Size(147, 112)
        Me.Box_Choix.TabIndex = 86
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
        'quitter_choix
        '
        Me.quitter_choix.BackColor = System.Drawing.Color.Red
        Me.quitter_choix.Cursor = System.Windows.Forms.Cursors.Hand
        Me.quitter_choix.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.quitter_choix.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quitter_choix.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.quitter_choix.Location = New System.Drawing.Point(988, 366)
        Me.quitter_choix.Name = "quitter_choix"
        Me.quitter_choix.Size = New System.Drawing.Size(18, 18)
        Me.quitter_choix.TabIndex = 105
        Me.quitter_choix.Text = "X"
        Me.quitter_choix.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.quitter_choix.UseVisualStyleBackColor = False
        Me.quitter_choix.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Green
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.DisabledLinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(676, 400)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(114, 14)
        Me.LinkLabel1.TabIndex = 105
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Le Site EMPLOI Suivi"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(382, 400)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(298, 14)
        Me.Label12.TabIndex = 104
        Me.Label12.Text = "© Copyright - 2017/2018 - EMPLOI Suivi -Cytezo ELRADEX® -"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Yellow
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(421, 366)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 15)
        Me.Label2.TabIndex = 106
        Me.Label2.Text = "   "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.DarkTurquoise
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(455, 366)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(18, 15)
        Me.Label5.TabIndex = 107
        Me.Label5.Text = "   "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.LightGray
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label8.Location = New System.Drawing.Point(628, 367)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 15)
        Me.Label8.TabIndex = 112
        Me.Label8.Text = "   "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Coral
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label11.Location = New System.Drawing.Point(558, 367)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 15)
        Me.Label11.TabIndex = 110
        Me.Label11.Text = "   "
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.LightGreen
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label13.Location = New System.Drawing.Point(523, 367)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(18, 15)
        Me.Label13.TabIndex = 109
        Me.Label13.Text = "   "
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label14.Location = New System.Drawing.Point(381, 366)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(18, 15)
        Me.Label14.TabIndex = 108
        Me.Label14.Text = "   "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Plum
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label1.Location = New System.Drawing.Point(698, 366)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 15)
        Me.Label1.TabIndex = 113
        Me.Label1.Text = "   "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.DarkTurquoise
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label3.Location = New System.Drawing.Point(490, 367)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(23, 15)
        Me.Label3.TabIndex = 114
        Me.Label3.Text = "RF"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Yellow
        Me.Label15.Location = New System.Drawing.Point(12, 379)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(281, 15)
        Me.Label15.TabIndex = 115
        Me.Label15.Text = "ATTENTION: PENSEZ à SAUVER vos MODIFICATIONS"
        Me.Label15.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Plum
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label16.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label16.Location = New System.Drawing.Point(660, 367)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(23, 15)
        Me.Label16.TabIndex = 116
        Me.Label16.Text = "RF"
        '
        'Timer1
        '
        '
        'Timer2
        '
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label25.Location = New System.Drawing.Point(808, 367)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(15, 15)
        Me.Label25.TabIndex = 130
        Me.Label25.Text = "?"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(1434, 43)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(15, 15)
        Me.Label19.TabIndex = 140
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
        Me.Label18.Location = New System.Drawing.Point(1383, 43)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(15, 15)
        Me.Label18.TabIndex = 139
        Me.Label18.Text = "?"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Help
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(741, 368)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox1.TabIndex = 135
        Me.PictureBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.GhostWhite
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label7.Location = New System.Drawing.Point(738, 367)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 15)
        Me.Label7.TabIndex = 137
        Me.Label7.Text = "   "
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Help
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(777, 369)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox2.TabIndex = 136
        Me.PictureBox2.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.GhostWhite
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label17.Location = New System.Drawing.Point(774, 368)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(18, 15)
        Me.Label17.TabIndex = 138
        Me.Label17.Text = "   "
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
        Me.date_0_offre.HeaderText = "Date  offre"
        Me.date_0_offre.MinimumWidth = 85
        Me.date_0_offre.Name = "date_0_offre"
        Me.date_0_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.date_0_offre.Width = 85
        '
        'rep_0_offre
        '
        Me.rep_0_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.rep_0_offre.HeaderText = "Réponse"
        Me.rep_0_offre.MinimumWidth = 65
        Me.rep_0_offre.Name = "rep_0_offre"
        Me.rep_0_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.rep_0_offre.Width = 65
        '
        'relance1_offre
        '
        Me.relance1_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.relance1_offre.HeaderText = "Relance 1"
        Me.relance1_offre.MinimumWidth = 85
        Me.relance1_offre.Name = "relance1_offre"
        Me.relance1_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.relance1_offre.Width = 85
        '
        'reponse1_offre
        '
        Me.reponse1_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.reponse1_offre.HeaderText = "Réponse 1"
        Me.reponse1_offre.MinimumWidth = 65
        Me.reponse1_offre.Name = "reponse1_offre"
        Me.reponse1_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.reponse1_offre.Width = 65
        '
        'relance2_offre
        '
        Me.relance2_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.relance2_offre.HeaderText = "Relance 2"
        Me.relance2_offre.MinimumWidth = 85
        Me.relance2_offre.Name = "relance2_offre"
        Me.relance2_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.relance2_offre.Width = 85
        '
        'reponse2_offre
        '
        Me.reponse2_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.reponse2_offre.HeaderText = "Réponse 2"
        Me.reponse2_offre.MinimumWidth = 65
        Me.reponse2_offre.Name = "reponse2_offre"
        Me.reponse2_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.reponse2_offre.Width = 65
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
        'doc_offre
        '
        Me.doc_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle1.NullValue = CType(resources.GetObject("DataGridViewCellStyle1.NullValue"), Object)
        Me.doc_offre.DefaultCellStyle = DataGridViewCellStyle1
        Me.doc_offre.HeaderText = "O.Doc"
        Me.doc_offre.MinimumWidth = 50
        Me.doc_offre.Name = "doc_offre"
        Me.doc_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.doc_offre.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.doc_offre.ToolTipText = "Cliquez dans une des Cases ci-dessous; si le voyant est Vert ou Rouge; pour plus " &
    "d'Options."
        Me.doc_offre.Width = 52
        '
        'Reponse_Doc
        '
        Me.Reponse_Doc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Reponse_Doc.HeaderText = "R.Doc"
        Me.Reponse_Doc.MinimumWidth = 50
        Me.Reponse_Doc.Name = "Reponse_Doc"
        Me.Reponse_Doc.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Reponse_Doc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Reponse_Doc.ToolTipText = "Cliquez dans une des Cases ci-dessous; si le voyant est Vert ou Rouge; pour plus " &
    "d'Options."
        Me.Reponse_Doc.Width = 52
        '
        'OFFRES_Modifiers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(1514, 416)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.quitter_choix)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Box_Choix)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.bt_modifier_offres_sauver)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.bt_modifier_offres_fermer)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OFFRES_Modifiers"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modifier les Offres - EMPLOI Suivi"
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

End Class
