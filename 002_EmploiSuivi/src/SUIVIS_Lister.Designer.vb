Partial Class SUIVIS_Lister
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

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
    'Elle peut être modifiée à l’aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l’aide de l’éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SUIVIS_Lister))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AperçuImpressionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParamètresImpressionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportPdfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CodesCouleursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.bt_lister_suivis_export_pdf = New System.Windows.Forms.Button()
        Me.bt_lister_suivis_export_excel = New System.Windows.Forms.Button()
        Me.bt_modif_suivis_fermer = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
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
        Me.date_0_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.rep_0_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.relance1_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.reponse1_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.relance2_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.reponse2_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.date_buttoir_offre = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.doc_offre = New System.Windows.Forms.DataGridViewImageColumn()
        Me.Doc_Reponse = New System.Windows.Forms.DataGridViewImageColumn()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AperçuImpressionToolStripMenuItem, Me.ImprimerToolStripMenuItem, Me.ParamètresImpressionToolStripMenuItem, Me.ExportExcelToolStripMenuItem, Me.ExportPdfToolStripMenuItem, Me.AideToolStripMenuItem, Me.CodesCouleursToolStripMenuItem, Me.FermerToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(1499, 24)
        Me.MenuStrip1.TabIndex = 87
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AperçuImpressionToolStripMenuItem
        '
        Me.AperçuImpressionToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.AperçuImpressionToolStripMenuItem.Name = "AperçuImpressionToolStripMenuItem"
        Me.AperçuImpressionToolStripMenuItem.Size = New System.Drawing.Size(123, 20)
        Me.AperçuImpressionToolStripMenuItem.Text = "Aperçu Impression"
        Me.AperçuImpressionToolStripMenuItem.ToolTipText = "Aperçu avant votre Impression."
        '
        'ImprimerToolStripMenuItem
        '
        Me.ImprimerToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.ImprimerToolStripMenuItem.Name = "ImprimerToolStripMenuItem"
        Me.ImprimerToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.ImprimerToolStripMenuItem.Text = "Imprimer"
        Me.ImprimerToolStripMenuItem.ToolTipText = "Imprimer vos Données."
        '
        'ParamètresImpressionToolStripMenuItem
        '
        Me.ParamètresImpressionToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.ParamètresImpressionToolStripMenuItem.Name = "ParamètresImpressionToolStripMenuItem"
        Me.ParamètresImpressionToolStripMenuItem.Size = New System.Drawing.Size(147, 20)
        Me.ParamètresImpressionToolStripMenuItem.Text = "Paramètres Impression"
        Me.ParamètresImpressionToolStripMenuItem.ToolTipText = "Paramétrer votre Impression."
        '
        'ExportExcelToolStripMenuItem
        '
        Me.ExportExcelToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ExportExcelToolStripMenuItem.Name = "ExportExcelToolStripMenuItem"
        Me.ExportExcelToolStripMenuItem.Size = New System.Drawing.Size(88, 20)
        Me.ExportExcelToolStripMenuItem.Text = "Export Excel"
        Me.ExportExcelToolStripMenuItem.ToolTipText = "Exporter les Données au Format Excel."
        '
        'ExportPdfToolStripMenuItem
        '
        Me.ExportPdfToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ExportPdfToolStripMenuItem.Name = "ExportPdfToolStripMenuItem"
        Me.ExportPdfToolStripMenuItem.Size = New System.Drawing.Size(78, 20)
        Me.ExportPdfToolStripMenuItem.Text = "Export Pdf"
        Me.ExportPdfToolStripMenuItem.ToolTipText = "Exporter les Données au Format Pdf."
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
        Me.FermerToolStripMenuItem.ToolTipText = "Quitter Listing Suivis."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label7.Location = New System.Drawing.Point(9, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 15)
        Me.Label7.TabIndex = 88
        Me.Label7.Text = "Nom+Prenom"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.DarkTurquoise
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label14.Location = New System.Drawing.Point(604, 342)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 15)
        Me.Label14.TabIndex = 121
        Me.Label14.Text = "RF"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.DarkTurquoise
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(570, 342)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(18, 15)
        Me.Label13.TabIndex = 119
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
        Me.LinkLabel1.Location = New System.Drawing.Point(722, 373)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(114, 14)
        Me.LinkLabel1.TabIndex = 118
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Le Site EMPLOI Suivi"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(428, 373)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(298, 14)
        Me.Label12.TabIndex = 117
        Me.Label12.Text = "© Copyright - 2017/2018 - EMPLOI Suivi -Jean MARTIN® -"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.LightGray
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label8.Location = New System.Drawing.Point(644, 343)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 15)
        Me.Label8.TabIndex = 116
        Me.Label8.Text = "   "
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(505, 344)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 13)
        Me.Label6.TabIndex = 115
        Me.Label6.Text = "Légende :"
        '
        'bt_lister_suivis_export_pdf
        '
        Me.bt_lister_suivis_export_pdf.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_lister_suivis_export_pdf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_lister_suivis_export_pdf.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_lister_suivis_export_pdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_lister_suivis_export_pdf.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_lister_suivis_export_pdf.Location = New System.Drawing.Point(124, 342)
        Me.bt_lister_suivis_export_pdf.Name = "bt_lister_suivis_export_pdf"
        Me.bt_lister_suivis_export_pdf.Size = New System.Drawing.Size(105, 39)
        Me.bt_lister_suivis_export_pdf.TabIndex = 109
        Me.bt_lister_suivis_export_pdf.Text = "Exporter vers PDF"
        Me.bt_lister_suivis_export_pdf.UseVisualStyleBackColor = False
        '
        'bt_lister_suivis_export_excel
        '
        Me.bt_lister_suivis_export_excel.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_lister_suivis_export_excel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_lister_suivis_export_excel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_lister_suivis_export_excel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_lister_suivis_export_excel.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_lister_suivis_export_excel.Location = New System.Drawing.Point(13, 342)
        Me.bt_lister_suivis_export_excel.Name = "bt_lister_suivis_export_excel"
        Me.bt_lister_suivis_export_excel.Size = New System.Drawing.Size(105, 39)
        Me.bt_lister_suivis_export_excel.TabIndex = 108
        Me.bt_lister_suivis_export_excel.Text = "Exporter vers Excel"
        Me.bt_lister_suivis_export_excel.UseVisualStyleBackColor = False
        '
        'bt_modif_suivis_fermer
        '
        Me.bt_modif_suivis_fermer.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_modif_suivis_fermer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_modif_suivis_fermer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_modif_suivis_fermer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_modif_suivis_fermer.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_modif_suivis_fermer.Location = New System.Drawing.Point(1372, 342)
        Me.bt_modif_suivis_fermer.Name = "bt_modif_suivis_fermer"
        Me.bt_modif_suivis_fermer.Size = New System.Drawing.Size(105, 39)
        Me.bt_modif_suivis_fermer.TabIndex = 107
        Me.bt_modif_suivis_fermer.Text = "Fermer"
        Me.bt_modif_suivis_fermer.UseVisualStyleBackColor = False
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
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ProgressBar1.ForeColor = System.Drawing.Color.LimeGreen
        Me.ProgressBar1.Location = New System.Drawing.Point(245, 361)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(177, 14)
        Me.ProgressBar1.TabIndex = 122
        Me.ProgressBar1.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.numero_offre, Me.Origine, Me.libelle_offre, Me.nom_societe_offre, Me.contact_offre, Me.type_contact_offre, Me.date_0_offre, Me.rep_0_offre, Me.relance1_offre, Me.reponse1_offre, Me.relance2_offre, Me.reponse2_offre, Me.date_buttoir_offre, Me.doc_offre, Me.Doc_Reponse})
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.Location = New System.Drawing.Point(12, 56)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1465, 280)
        Me.DataGridView1.TabIndex = 127
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Yellow
        Me.TextBox1.Location = New System.Drawing.Point(271, 346)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(137, 13)
        Me.TextBox1.TabIndex = 128
        Me.TextBox1.Text = "* Veuillez Patienter ..."
        Me.TextBox1.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(1436, 38)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(15, 15)
        Me.Label19.TabIndex = 155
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
        Me.Label18.Location = New System.Drawing.Point(1387, 38)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(15, 15)
        Me.Label18.TabIndex = 154
        Me.Label18.Text = "?"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Help
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(682, 344)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox1.TabIndex = 156
        Me.PictureBox1.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.GhostWhite
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label16.Location = New System.Drawing.Point(679, 343)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(18, 15)
        Me.Label16.TabIndex = 159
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
        Me.Label25.Location = New System.Drawing.Point(752, 344)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(15, 15)
        Me.Label25.TabIndex = 158
        Me.Label25.Text = "?"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Help
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(718, 345)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(13, 13)
        Me.PictureBox2.TabIndex = 157
        Me.PictureBox2.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.GhostWhite
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label17.Location = New System.Drawing.Point(715, 344)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(18, 15)
        Me.Label17.TabIndex = 160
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.date_0_offre.DefaultCellStyle = DataGridViewCellStyle1
        Me.date_0_offre.HeaderText = "Date  offre"
        Me.date_0_offre.MinimumWidth = 85
        Me.date_0_offre.Name = "date_0_offre"
        Me.date_0_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.date_0_offre.Width = 85
        '
        'rep_0_offre
        '
        Me.rep_0_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.rep_0_offre.DefaultCellStyle = DataGridViewCellStyle2
        Me.rep_0_offre.HeaderText = "Réponse"
        Me.rep_0_offre.MinimumWidth = 65
        Me.rep_0_offre.Name = "rep_0_offre"
        Me.rep_0_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.rep_0_offre.Width = 65
        '
        'relance1_offre
        '
        Me.relance1_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.relance1_offre.DefaultCellStyle = DataGridViewCellStyle3
        Me.relance1_offre.HeaderText = "Relance 1"
        Me.relance1_offre.MinimumWidth = 85
        Me.relance1_offre.Name = "relance1_offre"
        Me.relance1_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.relance1_offre.Width = 85
        '
        'reponse1_offre
        '
        Me.reponse1_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.reponse1_offre.DefaultCellStyle = DataGridViewCellStyle4
        Me.reponse1_offre.HeaderText = "Réponse 1"
        Me.reponse1_offre.MinimumWidth = 65
        Me.reponse1_offre.Name = "reponse1_offre"
        Me.reponse1_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.reponse1_offre.Width = 65
        '
        'relance2_offre
        '
        Me.relance2_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.relance2_offre.DefaultCellStyle = DataGridViewCellStyle5
        Me.relance2_offre.HeaderText = "Relance 2"
        Me.relance2_offre.MinimumWidth = 85
        Me.relance2_offre.Name = "relance2_offre"
        Me.relance2_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.relance2_offre.Width = 85
        '
        'reponse2_offre
        '
        Me.reponse2_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.reponse2_offre.DefaultCellStyle = DataGridViewCellStyle6
        Me.reponse2_offre.HeaderText = "Réponse 2"
        Me.reponse2_offre.MinimumWidth = 65
        Me.reponse2_offre.Name = "reponse2_offre"
        Me.reponse2_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.reponse2_offre.Width = 65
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
        'doc_offre
        '
        Me.doc_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.doc_offre.HeaderText = "O.Doc"
        Me.doc_offre.MinimumWidth = 50
        Me.doc_offre.Name = "doc_offre"
        Me.doc_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.doc_offre.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.doc_offre.ToolTipText = "Cliquez dans une des Cases ci-dessous; si le voyant est Vert ou Rouge; pour plus " &
    "d'Options."
        Me.doc_offre.Width = 50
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
        'SUIVIS_Lister
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(1499, 387)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.bt_lister_suivis_export_pdf)
        Me.Controls.Add(Me.bt_lister_suivis_export_excel)
        Me.Controls.Add(Me.bt_modif_suivis_fermer)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SUIVIS_Lister"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listing des Suivis - EMPLOI Suivi"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
