''' <summary>
''' A window where the user pastes the original text of a job offer and saves it into the per-code
''' document file as a block of three lines: "NUMERO", the offer number, then the text. It fades in
''' on load through Timer1 and fades out through AnimateWindow before each Close. Each save or
''' cancel path also updates status controls on Menu_Base: a green or red image, message labels and
''' TextBox48. bt_sauver only builds the new file content and hands it over in the shared variables
''' tout2 and nom_fichier2, with flag_TOO set to 1. The Fermer menu item builds the same content and
''' writes the file itself.
''' </summary>
Public Class Doc_Saisie
    ''' <summary>
    ''' Win32 AnimateWindow flag that makes the show or hide a fade.
    ''' </summary>
    Const AW_BLEND = &H80000
    Private Declare Function AnimateWindow Lib "user32" (hwnd As Integer, dwTime As Integer, dwFlags As Integer) As Boolean
    ''' <summary>
    ''' Win32 AnimateWindow hide flag; ORed with winBlend, it fades the window out instead of
    ''' showing it.
    ''' </summary>
    Dim winHide As Integer = &H10000
    Dim winBlend As Integer = AW_BLEND

    Private Sub bt_coller_Click(sender As Object, e As EventArgs) Handles bt_coller.Click
        Me.TextBox1.Paste()
    End Sub

    ''' <summary>
    ''' Starts nearly transparent and enables Timer1, which raises Opacity by 0.1 per tick until the
    ''' form is fully visible.
    ''' </summary>
    Private Sub Doc_Saisie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Label2.Text = "N° d'Offre : " + numero_doc_offre.ToString
        Me.Timer1.Enabled = True
        Me.Opacity = 0.1
    End Sub

    ''' <summary>
    ''' Selecting everything first makes Copy put the whole text on the clipboard; deselecting
    ''' afterwards leaves no visible highlight.
    ''' </summary>
    Private Sub bt_copier_Click(sender As Object, e As EventArgs) Handles bt_copier.Click
        Me.TextBox1.SelectAll()
        Me.TextBox1.Copy()
        Me.TextBox1.DeselectAll()
    End Sub

    Private Sub bt_vider_Click(sender As Object, e As EventArgs) Handles bt_vider.Click
        Me.TextBox1.Text = ""
    End Sub

    ''' <summary>
    ''' With an empty TextBox1 the user is warned: No marks the document as not saved (red image)
    ''' and closes, Yes leaves the form open so text can still be pasted. With text, the status is
    ''' set to green and the file content is rebuilt with the new block appended.
    ''' </summary>
    Private Sub bt_sauver_Click(sender As Object, e As EventArgs) Handles bt_sauver.Click
        Dim a As String
        If Me.TextBox1.Text = "" Then
            If son = 1 Then
                My.Computer.Audio.Play("sons/Attention.wav")
            Else
                My.Computer.Audio.Play("sons/button-31.wav")
            End If
            If MsgBox("ATTENTION:" + vbLf + "- PAS de TEXTE COLLÉ / Fenêtre Texte VIDE:" + vbLf + "- Vous avez accepté de Mémoriser le Texte Original de l'Offre." + vbLf + "  En Répondant ici par NON, vous ne sauverez pas ce Texte et" + vbLf + "  ne pourrez pas le consulter par la suite !" + vbLf + vbLf + "- Voulez-vous Coller le Texte Original de l'offre ?", MsgBoxStyle.YesNo, "ATTENTION") = vbNo Then
                Menu_Base.PictureBox2.Image = System.Drawing.Image.FromFile("images/Rond_Rouge.png")
                Menu_Base.GroupBox2.Visible = True
                Menu_Base.Button29.Visible = True
                Menu_Base.Label111.Visible = True
                Menu_Base.Label53.Visible = False
                Menu_Base.PictureBox2.Visible = True
                Menu_Base.TextBox48.Visible = True
                ' Fades the window out over 1000 ms before Close, using winHide together with
                ' winBlend.
                AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
                Me.Close()
            Else
                ' On continue ..
            End If
        Else
            Menu_Base.PictureBox2.Image = System.Drawing.Image.FromFile("images/Rond_Vert.png")
            Menu_Base.Button29.Visible = False
            Menu_Base.TextBox48.Text = "L'Ajout du Texte Original de l'Offre N° " + Menu_Base.numero_offre.Text + " apparaissant sur le Site a bien été Mémorisé."
            Menu_Base.GroupBox2.Visible = True
            Menu_Base.Label111.Visible = True
            Menu_Base.Label53.Visible = True
            Menu_Base.Label110.Visible = True
            Menu_Base.PictureBox2.Visible = True
            Menu_Base.TextBox48.Visible = True
            If son = 1 Then
                My.Computer.Audio.Play("sons/Valider_Saisie.wav")
            End If

            Call label110_clignotement()
            Call flag_code_input()

            ' flag_TOO stays 0 while tout is built and becomes 1 only once tout2 and nom_fichier2
            ' hold the finished content.
            flag_TOO = 0
            tout = ""
            a = ""
            nom_fichier = "files/" & numero_code & "/" & numero_code & "_Offre_Document.fic"

            ' Re-reads every existing line and ends each with CRLF, so tout holds the whole
            ' previous file. For example, a 3-line file gives 3 lines, and the appended block
            ' makes 6 or more, since a multi-line text keeps its own line breaks. The file is
            ' opened here with no existence check, unlike the menu path.
            FileOpen(1, nom_fichier, OpenMode.Input)
            Do While Not EOF(1)
                a = LineInput(1).ToString
                tout = tout + a + vbCrLf
            Loop
            FileClose(1)

            a = ""
            a = "NUMERO"
            tout = tout + a.ToString + vbCrLf
            a = Menu_Base.numero_offre.Text
            tout = tout + a.ToString + vbCrLf
            a = Me.TextBox1.Text
            tout = tout + a.ToString + vbCrLf
            ' No file is written in this method; the assembled content and target path are left in
            ' these shared variables.
            nom_fichier2 = nom_fichier
            tout2 = tout
            flag_TOO = 1
            AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
            Me.Close()

        End If

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start(url_emploi_suivi)
    End Sub

    Private Sub Label12_Click(sender As Object, e As EventArgs) Handles Label12.Click

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub ExportExcelToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ExportPdfToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Same checks and status updates as bt_sauver, but this path writes the file itself and does
    ''' not touch flag_TOO.
    ''' </summary>
    Private Sub FermerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FermerToolStripMenuItem.Click
        Dim a As String
        If Me.TextBox1.Text = "" Then
            If son = 1 Then
                My.Computer.Audio.Play("sons/Attention.wav")
            Else
                My.Computer.Audio.Play("sons/button-31.wav")
            End If
            If MsgBox("ATTENTION:" + vbLf + "- PAS de TEXTE COLLÉ / Fenêtre Texte VIDE:" + vbLf + "- Vous avez accepté de Mémoriser le Texte Original de l'Offre." + vbLf + "  En Répondant ici par NON, vous ne sauverez pas ce Texte et" + vbLf + "  ne pourrez pas le consulter par la suite !" + vbLf + vbLf + "- Voulez-vous Coller le Texte Original de l'offre ?", MsgBoxStyle.YesNo, "ATTENTION") = vbNo Then
                Menu_Base.PictureBox2.Image = System.Drawing.Image.FromFile("images/Rond_Rouge.png")
                Menu_Base.GroupBox2.Visible = True
                Menu_Base.Button29.Visible = True
                Menu_Base.Label111.Visible = True
                Menu_Base.Label53.Visible = False
                Menu_Base.PictureBox2.Visible = True
                Menu_Base.TextBox48.Visible = True
                AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
                Me.Close()
            Else
                ' On continue ..
            End If
        Else
            Menu_Base.PictureBox2.Image = System.Drawing.Image.FromFile("images/Rond_Vert.png")
            Menu_Base.Button29.Visible = False
            Menu_Base.TextBox48.Text = "L'Ajout du Texte Original de l'Offre N° " + Menu_Base.numero_offre.Text + " apparaissant sur le Site a bien été Mémorisé."
            Menu_Base.GroupBox2.Visible = True
            Menu_Base.Label111.Visible = True
            Menu_Base.Label53.Visible = True
            Menu_Base.Label110.Visible = True
            Menu_Base.PictureBox2.Visible = True
            Menu_Base.TextBox48.Visible = True
            If son = 1 Then
                My.Computer.Audio.Play("sons/Valider_Saisie.wav")
            End If

            Call label110_clignotement()
            Call flag_code_input()

            tout = ""
            a = ""
            nom_fichier = "files/" & numero_code & "/" & numero_code & "_Offre_Document.fic"
            ' When the file does not exist yet, tout starts empty and the file will hold only the
            ' new block.
            If System.IO.File.Exists(nom_fichier) Then
                FileOpen(1, nom_fichier, OpenMode.Input)
                Do While Not EOF(1)
                    a = LineInput(1).ToString
                    tout = tout + a + vbCrLf
                Loop
                FileClose(1)
            End If

            a = ""
            a = "NUMERO"
            tout = tout + a.ToString + vbCrLf
            a = Menu_Base.numero_offre.Text.ToString
            tout = tout + a.ToString + vbCrLf
            a = Me.TextBox1.Text
            tout = tout + a.ToString + vbCrLf
            ' Output mode replaces the file, so writing back the old lines plus the new block
            ' keeps earlier entries. Example: 2 old blocks (6 lines) plus this one give 9 lines.
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, tout)
            FileClose(1)
            AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
            Me.Close()

        End If
    End Sub

    ''' <summary>
    ''' Asks before closing without saving. When sound is on, Thread.Sleep blocks the UI thread for
    ''' 4 seconds after the sound starts and before the dialog appears. Yes shows Label110 and
    ''' starts its blinking, then fades out and closes without writing anything.
    ''' </summary>
    Private Sub bt_fermer_Click(sender As Object, e As EventArgs) Handles bt_fermer.Click
        If son = 1 Then
            My.Computer.Audio.Play("sons/Attention.wav")
            System.Threading.Thread.Sleep(4000)
        Else
            My.Computer.Audio.Play("sons/button-31.wav")
        End If
        If MsgBox("ATTENTION:" + vbLf + "- QUIITER sans SAUVEGARDE:" + vbLf + "- Si vous quitter maintenant et si vous avez Collé le texte de l'offre," + vbLf + "  celui-ci ne sera pas Sauvegardé !" + vbLf + vbLf + "- Voulez-vous QUITTER ?", MsgBoxStyle.YesNo, "ATTENTION") = vbYes Then
            Menu_Base.Label110.Visible = True
            Call label110_clignotement()
            AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
            Me.Close()
        Else
            ' On continue ..
        End If
    End Sub

    ''' <summary>
    ''' Menu twin of bt_fermer, with the same sound, delay, confirmation and close steps.
    ''' </summary>
    Private Sub FermerToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FermerToolStripMenuItem1.Click
        If son = 1 Then
            My.Computer.Audio.Play("sons/Attention.wav")
            System.Threading.Thread.Sleep(4000)
        Else
            My.Computer.Audio.Play("sons/button-31.wav")
        End If
        If MsgBox("ATTENTION:" + vbLf + "- QUIITER sans SAUVEGARDE:" + vbLf + "- Si vous quitter maintenant et si vous avez Collé le texte de l'offre," + vbLf + "  celui-ci ne sera pas Sauvegardé !" + vbLf + vbLf + "- Voulez-vous QUITTER ?", MsgBoxStyle.YesNo, "ATTENTION") = vbYes Then
            Menu_Base.Label110.Visible = True
            Call label110_clignotement()
            AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
            Me.Close()
        Else
            ' On continue ..
        End If

    End Sub

    Private Sub AideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem.Click
        ' Opens the compiled help file, resolved relative to the working directory, at its keyword
        ' index on the "Saisie des Doc" entry.
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Saisie des Doc")
    End Sub

    ''' <summary>
    ''' Starting from 0.1, nine ticks of +0.1 reach full opacity and the timer is disabled.
    ''' Form.Opacity clamps values above 1, so a sum that slightly overshoots still ends at exactly
    ''' 1.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Opacity = Me.Opacity + 0.1
        If Me.Opacity = 1 Then
            Me.Timer1.Enabled = False
        End If
    End Sub
End Class
