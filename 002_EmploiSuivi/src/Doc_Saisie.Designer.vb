<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Doc_Saisie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Doc_Saisie))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.bt_coller = New System.Windows.Forms.Button()
        Me.bt_vider = New System.Windows.Forms.Button()
        Me.bt_copier = New System.Windows.Forms.Button()
        Me.bt_sauver = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.bt_fermer = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(21, 50)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(840, 430)
        Me.TextBox1.TabIndex = 0
        '
        'bt_coller
        '
        Me.bt_coller.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_coller.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_coller.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_coller.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_coller.Location = New System.Drawing.Point(23, 488)
        Me.bt_coller.Name = "bt_coller"
        Me.bt_coller.Size = New System.Drawing.Size(55, 25)
        Me.bt_coller.TabIndex = 1
        Me.bt_coller.Text = "Coller"
        Me.bt_coller.UseVisualStyleBackColor = True
        '
        'bt_vider
        '
        Me.bt_vider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_vider.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_vider.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_vider.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_vider.Location = New System.Drawing.Point(486, 486)
        Me.bt_vider.Name = "bt_vider"
        Me.bt_vider.Size = New System.Drawing.Size(55, 25)
        Me.bt_vider.TabIndex = 2
        Me.bt_vider.Text = "Vider"
        Me.bt_vider.UseVisualStyleBackColor = True
        '
        'bt_copier
        '
        Me.bt_copier.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_copier.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_copier.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_copier.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_copier.Location = New System.Drawing.Point(425, 486)
        Me.bt_copier.Name = "bt_copier"
        Me.bt_copier.Size = New System.Drawing.Size(55, 25)
        Me.bt_copier.TabIndex = 3
        Me.bt_copier.Text = "Copier"
        Me.bt_copier.UseVisualStyleBackColor = True
        '
        'bt_sauver
        '
        Me.bt_sauver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_sauver.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_sauver.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sauver.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_sauver.Location = New System.Drawing.Point(725, 504)
        Me.bt_sauver.Name = "bt_sauver"
        Me.bt_sauver.Size = New System.Drawing.Size(81, 29)
        Me.bt_sauver.TabIndex = 4
        Me.bt_sauver.Text = "Sauver"
        Me.bt_sauver.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(94, 495)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(304, 14)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "ou Faire un Clic-Droit dans la fenêtre de texte et faire Coller."
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Green
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.DisabledLinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(496, 532)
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
        Me.Label12.Location = New System.Drawing.Point(203, 532)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(298, 14)
        Me.Label12.TabIndex = 104
        Me.Label12.Text = "© Copyright - 2017/2018 - EMPLOI Suivi -Jean DUVAL® -"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AideToolStripMenuItem, Me.FermerToolStripMenuItem, Me.FermerToolStripMenuItem1})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(883, 24)
        Me.MenuStrip1.TabIndex = 110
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
        'FermerToolStripMenuItem
        '
        Me.FermerToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.FermerToolStripMenuItem.Name = "FermerToolStripMenuItem"
        Me.FermerToolStripMenuItem.Size = New System.Drawing.Size(58, 20)
        Me.FermerToolStripMenuItem.Text = "Sauver"
        Me.FermerToolStripMenuItem.ToolTipText = "Quitter Listing des Offres."
        '
        'FermerToolStripMenuItem1
        '
        Me.FermerToolStripMenuItem1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.FermerToolStripMenuItem1.Name = "FermerToolStripMenuItem1"
        Me.FermerToolStripMenuItem1.Size = New System.Drawing.Size(60, 20)
        Me.FermerToolStripMenuItem1.Text = "Fermer"
        Me.FermerToolStripMenuItem1.ToolTipText = "Quitter Listing des Offres."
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
        'bt_fermer
        '
        Me.bt_fermer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_fermer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_fermer.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_fermer.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_fermer.Location = New System.Drawing.Point(812, 512)
        Me.bt_fermer.Name = "bt_fermer"
        Me.bt_fermer.Size = New System.Drawing.Size(59, 21)
        Me.bt_fermer.TabIndex = 111
        Me.bt_fermer.Text = "Fermer"
        Me.bt_fermer.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(20, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 14)
        Me.Label2.TabIndex = 112
        Me.Label2.Text = "N° d'Offre : "
        '
        'Doc_Saisie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(883, 545)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.bt_fermer)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bt_sauver)
        Me.Controls.Add(Me.bt_copier)
        Me.Controls.Add(Me.bt_vider)
        Me.Controls.Add(Me.bt_coller)
        Me.Controls.Add(Me.TextBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Doc_Saisie"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Saisie de l'Offre d'Origine"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents bt_coller As System.Windows.Forms.Button
    Friend WithEvents bt_vider As System.Windows.Forms.Button
    Friend WithEvents bt_copier As System.Windows.Forms.Button
    Friend WithEvents bt_sauver As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents AideToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FermerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents FermerToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents bt_fermer As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
