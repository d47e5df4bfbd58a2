<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SOCIETES_Libelle_modifier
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SOCIETES_Libelle_modifier))
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.bt_fermer_modif_libelle = New System.Windows.Forms.Button()
        Me.bt_valider_modif_libelle = New System.Windows.Forms.Button()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox25.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox25.Location = New System.Drawing.Point(12, 12)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.Size = New System.Drawing.Size(398, 27)
        Me.TextBox25.TabIndex = 136
        Me.TextBox25.Text = "Modifier LIBELLÉ de l'OFFRE Sélectionnée"
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bt_fermer_modif_libelle
        '
        Me.bt_fermer_modif_libelle.BackColor = System.Drawing.SystemColors.Highlight
        Me.bt_fermer_modif_libelle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_fermer_modif_libelle.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_fermer_modif_libelle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.bt_fermer_modif_libelle.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.bt_fermer_modif_libelle.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.bt_fermer_modif_libelle.Location = New System.Drawing.Point(325, 163)
        Me.bt_fermer_modif_libelle.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.bt_fermer_modif_libelle.Name = "bt_fermer_modif_libelle"
        Me.bt_fermer_modif_libelle.Size = New System.Drawing.Size(85, 34)
        Me.bt_fermer_modif_libelle.TabIndex = 135
        Me.bt_fermer_modif_libelle.Text = "Fermer"
        Me.bt_fermer_modif_libelle.UseVisualStyleBackColor = False
        '
        'bt_valider_modif_libelle
        '
        Me.bt_valider_modif_libelle.BackColor = System.Drawing.SystemColors.Highlight
        Me.bt_valider_modif_libelle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_valider_modif_libelle.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_valider_modif_libelle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.bt_valider_modif_libelle.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.bt_valider_modif_libelle.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.bt_valider_modif_libelle.Location = New System.Drawing.Point(148, 163)
        Me.bt_valider_modif_libelle.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.bt_valider_modif_libelle.Name = "bt_valider_modif_libelle"
        Me.bt_valider_modif_libelle.Size = New System.Drawing.Size(85, 34)
        Me.bt_valider_modif_libelle.TabIndex = 134
        Me.bt_valider_modif_libelle.Text = "Valider"
        Me.bt_valider_modif_libelle.UseVisualStyleBackColor = False
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label90.ForeColor = System.Drawing.Color.DarkRed
        Me.Label90.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Label90.Location = New System.Drawing.Point(12, 124)
        Me.Label90.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(124, 13)
        Me.Label90.TabIndex = 140
        Me.Label90.Text = "Sélectionnez votre Choix"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(145, 111)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(245, 21)
        Me.ComboBox1.TabIndex = 139
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label35.ForeColor = System.Drawing.Color.Red
        Me.Label35.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label35.Location = New System.Drawing.Point(392, 117)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(15, 15)
        Me.Label35.TabIndex = 138
        Me.Label35.Text = "?"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Label3.Location = New System.Drawing.Point(10, 113)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 13)
        Me.Label3.TabIndex = 137
        Me.Label3.Text = "Libellé / Métier :"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(145, 63)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(244, 20)
        Me.TextBox1.TabIndex = 141
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(394, 68)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 15)
        Me.Label1.TabIndex = 142
        Me.Label1.Text = "?"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Label2.Location = New System.Drawing.Point(12, 68)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(116, 13)
        Me.Label2.TabIndex = 143
        Me.Label2.Text = "Libellé / Métier Actuel :"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(157, 90)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(232, 18)
        Me.Label7.TabIndex = 144
        Me.Label7.Text = "! Veuillez Saisir les Zones en Rouge !"
        Me.Label7.Visible = False
        '
        'SOCIETES_Libelle_modifier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(417, 209)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label90)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBox25)
        Me.Controls.Add(Me.bt_fermer_modif_libelle)
        Me.Controls.Add(Me.bt_valider_modif_libelle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(433, 248)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(433, 248)
        Me.Name = "SOCIETES_Libelle_modifier"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MODIFICATION de l'OFFRE - EMPLOI Suivi"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents bt_fermer_modif_libelle As System.Windows.Forms.Button
    Friend WithEvents bt_valider_modif_libelle As System.Windows.Forms.Button
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
