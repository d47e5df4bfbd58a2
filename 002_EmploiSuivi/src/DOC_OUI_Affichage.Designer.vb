<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DOC_OUI_Affichage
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DOC_OUI_Affichage))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ImprimerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.bt_copier = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.bt_Fermer = New System.Windows.Forms.Button()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImprimerToolStripMenuItem1, Me.AideToolStripMenuItem, Me.FermerToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.ShowItemToolTips = True
        Me.MenuStrip1.Size = New System.Drawing.Size(883, 24)
        Me.MenuStrip1.TabIndex = 110
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ImprimerToolStripMenuItem1
        '
        Me.ImprimerToolStripMenuItem1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ImprimerToolStripMenuItem1.Name = "ImprimerToolStripMenuItem1"
        Me.ImprimerToolStripMenuItem1.Size = New System.Drawing.Size(72, 20)
        Me.ImprimerToolStripMenuItem1.Text = "Imprimer"
        Me.ImprimerToolStripMenuItem1.ToolTipText = "Imprimer le Texte Original de l'Offre que vous Apercevez."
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
        Me.FermerToolStripMenuItem.Size = New System.Drawing.Size(60, 20)
        Me.FermerToolStripMenuItem.Text = "Fermer"
        Me.FermerToolStripMenuItem.ToolTipText = "Quitter Listing des Offres."
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(30, 55)
        Me.TextBox1.MaxLength = 0
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(825, 435)
        Me.TextBox1.TabIndex = 117
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(27, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 14)
        Me.Label1.TabIndex = 116
        Me.Label1.Text = "N° d'Offre : "
        '
        'bt_copier
        '
        Me.bt_copier.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_copier.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_copier.Font = New System.Drawing.Font("Calibri", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_copier.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_copier.Location = New System.Drawing.Point(405, 496)
        Me.bt_copier.Name = "bt_copier"
        Me.bt_copier.Size = New System.Drawing.Size(55, 25)
        Me.bt_copier.TabIndex = 115
        Me.bt_copier.Text = "Copier"
        Me.bt_copier.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Green
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.DisabledLinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(522, 531)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(114, 14)
        Me.LinkLabel1.TabIndex = 114
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Le Site EMPLOI Suivi"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(229, 531)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(298, 14)
        Me.Label12.TabIndex = 113
        Me.Label12.Text = "© Copyright - 2017/2018 - EMPLOI Suivi -Cytezo ELRADEX® -"
        '
        'bt_Fermer
        '
        Me.bt_Fermer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_Fermer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_Fermer.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_Fermer.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_Fermer.Location = New System.Drawing.Point(775, 509)
        Me.bt_Fermer.Name = "bt_Fermer"
        Me.bt_Fermer.Size = New System.Drawing.Size(81, 29)
        Me.bt_Fermer.TabIndex = 112
        Me.bt_Fermer.Text = "Fermer"
        Me.bt_Fermer.UseVisualStyleBackColor = True
        '
        'PrintDocument1
        '
        '
        'Timer1
        '
        '
        'DOC_OUI_Affichage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(883, 545)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.bt_copier)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.bt_Fermer)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "DOC_OUI_Affichage"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Affichage du Texte RÉPONSE [OUI] de cette OFFRE"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents ImprimerToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents AideToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FermerToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents bt_copier As Button
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents Label12 As Label
    Friend WithEvents bt_Fermer As Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Timer1 As Timer
End Class
