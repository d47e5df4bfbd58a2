' Runs the offer-editing form, whose grid rows hold one offer each. A right-click on a row's first
' cell copies that row's first six cells to the clipboard. A right-click on a green or red cell at
' column 6 or beyond looks up the offer number in the answer texts that Lire_DOC_OUI or
' Lire_DOC_REFUS load, then opens a viewer or an entry form. The save button flattens the grid
' into data, normalises the values, saves through sauver_offres and refreshes the main menu
' counters. Shared fields such as tout, data, pplig, j and numero_doc_offre carry values between
' these routines and the other forms.
Imports System.IO

Partial Public Class OFFRES_Modifiers
    Inherits System.Windows.Forms.Form


    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown

        ' Header cells report -1 for the row or column, so leaving here keeps the Rows and Cells
        ' lookups below from receiving a negative index.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then
            Exit Sub
        End If

        If e.Button = Windows.Forms.MouseButtons.Right Then

            ' The column-0 path always ends at the Exit Sub below, so the colour checks after it
            ' never run for the first column.
            If e.ColumnIndex = 0 Then

                ' Setting CurrentCell moves CurrentRow to the clicked row, so the next line
                ' highlights the row under the mouse and not the row that was selected before.
                DataGridView1.CurrentCell = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
                DataGridView1.CurrentRow.Selected = True

                My.Computer.Audio.Play("sons/button-31.wav")

                Dim reponse As MsgBoxResult
                reponse = MsgBox("INFORMATION:" & vbLf & "- Voulez-vous COPIER Cette Offre Pour utiliser les Données ?:" & vbLf & "  Cliquez sur [OUI] pour Copier dans le presse papier l'offre." & vbLf & "- Cliquez sur [NON] pour Quitter cette option.", vbYesNo, "INFORMATION")
                If reponse = MsgBoxResult.Yes Then

                    ' tout is shared state, so it is emptied before the copy text is built and
                    ' emptied again once the clipboard holds it.
                    tout = ""

                    ' Each of cells 0 to 5 becomes one line ending in CRLF, so the clipboard text
                    ' has six lines. A cell whose value is Nothing adds an empty line, because &
                    ' treats Nothing as an empty string.
                    Dim toto = CStr(DataGridView1.Rows(e.RowIndex).Cells(0).Value) : tout &= toto & vbCrLf
                    toto = CStr(DataGridView1.Rows(e.RowIndex).Cells(1).Value) : tout &= toto & vbCrLf
                    toto = CStr(DataGridView1.Rows(e.RowIndex).Cells(2).Value) : tout &= toto & vbCrLf
                    toto = CStr(DataGridView1.Rows(e.RowIndex).Cells(3).Value) : tout &= toto & vbCrLf
                    toto = CStr(DataGridView1.Rows(e.RowIndex).Cells(4).Value) : tout &= toto & vbCrLf
                    toto = CStr(DataGridView1.Rows(e.RowIndex).Cells(5).Value) : tout &= toto & vbCrLf

                    Clipboard.SetText(tout)

                    DataGridView1.CurrentRow.Selected = False

                    tout = ""

                    My.Computer.Audio.Play("sons/button-31.wav")

                    MessageBox.Show("COPIE:" & vbLf & "- La Copie a bien été effectuée:" & vbLf & "  * Vous pouvez l'utiliser en la Collant" & vbLf & "    dans votre Traitement de Texte Habituel" & vbLf & "    ou le NotePad de Windows." & vbLf & vbLf & "- Cliquez pour Fermer")

                Else

                    DataGridView1.CurrentRow.Selected = False

                End If

                Exit Sub

            End If

        End If

        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' ToArgb returns alpha in the top byte, so an opaque colour formats to eight hex
            ' digits even with "X6". LightGreen gives "FF90EE90", Red gives "FFFF0000", and a cell
            ' with no back colour set gives "000000", which matches neither test.
            Dim couleur = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor
            Dim couleur1 = couleur.ToArgb
            Dim couleur2 = couleur1.ToString("X6")

            ' A green cell in column 6 or beyond means an OUI answer. Lire_DOC_OUI fills data_doc
            ' and cpt_doc, which the scan below reads from index 0 to cpt_doc inclusive.
            If e.ColumnIndex >= 6 And couleur2 = "FF90EE90" Then

                Lire_DOC_OUI()

                Dim cpt0 = cpt_doc
                j = 0

                While j <= cpt0

                    ' Compares each stored number with the offer number in cell 0 using VB's loose
                    ' Object comparison. The first match ends the handler whether or not the user
                    ' answers Yes.
                    If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then

                        My.Computer.Audio.Play("sons/679.wav")

                        Dim reponse As MsgBoxResult
                        reponse = MsgBox("INFORMATION:" & vbLf & "- Voulez-vous AFFICHER le Texte de cette RÉPONSE [OUI] ?:" & vbLf & vbLf & "     * Cliquez sur [OUI] pour Afficher." & vbLf & "     * Cliquez sur [NON] pour Quitter cette option.", vbYesNo, "INFORMATION")
                        If reponse = MsgBoxResult.Yes Then

                            ' numero_doc_offre is the shared value that tells the form opened next
                            ' which offer to show.
                            numero_doc_offre = CStr(DataGridView1.Rows(e.RowIndex).Cells(0).Value)

                            DOC_OUI_Affichage.Show()

                        Else

                        End If

                        Exit Sub
                    Else

                        j += 1

                    End If
                End While

                ' Reached only when the scan finds no match, so the user is offered the entry form
                ' in its place.
                My.Computer.Audio.Play("sons/679.wav")
                Dim reponse1 As MsgBoxResult
                reponse1 = MsgBox("INFORMATION:" & vbLf & vbLf & "- Il n'y a pas encore de TEXTE de RÉPONSE [OUI] pour cette Offre." & vbLf & vbLf & "- Voulez-vous Ajouter un TEXTE de RÉPONSE [OUI] pour cette Offre ?", vbYesNo, "INFORMATION")
                If reponse1 = MsgBoxResult.No Then
                    Exit Sub
                Else
                    numero_doc_offre = CStr(DataGridView1.Rows(e.RowIndex).Cells(0).Value)
                    DOC_OUI_Saisie.Show()
                    Exit Sub
                End If

            Else


            End If
        End If

        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim couleur = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor
            Dim couleur1 = couleur.ToArgb
            Dim couleur2 = couleur1.ToString("X6")

            ' This block mirrors the green one for red REFUS cells, using Lire_DOC_REFUS and the
            ' REFUS forms. A cell cannot be both colours, so at most one of the two blocks acts.
            If e.ColumnIndex >= 6 And couleur2 = "FFFF0000" Then

                Lire_DOC_REFUS()

                Dim cpt0 = cpt_doc
                j = 0

                While j <= cpt0

                    If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then

                        My.Computer.Audio.Play("sons/679.wav")

                        Dim reponse2 As MsgBoxResult
                        reponse2 = MsgBox("INFORMATION:" & vbLf & "- Voulez-vous AFFICHER le Texte de cette RÉPONSE [REFUS] ?:" & vbLf & vbLf & "     * Cliquez sur [OUI] pour Afficher." & vbLf & "     * Cliquez sur [NON] pour Quitter cette option.", vbYesNo, "INFORMATION")
                        If reponse2 = MsgBoxResult.Yes Then

                            numero_doc_offre = CStr(DataGridView1.Rows(e.RowIndex).Cells(0).Value)

                            DOC_REFUS_Affichage.Show()

                        Else


                        End If

                        Exit Sub

                    Else

                        j += 1

                    End If
                End While


                My.Computer.Audio.Play("sons/679.wav")
                Dim reponse3 As MsgBoxResult
                reponse3 = MsgBox("INFORMATION:" & vbLf & vbLf & "- Il n'y a pas encore de TEXTE de RÉPONSE [REFUS] pour cette Offre." & vbLf & vbLf & "- Voulez-vous Ajouter un TEXTE de RÉPONSE [REFUS] pour cette Offre ?", vbYesNo, "INFORMATION")
                If reponse3 = MsgBoxResult.No Then

                    Exit Sub

                Else

                    numero_doc_offre = CStr(DataGridView1.Rows(e.RowIndex).Cells(0).Value)


                    DOC_REFUS_Saisie.Show()

                End If

            Else


            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the main menu's picture and name fields again when this form closes, however the close
    ''' happens.
    ''' </summary>
    Private Sub Modifier_Offres_FormClosing(sender As System.Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Menu_Base.PictureBox1.Visible = True
        Menu_Base.nom_menu.Visible = True
        Menu_Base.prenom_menu.Visible = True

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As EventArgs) Handles bt_modifier_offres_fermer.Click

        Try

            ' modif_ok = 1 marks unsaved edits, so closing needs the user's confirmation first.
            ' With 0 the form closes straight away, and with any other value the button does
            ' nothing.
            If modif_ok = 1 Then

                My.Computer.Audio.Play("sons/679.wav")

                Dim reponse As MsgBoxResult
                reponse = MsgBox("ATTENTION:" & vbLf & vbLf & "- VOUS AVEZ FAIT DES MODIFICATIONS:" & vbLf & "  * Si vous répondez OUI maintenant , vos MODIFICATIONS" & vbLf & "    ne seront pas SAUVEGARDÉES..." & vbLf & vbLf & "- Voulez-vous vraiment Quitter sans SAUVEGARDER ?", vbYesNo, "ATTENTION")
                If reponse = MsgBoxResult.Yes Then

                    ' The reminder count is recomputed only when the offers file exists; otherwise
                    ' cpt_relances keeps its previous value.
                    If File.Exists(chemin_offres) Then

                        nombre_relances()

                    End If

                    ' Str puts a leading space before non-negative numbers, so a count of 3 shows
                    ' as " 3".
                    Menu_Base.TextBox20.Text = Str(cpt_relances)

                    If cpt_relances <> 0 Then
                        relances_clignotement()
                    Else

                    End If

                    Timer1.Stop()

                    Label15.Visible = False

                    modif_ok = 0

                    ' Fades the window out over 1000 ms before Close, so the fade is seen before
                    ' the form goes.
                    AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)


                    Close()
                Else
                End If

            Else

                If modif_ok = 0 Then

                    If File.Exists(chemin_offres) Then

                        nombre_relances()

                    End If

                    Menu_Base.TextBox20.Text = Str(cpt_relances)

                    If cpt_relances <> 0 Then
                        relances_clignotement()
                    Else

                    End If

                    Timer1.Stop()

                    Label15.Visible = False


                    AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)

                    Close()
                End If
            End If

        Catch ex As Exception
            ' OpenMode.Output truncates the log file, so only the latest error of this kind is
            ' kept. File number 1 is reused, which works only while no other file is open on that
            ' number.
            Dim toto = "! Erreur dans le code : log_Modifier_Offres_02 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            FileOpen(1, "erreurs/log_Modifier_Offres_02.txt", OpenMode.Output)
            Print(1, toto)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
            Return
        End Try

    End Sub

    Private Sub Label1_Click(sender As System.Object, e As EventArgs)

    End Sub

    Private Sub modif_rep_offre_TextChanged(sender As System.Object, e As EventArgs)

    End Sub

    Private Sub TextBox3_TextChanged(sender As System.Object, e As EventArgs)

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As EventArgs) Handles bt_modifier_offres_sauver.Click

        Try

            Dim toto As String

            ' flag_code_input leaves the user code in line. That code later names the folder
            ' holding the save-counter file.
            line = ""
            flag_code_input()
            numero_code = line

            tout = ""
            Dim fichier1 As String = chemin_offres
            Dim fichier2 As String = chemin_parametres

            Dim i1 As Integer

            ' i1 is incremented before each store, so the parameter file's lines go into data1(1)
            ' onward, and reading stops after the ninth line.
            FileOpen(1, fichier2, OpenMode.Input)
            While (Not EOF(1))
                i1 += 1

                data1(i1) = LineInput(1).ToString
                If i1 = 9 Then
                    Exit While

                End If

            End While
            FileClose(1)
            ' Reset to -1 so the offers file is read into data starting at index 0.
            i1 = -1

            Dim cpt0 As Integer = 0

            FileOpen(1, fichier1, OpenMode.Input)
            While (Not EOF(1))

                i1 += 1

                data(i1) = LineInput(1).ToString

            End While
            FileClose(1)

            Dim param7 As Integer
            param7 = Val(data1(7))

            Dim param8 As Integer
            param8 = Val(data1(8))

            chargement_offres()

            Dim j1 As Integer = -1

            pplig = 0

            ' Flattens the grid row by row: j1 runs from 0 to 12, and pplig moves to the next row
            ' every 13 entries. For i1 = 27, the loop reaches j1 = 1 and pplig = 2, so data(27)
            ' takes column 1 of row 2. Columns 13 and up are not copied.
            For i1 = 0 To cpt

                j1 = j1 + 1

                If j1 = 13 Then

                    j1 = 0
                    pplig += 1

                End If

                data(i1) = CStr(DataGridView1.Item(j1, pplig).Value)

            Next i1

            line = ""
            flag_code_input()
            numero_code = line

            tout = ""
            fichier1 = chemin_offres

            ' Empties the "/" placeholder, then turns the three listed spellings of NON, OUI and
            ' REFUS into upper case. Other mixed spellings such as "oUi" stay as typed.
            For i As Integer = 0 To cpt

                If data(i) = "/" Then

                    data(i) = ""

                End If


                If data(i) = "NON" Or data(i) = "Non" Or data(i) = "non" Then

                    data(i) = "NON"

                End If


                If data(i) = "OUI" Or data(i) = "Oui" Or data(i) = "oui" Then

                    data(i) = "OUI"

                End If


                If data(i) = "REFUS" Or data(i) = "Refus" Or data(i) = "refus" Then

                    data(i) = "REFUS"

                End If

            Next

            For i As Integer = 0 To cpt

                ' Turns every empty entry back into "/". A Nothing value taken from an empty cell
                ' also compares equal to "" in VB, so it is stored as "/" too. The net result is
                ' that the file never holds a blank line.
                If data(i) = "" Then

                    data(i) = "/"

                End If

            Next

            ' tout receives one CRLF-terminated line per entry from 0 to cpt, and sauver_offres is
            ' called right after it is built.
            For i As Integer = 0 To cpt
                toto = data(i).ToString
                tout += toto.ToString & vbCrLf
            Next

            sauver_offres()

            ' The incremented save counter is written to files/<code>/<code>_flag_sauve.fic. The
            ' extra reminder below fires only when the counter is exactly 5, not on later saves.
            flag_sauve = flag_sauve + 1

            fichier1 = "files/" & numero_code & "/" & numero_code & "_flag_sauve.fic"
            FileOpen(1, fichier1, OpenMode.Output)
            Print(1, flag_sauve)
            FileClose(1)


            If son = 1 Then
                My.Computer.Audio.Play("sons/Sauvegarde_Effectuee.wav")
                ' Audio.Play returns at once, so this sleep holds the UI thread for four seconds
                ' while the sound plays.
                System.Threading.Thread.Sleep(4000) ' attente dans le thread 
            End If

            Menu_Base.Label89.Text = "! SAUVEGARDE RÉUSSIE !"

            ' duree is set before the blink routine starts.
            duree = 8

            sauve_reussie_clignotement()

            If flag_sauve = 5 Then

                If son = 1 Then
                    My.Computer.Audio.Play("sons/Sauvegarde_Generale.wav")
                End If

                Menu_Base.Label88.Text = "Pensez à effectuer une Sauvegarde"

                message_sauve_clignotement()

            End If

            ' Recounts reminders after the save. A zero count stops the menu timer and resets the
            ' counter box and button to white text with "0" and "Relances".
            nombre_relances()

            If cpt_relances <> 0 Then
                Menu_Base.TextBox20.Text = Str(cpt_relances).ToString

                relances_clignotement()

            Else

                Menu_Base.Timer1.Stop()
                Menu_Base.TextBox20.ForeColor = Color.White
                Menu_Base.TextBox20.Text = "0"
                Menu_Base.TextBox20.Visible = True
                Menu_Base.bt_relances.ForeColor = Color.White
                Menu_Base.bt_relances.Text = "Relances"

            End If

            ' Does the same for follow-ups, using Timer5, TextBox3 and Button24 on the main menu.
            nombre_suivis()

            If cpt_saisies <> 0 Then

                Menu_Base.TextBox3.Text = Str(cpt_saisies).ToString

                saisies_clignotement()

            Else

                Menu_Base.Timer5.Stop()
                Menu_Base.TextBox3.ForeColor = Color.White
                Menu_Base.TextBox3.Text = "0"
                Menu_Base.TextBox3.Visible = True
                Menu_Base.Button24.ForeColor = Color.White
                Menu_Base.Button24.Text = "Suivis"

            End If

            Popup_Info.Show()

            AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)

            Close()

        Catch ex As Exception

            Dim toto = "! Erreur dans le code : log_Modifier_Offres_03 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            FileOpen(1, "erreurs/log_Modifier_Offres_03.txt", OpenMode.Output)
            Print(1, toto)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
            Return

        End Try

    End Sub

    Private Sub DataGridView1_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellMouseEnter

        ' Switches the grid to full-row selection on each cell entry, then sets a tooltip that
        ' depends on the column under the mouse.
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        ' Header-row entries report -1 and would otherwise index Rows(-1).
        If e.RowIndex = -1 Then
            Exit Sub
        End If

        If e.ColumnIndex = 13 Or e.ColumnIndex = 14 Then

            With DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
                .ToolTipText = "Si Voyant Rouge ou Vert, Cliquez pour plus d'Options..."
            End With

        End If

        If e.ColumnIndex = 0 Then

            With DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
                .ToolTipText = "Faire un Clic-Gauche pour Copier les Informations de la Société..."
            End With

        End If

        If e.ColumnIndex = 1 Or e.ColumnIndex = 2 Or e.ColumnIndex = 3 Or e.ColumnIndex = 4 Or e.ColumnIndex = 5 Or e.ColumnIndex = 7 Or e.ColumnIndex = 9 Or e.ColumnIndex = 11 Then

            With DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
                .ToolTipText = "Cliquez pour Modifier..."
            End With

        End If

    End Sub

    Private Sub DataGridView1_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Stores the given column and row in the shared ppcol and pplig. pplig is also overwritten as
    ''' the row counter when the grid is flattened during a save.
    ''' </summary>
    Private Sub toto(pCol As Short, pLig As Short)
        Dim col As DataGridViewColumn = DataGridView1.Columns(pCol)
        Dim tempo As String = CStr(col.DataGridView(pCol, pLig).Value)
        ppcol = pCol
        pplig = pLig
    End Sub

    Private Sub AideSpécifiqueToolStripMenuItem_Click(sender As System.Object, e As EventArgs) Handles AideSpécifiqueToolStripMenuItem.Click

        ' Opens the help file at its keyword index on the entry for offer changes.
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Modifications d'Offres")

    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As System.Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

End Class
