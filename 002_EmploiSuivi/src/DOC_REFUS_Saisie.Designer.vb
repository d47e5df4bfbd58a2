<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DOC_REFUS_Saisie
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DOC_REFUS_Saisie))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.bt_fermer = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bt_sauver = New System.Windows.Forms.Button()
        Me.bt_copier = New System.Windows.Forms.Button()
        Me.bt_vider = New System.Windows.Forms.Button()
        Me.bt_coller = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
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
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(21, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 14)
        Me.Label2.TabIndex = 132
        Me.Label2.Text = "N° d'Offre : "
        '
        'bt_fermer
        '
        Me.bt_fermer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_fermer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_fermer.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_fermer.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_fermer.Location = New System.Drawing.Point(813, 514)
        Me.bt_fermer.Name = "bt_fermer"
        Me.bt_fermer.Size = New System.Drawing.Size(59, 21)
        Me.bt_fermer.TabIndex = 131
        Me.bt_fermer.Text = "Fermer"
        Me.bt_fermer.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Green
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.DisabledLinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(487, 531)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(114, 14)
        Me.LinkLabel1.TabIndex = 130
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Le Site EMPLOI Suivi"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(194, 531)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(298, 14)
        Me.Label12.TabIndex = 129
        Me.Label12.Text = "© Copyright - 2017/2018 - EMPLOI Suivi -Jean MARTIN® -"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(85, 494)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(304, 14)
        Me.Label1.TabIndex = 128
        Me.Label1.Text = "ou Faire un Clic-Droit dans la fenêtre de texte et faire Coller."
        '
        'bt_sauver
        '
        Me.bt_sauver.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_sauver.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_sauver.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sauver.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_sauver.Location = New System.Drawing.Point(726, 506)
        Me.bt_sauver.Name = "bt_sauver"
        Me.bt_sauver.Size = New System.Drawing.Size(81, 29)
        Me.bt_sauver.TabIndex = 127
        Me.bt_sauver.Text = "Sauver"
        Me.bt_sauver.UseVisualStyleBackColor = True
        '
        'bt_copier
        '
        Me.bt_copier.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_copier.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_copier.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_copier.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_copier.Location = New System.Drawing.Point(426, 488)
        Me.bt_copier.Name = "bt_copier"
        Me.bt_copier.Size = New System.Drawing.Size(55, 25)
        Me.bt_copier.TabIndex = 126
        Me.bt_copier.Text = "Copier"
        Me.bt_copier.UseVisualStyleBackColor = True
        '
        'bt_vider
        '
        Me.bt_vider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_vider.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_vider.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_vider.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_vider.Location = New System.Drawing.Point(487, 488)
        Me.bt_vider.Name = "bt_vider"
        Me.bt_vider.Size = New System.Drawing.Size(55, 25)
        Me.bt_vider.TabIndex = 125
        Me.bt_vider.Text = "Vider"
        Me.bt_vider.UseVisualStyleBackColor = True
        '
        'bt_coller
        '
        Me.bt_coller.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_coller.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_coller.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_coller.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_coller.Location = New System.Drawing.Point(24, 490)
        Me.bt_coller.Name = "bt_coller"
        Me.bt_coller.Size = New System.Drawing.Size(55, 25)
        Me.bt_coller.TabIndex = 124
        Me.bt_coller.Text = "Coller"
        Me.bt_coller.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(22, 52)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(840, 430)
        Me.TextBox1.TabIndex = 123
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
        'DOC_REFUS_Saisie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(883, 545)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.bt_fermer)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bt_sauver)
        Me.Controls.Add(Me.bt_copier)
        Me.Controls.Add(Me.bt_vider)
        Me.Controls.Add(Me.bt_coller)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DOC_REFUS_Saisie"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SAISIE du Texte REFUS"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents AideToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FermerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FermerToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents Label2 As Label
    Friend WithEvents bt_fermer As Button
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents Label12 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents bt_sauver As Button
    Friend WithEvents bt_copier As Button
    Friend WithEvents bt_vider As Button
    Friend WithEvents bt_coller As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Timer1 As Timer
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents PrintPreviewDialog1 As PrintPreviewDialog
    Friend WithEvents PageSetupDialog1 As PageSetupDialog
End Class
