<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SOCIETES_Lister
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SOCIETES_Lister))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.bt_lister_offres_fermer = New System.Windows.Forms.Button()
        Me.bt_lister_offres_export_pdf = New System.Windows.Forms.Button()
        Me.bt_lister_societes_export_excel = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AperçuImpressionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ParamètresImpressionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportPdfToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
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
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.SystemColors.ButtonFace
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.societe_nom, Me.societe_adresse, Me.societe_ville, Me.societe_telephone, Me.societe_mail, Me.societe_contact})
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.Location = New System.Drawing.Point(11, 55)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(900, 150)
        Me.DataGridView1.TabIndex = 0
        '
        'bt_lister_offres_fermer
        '
        Me.bt_lister_offres_fermer.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_lister_offres_fermer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_lister_offres_fermer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_lister_offres_fermer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_lister_offres_fermer.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_lister_offres_fermer.Location = New System.Drawing.Point(806, 227)
        Me.bt_lister_offres_fermer.Name = "bt_lister_offres_fermer"
        Me.bt_lister_offres_fermer.Size = New System.Drawing.Size(105, 39)
        Me.bt_lister_offres_fermer.TabIndex = 1
        Me.bt_lister_offres_fermer.Text = "Fermer"
        Me.bt_lister_offres_fermer.UseVisualStyleBackColor = False
        '
        'bt_lister_offres_export_pdf
        '
        Me.bt_lister_offres_export_pdf.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_lister_offres_export_pdf.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_lister_offres_export_pdf.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_lister_offres_export_pdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_lister_offres_export_pdf.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_lister_offres_export_pdf.Location = New System.Drawing.Point(123, 218)
        Me.bt_lister_offres_export_pdf.Name = "bt_lister_offres_export_pdf"
        Me.bt_lister_offres_export_pdf.Size = New System.Drawing.Size(105, 39)
        Me.bt_lister_offres_export_pdf.TabIndex = 8
        Me.bt_lister_offres_export_pdf.Text = "Exporter vers PDF"
        Me.bt_lister_offres_export_pdf.UseVisualStyleBackColor = False
        '
        'bt_lister_societes_export_excel
        '
        Me.bt_lister_societes_export_excel.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_lister_societes_export_excel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_lister_societes_export_excel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_lister_societes_export_excel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_lister_societes_export_excel.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_lister_societes_export_excel.Location = New System.Drawing.Point(12, 218)
        Me.bt_lister_societes_export_excel.Name = "bt_lister_societes_export_excel"
        Me.bt_lister_societes_export_excel.Size = New System.Drawing.Size(105, 39)
        Me.bt_lister_societes_export_excel.TabIndex = 7
        Me.bt_lister_societes_export_excel.Text = "Exporter vers Excel"
        Me.bt_lister_societes_export_excel.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ProgressBar1.ForeColor = System.Drawing.Color.LimeGreen
        Me.ProgressBar1.Location = New System.Drawing.Point(244, 235)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(177, 14)
        Me.ProgressBar1.TabIndex = 14
        Me.ProgressBar1.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label7.Location = New System.Drawing.Point(12, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 15)
        Me.Label7.TabIndex = 80
        Me.Label7.Text = "Nom+Prenom"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AperçuImpressionToolStripMenuItem, Me.ImprimerToolStripMenuItem, Me.ParamètresImpressionToolStripMenuItem, Me.ExportExcelToolStripMenuItem, Me.ExportPdfToolStripMenuItem, Me.AideToolStripMenuItem, Me.FermerToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(924, 24)
        Me.MenuStrip1.TabIndex = 87
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'AperçuImpressionToolStripMenuItem
        '
        Me.AperçuImpressionToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.AperçuImpressionToolStripMenuItem.Name = "AperçuImpressionToolStripMenuItem"
        Me.AperçuImpressionToolStripMenuItem.Size = New System.Drawing.Size(123, 20)
        Me.AperçuImpressionToolStripMenuItem.Text = "Aperçu Impression"
        Me.AperçuImpressionToolStripMenuItem.ToolTipText = "Voir avant d'Imprimer."
        '
        'ImprimerToolStripMenuItem
        '
        Me.ImprimerToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.ImprimerToolStripMenuItem.Name = "ImprimerToolStripMenuItem"
        Me.ImprimerToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.ImprimerToolStripMenuItem.Text = "Imprimer"
        Me.ImprimerToolStripMenuItem.ToolTipText = "Imprimer La Liste."
        '
        'ParamètresImpressionToolStripMenuItem
        '
        Me.ParamètresImpressionToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.ParamètresImpressionToolStripMenuItem.Name = "ParamètresImpressionToolStripMenuItem"
        Me.ParamètresImpressionToolStripMenuItem.Size = New System.Drawing.Size(147, 20)
        Me.ParamètresImpressionToolStripMenuItem.Text = "Paramètres Impression"
        Me.ParamètresImpressionToolStripMenuItem.ToolTipText = "Configure l'Impression."
        '
        'ExportExcelToolStripMenuItem
        '
        Me.ExportExcelToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ExportExcelToolStripMenuItem.Name = "ExportExcelToolStripMenuItem"
        Me.ExportExcelToolStripMenuItem.Size = New System.Drawing.Size(88, 20)
        Me.ExportExcelToolStripMenuItem.Text = "Export Excel"
        Me.ExportExcelToolStripMenuItem.ToolTipText = "Exporte au Format Excel."
        '
        'ExportPdfToolStripMenuItem
        '
        Me.ExportPdfToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ExportPdfToolStripMenuItem.Name = "ExportPdfToolStripMenuItem"
        Me.ExportPdfToolStripMenuItem.Size = New System.Drawing.Size(78, 20)
        Me.ExportPdfToolStripMenuItem.Text = "Export Pdf"
        Me.ExportPdfToolStripMenuItem.ToolTipText = "Exporte au Format PDF."
        '
        'AideToolStripMenuItem
        '
        Me.AideToolStripMenuItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.AideToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.AideToolStripMenuItem.Image = CType(resources.GetObject("AideToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AideToolStripMenuItem.Name = "AideToolStripMenuItem"
        Me.AideToolStripMenuItem.Size = New System.Drawing.Size(28, 20)
        Me.AideToolStripMenuItem.Text = "Aide"
        Me.AideToolStripMenuItem.ToolTipText = "Aide."
        '
        'FermerToolStripMenuItem
        '
        Me.FermerToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.FermerToolStripMenuItem.Name = "FermerToolStripMenuItem"
        Me.FermerToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.FermerToolStripMenuItem.Text = "Fermer"
        Me.FermerToolStripMenuItem.ToolTipText = "Fermer cette Interface."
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
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Green
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.DisabledLinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(601, 252)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(114, 14)
        Me.LinkLabel1.TabIndex = 113
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Le Site EMPLOI Suivi"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(306, 252)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(298, 14)
        Me.Label12.TabIndex = 112
        Me.Label12.Text = "© Copyright - 2017/2018 - EMPLOI Suivi -Paul EXEMPLE® -"
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Yellow
        Me.TextBox5.Location = New System.Drawing.Point(269, 216)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(137, 13)
        Me.TextBox5.TabIndex = 120
        Me.TextBox5.Text = "* Veuillez Patienter ..."
        Me.TextBox5.Visible = False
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
    "Société."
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
    "Société."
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
    "Société."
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
    "Société."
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
    "Société."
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
    "Société."
        Me.societe_contact.Width = 140
        '
        'SOCIETES_Lister
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(924, 269)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.bt_lister_offres_export_pdf)
        Me.Controls.Add(Me.bt_lister_societes_export_excel)
        Me.Controls.Add(Me.bt_lister_offres_fermer)
        Me.Controls.Add(Me.DataGridView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SOCIETES_Lister"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listing des Sociétés - EMPLOI Suivi"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents bt_lister_offres_fermer As System.Windows.Forms.Button
    Friend WithEvents bt_lister_offres_export_pdf As System.Windows.Forms.Button
    Friend WithEvents bt_lister_societes_export_excel As System.Windows.Forms.Button
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AperçuImpressionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImprimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParamètresImpressionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FermerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents ExportExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportPdfToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents societe_nom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents societe_adresse As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents societe_ville As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents societe_telephone As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents societe_mail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents societe_contact As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
