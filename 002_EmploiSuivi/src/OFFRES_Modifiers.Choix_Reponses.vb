' Handles the response-choice panel and the closing logic of the offer-editing form. Each radio
' button writes a status text (OUI, NON, REFUS, RF or empty) into the grid cell at row pplig and
' column ppcol, sets modif_ok to 1 to flag an unsaved change, and shrinks the form back with
' reduc_form. The OUI, REFUS, NON and empty choices first call efface_OUI_REFUS, which deletes the
' offer's stored record from both response files. OUI and REFUS can then open a form to enter a
' new response text. Closing through the menu checks modif_ok, recounts relances and refreshes the
' main menu counter before hiding the window, while the remaining handlers animate the height,
' blink a label, fade the form in and show hover help.
Imports System.IO

Partial Public Class OFFRES_Modifiers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every CheckedChanged, including the one raised when the handler clears the button
    ''' itself. Only the checked pass does the work, and every pass ends in the tail that hides the
    ''' choice panel.
    ''' </summary>
    Private Sub RadioButton_oui_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_oui.CheckedChanged
        If RadioButton_oui.Checked = True Then
            ' The previous OUI or REFUS record for this offer is deleted before the prompt, so it
            ' is gone even if the user then declines to enter a new text, while the cell still
            ' shows "OUI".
            efface_OUI_REFUS()
            DataGridView1.Item((ppcol), (pplig)).Value = "OUI"
            My.Computer.Audio.Play("sons/679.wav")     ' SON
            If MsgBox("Information:" & vbLf & vbLf &
                   "- SAISIR un DOCUMENT de RÉPONSE [OUI]:" & vbLf &
                   "! Si vous avez déjà SAISI un DOCUMENT celui-ci sera remplacé !" & vbLf &
                   vbLf &
                   "  * Voulez-vous saisir un Texte de Réponse ?." & vbLf &
                   "      - Reçu par Courrier,Mail ou autres..." & vbLf &
                   vbLf &
                   "- Voulez-vous SAISIR le Texte de RÉPONSE [OUI] ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then
                ' Clearing the button re-raises CheckedChanged with Checked False, which runs only
                ' the closing lines of this handler. modif_ok = 1 still records that the cell
                ' changed.
                RadioButton_oui.Checked = False
                Box_Choix.Visible = False
                quitter_choix.Visible = False

                reduc_form()
                Me.Height = 452

                bt_modifier_offres_sauver.Visible = True
                modif_ok = 1
                Exit Sub

            End If


            ' The offer number from column 0 and the row index are stored in shared fields before
            ' DOC_OUI_Saisie opens. The save button is shown so the grid change can be written.
            numero_doc_offre = DataGridView1.Item(0, pplig).Value
            Ligne_doc = pplig
            bt_modifier_offres_sauver.Visible = True
            modif_ok = 1

            reduc_form()
            Me.Height = 452

            ' Show opens the entry form modelessly, so this handler carries on at once to the tail
            ' and collapses the panel while that form stays open.
            DOC_OUI_Saisie.Show()
        End If


        ' Reached on both the checked and the unchecked pass. The second reduc_form call finds the
        ' height already at 452 and only assigns it again.
        RadioButton_oui.Checked = False
        reduc_form()
        Box_Choix.Visible = False
        quitter_choix.Visible = False
        reduc_form()
        Me.Height = 452

    End Sub

    Private Sub RadioButton_refus_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_refus.CheckedChanged
        If RadioButton_refus.Checked = True Then
            ''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' on met refus si on refuse au 1er , 2eme ou 3eme !!
            ''''''''''''''''''''''''''''''''''''''''''''''''''''
            If nbr_relance = 1 And ppcol = 7 Then

                DataGridView1.Item((ppcol), (pplig)).Value = "REFUS"
                DataGridView1.Item((ppcol) + 2, (pplig)).Value = "/"
            End If
            If nbr_relance = 1 And ppcol = 9 Then
                DataGridView1.Item((ppcol), (pplig)).Value = "REFUS"
                ' A slot before the clicked one that already holds "NON" is kept, so an earlier
                ' no-answer stays visible. Slots after the clicked one are overwritten
                ' unconditionally.
                If DataGridView1.Item((ppcol) - 2, (pplig)).Value <> "NON" Then DataGridView1.Item((ppcol) - 2, (pplig)).Value = "/"
            End If
            If nbr_relance = 2 And ppcol = 7 Then

                DataGridView1.Item((ppcol), (pplig)).Value = "REFUS"
                ' On inscrit un "/" dans le REFUS
                DataGridView1.Item((ppcol) + 2, (pplig)).Value = "/"
                ' On inscrit un "/" dans NON
                DataGridView1.Item((ppcol) + 4, (pplig)).Value = "/"
            End If
            If nbr_relance = 2 And ppcol = 9 Then

                DataGridView1.Item((ppcol), (pplig)).Value = "REFUS"
                ' On inscrit un "/" dans le REFUS
                If DataGridView1.Item((ppcol) - 2, (pplig)).Value <> "NON" Then DataGridView1.Item((ppcol) - 2, (pplig)).Value = "/"
                ' On inscrit un "/" dans NON
                DataGridView1.Item((ppcol) + 2, (pplig)).Value = "/"
            End If
            ' Column 11 is the last slot when nbr_relance is 2, so both earlier slots, columns 7
            ' and 9, are checked for "NON" before being set to "/".
            If nbr_relance = 2 And ppcol = 11 Then
                DataGridView1.Item((ppcol), (pplig)).Value = "REFUS"
                ' On inscrit un "/" dans le REFUS
                If DataGridView1.Item((ppcol) - 4, (pplig)).Value <> "NON" Then DataGridView1.Item((ppcol) - 4, (pplig)).Value = "/"
                ' On inscrit un "/" dans NON
                If DataGridView1.Item((ppcol) - 2, (pplig)).Value <> "NON" Then DataGridView1.Item((ppcol) - 2, (pplig)).Value = "/"
            End If

            ' Unlike the OUI handler, the grid is written before the stored records are deleted.
            ' efface_OUI_REFUS only reads the grid and rewrites the files, so this order leaves
            ' the cells as set above.
            efface_OUI_REFUS()
            My.Computer.Audio.Play("sons/679.wav")     ' SON
            If MsgBox("Information:" & vbLf & vbLf &
                                   "- SAISIR un DOCUMENT de RÉPONSE [REFUS]:" & vbLf &
                                   "! Si vous avez déjà SAISI un DOCUMENT celui-ci sera remplacé !" & vbLf &
                                   vbLf &
                                   "  * Voulez-vous saisir un Texte de Réponse ?." & vbLf &
                                   "       - Reçu par Courrier, Mail ou autres..." & vbLf &
                                   vbLf &
                                   "- Voulez-vous SAISIR le Texte de RÉPONSE [REFUS] ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then
                ' Declining keeps the "REFUS" and "/" cells already written and flags them as
                ' unsaved; only the text entry is skipped.
                RadioButton_refus.Checked = False
                Box_Choix.Visible = False
                quitter_choix.Visible = False

                bt_modifier_offres_sauver.Visible = True
                modif_ok = 1

                reduc_form()
                Me.Height = 452

                Exit Sub

            End If
            ' Same hand-off as for OUI: the offer number and row are stored before
            ' DOC_REFUS_Saisie opens modelessly.
            numero_doc_offre = DataGridView1.Item(0, pplig).Value
            Ligne_doc = pplig
            bt_modifier_offres_sauver.Visible = True
            modif_ok = 1

            reduc_form()
            Me.Height = 452

            DOC_REFUS_Saisie.Show()

        End If

        RadioButton_refus.Checked = False
        reduc_form()
        Box_Choix.Visible = False
        quitter_choix.Visible = False
        reduc_form()
        Me.Height = 452

    End Sub

    Private Sub RadioButton_vider_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_vider.CheckedChanged
        If RadioButton_vider.Checked = True Then
            efface_OUI_REFUS()
            ' Emptying the cell also deletes the offer's stored OUI and REFUS records. Unlike
            ' REFUS, no other column of the row is touched.
            DataGridView1.Item((ppcol), (pplig)).Value = ""
            bt_modifier_offres_sauver.Visible = True
            modif_ok = 1

            reduc_form()
            Me.Height = 452


        End If

        RadioButton_vider.Checked = False
        reduc_form()
        Box_Choix.Visible = False
        quitter_choix.Visible = False
        reduc_form()
        Me.Height = 452

    End Sub

    Private Sub RadioButton_non_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_non.CheckedChanged
        If RadioButton_non.Checked = True Then
            efface_OUI_REFUS()
            ' NON also drops any stored response text for the offer before marking the cell.
            DataGridView1.Item((ppcol), (pplig)).Value = "NON"
            bt_modifier_offres_sauver.Visible = True
            modif_ok = 1

            reduc_form()
            Me.Height = 452

        End If
        RadioButton_non.Checked = False
        reduc_form()
        Box_Choix.Visible = False
        quitter_choix.Visible = False
        reduc_form()
        Me.Height = 452
    End Sub

    Private Sub RadioButton_RF_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_RF.CheckedChanged
        If RadioButton_RF.Checked = True Then

            ' RF is the only choice that skips efface_OUI_REFUS, so any response records already
            ' stored for the offer stay in the files.
            DataGridView1.Item((ppcol), (pplig)).Value = "RF"
            bt_modifier_offres_sauver.Visible = True
            modif_ok = 1

            reduc_form()
            Me.Height = 452

        End If

        RadioButton_RF.Checked = False
        reduc_form()
        Box_Choix.Visible = False
        quitter_choix.Visible = False
        reduc_form()
        Me.Height = 452
    End Sub

    Private Sub quitter_choix_Click(sender As Object, e As EventArgs) Handles quitter_choix.Click
        ' Cancelling collapses the panel and leaves the grid and modif_ok unchanged.
        reduc_form()
        Box_Choix.Visible = False
        quitter_choix.Visible = False

    End Sub

    Private Sub Modifier_Offres_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The menu close path already calls AnimateWindow with these same arguments before Close,
        ' so on that path it runs twice.
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)

    End Sub

    Private Sub Box_Choix_Enter(sender As Object, e As EventArgs) Handles Box_Choix.Enter

    End Sub


    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        System.Diagnostics.Process.Start(url_emploi_suivi)

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub CodesCouleursToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CodesCouleursToolStripMenuItem.Click
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Codes Couleurs")

    End Sub

    Private Sub FermerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FermerToolStripMenuItem.Click
        Try
            ' modif_ok = 1 means a choice changed the grid since the last save. Answering No
            ' returns without closing, so the user can still save.
            If modif_ok = 1 Then
                My.Computer.Audio.Play("sons/679.wav")
                If MsgBox("ATTENTION:" & vbLf &
                   vbLf &
                   "- VOUS AVEZ FAIT DES MODIFICATIONS:" & vbLf &
                   "  * Si vous répondez OUI maintenant , vos MODIFICATIONS" & vbLf &
                   "    ne seront pas SAUVEGARDÉES..." & vbLf &
                   vbLf &
                   "- Voulez-vous vraiment Quitter sans SAUVEGARDER ?", MsgBoxStyle.YesNo, "ATTENTION") = MsgBoxResult.Yes Then
                    ' nombre_relances runs only when the file at chemin_offres exists. Otherwise
                    ' cpt_relances keeps whatever value it already had when copied to the main
                    ' menu.
                    If File.Exists(chemin_offres) = True Then
                        nombre_relances()
                    End If

                    ' Str puts a leading space before a non-negative number, so a count of 3 shows
                    ' as " 3".
                    Menu_Base.TextBox20.Text = Str(cpt_relances)
                    If cpt_relances <> 0 Then
                        relances_clignotement()
                    End If

                    ' Stopping Timer1 and hiding Label15 ends the blinking before the form closes.
                    ' modif_ok goes back to 0 because the changes are being discarded.
                    Timer1.Stop()
                    Label15.Visible = False
                    modif_ok = 0

                    AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
                    Me.Close()
                    Exit Sub

                End If
                Exit Sub

            End If
            ' With no pending change the form closes directly after the same relances refresh. A
            ' modif_ok value other than 0 or 1 matches neither branch, and the form stays open.
            If modif_ok = 0 Then
                If File.Exists(chemin_offres) = True Then
                    nombre_relances()
                End If

                Menu_Base.TextBox20.Text = Str(cpt_relances)
                If cpt_relances <> 0 Then
                    relances_clignotement()
                End If

                Timer1.Stop()
                Label15.Visible = False

                AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
                Me.Close()

            End If

        Catch ex As Exception
            Dim filestr As String = ""

            filestr = "! Erreur dans le code : log_Modifier_Offres_05 !" & vbNewLine & vbNewLine &
                      "Description :" & vbNewLine & ex.ToString

            ' OpenMode.Output replaces the file, so only the latest exception from this handler is
            ' kept. Like the sons/ and files/ paths, erreurs/ is relative to the current working
            ' directory.
            FileOpen(1, "erreurs/log_Modifier_Offres_05.txt", OpenMode.Output)
            Print(1, filestr)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()

        End Try
    End Sub

    Private Sub CodesCouleursToolStripMenuItem1_Click(sender As Object, e As EventArgs)
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Codes Couleurs")

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Each tick flips Label15, so it blinks at half the tick rate. The tick count is kept in
        ' Timer1.Tag, where an unset Tag converts to 0; at 6000 ticks, that is 3000 on-off cycles,
        ' the timer stops and the label is hidden.
        Label15.Visible = Not Label15.Visible
        Timer1.Tag = Convert.ToInt32(Timer1.Tag) + 1
        If Convert.ToInt32(Timer1.Tag) = 6000 Then
            Timer1.Stop()
            Label15.Visible = False
        End If
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        ' Each tick raises Opacity by 0.1 to fade the form in, and the timer turns itself off once
        ' the form is fully opaque.
        Me.Opacity += 0.1
        If Me.Opacity = 1 Then Me.Timer2.Enabled = False
    End Sub
    Public Function agrandi_form()
        vertical = 521
        loop2 = 0
        ' Grows the height one pixel per assignment, first in two fixed runs of 10 and then until
        ' it reaches 521. From 452 that is 10 + 10 + 49 steps. A height at or above 521 skips the
        ' loops, and the final assignment sets 521 either way.
        If Me.Height < vertical Then

            ' agrandissements
            While loop2 <> 10
                Me.Height = Me.Height + 1
                loop2 = loop2 + 1
            End While

            loop2 = 0
            While loop2 <> 10
                Me.Height = Me.Height + 1
                loop2 = loop2 + 1
            End While

            loop2 = 0
            While Me.Height <> vertical
                Me.Height = Me.Height + 1
                loop2 = loop2 + 1
            End While

        End If

        Me.Height = 521

        Return (True)
    End Function
    Public Function reduc_form()
        vertical = 452
        loop2 = 0
        ' Mirror of agrandi_form: from 521 the height drops 10 + 10 + 49 one-pixel steps to 452. A
        ' height already at or below 452 skips the loops and is still set to 452, so every radio
        ' handler leaves the form at that height.
        If Me.Height > vertical Then

            ' réductions
            While loop2 <> 10
                Me.Height = Me.Height - 1
                loop2 = loop2 + 1
            End While

            loop2 = 0
            While loop2 <> 10
                Me.Height = Me.Height - 1
                loop2 = loop2 + 1
            End While

            loop2 = 0
            While Me.Height <> vertical
                Me.Height = Me.Height - 1
                loop2 = loop2 + 1
            End While

        End If
        Me.Height = 452

        Return (True)
    End Function

    ''' <summary>
    ''' Removes this offer's record from both the OUI and the REFUS response files and rewrites each
    ''' file in full. The offer is the one of the grid row pplig.
    ''' </summary>
    Public Function efface_OUI_REFUS()
        ' The offer is taken from column 0 of row pplig, so the clicked column plays no part. Both
        ' files are rewritten even when the offer has no record.
        numero_doc_offre = DataGridView1.Item(0, pplig).Value

        ' On supprime les anciennes lignes si elles existent
        ' OUI et REFUS
        Lire_DOC_OUI()
        ' After Lire_DOC_OUI, data_doc is scanned from 0 to cpt_doc_oui for the line equal to the
        ' offer number. The line before it, its "NUMERO" title, and every following line up to the
        ' next "NUMERO" are marked "/". The outer Exit For removes only the first match.
        For i = 0 To cpt_doc_oui
            If data_doc(i) = numero_doc_offre.ToString Then
                data_doc(i - 1) = "/"   ' on efface le titre "NUMERO"
                ' on mets dans toutes les cases contenant données 'NOM' et 'TEXTE' ,  un "/"
                For j = i To cpt_doc_oui
                    If data_doc(j) <> "NUMERO" Then
                        data_doc(j) = "/"

                    Else : Exit For
                    End If
                Next
                Exit For
            End If
        Next
        ' The rebuild keeps every line except "/" ones, each followed by a line break. A line that
        ' already held "/" is therefore dropped too, and Print then replaces the whole file with
        ' this text.
        tout = ""   ' dans la chaine finale, on récupère tout , sauf les "/"
        For i = 0 To cpt_doc_oui
            If data_doc(i) <> "/" Then tout = tout & data_doc(i) & vbNewLine
        Next
        nom_fichier = "files/" & numero_code & "/" & numero_code & "_OUI.fic"
        FileOpen(1, (nom_fichier), OpenMode.Output)
        Print(1, (tout)) 'Texte à écrire dans le fichier.
        FileClose(1)

        ' The REFUS file gets the same removal. data_doc is reused for it, so the OUI file has to
        ' be fully written before this read.
        Lire_DOC_REFUS()
        For i = 0 To cpt_doc_refus
            If data_doc(i) = numero_doc_offre.ToString Then
                data_doc(i - 1) = "/"   ' on efface le titre "NUMERO"
                ' on mets dans toutes les cases contenant données 'NOM' et 'TEXTE' ,  un "/"
                For j = i To cpt_doc_refus
                    If data_doc(j) <> "NUMERO" Then
                        data_doc(j) = "/"

                    Else : Exit For
                    End If
                Next
                Exit For
            End If
        Next
        tout = ""   ' dans la chaine finale, on récupère tout , sauf les "/"
        For i = 0 To cpt_doc_refus
            If data_doc(i) <> "/" Then tout = tout & data_doc(i) & vbNewLine
        Next
        nom_fichier = "files/" & numero_code & "/" & numero_code & "_REFUS.fic"
        FileOpen(1, (nom_fichier), OpenMode.Output)
        Print(1, (tout)) 'Texte à écrire dans le fichier.
        FileClose(1)

        Return (True)
    End Function

    ''''''''''''''''''''''''''''''''''
    ' AIDE
    ''''''''''''''''''''''''''''''''''
    Private Sub label1MouseMove(sender As Object, e As MouseEventArgs) Handles Label1.MouseMove

        ' Each legend label pairs a MouseMove handler, which fills and shows the shared AIDE
        ' window, with a MouseLeave handler that clears and hides it. All of them share the
        ' flagson flag.
        AIDE.RichTextBox1.Text = "- Les RELANCES ont été Faites."
        ' MouseMove fires repeatedly while the pointer stays over the label, so flagson lets the
        ' help sound play once per hover.
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub label1eLeave(sender As Object, e As EventArgs) Handles Label1.MouseLeave

        AIDE.RichTextBox1.Text = ""
        ' Resetting flagson lets the sound play again on the next hover over any legend label.
        flagson = 0
        AIDE.Hide()

    End Sub
    Private Sub label2MouseMove(sender As Object, e As MouseEventArgs) Handles Label2.MouseMove

        AIDE.RichTextBox1.Text = "- Relance à faire. IMPOSSIBLE à Modifier ici, mais dans [Relances]."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub label2eLeave(sender As Object, e As EventArgs) Handles Label2.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub
    Private Sub label3MouseMove(sender As Object, e As MouseEventArgs) Handles Label3.MouseMove

        AIDE.RichTextBox1.Text = "- La Durée entre la Date Butoir et votre choix de Durée entre Relances est atteinte." & vbLf &
                                 "Donc vous devvez Saisir (OUI, NON ou REFUS). Regardez, L'indicateur de Suivis doit clignoter."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub label3eLeave(sender As Object, e As EventArgs) Handles Label3.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub
    Private Sub label5MouseMove(sender As Object, e As MouseEventArgs) Handles Label5.MouseMove

        AIDE.RichTextBox1.Text = "- Date Dépassée." & vbLf &
                                 "- Vous devez Saisir (OUI, NON, REFUS) dans [Offres] / [Modifier Offres] ou dans [Relances]."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub label5eLeave(sender As Object, e As EventArgs) Handles Label5.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub
    Private Sub label6MouseMove(sender As Object, e As MouseEventArgs) Handles Label6.MouseMove

        AIDE.RichTextBox1.Text = "- Candidature Refusée."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub label6eLeave(sender As Object, e As EventArgs) Handles Label6.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub
    Private Sub label8MouseMove(sender As Object, e As MouseEventArgs) Handles Label8.MouseMove

        AIDE.RichTextBox1.Text = "- Les RELANCES ne sont pas à faire à ces Dates."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub label8eLeave(sender As Object, e As EventArgs) Handles Label8.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub
    Private Sub label11MouseMove(sender As Object, e As MouseEventArgs) Handles Label11.MouseMove

        AIDE.RichTextBox1.Text = "- Aucune Réponses de Retour."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub label11eLeave(sender As Object, e As EventArgs) Handles Label11.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub
    Private Sub label13MouseMove(sender As Object, e As MouseEventArgs) Handles Label13.MouseMove

        AIDE.RichTextBox1.Text = "- Réponse Positive à l'Offre."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub label13eLeave(sender As Object, e As EventArgs) Handles Label13.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub
    Private Sub label14MouseMove(sender As Object, e As MouseEventArgs) Handles Label14.MouseMove

        AIDE.RichTextBox1.Text = " - Cellules non Saisies dont la Date de Relance est trop éloignée." & vbLf &
                                 "Donc pas de Relance à effectuer et pas de Validation (OUI, NON, REFUS, RF) à effectuer."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub label14eLeave(sender As Object, e As EventArgs) Handles Label14.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub
    Private Sub label16MouseMove(sender As Object, e As MouseEventArgs) Handles Label16.MouseMove

        AIDE.RichTextBox1.Text = "- Les Relances ont été Faites." & vbLf &
                                 "- Vous devez attendre la différence entre la Date Butoir et la Durée entre Relances."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub label16eLeave(sender As Object, e As EventArgs) Handles Label16.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub
    Private Sub label34MouseMove(sender As Object, e As MouseEventArgs) Handles Label34.MouseMove

        ' This legend matches the choice panel: OUI, NON, REFUS and RF write those texts into the
        ' cell, and Vider writes an empty string.
        AIDE.RichTextBox1.Text = "- Cochez la Case qui correspond à la Réponse Obtenue à l'Offre." & vbLf &
                                 "OUI = Réponse Positive" & vbLf &
                                 "NON = Pas eu de Réponse" & vbLf &
                                 "REFUS = Refusée" & vbLf &
                                 "Vider = Vider la Cellule" & vbLf &
                                 "RF = Relance Faite"
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub label34eLeave(sender As Object, e As EventArgs) Handles Label34.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub
    Private Sub label18MouseMove(sender As Object, e As MouseEventArgs) Handles Label18.MouseMove

        AIDE.RichTextBox1.Text = "Colonne O.Doc:" & vbLf &
                                 " * Cette colonne contient le Texte Original de l'Offre." & vbLf & "   - Si icone Vert = Document Consultable." & vbLf & "   - Si icone Rouge = Document Non Consultable." & vbLf &
                                 vbLf &
                                 " * Cliquez sur les Icones Verts ou Rouges pour Afficher ou Ajouter des Documents."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub label18eLeave(sender As Object, e As EventArgs) Handles Label18.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub
    Private Sub label19MouseMove(sender As Object, e As MouseEventArgs) Handles Label19.MouseMove

        AIDE.RichTextBox1.Text = "Colonne R.Doc:" & vbLf &
                                 " * Cette colonne contient laRÉPONSE [OUI] ou [REFUS] obtenue pour cette Offre." & vbLf & "   - Si icone vert = Document Consultable." & vbLf & "   - Si icone Rouge = Document Non Consultable." & vbLf &
                                 vbLf &
                                 " * Cliquez sur les Icones Verts ou Rouges pour Afficher ou Ajouter des Documents."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub label19eLeave(sender As Object, e As EventArgs) Handles Label19.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

End Class
