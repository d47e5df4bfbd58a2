' Form for pasting and storing the text of a refusal reply to an offer. On load it fades in, and
' the user can paste, copy or clear the text box. On save the text is appended to the per-code
' refusal file, and a green dot goes into column 14 of row Ligne_doc of the owner's DataGridView1;
' declining to paste writes a red dot instead. Ligne_doc, numero_doc_offre and numero_code are
' therefore read as already set. The save button and the "Fermer" menu item share one save path,
' while the two other close handlers only ask for confirmation.
Imports System.Runtime.InteropServices

Public Class DOC_REFUS_Saisie

    ''' <summary>
    ''' Win32 call that animates showing or hiding a window; here it is only used with the hide and
    ''' blend flags so the form fades out before Close.
    ''' </summary>
    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As _
    Int32, ByVal dwTime As Int32, ByVal dwFlags As Int32) As Boolean

    Const AW_BLEND As Integer = &H80000 ' Utilise un fondu
    ''' <summary>
    ''' Combined with winBlend as &amp;H10000 Or &amp;H80000 = &amp;H90000, which asks AnimateWindow
    ''' to hide the window with a fade.
    ''' </summary>
    Private winHide As Integer = &H10000 ' Cache la fenêtre
    Private winBlend As Integer = AW_BLEND

    Private Sub FermerToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FermerToolStripMenuItem1.Click

        ' When son is 1 the warning sound plays and the UI thread is blocked for 4000 ms before
        ' the dialog appears; otherwise a short click plays with no wait.
        If son = 1 Then
            My.Computer.Audio.Play("sons/Attention.wav")
            System.Threading.Thread.Sleep(4000)
        Else
            My.Computer.Audio.Play("sons/button-31.wav")
        End If
        ' Answering No leaves the form open with its text untouched; only Yes reaches the fade and
        ' Close.
        If MsgBox("ATTENTION:" & Chr(10) & "- QUIITER sans SAUVEGARDE:" & Chr(10) & "- Si vous quitter maintenant et si vous avez Collé le texte de l'offre," & Chr(10) & "  celui-ci ne sera pas Sauvegardé !" & Chr(10) & Chr(10) & "- Voulez-vous QUITTER ?",
                      MsgBoxStyle.YesNo, "ATTENTION") = MsgBoxResult.Yes Then
            ' The label on Menu_Base is made visible before its blink routine is called.
            Menu_Base.Label110.Visible = True
            Call label110_clignotement()
            ' Initialise le fondu
            AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
            Me.Close()
        Else

        End If

    End Sub
    ''' <summary>
    ''' Same confirmation flow as FermerToolStripMenuItem1_Click; keep both in step when editing
    ''' one.
    ''' </summary>
    Private Sub bt_fermer_Click(sender As Object, e As EventArgs) Handles bt_fermer.Click

        If son = 1 Then
            My.Computer.Audio.Play("sons/Attention.wav")
            System.Threading.Thread.Sleep(4000)
        Else
            My.Computer.Audio.Play("sons/button-31.wav")
        End If
        If MsgBox("ATTENTION:" & Chr(10) & "- QUIITER sans SAUVEGARDE:" & Chr(10) & "- Si vous quitter maintenant et si vous avez Collé le texte de l'offre," & Chr(10) & "  celui-ci ne sera pas Sauvegardé !" & Chr(10) & Chr(10) & "- Voulez-vous QUITTER ?",
                      MsgBoxStyle.YesNo, "ATTENTION") = MsgBoxResult.Yes Then
            Menu_Base.Label110.Visible = True
            Call label110_clignotement()
            ' Initialise le fondu
            AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
            Me.Close()
        Else

        End If

    End Sub

    ''' <summary>
    ''' Fade-in driven by the Load handler, which starts at 0.1; each tick adds 0.1 and the timer
    ''' stops on the tick that brings Opacity to 1.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Opacity += 0.1
        If Opacity = 1 Then
            Timer1.Enabled = False
        End If
    End Sub

    Private Sub bt_coller_Click(sender As Object, e As EventArgs) Handles bt_coller.Click
        ' Inserts the clipboard text at the caret, replacing any selected text.
        TextBox1.Paste()

    End Sub

    Private Sub bt_copier_Click(sender As Object, e As EventArgs) Handles bt_copier.Click
        ' Selects all text so Copy puts the whole box on the clipboard, then clears the selection
        ' so the user's view is unchanged.
        TextBox1.SelectAll()
        TextBox1.Copy()
        TextBox1.DeselectAll()
    End Sub

    Private Sub bt_vider_Click(sender As Object, e As EventArgs) Handles bt_vider.Click
        ' Emptying the box makes the next save take the empty-text branch, which writes the red
        ' dot instead of saving.
        TextBox1.Text = ""

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        System.Diagnostics.Process.Start(url_emploi_suivi)
    End Sub

    Private Sub AideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem.Click
        ' The help file path is relative to the current working directory; it opens on the keyword
        ' index at "Ajout des Doc".
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Ajout des Doc")
    End Sub

    Private Sub DOC_REFUS_Saisie_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Label2.Text = "N° d'Offre : " & numero_doc_offre.ToString

        ' Opacity is lowered to 0.1 here and raised by Timer1_Tick.
        Timer1.Enabled = True

        Opacity = 0.1

    End Sub

    Private Sub bt_sauver_Click(sender As Object, e As EventArgs) Handles bt_sauver.Click

        Dim rondrouge As Image
        Dim rondvert As Image

        ' Only an exactly empty string counts as empty; text made only of spaces or line breaks is
        ' saved.
        If TextBox1.Text = "" Then
            If son = 1 Then
                My.Computer.Audio.Play("sons/Attention.wav")
            Else
                My.Computer.Audio.Play("sons/button-31.wav")
            End If
            ' Answering Yes does nothing, so the form stays open for the user to paste; No marks
            ' the row red and closes without writing any file.
            If MsgBox("ATTENTION:" & Chr(10) & "- PAS de TEXTE COLLÉ / Fenêtre Texte VIDE:" & Chr(10) & "- Vous avez accepté de Mémoriser le Texte de la RÉPONSE [REFUS]." & Chr(10) & "  En Répondant ici par NON, vous ne sauverez pas ce Texte et" & Chr(10) & "  ne pourrez pas le consulter par la suite !" & Chr(10) & Chr(10) & "- Voulez-vous Coller le Texte de RÉPONSE [REFUS] ?",
                          MsgBoxStyle.YesNo, "ATTENTION") = MsgBoxResult.No Then
                rondrouge = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                ' If(Owner, OFFRES_Modifiers) uses the owning form when there is one, else the
                ' OFFRES_Modifiers default instance; Find with True searches nested controls, and
                ' index 0 requires that a DataGridView1 exists.
                CType(If(Owner, OFFRES_Modifiers).Controls.Find("DataGridView1", True)(0), DataGridView).Rows(Ligne_doc).Cells(14).Value = rondrouge
                ' Initialise le fondu
                AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
                Me.Close()
            Else
            End If
        Else
            If son = 1 Then
                My.Computer.Audio.Play("sons/Valider_Saisie.wav")
            End If
            ' flag_code_input is called before numero_code is used to build the file paths below.
            Call flag_code_input()
            rondvert = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")
            CType(If(Owner, OFFRES_Modifiers).Controls.Find("DataGridView1", True)(0), DataGridView).Rows(Ligne_doc).Cells(14).Value = rondvert
            Dim ligne As String
            tout = ""
            ligne = ""
            ' The "files/" path resolves against the current working directory, while the images
            ' come from the executable's folder.
            nom_fichier = "files/" & numero_code & "/" & numero_code & "_REFUS.fic"
            ' Input mode does not create the file, so the refusal file must already exist; each
            ' line read is re-terminated with CR LF so the rewrite keeps the original content.
            FileOpen(1, nom_fichier, OpenMode.Input)
            Do While Not EOF(1)
                ligne = LineInput(1).ToString
                tout &= ligne & Chr(13) & Chr(10)
            Loop
            FileClose(1)
            ligne = ""
            ' Appends a three-part record: for offer 12 with text "Merci", the added lines are
            ' NUMERO, 12 and Merci, each ending in CR LF. A multi-line text keeps its own line
            ' breaks, so the third part can span several lines.
            ligne = "NUMERO"
            tout &= ligne.ToString & Chr(13) & Chr(10)
            ligne = numero_doc_offre
            tout &= ligne.ToString & Chr(13) & Chr(10)
            ligne = TextBox1.Text
            tout &= ligne.ToString & Chr(13) & Chr(10)

            ' Output mode truncates the file, so the rewrite holds the old content read above plus
            ' the new record.
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, tout)
            FileClose(1)

            ' The save counter is incremented and its new value overwrites the counter file, using
            ' the same file number 1 now that the previous file is closed.
            flag_sauve = flag_sauve + 1
            nom_fichier = "files/" & numero_code & "/" & numero_code & "_flag_sauve.fic"
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, flag_sauve)
            FileClose(1)

            If son = 1 Then
                My.Computer.Audio.Play("sons/Texte_Offre_enregistre.wav")
                System.Threading.Thread.Sleep(4000)
            End If

            Menu_Base.Label89.Text = "! SAUVEGARDE RÉUSSIE !"
            duree = 8
            Call sauve_reussie_clignotement()
            ' The reminder fires only when the counter equals exactly 5, for example on the fifth
            ' save from 0; any later value skips it.
            If flag_sauve = 5 Then
                If son = 1 Then
                    My.Computer.Audio.Play("sons/Sauvegarde_Generale.wav")
                End If

                Menu_Base.Label88.Text = "Pensez à effectuer une Sauvegarde"
                Call message_sauve_clignotement()

            End If
            ' Initialise le fondu
            AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
            Me.Close()

        End If


    End Sub
    ''' <summary>
    ''' Although this item is labelled Fermer, it runs the same save flow as bt_sauver_Click, not
    ''' the confirm-and-quit flow; a change to one should be copied to the other.
    ''' </summary>
    Private Sub FermerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FermerToolStripMenuItem.Click

        Dim rondrouge As Image
        Dim rondvert As Image

        If TextBox1.Text = "" Then
            If son = 1 Then
                My.Computer.Audio.Play("sons/Attention.wav")
            Else
                My.Computer.Audio.Play("sons/button-31.wav")
            End If
            If MsgBox("ATTENTION:" & Chr(10) & "- PAS de TEXTE COLLÉ / Fenêtre Texte VIDE:" & Chr(10) & "- Vous avez accepté de Mémoriser le Texte de la RÉPONSE [REFUS]." & Chr(10) & "  En Répondant ici par NON, vous ne sauverez pas ce Texte et" & Chr(10) & "  ne pourrez pas le consulter par la suite !" & Chr(10) & Chr(10) & "- Voulez-vous Coller le Texte de RÉPONSE [REFUS] ?",
                          MsgBoxStyle.YesNo, "ATTENTION") = MsgBoxResult.No Then
                rondrouge = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                CType(If(Owner, OFFRES_Modifiers).Controls.Find("DataGridView1", True)(0), DataGridView).Rows(Ligne_doc).Cells(14).Value = rondrouge
                ' Initialise le fondu
                AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
                Me.Close()
            Else
            End If
        Else
            If son = 1 Then
                My.Computer.Audio.Play("sons/Valider_Saisie.wav")
            End If
            Call flag_code_input()
            rondvert = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")
            CType(If(Owner, OFFRES_Modifiers).Controls.Find("DataGridView1", True)(0), DataGridView).Rows(Ligne_doc).Cells(14).Value = rondvert
            Dim ligne As String
            tout = ""
            ligne = ""
            ' Same read-append-rewrite of the refusal file as in bt_sauver_Click, with the same
            ' requirement that the file already exists.
            nom_fichier = "files/" & numero_code & "/" & numero_code & "_REFUS.fic"
            FileOpen(1, nom_fichier, OpenMode.Input)
            Do While Not EOF(1)
                ligne = LineInput(1).ToString
                tout &= ligne & Chr(13) & Chr(10)
            Loop
            FileClose(1)
            ligne = ""
            ligne = "NUMERO"
            tout &= ligne.ToString & Chr(13) & Chr(10)
            ligne = numero_doc_offre
            tout &= ligne.ToString & Chr(13) & Chr(10)
            ligne = TextBox1.Text
            tout &= ligne.ToString & Chr(13) & Chr(10)

            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, tout)
            FileClose(1)

            ' The counter is incremented and written as in bt_sauver_Click, so saves through
            ' either handler count toward the reminder at 5.
            flag_sauve = flag_sauve + 1
            nom_fichier = "files/" & numero_code & "/" & numero_code & "_flag_sauve.fic"
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, flag_sauve)
            FileClose(1)

            If son = 1 Then
                My.Computer.Audio.Play("sons/Texte_Offre_enregistre.wav")
                System.Threading.Thread.Sleep(4000)
            End If

            Menu_Base.Label89.Text = "! SAUVEGARDE RÉUSSIE !"
            duree = 8
            Call sauve_reussie_clignotement()
            If flag_sauve = 5 Then
                If son = 1 Then
                    My.Computer.Audio.Play("sons/Sauvegarde_Generale.wav")
                End If

                Menu_Base.Label88.Text = "Pensez à effectuer une Sauvegarde"
                Call message_sauve_clignotement()

            End If
            ' Initialise le fondu
            AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
            Me.Close()

        End If

    End Sub
End Class
