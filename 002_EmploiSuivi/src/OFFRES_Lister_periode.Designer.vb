<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OFFRES_Lister_periode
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.bt_lister_offres_fermer = New System.Windows.Forms.Button()
        Me.bt_lister_offres_export_excel = New System.Windows.Forms.Button()
        Me.bt_lister_offres_export_pdf = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AperçuImpressionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParamètresImpressionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportPdfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CodesCouleursToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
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
        Me.MenuStrip1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bt_lister_offres_fermer
        '
        Me.bt_lister_offres_fermer.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_lister_offres_fermer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_lister_offres_fermer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_lister_offres_fermer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_lister_offres_fermer.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_lister_offres_fermer.Location = New System.Drawing.Point(1382, 343)
        Me.bt_lister_offres_fermer.Name = "bt_lister_offres_fermer"
        Me.bt_lister_offres_fermer.Size = New System.Drawing.Size(105, 39)
        Me.bt_lister_offres_fermer.TabIndex = 2
        Me.bt_lister_offres_fermer.Text = "Fermer"
        Me.bt_lister_offres_fermer.UseVisualStyleBackColor = False
        '
        'bt_lister_offres_export_excel
        '
        Me.bt_lister_offres_export_excel.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_lister_offres_export_excel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_lister_offres_export_excel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_lister_offres_export_excel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_lister_offres_export_excel.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_lister_offres_export_excel.Location = New System.Drawing.Point(27, 343)
        Me.bt_lister_offres_export_excel.Name = "bt_lister_offres_export_excel"
        Me.bt_lister_offres_export_excel.Size = New System.Drawing.Size(105, 39)
        Me.bt_lister_offres_export_excel.TabIndex = 5
        Me.bt_lister_offres_export_excel.Text = "Exporter vers Excel"
        Me.bt_lister_offres_export_excel.UseVisualStyleBackColor = False
        '
        'bt_lister_offres_export_pdf
        '
        Me.bt_lister_offres_export_pdf.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_lister_offres_export_pdf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_lister_offres_export_pdf.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_lister_offres_export_pdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_lister_offres_export_pdf.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_lister_offres_export_pdf.Location = New System.Drawing.Point(138, 343)
        Me.bt_lister_offres_export_pdf.Name = "bt_lister_offres_export_pdf"
        Me.bt_lister_offres_export_pdf.Size = New System.Drawing.Size(105, 39)
        Me.bt_lister_offres_export_pdf.TabIndex = 6
        Me.bt_lister_offres_export_pdf.Text = "Exporter vers PDF"
        Me.bt_lister_offres_export_pdf.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Yellow
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(657, 341)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 15)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "   "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.White
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label2.Location = New System.Drawing.Point(622, 341)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 15)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "   "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.LightGreen
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label3.Location = New System.Drawing.Point(764, 341)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 15)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "   "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Coral
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label4.Location = New System.Drawing.Point(799, 341)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(18, 15)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "   "
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Red
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label5.Location = New System.Drawing.Point(836, 341)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(18, 15)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "   "
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.LightGray
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label8.Location = New System.Drawing.Point(869, 341)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 15)
        Me.Label8.TabIndex = 80
        Me.Label8.Text = "   "
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ProgressBar1.ForeColor = System.Drawing.Color.LimeGreen
        Me.ProgressBar1.Location = New System.Drawing.Point(260, 359)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(177, 14)
        Me.ProgressBar1.TabIndex = 12
        Me.ProgressBar1.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(561, 343)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 13)
        Me.Label6.TabIndex = 78
        Me.Label6.Text = "Légende :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label7.Location = New System.Drawing.Point(31, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 15)
        Me.Label7.TabIndex = 79
        Me.Label7.Text = "Nom+Prenom"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label9.Location = New System.Drawing.Point(525, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(138, 15)
        Me.Label9.TabIndex = 81
        Me.Label9.Text = "Nombre d'Offre(s) = "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label10.Location = New System.Drawing.Point(663, 37)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(59, 15)
        Me.Label10.TabIndex = 82
        Me.Label10.Text = "Label10"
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
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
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
        Me.MenuStrip1.Size = New System.Drawing.Size(1508, 24)
        Me.MenuStrip1.TabIndex = 86
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AperçuImpressionToolStripMenuItem
        '
        Me.AperçuImpressionToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.AperçuImpressionToolStripMenuItem.Name = "AperçuImpressionToolStripMenuItem"
        Me.AperçuImpressionToolStripMenuItem.Size = New System.Drawing.Size(123, 20)
        Me.AperçuImpressionToolStripMenuItem.Text = "Aperçu Impression"
        Me.AperçuImpressionToolStripMenuItem.ToolTipText = "Afficher l'Aperçu avant votre Impression."
        '
        'ImprimerToolStripMenuItem
        '
        Me.ImprimerToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.ImprimerToolStripMenuItem.Name = "ImprimerToolStripMenuItem"
        Me.ImprimerToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.ImprimerToolStripMenuItem.Text = "Imprimer"
        Me.ImprimerToolStripMenuItem.ToolTipText = "Imprimer les Données Choisies."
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
        Me.AideToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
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
        Me.CodesCouleursToolStripMenuItem.ToolTipText = "Connaître la légende des Codes Couleurs."
        '
        'FermerToolStripMenuItem
        '
        Me.FermerToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.FermerToolStripMenuItem.Name = "FermerToolStripMenuItem"
        Me.FermerToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.FermerToolStripMenuItem.Text = "Fermer"
        Me.FermerToolStripMenuItem.ToolTipText = "Quitter Listing des Offres par Période."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(589, 370)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(298, 14)
        Me.Label12.TabIndex = 102
        Me.Label12.Text = "© Copyright - 2017/2018 - EMPLOI Suivi -Paul DUMONT® -"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Green
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.DisabledLinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(893, 370)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(114, 14)
        Me.LinkLabel1.TabIndex = 103
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Le Site EMPLOI Suivi"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.DarkTurquoise
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(690, 341)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(18, 15)
        Me.Label13.TabIndex = 104
        Me.Label13.Text = "   "
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Plum
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label11.Location = New System.Drawing.Point(943, 341)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 15)
        Me.Label11.TabIndex = 105
        Me.Label11.Text = "   "
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.DarkTurquoise
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label14.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label14.Location = New System.Drawing.Point(724, 341)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(23, 15)
        Me.Label14.TabIndex = 106
        Me.Label14.Text = "RF"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.numero_offre, Me.Origine, Me.libelle_offre, Me.nom_societe_offre, Me.contact_offre, Me.type_contact_offre, Me.date_0_offre, Me.rep_0_offre, Me.relance1_offre, Me.reponse1_offre, Me.relance2_offre, Me.reponse2_offre, Me.date_buttoir_offre, Me.doc_offre, Me.Reponse_Doc})
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.Location = New System.Drawing.Point(27, 55)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(1460, 282)
        Me.DataGridView1.TabIndex = 107
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Yellow
        Me.TextBox1.Location = New System.Drawing.Point(282, 340)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(137, 13)
        Me.TextBox1.TabIndex = 108
        Me.TextBox1.Text = "* Veuillez Patienter ..."
        Me.TextBox1.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Plum
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label15.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label15.Location = New System.Drawing.Point(904, 341)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(23, 15)
        Me.Label15.TabIndex = 109
        Me.Label15.Text = "RF"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(1399, 39)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(15, 15)
        Me.Label18.TabIndex = 133
        Me.Label18.Text = "?"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label19.Location = New System.Drawing.Point(1448, 39)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(15, 15)
        Me.Label19.TabIndex = 134
        Me.Label19.Text = "?"
        '
        'numero_offre
        '
        Me.numero_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.numero_offre.FillWeight = 80.0!
        Me.numero_offre.HeaderText = "N° Offre"
        Me.numero_offre.MinimumWidth = 80
        Me.numero_offre.Name = "numero_offre"
        Me.numero_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.numero_offre.ToolTipText = "Clic Droit dans une des Cases ci-dessous permet de Copier les Informations de l'O" &
    "ffre."
        Me.numero_offre.Width = 80
        '
        'Origine
        '
        Me.Origine.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Origine.HeaderText = "Origine"
        Me.Origine.Name = "Origine"
        Me.Origine.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Origine.Width = 65
        '
        'libelle_offre
        '
        Me.libelle_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.libelle_offre.HeaderText = "Libellé de l'Offre"
        Me.libelle_offre.MinimumWidth = 160
        Me.libelle_offre.Name = "libelle_offre"
        Me.libelle_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.libelle_offre.Width = 160
        '
        'nom_societe_offre
        '
        Me.nom_societe_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.nom_societe_offre.HeaderText = "Nom de la Société"
        Me.nom_societe_offre.MinimumWidth = 160
        Me.nom_societe_offre.Name = "nom_societe_offre"
        Me.nom_societe_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.nom_societe_offre.Width = 160
        '
        'contact_offre
        '
        Me.contact_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.contact_offre.HeaderText = "NOM du Contact"
        Me.contact_offre.MinimumWidth = 140
        Me.contact_offre.Name = "contact_offre"
        Me.contact_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.contact_offre.Width = 140
        '
        'type_contact_offre
        '
        Me.type_contact_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.type_contact_offre.HeaderText = "Mail - Site"
        Me.type_contact_offre.MinimumWidth = 140
        Me.type_contact_offre.Name = "type_contact_offre"
        Me.type_contact_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.type_contact_offre.Width = 140
        '
        'date_0_offre
        '
        Me.date_0_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.date_0_offre.DefaultCellStyle = DataGridViewCellStyle2
        Me.date_0_offre.HeaderText = "Date  offre"
        Me.date_0_offre.MinimumWidth = 85
        Me.date_0_offre.Name = "date_0_offre"
        Me.date_0_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.date_0_offre.Width = 85
        '
        'rep_0_offre
        '
        Me.rep_0_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.rep_0_offre.DefaultCellStyle = DataGridViewCellStyle3
        Me.rep_0_offre.HeaderText = "Réponse"
        Me.rep_0_offre.MinimumWidth = 65
        Me.rep_0_offre.Name = "rep_0_offre"
        Me.rep_0_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.rep_0_offre.Width = 65
        '
        'relance1_offre
        '
        Me.relance1_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.relance1_offre.DefaultCellStyle = DataGridViewCellStyle4
        Me.relance1_offre.HeaderText = "Relance 1"
        Me.relance1_offre.MinimumWidth = 85
        Me.relance1_offre.Name = "relance1_offre"
        Me.relance1_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.relance1_offre.Width = 85
        '
        'reponse1_offre
        '
        Me.reponse1_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.reponse1_offre.DefaultCellStyle = DataGridViewCellStyle5
        Me.reponse1_offre.HeaderText = "Réponse 1"
        Me.reponse1_offre.MinimumWidth = 65
        Me.reponse1_offre.Name = "reponse1_offre"
        Me.reponse1_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.reponse1_offre.Width = 65
        '
        'relance2_offre
        '
        Me.relance2_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.relance2_offre.DefaultCellStyle = DataGridViewCellStyle6
        Me.relance2_offre.HeaderText = "Relance 2"
        Me.relance2_offre.MinimumWidth = 85
        Me.relance2_offre.Name = "relance2_offre"
        Me.relance2_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.relance2_offre.Width = 85
        '
        'reponse2_offre
        '
        Me.reponse2_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.reponse2_offre.DefaultCellStyle = DataGridViewCellStyle7
        Me.reponse2_offre.HeaderText = "Réponse 2"
        Me.reponse2_offre.MinimumWidth = 65
        Me.reponse2_offre.Name = "reponse2_offre"
        Me.reponse2_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.reponse2_offre.Width = 65
        '
        'date_buttoir_offre
        '
        Me.date_buttoir_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.date_buttoir_offre.DefaultCellStyle = DataGridViewCellStyle8
        Me.date_buttoir_offre.HeaderText = "Date Butoir"
        Me.date_buttoir_offre.MinimumWidth = 120
        Me.date_buttoir_offre.Name = "date_buttoir_offre"
        Me.date_buttoir_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.date_buttoir_offre.Width = 120
        '
        'doc_offre
        '
        Me.doc_offre.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.NullValue = Nothing
        Me.doc_offre.DefaultCellStyle = DataGridViewCellStyle9
        Me.doc_offre.HeaderText = "O.Doc"
        Me.doc_offre.MinimumWidth = 50
        Me.doc_offre.Name = "doc_offre"
        Me.doc_offre.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.doc_offre.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.doc_offre.ToolTipText = "Cliquez dans une des Cases ci-dessous; si le voyant est Vert ou Rouge; pour plus " &
    "d'Options."
        Me.doc_offre.Width = 50
        '
        'Reponse_Doc
        '
        Me.Reponse_Doc.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Reponse_Doc.DefaultCellStyle = DataGridViewCellStyle9
        Me.Reponse_Doc.HeaderText = "R.Doc"
        Me.Reponse_Doc.MinimumWidth = 50
        Me.Reponse_Doc.Name = "Reponse_Doc"
        Me.Reponse_Doc.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Reponse_Doc.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.Reponse_Doc.ToolTipText = "Cliquez dans une des Cases ci-dessous; si le voyant est Vert ou Rouge; pour plus " &
    "d'Options."
        Me.Reponse_Doc.Width = 50
        '
        'OFFRES_Lister
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(1508, 387)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bt_lister_offres_export_pdf)
        Me.Controls.Add(Me.bt_lister_offres_export_excel)
        Me.Controls.Add(Me.bt_lister_offres_fermer)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OFFRES_Lister_periode"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listing des Offres par Période - EMPLOI Suivi"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents bt_lister_offres_fermer As System.Windows.Forms.Button
    Friend WithEvents bt_lister_offres_export_excel As System.Windows.Forms.Button
    Friend WithEvents bt_lister_offres_export_pdf As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AperçuImpressionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImprimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParamètresImpressionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportPdfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CodesCouleursToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FermerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents numero_offre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Origine As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents libelle_offre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents nom_societe_offre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents contact_offre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents type_contact_offre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents date_0_offre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents rep_0_offre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents relance1_offre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents reponse1_offre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents relance2_offre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents reponse2_offre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents date_buttoir_offre As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents doc_offre As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents Reponse_Doc As System.Windows.Forms.DataGridViewImageColumn

End Class
