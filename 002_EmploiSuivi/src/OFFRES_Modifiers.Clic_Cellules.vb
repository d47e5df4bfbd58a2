' Handles clicks on the offers grid. From the clicked column and the follow-up count in the
' parameters file, it decides whether the cell may change and which window takes over. Each click
' hides the choice panel, reads up to nine lines of the parameters file into data, and takes the
' count from the eighth line: 1 or 2 selects one of two nearly identical decision tables, and any
' other value does nothing more. Offer numbers, dates and follow-up cells coloured yellow or grey
' are refused with a sound and an error box. Choice columns reopen the choice panel, origin, label
' and company columns ask for confirmation and open their edit forms, and columns 13 and 14 look
' the offer number up in document lists and open a view or entry form. The click's row and column,
' and the offer number, are left in shared variables for the forms opened here, and any exception
' is written to a log file that is replaced each time.
Partial Public Class OFFRES_Modifiers
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on every click on the grid, including header clicks. The early exits below keep every
    ''' later Rows(e.RowIndex) and Columns(e.ColumnIndex) access on a valid index.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ' A click on a row header gives ColumnIndex -1 and a click on a column header gives
            ' RowIndex -1. Both are dropped before anything is hidden or read, so clicking a
            ' header leaves an open choice panel as it was.
            If e.ColumnIndex = -1 Then Exit Sub
            If e.RowIndex = -1 Then Exit Sub
            ' The choice panel is hidden on every body click and shown again only at the end of
            ' the choice-column branches. Clicking any other cell therefore closes a panel left
            ' open by an earlier click.
            Box_Choix.Visible = False
            quitter_choix.Visible = False
            reduc_form()
            Dim etat_modif_societe As String
            Dim hauteur As Integer
            Dim reponse As Integer        'la réponse O-N
            Dim couleur_cellule As Color
            Dim cpt_c As Integer
            etat_modif_societe = DataGridView1.Columns.Item(e.ColumnIndex).Name
            hauteur = DataGridView1.Rows(e.RowIndex).Height
            ' ppcol and pplig are stored before any check, so they hold the last clicked cell even
            ' when the click is then refused. They are not read again inside this method.
            ppcol = e.ColumnIndex
            pplig = e.RowIndex
            relance = 0
            nbr_relance = 0
            cpt_c = 0
            ' Reads the parameters file line by line into data, starting at index 1, and stops
            ' after the ninth line or at end of file, whichever comes first. With a twelve-line
            ' file only data(1) to data(9) are filled. With a five-line file, data(6) to data(9)
            ' keep whatever they held before this click. File number 1 is used here and again in
            ' the Catch, so it must not already be open when this runs.
            nom_fichier = chemin_parametres
            FileOpen(1, nom_fichier, OpenMode.Input)
            Do While Not EOF(1)
                cpt_c = cpt_c + 1
                data(cpt_c) = LineInput(1)
                If cpt_c = 9 Then
                    ' The jump leaves the loop once the ninth line is stored, acting like Exit Do.
                    ' The label's FileClose runs on both ways out, this early one and the
                    ' end-of-file one.
                    GoTo Jusqu_a_9
                End If
            Loop

Jusqu_a_9:
            FileClose(1)
            nom = data(1)                   ' Ok
            prenom = data(2)                ' Ok
            numero = data(6)                ' RAS
            relance = data(7)
            ' The eighth line picks the decision table below. With 1, the choice columns are 7 and
            ' 9. With 2, they are 7, 9 and 11. With any other value neither If matches, and the
            ' click ends after the hiding and file read above. A value that cannot be converted
            ' throws and lands in the Catch.
            nbr_relance = data(8)
            '============================================================ RELANCE ==============================================================
            If nbr_relance = 1 Then
                '==================================================== DEBUT DES DEUX MODIFS POSSIBLES ==============================================
                If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Then
                    '================================================ DEBUT CAS COLUMN = 7 ET 9 =================================================
                    '=============================================== Cas modifs jaune ===================================
                    'EX 7 = 1ERE MODIF SI CE N'EST PAS OUI OU NON
                    'EX 9 = MONTRER QUE LA 2EME MODIF EST IMPOSSIBLE 
                    'donc on test 9 pour montrer pourquoi on ne peut pas modifier

                    If e.ColumnIndex = 9 Then
                        'MODIF Montrer msg speciaux que on ne peut pas modifier
                        'MODIF le 15/09/2018
                        couleur_cellule = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex + 3).Style.BackColor
                        'MODIF le 15/09/2018
                    End If
                    ' The colour tested depends on the clicked column: column 9 looks three cells
                    ' right, at cell 12, and column 7 looks one cell right, at cell 8. Inside this
                    ' branch exactly one of the two Ifs runs, so couleur_cellule is always set
                    ' before it is converted below.
                    If e.ColumnIndex = 7 Then
                        'MODIF Montrer msg speciaux que on ne peut pas modifier

                        couleur_cellule = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Style.BackColor
                        'MODIF le 15/09/2018
                    End If
                    'MODIF le 05/09/2018

                    Dim iColor As Integer = couleur_cellule.ToArgb()
                    ' ToArgb packs alpha, red, green and blue into a signed Integer. "X6" pads to
                    ' at least six hex digits, but an opaque colour has alpha FF and prints all
                    ' eight, so opaque yellow gives "FFFFFF00". A colour never set on the cell,
                    ' Color.Empty, gives 0, prints "000000" and matches neither test.
                    Dim hexColor As String = iColor.ToString("X6")
                    ' A yellow neighbouring cell means the row is in follow-up mode. The click is
                    ' refused and the user is sent to the main Relances menu. Column 9 of the row
                    ' is set read-only whichever of columns 7 and 9 was clicked.
                    If hexColor = "FFFFFF00" Then
                        DataGridView1.Rows(e.RowIndex).Cells(9).ReadOnly = True
                        ' My.Computer.Audio.Play plays in the background by default, so the sound
                        ' starts and the message box opens at once. The wav path is relative to
                        ' the current directory.
                        My.Computer.Audio.Play("sons/679.wav")
                        MsgBox("Erreur:" & vbLf & vbLf & "* Vous ne pouvez pas Modifier cette Cellule:" & vbLf & "    - Cette Cellule est en mode Relance, donc:" & vbLf & "       - Vous ne pouvez la Modifier qu'en passant" & vbLf & "          par le Menu Principal [Relances]." & vbLf & vbLf & "- Veuillez Recommencer...", MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If

                    'MODIF le 05/09/2018
                    If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Then
                        ' The second test looks at the clicked cell itself rather than its
                        ' neighbour. It runs only when the yellow test did not already exit.
                        couleur_cellule = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor
                        Dim iColor1 As Integer = couleur_cellule.ToArgb()
                        Dim hexColor1 As String = iColor1.ToString("X6")

                        ' Light grey, FFD3D3D3, marks a locked cell. The click is refused with its
                        ' own message, and column 9 is again set read-only.
                        If hexColor1 = "FFD3D3D3" Then
                            DataGridView1.Rows(e.RowIndex).Cells(9).ReadOnly = True
                            My.Computer.Audio.Play("sons/679.wav")
                            MsgBox("Erreur:" & vbLf & vbLf & "* Vous ne pouvez pas Modifier cette Cellule:" & vbLf & "    - Cette Cellule est Grisée, donc:" & vbLf & "       * Vous ne pouvez pas la Modifier." & vbLf & vbLf & "- Veuillez Recommencer...", MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                    End If
                    'MOD le 11/09/2018
                    If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Then
                        ' Inside this branch the column is always 7 or 9, so this test always
                        ' holds. Reaching it means both colour tests passed, so agrandi_form is
                        ' called and the choice panel is shown for the cell kept in ppcol and
                        ' pplig.
                        agrandi_form()

                        Box_Choix.Visible = True
                        quitter_choix.Visible = True
                        Exit Sub
                    End If

                    '================================================ FIN CAS COLUMN = 7 ET 9 =================================================
                    '==================================================== FIN DES DEUX MODIFS POSSIBLES ==============================================

                ElseIf e.ColumnIndex = 0 Then
                    '=================================================== DEBUT CAS COLUMN 0 ==========================================================
                    'test si cellule dans colonne = 0
                    'alors interdir de la peuvoir la modifier 
                    '==========================================================================================================================
                    'MODIF le 15/09/2018
                    'Modif message d'erreur 
                    'Le Numéro d'offre ne peut être modifié
                    'MODIF le 15/09/2018
                    My.Computer.Audio.Play("sons/679.wav")
                    ' Column 0 holds the offer number that columns 13 and 14 compare against the
                    ' document lists. Clicks on it are always refused.
                    MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf & "   * Le NUMÉRO d'offre n'est pas Modifiable." & vbLf & vbLf & "- Veuillez Recommencer...", MsgBoxStyle.OkOnly)
                    Exit Sub
                    '=================================================== FIN CAS COLUMN = 0 ==========================================================
                ElseIf e.ColumnIndex = 6 Or e.ColumnIndex = 8 Or e.ColumnIndex = 12 Then   'Modif le 05/09/2018
                    '============================================== DEBUT CAS COLUMN 6,8 et 12 ============================================
                    'ATTENTION en cliquant sur les Cellules du tableau de Saisie 
                    'Si Cellule de la Date Modifier
                    '======================================================================================================================
                    'MODIF le 15/09/2018
                    'Modif message d'erreur 
                    'Vous ne pouvez pas modifier une Date
                    'MODIF le 15/09/2018

                    My.Computer.Audio.Play("sons/679.wav")

                    ' With one follow-up, columns 6, 8 and 12 are refused as dates. Columns 10, 11
                    ' and anything past 14 match no branch in this table, so clicking them does
                    ' nothing after the file read.
                    MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf & "  * Les DATES ne peuvent être Modifiées." & vbLf & vbLf & "- Veuillez Recommencer...", MsgBoxStyle.OkOnly)
                    Exit Sub
                    '============================================== FIN CAS COLUMN = 6,8 ET 12 ============================================
                ElseIf e.ColumnIndex = 1 Then
                    '============================================== DEBUT CAS COLUMN = 1 ================================================
                    'Modif de l'origine 
                    'ATTENTION l'origine est unique doit mettre la base à jour
                    '====================================================================================================================
                    My.Computer.Audio.Play("sons/button-31.wav")
                    Dim zz As Integer
                    ' The Yes/No answer is compared with vbYes, and any other answer ends the
                    ' click with nothing changed.
                    zz = MsgBox("INFORMATION:" & vbLf & "- Voulez-vous Vraiment Modifier l'ORIGINE ?", MsgBoxStyle.YesNo, "INFORMATION")
                    If zz = vbYes Then
                        'cas oui
                        'Modif le 04/09/2018
                        ppcol = e.ColumnIndex
                        pplig = e.RowIndex
                        ' Show opens the origin form modeless, so this handler returns at once
                        ' while the form stays open. ppcol and pplig get the same values they were
                        ' given at the top. With no Exit Sub here, control falls through to the
                        ' nbr_relance = 2 test, which cannot hold once this branch has run.
                        SOCIETES_Origine_modifier.Show()
                        'Modif le 04/09/2018
                    Else
                        Exit Sub
                    End If
                    '============================================== FIN CAS COLUMN = 1 ================================================
                ElseIf e.ColumnIndex = 2 Then
                    '============================================== DEBUT CAS COLUMN = 2 ================================================
                    'Modif du LIBELLE
                    'ATTENTION le LIBELLE est UNIQUE donc toute la ligne que l'on modifie ne doit comporter qu'un seul LIBELLE
                    '====================================================================================================================
                    My.Computer.Audio.Play("sons/button-31.wav")
                    Dim zz As Integer
                    zz = MsgBox("INFORMATION:" & vbLf & "- Voulez-vous Vraiment Modifier le LIBELLÉ ?", MsgBoxStyle.YesNo, "INFORMATION")
                    If zz = vbYes Then
                        'cas oui
                        'Modif le 04/09/2018
                        ppcol = e.ColumnIndex
                        pplig = e.RowIndex
                        ' Same pattern as the origin branch, but opening the label form. It also
                        ' falls through to the two-follow-up test without effect.
                        SOCIETES_Libelle_modifier.Show()
                        'Modif le 04/09/2018
                    Else
                        Exit Sub
                    End If
                    '============================================== FIN CAS COLUMN = 2 ================================================
                ElseIf e.ColumnIndex = 3 Or e.ColumnIndex = 4 Or e.ColumnIndex = 5 Then
                    '==================================================== DEBUT CAS MODIF SOCIETE OU BORDEAUX ===========================================================
                    My.Computer.Audio.Play("sons/button-31.wav")
                    Dim zz As Integer
                    zz = MsgBox("INFORMATION:" & vbLf & "- Voulez-vous Vraiment Modifier un élément d'une SOCIÉTÉ ?", MsgBoxStyle.YesNo, "INFORMATION")
                    If zz = vbYes Then
                        'cas oui
                        flag_modif_societe = 1
                        sppcol = 3
                        spplig = e.RowIndex
                        ' Any of columns 3, 4 and 5 sets sppcol to 3, so the company form always
                        ' receives column 3, whichever of the three was clicked. It also receives
                        ' the clicked row in spplig and flag_modif_societe set to 1.
                        SOCIETES_modifier.Show()
                        Exit Sub
                    Else
                        Exit Sub
                    End If
                    '==================================================== FIN CAS MODIF SOCIETE OU BORDEAUX ===========================================================
                ElseIf e.ColumnIndex = 13 Then
                    'le 17/01/019
                    'VERIFIE SI ON PEUT SAISIR UN DOC 
                    Lire_Doc()
                    ' Lire_Doc runs first. The loop then compares data_doc entries 0 to cpt_doc
                    ' inclusive with the offer number in column 0, so with cpt_doc = 2 the entries
                    ' 0, 1 and 2 are tested. The first match offers to display the existing text.
                    ' Only after the whole scan finds nothing is adding a text offered.
                    For j = 0 To cpt_doc
                        If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                            My.Computer.Audio.Play("sons/679.wav")
                            reponse = MsgBox("Information:" & vbLf & vbLf & "- Il y a déjà un Texte Original pour cette Offre." & vbLf & "  Le Point est Vert..." & vbLf & vbLf & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf & vbLf & "- Voulez-vous Afficher le Texte Original de cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                            ' Answering No to the display prompt ends the click. Yes stores the
                            ' offer number in numero_doc_offre just before Doc_Affichage is shown.
                            If reponse = vbNo Then
                                Exit Sub
                            End If
                            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                            Doc_Affichage.Show()
                            Exit Sub
                        End If
                    Next
                    ' Reached only when no entry matched the offer number. The same warning sound
                    ' as the refusals precedes the add prompt.
                    My.Computer.Audio.Play("sons/679.wav")
                    reponse = MsgBox("Information:" & vbLf & vbLf & "- Il n'y a pas encore de Texte d'Origine pour cette Offre." & vbLf & "  Le Point est rouge..." & vbLf & vbLf & "- Voulez-vous Ajouter un Texte Original pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                    If reponse = vbNo Then
                        Exit Sub
                    End If
                    numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                    ' Only this add path sets flag_fenetre to 1, together with Ligne_doc for the
                    ' clicked row and numero_doc_offre, before Doc_Ajout opens.
                    flag_fenetre = 1
                    Ligne_doc = e.RowIndex
                    Doc_Ajout.Show()
                    Exit Sub
                ElseIf e.ColumnIndex = 14 Then
                    'le 16/01/2019
                    'OK ON PEUT TOMBER SUR DEUX CELL REPONSES SUR OUI OU REFUS
                    'donc on test la 7 ou la 9, suivant les cas 
                    'chaque Offre peut tomber sur 
                    '2 réponses OUI ou bien 
                    '2 réponses REFUS 
                    If DataGridView1.Rows(e.RowIndex).Cells(7).Value = "OUI" Or
                       DataGridView1.Rows(e.RowIndex).Cells(9).Value = "OUI" Then

                        ' Column 14 follows the answer found in follow-up cells 7 and 9, and OUI
                        ' is tested first. Every path in the OUI block exits, so a row holding
                        ' both OUI and REFUS is treated as OUI. After Lire_DOC_OUI runs, the scan
                        ' compares data_doc entries 0 to cpt_doc_oui inclusive with the offer
                        ' number.
                        FONCTION_DOC_OUI_Lire.Lire_DOC_OUI()
                        For j = 0 To cpt_doc_oui

                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                                My.Computer.Audio.Play("sons/679.wav")
                                'Réponse OUI
                                'modif le 18/01/2019
                                reponse = MsgBox("Information:" & vbLf & vbLf & "- Il y a déjà une RÉPONSE [OUI] pour cette Offre." & vbLf & "  Le Point est Vert..." & vbLf & vbLf & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf & vbLf & "- Voulez-vous Afficher cette RÉPONSE [OUI] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                                If reponse = vbNo Then
                                    Exit Sub
                                End If
                                ' On a match and a Yes answer, the existing OUI answer is
                                ' displayed for the offer stored in numero_doc_offre.
                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                DOC_OUI_Affichage.Show()
                                Exit Sub
                            End If
                        Next
                        My.Computer.Audio.Play("sons/679.wav")
                        reponse = MsgBox("Information:" & vbLf & vbLf & "- Il n'y a pas encore de RÉPONSE [OUI] pour cette Offre." & vbLf & "  Le Point est rouge..." & vbLf & vbLf & "- Voulez-vous Ajouter une RÉPONSE [OUI] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                        If reponse = vbNo Then
                            Exit Sub
                        End If
                        ' The add path stores the offer number and the clicked row before the
                        ' entry form opens. Unlike column 13, flag_fenetre is not touched here.
                        numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                        Ligne_doc = e.RowIndex
                        DOC_OUI_Saisie.Show()
                        Exit Sub
                    End If

                    ' Reached only when neither cell 7 nor cell 9 holds OUI. The same
                    ' scan-then-offer pattern runs for REFUS after Lire_DOC_REFUS, bounded by
                    ' cpt_doc_refus but reading data_doc. If neither word is present, the click
                    ' ends with no message.
                    If DataGridView1.Rows(e.RowIndex).Cells(7).Value = "REFUS" Or
                       DataGridView1.Rows(e.RowIndex).Cells(9).Value = "REFUS" Then
                        FONCTION_DOC_REFUS_Lire.Lire_DOC_REFUS()
                        For j = 0 To cpt_doc_refus

                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                                My.Computer.Audio.Play("sons/679.wav")
                                'Réponse REFUS
                                'modif le 18/01/2019
                                reponse = MsgBox("Information:" & vbLf & vbLf & "- Il y a déjà une RÉPONSE [REFUS] pour cette Offre." & vbLf & "  Le Point est Vert..." & vbLf & vbLf & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf & vbLf & "- Voulez-vous Afficher cette RÉPONSE [REFUS] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                                If reponse = vbNo Then
                                    Exit Sub
                                End If
                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                DOC_REFUS_Affichage.Show()
                                Exit Sub
                            End If
                        Next
                        My.Computer.Audio.Play("sons/679.wav")
                        reponse = MsgBox("Information:" & vbLf & vbLf & "- Il n'y a pas encore de RÉPONSE [REFUS] pour cette Offre." & vbLf & "  Le Point est rouge..." & vbLf & vbLf & "- Voulez-vous Ajouter une RÉPONSE [REFUS] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                        If reponse = vbNo Then
                            Exit Sub
                        End If
                        ' Mirrors the OUI add path: offer number and row are stored, then the
                        ' REFUS entry form opens.
                        numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                        Ligne_doc = e.RowIndex
                        DOC_REFUS_Saisie.Show()
                        Exit Sub
                    End If

                End If

                '============================================================ FIN RELANCE UNE ==================

            End If

            ' The two-follow-up table is the one-follow-up table widened by one pair of columns:
            ' 11 joins the choice columns and 10 joins the date columns. Only columns past 14
            ' match nothing here.
            If nbr_relance = 2 Then
                '0============================================================ RELANCE DEUX ==============================================================
                '==================================================== DEBUT DES TROIS MODIFS POSSIBLES ==============================================
                If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Or e.ColumnIndex = 11 Then
                    '================================================ DEBUT CAS COLUMN = 7, 9 ET 11 =================================================
                    '=============================================== Cas modifs jaune ===================================
                    'EX 7 = 1ERE MODIF SI CE N'EST PAS OUI OU NON
                    'EX 9 = 2EME MODIF SI CE N'EST PAS OUI OU NON
                    'EX 11 = MONTRER QUE LA 3EME MODIF EST IMPOSSIBLE 
                    'donc on test 11 pour montrer pourquoi on ne peut pas modifier
                    'MODIF Montrer msg speciaux que on ne peut pas modifier
                    'EX 11+1 =12
                    couleur_cellule = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Style.BackColor
                    ' Here every choice column is tested against the cell just to its right: 7
                    ' looks at 8, 9 at 10, and 11 at 12. Yellow there refuses the click as in the
                    ' other table, and column 9 is again set read-only whichever column was
                    ' clicked.
                    Dim iColor As Integer = couleur_cellule.ToArgb()
                    Dim hexColor As String = iColor.ToString("X6")
                    'FFFFFF00
                    If hexColor = "FFFFFF00" Then
                        DataGridView1.Rows(e.RowIndex).Cells(9).ReadOnly = True
                        My.Computer.Audio.Play("sons/679.wav")
                        MsgBox("Erreur" & vbLf & vbLf & "* Vous ne pouvez pas Modifier cette Cellule" & vbLf & "    - Cette Cellule est en mode Relance, donc" & vbLf & "       - Vous ne pouvez la Modifier qu'en passant" & vbLf & "          par le Menu Principal [Relances]." & vbLf & vbLf & "- Veuillez Recommencer...", MsgBoxStyle.OkOnly)
                        Exit Sub
                    End If
                    'MODIF le 05/09/2018
                    If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Or e.ColumnIndex = 11 Then
                        ' The clicked cell's own colour is converted in one step here. A
                        ' light-grey result refuses the click with the locked-cell message.
                        Dim iColor1 As Integer = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor.ToArgb()
                        Dim hexColor1 As String = iColor1.ToString("X6")
                        'FFD3D3D3    GRIS
                        If hexColor1 = "FFD3D3D3" Then
                            DataGridView1.Rows(e.RowIndex).Cells(9).ReadOnly = True
                            My.Computer.Audio.Play("sons/679.wav")
                            MsgBox("Erreur:" & vbLf & vbLf & "* Vous ne pouvez pas Modifier cette Cellule:" & vbLf & "    - Cette Cellule est Grisée, donc:" & vbLf & "       * Vous ne pouvez pas la Modifier." & vbLf & vbLf & "- Veuillez Recommencer...", MsgBoxStyle.OkOnly)
                            Exit Sub
                        End If

                    End If
                    ' This test always holds inside the branch. Passing both colour tests calls
                    ' agrandi_form and shows the choice panel.
                    If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Or e.ColumnIndex = 11 Then
                        agrandi_form()

                        Box_Choix.Visible = True
                        quitter_choix.Visible = True
                        Exit Sub
                    End If

                    '================================================ FIN CAS COLUMN = 7, 9 ET 11 =================================================
                    '==================================================== FIN DES TROIS MODIFS POSSIBLES ==============================================

                ElseIf e.ColumnIndex = 0 Then
                    '=================================================== DEBUT CAS COLUMN 0 ==========================================================
                    'test si cellule dans colonne = 0
                    'alors interdir de la peuvoir la modifier 
                    '==========================================================================================================================
                    'MODIF le 15/09/2018
                    'Modif message d'erreur 
                    'Le Numéro d'offre ne peut être modifié
                    'MODIF le 15/09/2018
                    My.Computer.Audio.Play("sons/679.wav")

                    ' The offer-number column is refused in this table too.
                    MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf & "   * Le NUMÉRO d'offre n'est pas Modifiable." & vbLf & vbLf & "- Veuillez Recommencer...", MsgBoxStyle.OkOnly)
                    Exit Sub
                    '=================================================== FIN CAS COLUMN = 0 ==========================================================
                ElseIf e.ColumnIndex = 6 Or e.ColumnIndex = 8 Or e.ColumnIndex = 10 Or e.ColumnIndex = 12 Then   'Modif le 05/09/2018
                    '============================================== DEBUT CAS COLUMN = 6,8,10 et 12 ============================================
                    'ATTENTION en cliquant sur les Cellules du tableau de Saisie 
                    'Si Cellule de la Date Modifier
                    '======================================================================================================================
                    'MODIF le 15/09/2018
                    'Modif message d'erreur 
                    'Vous ne pouvez pas modifier une Date
                    'MODIF le 15/09/2018

                    My.Computer.Audio.Play("sons/679.wav")

                    ' Dates here include column 10, which had no branch at all in the
                    ' one-follow-up table.
                    MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf & "  * Les DATES ne peuvent être Modifiées." & vbLf & vbLf & "- Veuillez Recommencer...", MsgBoxStyle.OkOnly)
                    Exit Sub
                    '============================================== FIN CAS COLUMN = 6,8,10 et 12 ============================================
                ElseIf e.ColumnIndex = 1 Then
                    '============================================== DEBUT CAS COLUMN = 1 ================================================
                    'Modif de l'origine 
                    'ATTENTION l'origine est unique doit mettre la base à jour
                    '====================================================================================================================
                    My.Computer.Audio.Play("sons/button-31.wav")
                    Dim zz As Integer
                    zz = MsgBox("INFORMATION:" & vbLf & "- Voulez-vous Vraiment Modifier l'ORIGINE ?", MsgBoxStyle.YesNo, "INFORMATION")
                    If zz = vbYes Then
                        'cas oui
                        'Modif le 04/09/2018
                        ppcol = e.ColumnIndex
                        pplig = e.RowIndex
                        ' Same confirmation and origin form as with one follow-up, and it falls
                        ' through to the end of the handler.
                        SOCIETES_Origine_modifier.Show()
                        'Modif le 04/09/2018
                    Else
                        Exit Sub
                    End If
                    '============================================== FIN CAS COLUMN = 1 ================================================
                ElseIf e.ColumnIndex = 2 Then
                    '============================================== DEBUT CAS COLUMN = 2 ================================================
                    'Modif du LIBELLE
                    'ATTENTION le LIBELLE est UNIQUE donc toute la ligne que l'on modifie ne doit comporter qu'un seul LIBELLE
                    '====================================================================================================================
                    My.Computer.Audio.Play("sons/button-31.wav")
                    Dim zz As Integer
                    zz = MsgBox("INFORMATION:" & vbLf & "- Voulez-vous Vraiment Modifier le LIBELLÉ ?", MsgBoxStyle.YesNo, "INFORMATION")
                    If zz = vbYes Then
                        'cas oui
                        'Modif le 04/09/2018
                        ppcol = e.ColumnIndex
                        pplig = e.RowIndex
                        ' Unlike the one-follow-up table, this label branch exits right after
                        ' Show.
                        SOCIETES_Libelle_modifier.Show()
                        'Modif le 04/09/2018

                        Exit Sub
                    Else
                        Exit Sub
                    End If
                    '============================================== FIN CAS COLUMN = 2 ================================================
                ElseIf e.ColumnIndex = 3 Or e.ColumnIndex = 4 Or e.ColumnIndex = 5 Then
                    '==================================================== DEBUT CAS MODIF SOCIETE OU BORDEAUX ===========================================================
                    My.Computer.Audio.Play("sons/button-31.wav")
                    Dim zz As Integer
                    zz = MsgBox("INFORMATION:" & vbLf & "- Voulez-vous Vraiment Modifier un élément d'une SOCIÉTÉ ?", MsgBoxStyle.YesNo, "INFORMATION")
                    If zz = vbYes Then
                        'cas oui
                        flag_modif_societe = 1
                        sppcol = 3
                        spplig = e.RowIndex
                        ' As before, sppcol is fixed at 3 for any of columns 3 to 5, and only the
                        ' row varies.
                        SOCIETES_modifier.Show()
                        Exit Sub
                    Else
                        Exit Sub
                    End If
                    '==================================================== FIN CAS MODIF SOCIETE OU BORDEAUX ===========================================================
                ElseIf e.ColumnIndex = 13 Then
                    'le 17/01/019
                    'VERIFIE SI ON PEUT SAISIR UN DOC 
                    Lire_Doc()
                    ' Same scan as the column 13 branch above: after Lire_Doc, entries 0 to
                    ' cpt_doc are compared with the offer number, and a match offers display.
                    For j = 0 To cpt_doc
                        If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                            My.Computer.Audio.Play("sons/679.wav")
                            reponse = MsgBox("Information:" & vbLf & vbLf & "- Il y a déjà un Texte Original pour cette Offre." & vbLf & "  Le Point est Vert..." & vbLf & vbLf & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf & vbLf & "- Voulez-vous Afficher le Texte Original de cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                            If reponse = vbNo Then
                                Exit Sub
                            End If
                            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                            Doc_Affichage.Show()
                            Exit Sub
                        End If
                    Next
                    My.Computer.Audio.Play("sons/679.wav")
                    reponse = MsgBox("Information:" & vbLf & vbLf & "- Il n'y a pas encore de Texte d'Origine pour cette Offre." & vbLf & "  Le Point est rouge..." & vbLf & vbLf & "- Voulez-vous Ajouter un Texte Original pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                    If reponse = vbNo Then
                        Exit Sub
                    End If
                    numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                    ' As in the other table, only the add path of column 13 sets flag_fenetre to 1
                    ' before Doc_Ajout opens.
                    flag_fenetre = 1
                    Ligne_doc = e.RowIndex
                    Doc_Ajout.Show()
                    Exit Sub
                ElseIf e.ColumnIndex = 14 Then
                    'le 16/01/2019
                    'OK ON PEUT TOMBER SUR DEUX CELL REPONSES SUR OUI OU REFUS
                    'donc on test la 7, la 9 ou la 11, suivant les cas 
                    'chaque Offre peut tomber sur 
                    '2 réponses OUI ou bien 
                    '2 réponses REFUS 
                    If DataGridView1.Rows(e.RowIndex).Cells(7).Value = "OUI" Or
                               DataGridView1.Rows(e.RowIndex).Cells(9).Value = "OUI" Or
                               DataGridView1.Rows(e.RowIndex).Cells(11).Value = "OUI" Then

                        ' Column 11 joins the OUI test, and OUI still wins over REFUS because
                        ' every path of this block exits.
                        FONCTION_DOC_OUI_Lire.Lire_DOC_OUI()
                        For j = 0 To cpt_doc_oui

                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                                My.Computer.Audio.Play("sons/679.wav")
                                'Réponse OUI
                                'modif le 18/01/2019
                                reponse = MsgBox("Information:" & vbLf & vbLf & "- Il y a déjà une RÉPONSE [OUI] pour cette Offre." & vbLf & "  Le Point est Vert..." & vbLf & vbLf & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf & vbLf & "- Voulez-vous Afficher cette RÉPONSE [OUI] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                                If reponse = vbNo Then
                                    Exit Sub
                                End If
                                ' The offer number is stored only after the user agrees to
                                ' display.
                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                DOC_OUI_Affichage.Show()
                                Exit Sub
                            End If
                        Next
                        My.Computer.Audio.Play("sons/679.wav")
                        reponse = MsgBox("Information:" & vbLf & vbLf & "- Il n'y a pas encore de RÉPONSE [OUI] pour cette Offre." & vbLf & "  Le Point est rouge..." & vbLf & vbLf & "- Voulez-vous Ajouter une RÉPONSE [OUI] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                        If reponse = vbNo Then
                            Exit Sub
                        End If
                        numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                        Ligne_doc = e.RowIndex
                        DOC_OUI_Saisie.Show()
                        Exit Sub
                    End If

                    If DataGridView1.Rows(e.RowIndex).Cells(7).Value = "REFUS" Or
                    DataGridView1.Rows(e.RowIndex).Cells(9).Value = "REFUS" Or
                    DataGridView1.Rows(e.RowIndex).Cells(11).Value = "REFUS" Then
                        ' Reached when none of cells 7, 9 and 11 holds OUI. The REFUS list is
                        ' scanned up to cpt_doc_refus through data_doc.
                        FONCTION_DOC_REFUS_Lire.Lire_DOC_REFUS()
                        For j = 0 To cpt_doc_refus
                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                                My.Computer.Audio.Play("sons/679.wav")
                                'Réponse REFUS
                                'modif le 18/01/2019
                                reponse = MsgBox("Information:" & vbLf & vbLf & "- Il y a déjà une RÉPONSE [REFUS] pour cette Offre." & vbLf & "  Le Point est Vert..." & vbLf & vbLf & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf & vbLf & "- Voulez-vous Afficher cette RÉPONSE [REFUS] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                                If reponse = vbNo Then
                                    Exit Sub
                                End If
                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                DOC_REFUS_Affichage.Show()
                                Exit Sub
                            End If
                        Next
                        My.Computer.Audio.Play("sons/679.wav")
                        reponse = MsgBox("Information:" & vbLf & vbLf & "- Il n'y a pas encore de RÉPONSE [REFUS] pour cette Offre." & vbLf & "  Le Point est rouge..." & vbLf & vbLf & "- Voulez-vous Ajouter une RÉPONSE [REFUS] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                        If reponse = vbNo Then
                            Exit Sub
                        End If
                        ' The add path stores the offer number and row before the REFUS entry form
                        ' opens, then exits.
                        numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                        Ligne_doc = e.RowIndex
                        DOC_REFUS_Saisie.Show()
                        Exit Sub
                    End If

                End If

                '============================================================ FIN RELANCE DEUX ==================

            End If
        Catch ex As Exception    'en cas d'erreur systeme
            ' The logged text joins a fixed code naming this handler with ex.ToString, which
            ' carries the exception type, message and stack trace.
            Dim erreur2 As String = "! Erreur dans le code : log_Modifier_Offres_04 !" & vbCrLf & vbCrLf &
            "Description :" & vbCrLf & ex.ToString
            ' write to file error log
            FileOpen(1, "erreurs/log_Modifier_Offres_04.txt", OpenMode.Output)
            ' OpenMode.Output creates or truncates the log, so each error replaces the previous
            ' one and only the latest is kept. The erreurs folder must already exist, or FileOpen
            ' throws here inside the Catch.
            Print(1, erreur2)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            ' erreur is called only after the log file is closed and the error sound has started.
            erreur()
        End Try

    End Sub


End Class
