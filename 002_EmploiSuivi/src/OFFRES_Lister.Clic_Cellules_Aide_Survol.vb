' Handles clicks in the offer list grid (DataGridView1) and shows hover help for the legend
' labels. The click handler first drops header clicks and reads the display parameters through
' charger_parametres. Then data(8) picks one of two column layouts (1 or 2), and the clicked
' column decides what happens. Locked columns get a sound and an error box. Column 13 opens a form
' to view or add the offer's original text, and column 14 opens a form to view or add its OUI or
' REFUS reply document. The label handlers share the AIDE form and the flagson field, so the help
' sound plays once per hover and is re-armed when the pointer leaves.
Imports System
Partial Public Class OFFRES_Lister
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Never edits a cell itself. Every branch ends by refusing the edit with a message, by opening
    ''' another form keyed by the offer number in column 0, or by doing nothing. Any exception, for
    ''' example a non-numeric data(7) or data(8) that fails the implicit Integer conversion, is
    ''' caught and logged to a file.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        Try

            Dim nom_cellule As String
            Dim hauteur_ligne As Integer
            Dim largeur_ligne As Integer
            Dim largeur_col As Integer
            Dim col_offres As Color


            ' ColumnIndex is -1 when the row header is clicked. Nothing here applies to that area.
            If (e.ColumnIndex = -1) Then

                Exit Sub
            End If


            ' RowIndex is -1 for the column header row, so sorting or header clicks never reach
            ' the cell logic below.
            If (e.RowIndex = -1) Then

                Exit Sub
            End If


            ' nom_cellule and hauteur_ligne are read here but no branch below uses them.
            nom_cellule = DataGridView1.Columns(e.ColumnIndex).Name
            hauteur_ligne = DataGridView1.Rows(e.RowIndex).Height

            ' The clicked position goes into form-level fields before any branching. ppcol and
            ' pplig therefore hold the last clicked cell even when a branch below rejects the
            ' click.
            ppcol = e.ColumnIndex
            pplig = e.RowIndex

            ' Both widths are reset so a failed parameter read cannot leave stale values. The real
            ' values come from data(7) and data(8) after charger_parametres.
            largeur_ligne = 0
            largeur_col = 0

            Dim numero_societe As String
            Dim numero_offre As String
            Dim texte_descriptif As String
            Dim soc_existe As Integer

            soc_existe = 0

            ' nom_fichier is assigned before charger_parametres is called, and the data array is
            ' read only after that call returns. The parameters are reloaded on every click, so a
            ' change made elsewhere takes effect on the next click without reopening this form.
            nom_fichier = chemin_parametres
            charger_parametres()

            ' Only data(7) and data(8) affect behaviour below. The three text values read here are
            ' not used further in this handler.
            numero_societe = data(1)
            numero_offre = data(2)
            texte_descriptif = data(6)

            ' Both values are implicitly converted to Integer. A non-numeric parameter throws,
            ' which jumps straight to the Catch block and its log file.
            largeur_ligne = data(7)
            largeur_col = data(8)

            ' The flag is cleared on every valid cell click, before any branch runs.
            flag_modif_societe = 0

            '===================================================================
            '===================================================================
            '================ GERTION DU CLICK DANS DATAGRIDVIEW ===============
            '===================================================================
            '===================================================================

            If (largeur_col = 1) Then

                ' In layout 1, columns 1 to 5 are refused with a pointer to the Offres menu. Each
                ' refusal plays the same sound before its message box, so the user hears every
                ' rejected click.
                If ((e.ColumnIndex >= 1) And (e.ColumnIndex <= 5)) Then

                    My.Computer.Audio.Play("sons/679.wav")

                    MsgBox("Erreur:" & vbLf _
                            & "- Vous ne pouvez pas Modifier cette Cellule ici:" & vbLf _
                            & "  * La Modification est possible en allant dans" & vbLf _
                            & "-   [Offres] puis [Modifier Offres]." & vbLf _
                            & vbLf _
                            & "- Veuillez Recommencer...")
                    Exit Sub
                End If

                '=========================================================================================

                If (e.ColumnIndex = 6 Or e.ColumnIndex = 8 Or e.ColumnIndex = 12) Then

                    ' Columns 6, 8 and 12 are date cells in this layout and can never be edited
                    ' from the grid.
                    My.Computer.Audio.Play("sons/679.wav")

                    MsgBox("Erreur:" & vbLf _
                            & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf _
                            & "  * Les DATES ne sont pas Modifiables." & vbLf _
                            & vbLf _
                            & "- Veuillez Recommencer...")
                    Exit Sub
                End If

                '=========================================================================================

                If (e.ColumnIndex = 7 Or e.ColumnIndex = 9) Then

                    ' The colour is taken from a neighbouring cell, not from the clicked one.
                    ' Clicking column 9 reads column 12's background, and clicking column 7 reads
                    ' column 8's. col_offres stays at its default Color only if neither test
                    ' matches, which the enclosing condition rules out.
                    If (e.ColumnIndex = 9) Then
                        col_offres = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex + 3).Style.BackColor

                    End If
                    If (e.ColumnIndex = 7) Then
                        col_offres = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Style.BackColor
                    End If

                    ' ToArgb packs the colour as AARRGGBB into a signed Integer. For alpha FF, red
                    ' FF, green FF and blue 00 the value is -256. Its hex form with "X6" is
                    ' "FFFFFF00", because a negative Int32 prints all eight two's-complement
                    ' digits.
                    Dim entier As Integer
                    entier = col_offres.ToArgb()
                    Dim couleur As String = entier.ToString("X6")

                    ' Only an exact ARGB match counts. A cell with no explicit back colour gives
                    ' ToArgb 0, which prints as "000000" and falls to the Else branch.
                    If (couleur = "FFFFFF00") Then

                        ' Sets ReadOnly on the clicked cell only when its neighbour carries the
                        ' matching colour, so later edit attempts on that cell are blocked by the
                        ' grid too.
                        DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True

                        My.Computer.Audio.Play("sons/679.wav")


                        MsgBox("Erreur:" & vbLf _
                                & vbLf _
                                & "* Vous ne pouvez pas Modifier cette Cellule:" & vbLf _
                                & "    - Cette Cellule est en mode Relance, donc:" & vbLf _
                                & "       - Vous ne pouvez la Modifier qu'en passant" & vbLf _
                                & "          par le Menu Principal [Relances]." & vbLf _
                                & vbLf _
                                & "- Veuillez Recommencer...")
                        Exit Sub
                    Else

                        ' For any other colour the click is still refused, but the message sends
                        ' the user to Modifier Offres instead of Relances. Columns 7 and 9 are
                        ' therefore never editable here.
                        My.Computer.Audio.Play("sons/679.wav")

                        MsgBox("Erreur:" & vbLf _
                                & vbLf _
                                & "- Vous ne pouvez pas faire de Modifications ici." & vbLf _
                                & "  Vous devez aller dans [Offres] puis [Modifier Offres]." & vbLf _
                                & vbLf _
                                & "- Veuillez Recommencer...")
                        Exit Sub
                    End If

                End If

                '=========================================================================================

                If (e.ColumnIndex = 0) Then

                    ' Column 0 holds the offer number, which every document branch below uses as
                    ' its lookup key, so it must stay fixed.
                    My.Computer.Audio.Play("sons/679.wav")

                    MsgBox("Erreur:" & vbLf _
                            & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf _
                            & "   * Le NUMÉRO d'offre n'est pas Modifiable." & vbLf _
                            & vbLf _
                            & "- Veuillez Recommencer...")
                    Exit Sub
                End If

                '=========================================================================================

                If (e.ColumnIndex = 13) Then

                    ' Lire_Doc is called on every click of column 13, so the lookup sees documents
                    ' added since the last click.
                    Lire_Doc()

                    ' The bound is inclusive, so entries 0 through cpt_doc are all compared with
                    ' the offer number in column 0. The first match decides the outcome and ends
                    ' the handler.
                    For j = 0 To cpt_doc
                        If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then

                            My.Computer.Audio.Play("sons/679.wav")

                            If MsgBox("Information:" & vbLf _
                                & vbLf _
                                & "- Il y a déjà un Texte Original pour cette Offre." & vbLf _
                                & "  Le Point est Vert..." & vbLf _
                                & vbLf _
                                & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf _
                                & vbLf _
                                & "- Voulez-vous Afficher le Texte Original de cette Offre ?",
                                MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then

                                Exit Sub
                            End If

                            ' numero_doc_offre is set just before the display form is shown, so
                            ' that form sees the offer the user clicked.
                            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value

                            Doc_Affichage.Show()

                            Exit Sub
                        End If
                    Next

                    ' Reached only when the loop found no entry for this offer, so the user is
                    ' offered to add one instead.
                    My.Computer.Audio.Play("sons/679.wav")


                    If MsgBox("Information:" & vbLf _
                            & vbLf _
                            & "- Il n'y a pas encore de Texte d'Origine pour cette Offre." & vbLf _
                            & "  Le Point est rouge..." & vbLf _
                            & vbLf _
                            & "- Voulez-vous Ajouter un Texte Original pour cette Offre ?",
                            MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then

                        Exit Sub
                    End If

                    ' The add path also records flag_fenetre and the grid row in Ligne_doc, which
                    ' the view path does not set. The add form can then refer back to this row.
                    numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                    flag_fenetre = 1
                    Ligne_doc = e.RowIndex
                    Doc_Ajout.Show()
                    Exit Sub

                End If

                '=========================================================================================

                If (e.ColumnIndex = 14) Then

                    ' Column 14 depends on the reply recorded in columns 7 or 9. OUI is tested
                    ' first, so a row holding both OUI and REFUS in those columns is handled as
                    ' OUI. A row with neither value falls through both tests and the click does
                    ' nothing.
                    If (DataGridView1.Rows(e.RowIndex).Cells(7).Value = "OUI") Or (DataGridView1.Rows(e.RowIndex).Cells(9).Value = "OUI") Then

                        ' The loop below reads data_doc up to cpt_doc_oui. It relies on
                        ' Lire_DOC_OUI having filled data_doc and set that count for OUI replies.
                        Lire_DOC_OUI()

                        ' Same matching rule as the original-text lookup: the first entry equal to
                        ' the offer number decides whether the reply is shown or added.
                        For j = 0 To cpt_doc_oui
                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then

                                My.Computer.Audio.Play("sons/679.wav")

                                If MsgBox("Information:" & vbLf _
                                & vbLf _
                                & "- Il y a déjà une RÉPONSE [OUI] pour cette Offre." & vbLf _
                                & "  Le Point est Vert..." & vbLf _
                                & vbLf _
                                & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf _
                                & vbLf _
                                & "- Voulez-vous Afficher cette RÉPONSE [OUI] pour cette Offre ?",
                                MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then

                                    Exit Sub
                                End If

                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value

                                DOC_OUI_Affichage.Show()

                                Exit Sub
                            End If
                        Next

                        My.Computer.Audio.Play("sons/679.wav")

                        If MsgBox("Information:" & vbLf _
                                & vbLf _
                                & "- Il n'y a pas encore de RÉPONSE [OUI] pour cette Offre." & vbLf _
                                & "  Le Point est rouge..." & vbLf _
                                & vbLf _
                                & "- Voulez-vous Ajouter une RÉPONSE [OUI] pour cette Offre ?",
                                MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then

                            Exit Sub
                        End If

                        ' Unlike the display forms, the entry forms are shown with this form as
                        ' owner. Ligne_doc tells them which grid row the new reply belongs to.
                        numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                        Ligne_doc = e.RowIndex
                        DOC_OUI_Saisie.Show(Me)

                        Exit Sub

                    End If

                    '=======================================================

                    If (DataGridView1.Rows(e.RowIndex).Cells(7).Value = "REFUS") Or (DataGridView1.Rows(e.RowIndex).Cells(9).Value = "REFUS") Then

                        ' The loop below reads data_doc up to cpt_doc_refus. It relies on
                        ' Lire_DOC_REFUS having refilled data_doc and set that count for REFUS
                        ' replies.
                        Lire_DOC_REFUS()

                        For j = 0 To cpt_doc_refus
                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then

                                My.Computer.Audio.Play("sons/679.wav")

                                If MsgBox("Information:" & vbLf _
                                & vbLf _
                                & "- Il y a déjà une RÉPONSE [REFUS] pour cette Offre." & vbLf _
                                & "  Le Point est Vert..." & vbLf _
                                & vbLf _
                                & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf _
                                & vbLf _
                                & "- Voulez-vous Afficher cette RÉPONSE [REFUS] pour cette Offre ?",
                                MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then

                                    Exit Sub
                                End If

                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value

                                DOC_REFUS_Affichage.Show()

                                Exit Sub
                            End If
                        Next

                        My.Computer.Audio.Play("sons/679.wav")

                        If MsgBox("Information:" & vbLf _
                                & vbLf _
                                & "- Il n'y a pas encore de RÉPONSE [REFUS] pour cette Offre." & vbLf _
                                & "  Le Point est rouge..." & vbLf _
                                & vbLf _
                                & "- Voulez-vous Ajouter une RÉPONSE [REFUS] pour cette Offre ?",
                                MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then

                            Exit Sub
                        End If

                        ' No Exit Sub follows this Show, but control leaves through the Exit Sub
                        ' that closes the column 14 block.
                        numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                        Ligne_doc = e.RowIndex
                        DOC_REFUS_Saisie.Show(Me)

                    End If

                    '=======================================================

                    Exit Sub

                End If
                '=========================================================================================


            End If


            '===========================================================================================================================
            '================ FIN GERTION DU CLICK DANS DATAGRIDVIEW AVEC PARAMETRE LARGEUR COLONNE 1 ==================================
            '===========================================================================================================================

            If (largeur_col = 2) Then

                ' Layout 2 repeats the layout 1 rules but treats column 11 as a third reply
                ' column. The checks for columns 1 to 5 and for the date columns 6, 8 and 12 are
                ' the same.
                If ((e.ColumnIndex >= 1) And (e.ColumnIndex <= 5)) Then

                    My.Computer.Audio.Play("sons/679.wav")

                    MsgBox("Erreur:" & vbLf _
                            & "- Vous ne pouvez pas Modifier cette Cellule ici:" & vbLf _
                            & "  * La Modification est possible en allant dans" & vbLf _
                            & "-   [Offres] puis [Modifier Offres]." & vbLf _
                            & vbLf _
                            & "- Veuillez Recommencer...")
                    Exit Sub
                End If

                '=========================================================================================

                If (e.ColumnIndex = 6 Or e.ColumnIndex = 8 Or e.ColumnIndex = 12) Then

                    My.Computer.Audio.Play("sons/679.wav")

                    MsgBox("Erreur:" & vbLf _
                            & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf _
                            & "  * Les DATES ne sont pas Modifiables." & vbLf _
                            & vbLf _
                            & "- Veuillez Recommencer...")
                    Exit Sub
                End If

                '=========================================================================================

                If (e.ColumnIndex = 7 Or e.ColumnIndex = 9 Or e.ColumnIndex = 11) Then

                    ' In this layout every reply column reads the colour of the cell to its right.
                    ' Column 7 reads 8, column 9 reads 10 and column 11 reads 12.
                    col_offres = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex + 1).Style.BackColor

                    ' The same AARRGGBB hex comparison as in layout 1 decides between the relance
                    ' message and the general refusal.
                    Dim entier As Integer
                    entier = col_offres.ToArgb()
                    Dim couleur As String = entier.ToString("X6")

                    ' Unlike layout 1, neither branch exits inside the If. Both messages end at
                    ' the shared Exit Sub after End If, with the same effect.
                    If (couleur = "FFFFFF00") Then

                        DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True

                        My.Computer.Audio.Play("sons/679.wav")


                        MsgBox("Erreur:" & vbLf _
                            & vbLf _
                            & "* Vous ne pouvez pas Modifier cette Cellule:" & vbLf _
                            & "    - Cette Cellule est en mode Relance, donc:" & vbLf _
                            & "       - Vous ne pouvez la Modifier qu'en passant" & vbLf _
                            & "          par le Menu Principal [Relances]." & vbLf _
                            & vbLf _
                            & "- Veuillez Recommencer...")

                    Else

                        My.Computer.Audio.Play("sons/679.wav")

                        MsgBox("Erreur:" & vbLf _
                                & vbLf _
                                & "- Vous ne pouvez pas faire de Modifications ici." & vbLf _
                                & "  Vous devez aller dans [Offres] puis [Modifier Offres]." & vbLf _
                                & vbLf _
                                & "- Veuillez Recommencer...")
                    End If

                    ' Every click on a reply column ends here, so these columns never reach the
                    ' document branches further down.
                    Exit Sub

                End If

                '=========================================================================================

                If (e.ColumnIndex = 0) Then

                    My.Computer.Audio.Play("sons/679.wav")

                    MsgBox("Erreur:" & vbLf _
                            & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf _
                            & "   * Le NUMÉRO d'offre n'est pas Modifiable." & vbLf _
                            & vbLf _
                            & "- Veuillez Recommencer...")
                    Exit Sub
                End If

                '=========================================================================================

                If (e.ColumnIndex = 13) Then

                    ' Same original-text lookup as in layout 1. The column 13 behaviour does not
                    ' depend on the layout.
                    Lire_Doc()

                    For j = 0 To cpt_doc
                        If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then

                            My.Computer.Audio.Play("sons/679.wav")

                            If MsgBox("Information:" & vbLf _
                                & vbLf _
                                & "- Il y a déjà un Texte Original pour cette Offre." & vbLf _
                                & "  Le Point est Vert..." & vbLf _
                                & vbLf _
                                & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf _
                                & vbLf _
                                & "- Voulez-vous Afficher le Texte Original de cette Offre ?",
                                MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then

                                Exit Sub
                            End If

                            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value

                            Doc_Affichage.Show()

                            Exit Sub
                        End If
                    Next

                    My.Computer.Audio.Play("sons/679.wav")


                    If MsgBox("Information:" & vbLf _
                            & vbLf _
                            & "- Il n'y a pas encore de Texte d'Origine pour cette Offre." & vbLf _
                            & "  Le Point est rouge..." & vbLf _
                            & vbLf _
                            & "- Voulez-vous Ajouter un Texte Original pour cette Offre ?",
                            MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then

                        Exit Sub
                    End If

                    numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                    flag_fenetre = 1
                    Ligne_doc = e.RowIndex
                    Doc_Ajout.Show()
                    Exit Sub

                End If

                '=========================================================================================

                If (e.ColumnIndex = 14) Then

                    ' Column 11 is checked for OUI as well, so in this layout a reply recorded in
                    ' any of columns 7, 9 or 11 can open the OUI document. OUI still wins over
                    ' REFUS.
                    If (DataGridView1.Rows(e.RowIndex).Cells(7).Value = "OUI") Or (DataGridView1.Rows(e.RowIndex).Cells(9).Value = "OUI") Or (DataGridView1.Rows(e.RowIndex).Cells(11).Value = "OUI") Then

                        Lire_DOC_OUI()

                        For j = 0 To cpt_doc_oui
                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then

                                My.Computer.Audio.Play("sons/679.wav")

                                If MsgBox("Information:" & vbLf _
                                & vbLf _
                                & "- Il y a déjà une RÉPONSE [OUI] pour cette Offre." & vbLf _
                                & "  Le Point est Vert..." & vbLf _
                                & vbLf _
                                & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf _
                                & vbLf _
                                & "- Voulez-vous Afficher cette RÉPONSE [OUI] pour cette Offre ?",
                                MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then

                                    Exit Sub
                                End If

                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value

                                DOC_OUI_Affichage.Show()

                                Exit Sub
                            End If
                        Next

                        My.Computer.Audio.Play("sons/679.wav")


                        If MsgBox("Information:" & vbLf _
                                & vbLf _
                                & "- Il n'y a pas encore de RÉPONSE [OUI] pour cette Offre." & vbLf _
                                & "  Le Point est rouge..." & vbLf _
                                & vbLf _
                                & "- Voulez-vous Ajouter une RÉPONSE [OUI] pour cette Offre ?",
                                MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then

                            Exit Sub
                        End If

                        numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                        Ligne_doc = e.RowIndex
                        DOC_OUI_Saisie.Show(Me)

                        Exit Sub

                    End If

                    '=======================================================

                    If (DataGridView1.Rows(e.RowIndex).Cells(7).Value = "REFUS") Or (DataGridView1.Rows(e.RowIndex).Cells(9).Value = "REFUS") Or (DataGridView1.Rows(e.RowIndex).Cells(11).Value = "REFUS") Then

                        ' Same REFUS lookup as in layout 1, with column 11 included in the
                        ' condition above. If data(8) is neither 1 nor 2, no branch runs and a
                        ' click does nothing.
                        Lire_DOC_REFUS()

                        For j = 0 To cpt_doc_refus
                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then

                                My.Computer.Audio.Play("sons/679.wav")

                                If MsgBox("Information:" & vbLf _
                                & vbLf _
                                & "- Il y a déjà une RÉPONSE [REFUS] pour cette Offre." & vbLf _
                                & "  Le Point est Vert..." & vbLf _
                                & vbLf _
                                & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf _
                                & vbLf _
                                & "- Voulez-vous Afficher cette RÉPONSE [REFUS] pour cette Offre ?",
                                MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then

                                    Exit Sub
                                End If

                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value

                                DOC_REFUS_Affichage.Show()

                                Exit Sub
                            End If
                        Next

                        My.Computer.Audio.Play("sons/679.wav")


                        If MsgBox("Information:" & vbLf _
                                & vbLf _
                                & "- Il n'y a pas encore de RÉPONSE [REFUS] pour cette Offre." & vbLf _
                                & "  Le Point est rouge..." & vbLf _
                                & vbLf _
                                & "- Voulez-vous Ajouter une RÉPONSE [REFUS] pour cette Offre ?",
                                MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then

                            Exit Sub
                        End If

                        ' As with OUI, the entry form gets this form as owner and the row index in
                        ' Ligne_doc before it opens.
                        numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                        Ligne_doc = e.RowIndex
                        DOC_REFUS_Saisie.Show(Me)

                    End If
                    '=======================================================
                    Exit Sub

                End If
                '=========================================================================================
            End If

        Catch ex As Exception

            ' The log text starts with a fixed tag that names this handler, then the full
            ' exception text, including the stack trace from ex.ToString.
            Dim resultat As String

            resultat = "! Erreur dans le code : log_Lister_Offres_08 !" & vbNewLine _
                & vbNewLine _
                & "Description :" & vbNewLine _
                & ex.ToString

            ' OpenMode.Output creates or truncates the file, so each new error replaces the
            ' previous log instead of adding to it. The file number 1 is fixed, so the file is
            ' closed right after the single Print.
            FileSystem.FileOpen(1, "erreurs/log_Lister_Offres_08.txt", OpenMode.Output)
            Print(1, resultat)
            FileSystem.FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")

            ' The sound plays before erreur is called, and the handler then exits without retrying
            ' the click.
            Call erreur()
            Exit Sub

        End Try

    End Sub


    ''' <summary>
    ''' Animates the window out when the form closes: 1000 ms with the hide and blend flags
    ''' combined.
    ''' </summary>
    Private Sub Lister_Offres_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        ' Handle.ToInt32 narrows the window handle to 32 bits to match the AnimateWindow
        ' declaration this call uses.
        AnimateWindow(Me.Handle.ToInt32(), 1000, winHide Or winBlend)

    End Sub

    ''' <summary>
    ''' MouseMove fires many times while the pointer stays over the label. The text is set and Show
    ''' is called on every event, while the flagson test keeps the help sound to a single play per
    ''' hover.
    ''' </summary>
    Private Sub label1MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove

        AIDE.RichTextBox1.Text = "- Relances à faire." & vbLf _
        & "- Allez dans le Menu Principal et cliquez sur le bouton [Relances] puis sélectionnez l'ongelt [Modifier Relances]."

        ' flagson is shared by every label in this file. It is set here after the first play and
        ' cleared only by a MouseLeave handler, so moving within one label stays silent.
        If flagson = 0 Then

            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1

        End If

        AIDE.Show()

    End Sub

    ''' <summary>
    ''' Clears the help text and resets flagson, so entering any label again plays the sound once
    ''' more. The AIDE form is hidden, not closed, and is reused by the next hover.
    ''' </summary>
    Private Sub label1eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    ''' <summary>
    ''' Same hover pattern as Label1, with text about cells not yet entered whose relance date is
    ''' too far away to need any action.
    ''' </summary>
    Private Sub label2MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseMove

        AIDE.RichTextBox1.Text = "- Cellules non Saisies dont la Date de Relance est trop éloignée." & vbLf _
        & "Donc pas de Relance à effectuer et pas de Validation (OUI, NON, REFUS) à effectuer."

        If flagson = 0 Then

            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1

        End If

        AIDE.Show()

    End Sub

    Private Sub label2eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    ''' <summary>
    ''' Same hover pattern, with help text for a positive reply to the offer.
    ''' </summary>
    Private Sub label3MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseMove

        AIDE.RichTextBox1.Text = "- Réponse Positive à l'Offre."

        If flagson = 0 Then

            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1

        End If

        AIDE.Show()

    End Sub

    Private Sub label3eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label3.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub


    ''' <summary>
    ''' Same hover pattern, with help text for an offer that has no reply yet.
    ''' </summary>
    Private Sub label4MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label4.MouseMove

        AIDE.RichTextBox1.Text = "- Aucune Réponses de Retour."

        If flagson = 0 Then

            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1

        End If

        AIDE.Show()

    End Sub

    Private Sub label4eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    ''' <summary>
    ''' Same hover pattern, with help text for a refused application.
    ''' </summary>
    Private Sub label5MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label5.MouseMove

        AIDE.RichTextBox1.Text = "- Candidature Refusée."

        If flagson = 0 Then

            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1

        End If

        AIDE.Show()

    End Sub

    Private Sub label5eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label5.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub


    ''' <summary>
    ''' Same hover pattern, with help text for relances that are not due on the shown dates.
    ''' </summary>
    Private Sub label8MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label8.MouseMove

        AIDE.RichTextBox1.Text = "- Les RELANCES ne sont pas à faire à ces Dates."

        If flagson = 0 Then

            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1

        End If

        AIDE.Show()

    End Sub

    Private Sub label8eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    ''' <summary>
    ''' Same hover pattern, with help text for relances that have already been done.
    ''' </summary>
    Private Sub label11MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label11.MouseMove

        AIDE.RichTextBox1.Text = "- Les RELANCES ont été Faites."

        If flagson = 0 Then

            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1

        End If

        AIDE.Show()

    End Sub

    ''' <summary>
    ''' The last of the MouseLeave handlers. Like the others, it empties the shared RichTextBox
    ''' before hiding AIDE, so no old text shows if the form is displayed another way.
    ''' </summary>
    Private Sub label11eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label11.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

End Class
