<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SOCIETES_Origine_modifier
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SOCIETES_Origine_modifier))
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.bt_valider_modif_origine = New System.Windows.Forms.Button()
        Me.bt_fermer_modif_origine = New System.Windows.Forms.Button()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(140, 119)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(245, 21)
        Me.ComboBox2.TabIndex = 130
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label34.Location = New System.Drawing.Point(387, 125)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(15, 15)
        Me.Label34.TabIndex = 129
        Me.Label34.Text = "?"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.Color.DarkRed
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Label7.Location = New System.Drawing.Point(13, 127)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(124, 13)
        Me.Label7.TabIndex = 128
        Me.Label7.Text = "Sélectionnez votre Choix"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Label2.Location = New System.Drawing.Point(10, 112)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(89, 13)
        Me.Label2.TabIndex = 127
        Me.Label2.Text = "Origine de l'offre :"
        '
        'bt_valider_modif_origine
        '
        Me.bt_valider_modif_origine.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_valider_modif_origine.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_valider_modif_origine.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_valider_modif_origine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.bt_valider_modif_origine.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.bt_valider_modif_origine.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.bt_valider_modif_origine.Location = New System.Drawing.Point(140, 166)
        Me.bt_valider_modif_origine.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.bt_valider_modif_origine.Name = "bt_valider_modif_origine"
        Me.bt_valider_modif_origine.Size = New System.Drawing.Size(85, 34)
        Me.bt_valider_modif_origine.TabIndex = 131
        Me.bt_valider_modif_origine.Text = "Valider"
        Me.bt_valider_modif_origine.UseVisualStyleBackColor = False
        '
        'bt_fermer_modif_origine
        '
        Me.bt_fermer_modif_origine.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_fermer_modif_origine.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_fermer_modif_origine.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_fermer_modif_origine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.bt_fermer_modif_origine.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.bt_fermer_modif_origine.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.bt_fermer_modif_origine.Location = New System.Drawing.Point(317, 166)
        Me.bt_fermer_modif_origine.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.bt_fermer_modif_origine.Name = "bt_fermer_modif_origine"
        Me.bt_fermer_modif_origine.Size = New System.Drawing.Size(85, 34)
        Me.bt_fermer_modif_origine.TabIndex = 132
        Me.bt_fermer_modif_origine.Text = "Fermer"
        Me.bt_fermer_modif_origine.UseVisualStyleBackColor = False
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox25.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox25.Location = New System.Drawing.Point(4, 12)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.Size = New System.Drawing.Size(398, 27)
        Me.TextBox25.TabIndex = 133
        Me.TextBox25.Text = "Modifier ORIGINE de l'OFFRE Sélectionnée"
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(140, 62)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(245, 20)
        Me.TextBox1.TabIndex = 134
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.Label1.Location = New System.Drawing.Point(13, 65)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(87, 13)
        Me.Label1.TabIndex = 135
        Me.Label1.Text = "Origine Actuelle :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(387, 67)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(15, 15)
        Me.Label3.TabIndex = 136
        Me.Label3.Text = "?"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(137, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(232, 18)
        Me.Label4.TabIndex = 138
        Me.Label4.Text = "! Veuillez Saisir les Zones en Rouge !"
        Me.Label4.Visible = False
        '
        'SOCIETES_Origine_modifier
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.ClientSize = New System.Drawing.Size(413, 212)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox25)
        Me.Controls.Add(Me.bt_fermer_modif_origine)
        Me.Controls.Add(Me.bt_valider_modif_origine)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(429, 251)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(429, 251)
        Me.Name = "SOCIETES_Origine_modifier"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MODIFICATION de  l'ORIGINE - EMPLOI Suivi"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ComboBox2 As ComboBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents bt_valider_modif_origine As Button
    Friend WithEvents bt_fermer_modif_origine As Button
    Friend WithEvents TextBox25 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
End Class
