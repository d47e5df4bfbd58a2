<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Relances_Modifier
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Relances_Modifier))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.bt_modifier_relances_sauver = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.bt_modifier_relances_fermer = New System.Windows.Forms.Button()
        Me.Box_Choix = New System.Windows.Forms.GroupBox()
        Me.RadioButton_vider = New System.Windows.Forms.RadioButton()
        Me.RadioButton_oui = New System.Windows.Forms.RadioButton()
        Me.quitter_choix = New System.Windows.Forms.Button()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CodesCouleursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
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
        Me.Doc_offre = New System.Windows.Forms.DataGridViewImageColumn()
        Me.doc_reponse = New System.Windows.Forms.DataGridViewImageColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Box_Choix.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Yellow
        Me.Label1.Location = New System.Drawing.Point(736, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(282, 13)
        Me.Label1.TabIndex = 65
        Me.Label1.Text = "Cliquez dans la CASE que vous désirez Modifier."
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.numero_offre, Me.Origine, Me.libelle_offre, Me.nom_societe_offre, Me.contact_offre, Me.type_contact_offre, Me.date_1_offre, Me.rep1_offre, Me.date2_offre, Me.reponse2_offre, Me.date3_offre, Me.reponse3_offre, Me.date_buttoir_offre, Me.Doc_offre, Me.doc_reponse})
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.Location = New System.Drawing.Point(12, 50)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1471, 300)
        Me.DataGridView1.TabIndex = 74
        '
        'bt_modifier_relances_sauver
        '
        Me.bt_modifier_relances_sauver.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_modifier_relances_sauver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_modifier_relances_sauver.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_modifier_relances_sauver.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_modifier_relances_sauver.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_modifier_relances_sauver.Location = New System.Drawing.Point(1255, 360)
        Me.bt_modifier_relances_sauver.Name = "bt_modifier_relances_sauver"
        Me.bt_modifier_relances_sauver.Size = New System.Drawing.Size(105, 39)
        Me.bt_modifier_relances_sauver.TabIndex = 6
        Me.bt_modifier_relances_sauver.Text = "Sauver"
        Me.bt_modifier_relances_sauver.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label5.Location = New System.Drawing.Point(12, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(95, 15)
        Me.Label5.TabIndex = 81
        Me.Label5.Text = "Nom+Prenom"
        '
        'bt_modifier_relances_fermer
        '
        Me.bt_modifier_relances_fermer.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_modifier_relances_fermer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_modifier_relances_fermer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_modifier_relances_fermer.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_modifier_relances_fermer.Location = New System.Drawing.Point(1378, 359)
        Me.bt_modifier_relances_fermer.Name = "bt_modifier_relances_fermer"
        Me.bt_modifier_relances_fermer.Size = New System.Drawing.Size(105, 39)
        Me.bt_modifier_relances_fermer.TabIndex = 82
        Me.bt_modifier_relances_fermer.Text = "Fermer"
        Me.bt_modifier_relances_fermer.UseVisualStyleBackColor = False
        '
        'Box_Choix
        '
        Me.Box_Choix.BackColor = System.Drawing.Color.PaleGreen
        Me.Box_Choix.Controls.Add(Me.RadioButton_vider)
        Me.Box_Choix.Controls.Add(Me.RadioButton_oui)
        Me.Box_Choix.Controls.Add(Me.quitter_choix)
        Me.Box_Choix.Controls.Add(Me.Label34)
        Me.Box_Choix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Box_Choix.Location = New System.Drawing.Point(871, 359)
        Me.Box_Choix.Name = "Box_Choix"
        Me.Box_Choix.Size = New System.Drawing.Size(150, 95)
        Me.Box_Choix.TabIndex = 85
        Me.Box_Choix.TabStop = False
        Me.Box_Choix.Text = "Choix de Réponse"
        Me.Box_Choix.Visible = False
        '
        'RadioButton_vider
        '
        Me.RadioButton_vider.AutoSize = True
        Me.RadioButton_vider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton_vider.Location = New System.Drawing.Point(8, 52)
        Me.RadioButton_vider.Name = "RadioButton_vider"
        Me.RadioButton_vider.Size = New System.Drawing.Size(58, 19)
        Me.RadioButton_vider.TabIndex = 105
        Me.RadioButton_vider.TabStop = True
        Me.RadioButton_vider.Text = "Vider"
        Me.RadioButton_vider.UseVisualStyleBackColor = True
        '
        'RadioButton_oui
        '
        Me.RadioButton_oui.AutoSize = True
        Me.RadioButton_oui.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RadioButton_oui.Location = New System.Drawing.Point(8, 27)
        Me.RadioButton_oui.Name = "RadioButton_oui"
        Me.RadioButton_oui.Size = New System.Drawing.Size(129, 19)
        Me.RadioButton_oui.TabIndex = 108
        Me.RadioButton_oui.TabStop = True
        Me.RadioButton_oui.Text = "RELANCE FAITE"
        Me.RadioButton_oui.UseVisualStyleBackColor = True
        '
        'quitter_choix
        '
        Me.quitter_choix.BackColor = System.Drawing.Color.Red
        Me.quitter_choix.Cursor = System.Windows.Forms.Cursors.Hand
        Me.quitter_choix.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.quitter_choix.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quitter_choix.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.quitter_choix.Location = New System.Drawing.Point(131, 0)
        Me.quitter_choix.Name = "quitter_choix"
        Me.quitter_choix.Size = New System.Drawing.Size(19, 19)
        Me.quitter_choix.TabIndex = 104
        Me.quitter_choix.Text = "X"
        Me.quitter_choix.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.quitter_choix.UseVisualStyleBackColor = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(72, 75)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(17, 17)
        Me.Label34.TabIndex = 103
        Me.Label34.Text = "?"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Yellow
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(613, 358)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 15)
        Me.Label7.TabIndex = 98
        Me.Label7.Text = "   "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Location = New System.Drawing.Point(552, 361)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 13)
        Me.Label9.TabIndex = 97
        Me.Label9.Text = "Légende :"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Green
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.DisabledLinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(739, 386)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(114, 14)
        Me.LinkLabel1.TabIndex = 111
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Le Site EMPLOI Suivi"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(445, 386)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(298, 14)
        Me.Label12.TabIndex = 110
        Me.Label12.Text = "© Copyright - 2017/2018 - EMPLOI Suivi -Jean MARTIN® -"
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
        Me.MenuStrip1.Size = New System.Drawing.Size(1504, 24)
        Me.MenuStrip1.TabIndex = 112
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
        Me.FermerToolStripMenuItem.ToolTipText = "Quitter Modifier les RELANCES. (Pas Recommandé)."
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.DarkTurquoise
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label3.Location = New System.Drawing.Point(648, 358)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 15)
        Me.Label3.TabIndex = 117
        Me.Label3.Text = "   "
        '
        'Timer1
        '
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.ScrollBar
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label2.Location = New System.Drawing.Point(685, 358)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 15)
        Me.Label2.TabIndex = 135
        Me.Label2.Text = "   "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.MidnightBlue
        Me.Label4.Location = New System.Drawing.Point(517, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(581, 13)
        Me.Label4.TabIndex = 139
        Me.Label4.Text = "Seules les CASES BLEUES sont MODIFIABLES - Cliquez dans ces CASES BLEUES pour les " &
    "Modifier."
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(1437, 34)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(15, 15)
        Me.Label19.TabIndex = 146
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
        Me.Label18.Location = New System.Drawing.Point(1388, 34)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(15, 15)
        Me.Label18.TabIndex = 145
        Me.Label18.Text = "?"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Help
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(720, 359)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox1.TabIndex = 140
        Me.PictureBox1.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.GhostWhite
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label16.Location = New System.Drawing.Point(717, 358)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(18, 15)
        Me.Label16.TabIndex = 143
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
        Me.Label25.Location = New System.Drawing.Point(790, 359)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(15, 15)
        Me.Label25.TabIndex = 142
        Me.Label25.Text = "?"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Help
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(756, 360)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox2.TabIndex = 141
        Me.PictureBox2.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.GhostWhite
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label17.Location = New System.Drawing.Point(753, 359)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(18, 15)
        Me.Label17.TabIndex = 144
        Me.Label17.Text = "   "
        '
        'numero_offre
        '
        Me.numero_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.numero_offre.FillWeight = 5.0!
        Me.numero_offre.HeaderText = "N° Offre"
        Me.numero_offre.MinimumWidth = 65
        Me.numero_offre.Name = "numero_offre"
        Me.numero_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.numero_offre.ToolTipText = "Clic Droit dans une des Cases ci-dessous permet de Copier les Informations de l'O" &
    "ffre."
        Me.numero_offre.Width = 65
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.date_1_offre.DefaultCellStyle = DataGridViewCellStyle1
        Me.date_1_offre.HeaderText = "Date Offre"
        Me.date_1_offre.MinimumWidth = 85
        Me.date_1_offre.Name = "date_1_offre"
        Me.date_1_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.date_1_offre.Width = 85
        '
        'rep1_offre
        '
        Me.rep1_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.rep1_offre.DefaultCellStyle = DataGridViewCellStyle2
        Me.rep1_offre.HeaderText = "Réponse"
        Me.rep1_offre.MinimumWidth = 85
        Me.rep1_offre.Name = "rep1_offre"
        Me.rep1_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.rep1_offre.Width = 85
        '
        'date2_offre
        '
        Me.date2_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.date2_offre.DefaultCellStyle = DataGridViewCellStyle3
        Me.date2_offre.HeaderText = "Relance 1"
        Me.date2_offre.MinimumWidth = 85
        Me.date2_offre.Name = "date2_offre"
        Me.date2_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.date2_offre.Width = 85
        '
        'reponse2_offre
        '
        Me.reponse2_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.reponse2_offre.DefaultCellStyle = DataGridViewCellStyle4
        Me.reponse2_offre.HeaderText = "Réponse 1"
        Me.reponse2_offre.MinimumWidth = 65
        Me.reponse2_offre.Name = "reponse2_offre"
        Me.reponse2_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.reponse2_offre.Width = 65
        '
        'date3_offre
        '
        Me.date3_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.date3_offre.DefaultCellStyle = DataGridViewCellStyle5
        Me.date3_offre.HeaderText = "Relance 2"
        Me.date3_offre.MinimumWidth = 85
        Me.date3_offre.Name = "date3_offre"
        Me.date3_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.date3_offre.Width = 85
        '
        'reponse3_offre
        '
        Me.reponse3_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.reponse3_offre.DefaultCellStyle = DataGridViewCellStyle6
        Me.reponse3_offre.HeaderText = "Réponse 2"
        Me.reponse3_offre.MinimumWidth = 65
        Me.reponse3_offre.Name = "reponse3_offre"
        Me.reponse3_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.reponse3_offre.Width = 65
        '
        'date_buttoir_offre
        '
        Me.date_buttoir_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.date_buttoir_offre.DefaultCellStyle = DataGridViewCellStyle7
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
        'doc_reponse
        '
        Me.doc_reponse.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.doc_reponse.HeaderText = "R.Doc"
        Me.doc_reponse.MinimumWidth = 50
        Me.doc_reponse.Name = "doc_reponse"
        Me.doc_reponse.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.doc_reponse.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.doc_reponse.ToolTipText = "Cliquez dans une des Cases ci-dessous; si le voyant est Vert ou Rouge; pour plus " &
    "d'Options."
        Me.doc_reponse.Width = 50
        '
        'Relances_Modifier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(1504, 406)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Box_Choix)
        Me.Controls.Add(Me.bt_modifier_relances_fermer)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.bt_modifier_relances_sauver)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Relances_Modifier"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Modifier les Relances - EMPLOI Suivi"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Box_Choix.ResumeLayout(False)
        Me.Box_Choix.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents bt_modifier_relances_sauver As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents bt_modifier_relances_fermer As Button
    Friend WithEvents Box_Choix As GroupBox
    Friend WithEvents Label34 As Label
    Friend WithEvents quitter_choix As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents Label12 As Label
    Friend WithEvents RadioButton_vider As RadioButton
    Friend WithEvents RadioButton_oui As RadioButton
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents AideToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FermerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PageSetupDialog1 As PageSetupDialog
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
    Friend WithEvents CodesCouleursToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label3 As Label
    Friend WithEvents Timer1 As Timer
    Friend WithEvents Label2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Label17 As Label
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
    Friend WithEvents Doc_offre As DataGridViewImageColumn
    Friend WithEvents doc_reponse As DataGridViewImageColumn
End Class
