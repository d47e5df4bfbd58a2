<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class a_propos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(a_propos))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.version_affichage = New System.Windows.Forms.Label()
        Me.bt_propos_licence = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.bt_propos_facebook = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.bt_propos_forum_sospc = New System.Windows.Forms.Button()
        Me.bt_propos_site_sospc = New System.Windows.Forms.Button()
        Me.bt_propos_me_contacter = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.bt_propos_ok = New System.Windows.Forms.Button()
        Me.bt_propos_info_system = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Button_Don = New System.Windows.Forms.Button()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.version_affichage)
        Me.Panel1.Controls.Add(Me.bt_propos_licence)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(344, 111)
        Me.Panel1.TabIndex = 0
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Location = New System.Drawing.Point(232, 59)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(60, 13)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "Version N°:"
        '
        'version_affichage
        '
        Me.version_affichage.AutoSize = True
        Me.version_affichage.Cursor = System.Windows.Forms.Cursors.Default
        Me.version_affichage.Location = New System.Drawing.Point(289, 59)
        Me.version_affichage.Name = "version_affichage"
        Me.version_affichage.Size = New System.Drawing.Size(41, 13)
        Me.version_affichage.TabIndex = 4
        Me.version_affichage.Text = "version"
        '
        'bt_propos_licence
        '
        Me.bt_propos_licence.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_propos_licence.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_propos_licence.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_propos_licence.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_propos_licence.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_propos_licence.Location = New System.Drawing.Point(243, 82)
        Me.bt_propos_licence.Name = "bt_propos_licence"
        Me.bt_propos_licence.Size = New System.Drawing.Size(90, 26)
        Me.bt_propos_licence.TabIndex = 3
        Me.bt_propos_licence.Text = "Licence"
        Me.bt_propos_licence.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Location = New System.Drawing.Point(260, 35)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 13)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Gratuite"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Location = New System.Drawing.Point(240, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Licence accordée:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(14, 6)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(201, 102)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Location = New System.Drawing.Point(125, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "EMPLOI Suivi ®"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Location = New System.Drawing.Point(63, 130)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(211, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Développé en Microsoft Visual Studio 2015"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Location = New System.Drawing.Point(31, 156)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(281, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "© Copyright - 2017/2018 - EMPLOI Suivi -Marc LEBLANC® -"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Location = New System.Drawing.Point(108, 169)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(105, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Tous droits réservés."
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.Button2)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.TextBox1)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.bt_propos_facebook)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.bt_propos_forum_sospc)
        Me.Panel2.Controls.Add(Me.bt_propos_site_sospc)
        Me.Panel2.Controls.Add(Me.bt_propos_me_contacter)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Location = New System.Drawing.Point(6, 202)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(342, 293)
        Me.Panel2.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(25, 218)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(286, 45)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Merci aux contibutions pour amélioration de:  DURAND Paul"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(11, 8)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(167, 62)
        Me.TextBox1.TabIndex = 12
        Me.TextBox1.Text = "Me Contacter sur le site EMPLOI Suivi :                                                            Le Forum EMPLOI Suivi:"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.LimeGreen
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Button1.Location = New System.Drawing.Point(190, 44)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(140, 21)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "Forum EMPLOI Suivi"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'bt_propos_facebook
        '
        Me.bt_propos_facebook.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_propos_facebook.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_propos_facebook.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_propos_facebook.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_propos_facebook.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_propos_facebook.Location = New System.Drawing.Point(229, 115)
        Me.bt_propos_facebook.Name = "bt_propos_facebook"
        Me.bt_propos_facebook.Size = New System.Drawing.Size(98, 21)
        Me.bt_propos_facebook.TabIndex = 10
        Me.bt_propos_facebook.Text = "Facebook"
        Me.bt_propos_facebook.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(7, 119)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(160, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Ma Page Veille Facebook :"
        '
        'bt_propos_forum_sospc
        '
        Me.bt_propos_forum_sospc.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_propos_forum_sospc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_propos_forum_sospc.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_propos_forum_sospc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_propos_forum_sospc.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_propos_forum_sospc.Location = New System.Drawing.Point(195, 185)
        Me.bt_propos_forum_sospc.Name = "bt_propos_forum_sospc"
        Me.bt_propos_forum_sospc.Size = New System.Drawing.Size(111, 20)
        Me.bt_propos_forum_sospc.TabIndex = 8
        Me.bt_propos_forum_sospc.Text = "Forum SOSPC"
        Me.bt_propos_forum_sospc.UseVisualStyleBackColor = False
        '
        'bt_propos_site_sospc
        '
        Me.bt_propos_site_sospc.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_propos_site_sospc.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_propos_site_sospc.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_propos_site_sospc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_propos_site_sospc.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_propos_site_sospc.Location = New System.Drawing.Point(23, 185)
        Me.bt_propos_site_sospc.Name = "bt_propos_site_sospc"
        Me.bt_propos_site_sospc.Size = New System.Drawing.Size(111, 20)
        Me.bt_propos_site_sospc.TabIndex = 7
        Me.bt_propos_site_sospc.Text = "Site SOSPC"
        Me.bt_propos_site_sospc.UseVisualStyleBackColor = False
        '
        'bt_propos_me_contacter
        '
        Me.bt_propos_me_contacter.BackColor = System.Drawing.Color.LimeGreen
        Me.bt_propos_me_contacter.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_propos_me_contacter.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_propos_me_contacter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_propos_me_contacter.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.bt_propos_me_contacter.Location = New System.Drawing.Point(190, 17)
        Me.bt_propos_me_contacter.Name = "bt_propos_me_contacter"
        Me.bt_propos_me_contacter.Size = New System.Drawing.Size(140, 21)
        Me.bt_propos_me_contacter.TabIndex = 5
        Me.bt_propos_me_contacter.Text = "Site EMPLOI Suivi"
        Me.bt_propos_me_contacter.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(20, 152)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(286, 30)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Merci à la Communauté de SOSPC pour son aide pour Tester le logiciel et en particulier à Orion. "
        '
        'bt_propos_ok
        '
        Me.bt_propos_ok.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_propos_ok.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_propos_ok.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_propos_ok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_propos_ok.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.bt_propos_ok.Location = New System.Drawing.Point(134, 585)
        Me.bt_propos_ok.Name = "bt_propos_ok"
        Me.bt_propos_ok.Size = New System.Drawing.Size(75, 26)
        Me.bt_propos_ok.TabIndex = 15
        Me.bt_propos_ok.Text = "Ok"
        Me.bt_propos_ok.UseVisualStyleBackColor = False
        '
        'bt_propos_info_system
        '
        Me.bt_propos_info_system.BackColor = System.Drawing.Color.DodgerBlue
        Me.bt_propos_info_system.Cursor = System.Windows.Forms.Cursors.Hand
        Me.bt_propos_info_system.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.bt_propos_info_system.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_propos_info_system.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.bt_propos_info_system.Location = New System.Drawing.Point(246, 170)
        Me.bt_propos_info_system.Name = "bt_propos_info_system"
        Me.bt_propos_info_system.Size = New System.Drawing.Size(101, 26)
        Me.bt_propos_info_system.TabIndex = 16
        Me.bt_propos_info_system.Text = "Info Système"
        Me.bt_propos_info_system.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel3.Controls.Add(Me.Button_Don)
        Me.Panel3.Controls.Add(Me.Label20)
        Me.Panel3.Controls.Add(Me.Panel2)
        Me.Panel3.Controls.Add(Me.Panel1)
        Me.Panel3.Controls.Add(Me.bt_propos_info_system)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.bt_propos_ok)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label4)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Location = New System.Drawing.Point(12, 12)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(355, 616)
        Me.Panel3.TabIndex = 17
        '
        'Button_Don
        '
        Me.Button_Don.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button_Don.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button_Don.Image = CType(resources.GetObject("Button_Don.Image"), System.Drawing.Image)
        Me.Button_Don.Location = New System.Drawing.Point(69, 516)
        Me.Button_Don.Name = "Button_Don"
        Me.Button_Don.Size = New System.Drawing.Size(205, 63)
        Me.Button_Don.TabIndex = 20
        Me.Button_Don.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Location = New System.Drawing.Point(143, 143)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 13)
        Me.Label20.TabIndex = 17
        Me.Label20.Text = "VB.Net"
        '
        'Timer1
        '
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.DodgerBlue
        Me.Button2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button2.Location = New System.Drawing.Point(229, 88)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(98, 21)
        Me.Button2.TabIndex = 14
        Me.Button2.Text = "Mon CV"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(82, 96)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Mon CV Web:"
        '
        'a_propos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(378, 640)
        Me.Controls.Add(Me.Panel3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "a_propos"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "A Propos de EMPLOI Suivi"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents bt_propos_ok As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents version_affichage As System.Windows.Forms.Label
    Friend WithEvents bt_propos_licence As System.Windows.Forms.Button
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents bt_propos_info_system As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents bt_propos_me_contacter As System.Windows.Forms.Button
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents bt_propos_site_sospc As System.Windows.Forms.Button
    Friend WithEvents bt_propos_forum_sospc As System.Windows.Forms.Button
    Friend WithEvents bt_propos_facebook As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button_Don As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
