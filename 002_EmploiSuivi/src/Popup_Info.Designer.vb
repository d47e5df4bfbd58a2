<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Popup_Info
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Popup_Info))
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.quitter_choix = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.T_Offres = New System.Windows.Forms.TextBox()
        Me.T_Relances = New System.Windows.Forms.TextBox()
        Me.T_Suivis = New System.Windows.Forms.TextBox()
        Me.T_Societes = New System.Windows.Forms.TextBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.DarkBlue
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(33, 23)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(216, 110)
        Me.TextBox1.TabIndex = 0
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox2.Location = New System.Drawing.Point(43, 3)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(190, 14)
        Me.TextBox2.TabIndex = 1
        Me.TextBox2.Text = "EMPLOI Suivi - Informations"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 10
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(6, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(23, 24)
        Me.PictureBox1.TabIndex = 125
        Me.PictureBox1.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.ActiveLinkColor = System.Drawing.Color.Green
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.DodgerBlue
        Me.LinkLabel1.DisabledLinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LinkLabel1.LinkColor = System.Drawing.Color.Black
        Me.LinkLabel1.Location = New System.Drawing.Point(166, 139)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(99, 13)
        Me.LinkLabel1.TabIndex = 127
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Le Site EMPLOI Suivi"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.DodgerBlue
        Me.Label12.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(12, 139)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(157, 13)
        Me.Label12.TabIndex = 126
        Me.Label12.Text = "© EMPLOI Suivi - Jean MARTIN ®  -"
        '
        'quitter_choix
        '
        Me.quitter_choix.BackColor = System.Drawing.Color.DodgerBlue
        Me.quitter_choix.Cursor = System.Windows.Forms.Cursors.Hand
        Me.quitter_choix.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.quitter_choix.Font = New System.Drawing.Font("Arial Rounded MT Bold", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.quitter_choix.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.quitter_choix.Location = New System.Drawing.Point(257, 5)
        Me.quitter_choix.Name = "quitter_choix"
        Me.quitter_choix.Size = New System.Drawing.Size(22, 24)
        Me.quitter_choix.TabIndex = 128
        Me.quitter_choix.Text = "X"
        Me.quitter_choix.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.quitter_choix.UseVisualStyleBackColor = False
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.DarkBlue
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox3.Location = New System.Drawing.Point(67, 54)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(114, 19)
        Me.TextBox3.TabIndex = 2
        Me.TextBox3.Text = "Nbr de Relances ="
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.DarkBlue
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox4.Location = New System.Drawing.Point(67, 79)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(114, 19)
        Me.TextBox4.TabIndex = 3
        Me.TextBox4.Text = "Nbr de Suivis       ="
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.DarkBlue
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox5.Location = New System.Drawing.Point(67, 104)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(114, 19)
        Me.TextBox5.TabIndex = 4
        Me.TextBox5.Text = "Nbr de Sociétés ="
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Yellow
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Location = New System.Drawing.Point(43, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(15, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "   "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Cyan
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Location = New System.Drawing.Point(43, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(15, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "   "
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.DarkBlue
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Font = New System.Drawing.Font("Calibri", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox6.Location = New System.Drawing.Point(67, 29)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(114, 19)
        Me.TextBox6.TabIndex = 7
        Me.TextBox6.Text = "Nbr d'Offres         ="
        '
        'T_Offres
        '
        Me.T_Offres.BackColor = System.Drawing.Color.DarkBlue
        Me.T_Offres.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Offres.Font = New System.Drawing.Font("Impact", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Offres.Location = New System.Drawing.Point(194, 26)
        Me.T_Offres.Name = "T_Offres"
        Me.T_Offres.Size = New System.Drawing.Size(48, 20)
        Me.T_Offres.TabIndex = 8
        Me.T_Offres.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Relances
        '
        Me.T_Relances.BackColor = System.Drawing.Color.DarkBlue
        Me.T_Relances.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Relances.Font = New System.Drawing.Font("Impact", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Relances.ForeColor = System.Drawing.Color.Red
        Me.T_Relances.Location = New System.Drawing.Point(194, 53)
        Me.T_Relances.Name = "T_Relances"
        Me.T_Relances.Size = New System.Drawing.Size(48, 20)
        Me.T_Relances.TabIndex = 9
        Me.T_Relances.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Suivis
        '
        Me.T_Suivis.BackColor = System.Drawing.Color.DarkBlue
        Me.T_Suivis.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Suivis.Font = New System.Drawing.Font("Impact", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Suivis.ForeColor = System.Drawing.Color.DarkTurquoise
        Me.T_Suivis.Location = New System.Drawing.Point(194, 77)
        Me.T_Suivis.Name = "T_Suivis"
        Me.T_Suivis.Size = New System.Drawing.Size(48, 20)
        Me.T_Suivis.TabIndex = 10
        Me.T_Suivis.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'T_Societes
        '
        Me.T_Societes.BackColor = System.Drawing.Color.DarkBlue
        Me.T_Societes.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.T_Societes.Font = New System.Drawing.Font("Impact", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T_Societes.Location = New System.Drawing.Point(194, 103)
        Me.T_Societes.Name = "T_Societes"
        Me.T_Societes.Size = New System.Drawing.Size(48, 20)
        Me.T_Societes.TabIndex = 11
        Me.T_Societes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Popup_Info
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(284, 161)
        Me.Controls.Add(Me.quitter_choix)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.T_Societes)
        Me.Controls.Add(Me.T_Suivis)
        Me.Controls.Add(Me.T_Relances)
        Me.Controls.Add(Me.T_Offres)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Font = New System.Drawing.Font("Calibri", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Popup_Info"
        Me.ShowInTaskbar = False
        Me.Text = "Popup_Info"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents quitter_choix As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents T_Offres As TextBox
    Friend WithEvents T_Relances As TextBox
    Friend WithEvents T_Suivis As TextBox
    Friend WithEvents T_Societes As TextBox
End Class
