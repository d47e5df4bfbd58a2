<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class A_PROPOS_Licence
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(A_PROPOS_Licence))
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox7 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox8 = New System.Windows.Forms.RichTextBox()
        Me.RichTextBox9 = New System.Windows.Forms.RichTextBox()
        Me.bt_licence_fermer = New System.Windows.Forms.Button()
        Me.bt_licence_me_contacter = New System.Windows.Forms.Button()
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox()
        Me.Button_Don = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.SystemColors.Menu
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RichTextBox1.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(12, 12)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(378, 56)
        Me.RichTextBox1.TabIndex = 0
        Me.RichTextBox1.Text = "Ce logiciel est gratuit (Freeware). Le logiciel est opérationnel pour une utilisat" &
    "ion normale. Les mises à jour sont obtenues gratuitement et à vie."
        '
        'RichTextBox3
        '
        Me.RichTextBox3.BackColor = System.Drawing.SystemColors.Menu
        Me.RichTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox3.Cursor = System.Windows.Forms.Cursors.Default
        Me.RichTextBox3.Font = New System.Drawing.Font("Calibri", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox3.Location = New System.Drawing.Point(12, 84)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.Size = New System.Drawing.Size(378, 18)
        Me.RichTextBox3.TabIndex = 2
        Me.RichTextBox3.Text = "Les options en cours de développement :"
        '
        'RichTextBox7
        '
        Me.RichTextBox7.BackColor = System.Drawing.SystemColors.Menu
        Me.RichTextBox7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox7.Cursor = System.Windows.Forms.Cursors.Default
        Me.RichTextBox7.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox7.Location = New System.Drawing.Point(43, 169)
        Me.RichTextBox7.Name = "RichTextBox7"
        Me.RichTextBox7.Size = New System.Drawing.Size(333, 18)
        Me.RichTextBox7.TabIndex = 6
        Me.RichTextBox7.Text = "o Remplacer les fichiers .fic par une BDD SQL."
        '
        'RichTextBox8
        '
        Me.RichTextBox8.BackColor = System.Drawing.SystemColors.Menu
        Me.RichTextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox8.Cursor = System.Windows.Forms.Cursors.Default
        Me.RichTextBox8.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox8.Location = New System.Drawing.Point(8, 213)
        Me.RichTextBox8.Name = "RichTextBox8"
        Me.RichTextBox8.Size = New System.Drawing.Size(378, 54)
        Me.RichTextBox8.TabIndex = 7
        Me.RichTextBox8.Text = "Merci de récompenser mon travail (si possible et ce que vous voulez) afin que je " &
    "puisse continuer à améliorer EMPLOI Suivi. "
        '
        'RichTextBox9
        '
        Me.RichTextBox9.BackColor = System.Drawing.SystemColors.Menu
        Me.RichTextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox9.Cursor = System.Windows.Forms.Cursors.Default
        Me.RichTextBox9.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox9.Location = New System.Drawing.Point(8, 372)
        Me.RichTextBox9.Name = "RichTextBox9"
        Me.RichTextBox9.ReadOnly = True
        Me.RichTextBox9.Size = New System.Drawing.Size(378, 49)
        Me.RichTextBox9.TabIndex = 8
        Me.RichTextBox9.Text = "Pour signaler les Bugs et améliorations à effectuer allez sur le Forum dédié à EM" &
    "PLOI Suivi."
        '
        'bt_licence_fermer
        '
        Me.bt_licence_fermer.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_licence_fermer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_licence_fermer.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_licence_fermer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_licence_fermer.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_licence_fermer.Location = New System.Drawing.Point(320, 460)
        Me.bt_licence_fermer.Name = "bt_licence_fermer"
        Me.bt_licence_fermer.Size = New System.Drawing.Size(70, 24)
        Me.bt_licence_fermer.TabIndex = 10
        Me.bt_licence_fermer.Text = "Fermer"
        Me.bt_licence_fermer.UseVisualStyleBackColor = False
        '
        'bt_licence_me_contacter
        '
        Me.bt_licence_me_contacter.BackColor = System.Drawing.Color.LimeGreen
        Me.bt_licence_me_contacter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_licence_me_contacter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_licence_me_contacter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_licence_me_contacter.Location = New System.Drawing.Point(104, 427)
        Me.bt_licence_me_contacter.Name = "bt_licence_me_contacter"
        Me.bt_licence_me_contacter.Size = New System.Drawing.Size(157, 24)
        Me.bt_licence_me_contacter.TabIndex = 11
        Me.bt_licence_me_contacter.Text = "Le Forum EMPLOI Suivi"
        Me.bt_licence_me_contacter.UseVisualStyleBackColor = False
        '
        'RichTextBox2
        '
        Me.RichTextBox2.BackColor = System.Drawing.SystemColors.Menu
        Me.RichTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.RichTextBox2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox2.Location = New System.Drawing.Point(43, 108)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(333, 55)
        Me.RichTextBox2.TabIndex = 12
        Me.RichTextBox2.Text = "o Permettre l'envoi de mail au Recuteur avec corps de Mail au choix et pièces join" &
    "tes (CV, LM) au choix."
        '
        'Button_Don
        '
        Me.Button_Don.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Don.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Don.Image = CType(resources.GetObject("Button_Don.Image"), System.Drawing.Image)
        Me.Button_Don.Location = New System.Drawing.Point(92, 285)
        Me.Button_Don.Name = "Button_Don"
        Me.Button_Don.Size = New System.Drawing.Size(205, 63)
        Me.Button_Don.TabIndex = 21
        Me.Button_Don.UseVisualStyleBackColor = True
        '
        'A_PROPOS_Licence
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(398, 491)
        Me.Controls.Add(Me.Button_Don)
        Me.Controls.Add(Me.RichTextBox2)
        Me.Controls.Add(Me.bt_licence_me_contacter)
        Me.Controls.Add(Me.bt_licence_fermer)
        Me.Controls.Add(Me.RichTextBox9)
        Me.Controls.Add(Me.RichTextBox8)
        Me.Controls.Add(Me.RichTextBox7)
        Me.Controls.Add(Me.RichTextBox3)
        Me.Controls.Add(Me.RichTextBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(414, 530)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(414, 530)
        Me.Name = "A_PROPOS_Licence"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Licence - EMPLOI Suivi"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents RichTextBox1 As RichTextBox
    Friend WithEvents RichTextBox3 As RichTextBox
    Friend WithEvents RichTextBox7 As RichTextBox
    Friend WithEvents RichTextBox8 As RichTextBox
    Friend WithEvents RichTextBox9 As RichTextBox
    Friend WithEvents bt_licence_fermer As System.Windows.Forms.Button
    Friend WithEvents bt_licence_me_contacter As System.Windows.Forms.Button
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button_Don As Button
End Class
