<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form écrase la méthode Dispose pour nettoyer la liste des composants.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.bt_sauver_sauvegarde = New System.Windows.Forms.Button()
        Me.bt_parcourir_sauvegarde = New System.Windows.Forms.Button()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bt_sauver_sauvegarde
        '
        Me.bt_sauver_sauvegarde.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_sauver_sauvegarde.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_sauver_sauvegarde.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_sauver_sauvegarde.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.bt_sauver_sauvegarde.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_sauver_sauvegarde.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bt_sauver_sauvegarde.Location = New System.Drawing.Point(283, 226)
        Me.bt_sauver_sauvegarde.Name = "bt_sauver_sauvegarde"
        Me.bt_sauver_sauvegarde.Size = New System.Drawing.Size(81, 23)
        Me.bt_sauver_sauvegarde.TabIndex = 11
        Me.bt_sauver_sauvegarde.Text = "Migrer"
        Me.bt_sauver_sauvegarde.UseVisualStyleBackColor = False
        '
        'bt_parcourir_sauvegarde
        '
        Me.bt_parcourir_sauvegarde.BackColor = System.Drawing.SystemColors.Window
        Me.bt_parcourir_sauvegarde.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_parcourir_sauvegarde.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_parcourir_sauvegarde.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.bt_parcourir_sauvegarde.Location = New System.Drawing.Point(573, 79)
        Me.bt_parcourir_sauvegarde.Name = "bt_parcourir_sauvegarde"
        Me.bt_parcourir_sauvegarde.Size = New System.Drawing.Size(85, 21)
        Me.bt_parcourir_sauvegarde.TabIndex = 10
        Me.bt_parcourir_sauvegarde.Text = "Parcourir..."
        Me.bt_parcourir_sauvegarde.UseVisualStyleBackColor = False
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(16, 78)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(537, 20)
        Me.TextBox26.TabIndex = 9
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label69.Location = New System.Drawing.Point(12, 57)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(385, 15)
        Me.Label69.TabIndex = 8
        Me.Label69.Text = "Choisissez votre Répertoire d'installation de EMPLOI Suivi:"
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox25.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.TextBox25.ForeColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox25.Location = New System.Drawing.Point(12, 12)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.Size = New System.Drawing.Size(654, 29)
        Me.TextBox25.TabIndex = 7
        Me.TextBox25.Text = "MIGRATION des DONNÉES"
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.DarkRed
        Me.TextBox1.Location = New System.Drawing.Point(12, 151)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(519, 69)
        Me.TextBox1.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(13, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(287, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "* C:\Program Files(86) = Dossier par Défaut d'EMPLOI Suivi"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(543, 128)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(123, 92)
        Me.PictureBox1.TabIndex = 15
        Me.PictureBox1.TabStop = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(676, 261)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.bt_sauver_sauvegarde)
        Me.Controls.Add(Me.bt_parcourir_sauvegarde)
        Me.Controls.Add(Me.TextBox26)
        Me.Controls.Add(Me.Label69)
        Me.Controls.Add(Me.TextBox25)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EMPLOI Suivi - Migration"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents bt_sauver_sauvegarde As Button
    Friend WithEvents bt_parcourir_sauvegarde As Button
    Friend WithEvents TextBox26 As TextBox
    Friend WithEvents Label69 As Label
    Friend WithEvents TextBox25 As TextBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents PictureBox1 As PictureBox
End Class
