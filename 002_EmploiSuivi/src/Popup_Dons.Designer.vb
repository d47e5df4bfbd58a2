<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Popup_Dons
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.quitter_choix = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button_Don = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label1.Location = New System.Drawing.Point(10, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(190, 15)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "EMPLOI Suivi - Un Petit Don ?"
        '
        'quitter_choix
        '
        Me.quitter_choix.BackColor = System.Drawing.Color.DodgerBlue
        Me.quitter_choix.Cursor = System.Windows.Forms.Cursors.Hand
        Me.quitter_choix.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.quitter_choix.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quitter_choix.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.quitter_choix.Location = New System.Drawing.Point(273, 5)
        Me.quitter_choix.Name = "quitter_choix"
        Me.quitter_choix.Size = New System.Drawing.Size(22, 24)
        Me.quitter_choix.TabIndex = 3
        Me.quitter_choix.Text = "X"
        Me.quitter_choix.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.quitter_choix.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.DarkBlue
        Me.Label2.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Label2.Location = New System.Drawing.Point(10, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(280, 60)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Merci de récompenser mon travail (si possible et ce que vous voulez) afin que je " &
    "puisse continuer à améliorer EMPLOI Suivi."
        '
        'Button_Don
        '
        Me.Button_Don.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Don.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button_Don.Image = Global.Emploi_Suivi.My.Resources.Resources.PayPal
        Me.Button_Don.Location = New System.Drawing.Point(47, 100)
        Me.Button_Don.Name = "Button_Don"
        Me.Button_Don.Size = New System.Drawing.Size(205, 63)
        Me.Button_Don.TabIndex = 2
        Me.Button_Don.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(10, 170)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(157, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "© Copyright - EMPLOI Suivi"
        '
        'Popup_Dons
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(300, 190)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.quitter_choix)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button_Don)
        Me.Controls.Add(Me.Label12)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Popup_Dons"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Popup_Dons"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents quitter_choix As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button_Don As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label

End Class
