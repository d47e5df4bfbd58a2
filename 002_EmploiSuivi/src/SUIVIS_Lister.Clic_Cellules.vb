' Handles clicks on the follow-up grid. Each click first re-reads the parameter file to learn
' nbr_relance, which selects one of two column layouts (status columns 7 and 9, or 7, 9 and 11),
' and then routes the clicked column. Offer-number, offer-detail, date and status columns only
' refuse the click with a sound and a message saying where to edit instead. Columns 13 and 14 look
' up the row's offer number in a list loaded by Lire_Doc, Lire_DOC_OUI or Lire_DOC_REFUS. They
' then open a display form or an entry form, handing over the offer number and row through the
' shared numero_doc_offre, Ligne_doc and flag_fenetre. Any exception is written to a log file
' under erreurs and reported through Message_Erreur.
Option Explicit On
Partial Public Class SUIVIS_Lister
    Inherits System.Windows.Forms.Form

#Region "Souris"
    ''' <summary>
    ''' Runs on every cell click. When nbr_relance is neither 1 nor 2, only the file read and the
    ''' shared-field updates happen. Columns with no branch in the active block fall through with no
    ''' message, for example 10 and 11 when nbr_relance is 1, or any column after 14.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ' Header clicks report -1 for the column or the row; returning here keeps the Rows and
            ' Columns lookups below from indexing with -1.
            If e.ColumnIndex = -1 Then Exit Sub
            If e.RowIndex = -1 Then Exit Sub
            Dim nom_col As String = (DataGridView1.Columns(e.ColumnIndex).Name)
            Dim myhigh As Integer = (DataGridView1.Rows(e.RowIndex).Height)
            ' The clicked position is stored in the shared ppcol and pplig before any check, so
            ' they hold the last clicked cell even when the click is then refused.
            ppcol = e.ColumnIndex
            pplig = e.RowIndex
            relance = 0
            nbr_relance = 0

            'LIRE FIC_parametre relance et nbr_relance
            Dim cpt_param As Integer = 0
            ' The parameter file is re-read on every click, so a change to it takes effect on the
            ' next click without reopening this form.
            nom_fichier = chemin_parametres
            FileOpen(1, nom_fichier, OpenMode.Input)
            ' Entries go into data starting at index 1, one line per slot. Reading stops after the
            ' ninth line or at end of file; slots the file does not reach keep whatever data held
            ' before.
            Do While Not EOF(1)
                cpt_param = cpt_param + 1
                data(cpt_param) = LineInput(1)
                If cpt_param = 9 Then Exit Do
            Loop
            FileClose(1)
            ' The first, second, sixth, seventh and eighth entries feed nom, prenom, numero,
            ' relance and nbr_relance. Only nbr_relance steers this handler, through the two If
            ' blocks below.
            nom = data(1)
            prenom = data(2)
            numero = data(6)
            relance = data(7)
            nbr_relance = data(8)
            ' Cleared on every click, before any branch below can return.
            flag_modif_societe = 0

            ' si 1 société =================================================================================
            If nbr_relance = 1 Then

                'CAS SELECTION COLONNES 7 et 9 INTERDITES
                If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Then

                    'TEST COULEUR CELLULE  vs couleur HTML =?  GRIS: #D3D3D3 ou ORANGE: #FF7F50
                    Dim mycolor As Color
                    ' Both assignments read the same value: the BackColor set in the clicked
                    ' cell's own Style.
                    If e.ColumnIndex = 9 Then mycolor = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor
                    If e.ColumnIndex = 7 Then mycolor = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor
                    Dim mycolorHTMLARGB As Integer = mycolor.ToArgb
                    ' Example: a cell painted D3D3D3 gives ToArgb = &HFFD3D3D3, a negative Int32,
                    ' and "X6" prints it as all eight hex digits, "FFD3D3D3", alpha included. That
                    ' is why the tests below compare against eight-character strings. A cell with
                    ' no colour set has ToArgb = 0, giving "000000", which matches neither.
                    Dim mycolorHTML As String = mycolorHTMLARGB.ToString("X6") 'ARGBint vers HTML string
                    ' Grey or orange status cells get a message pointing to the offer-editing
                    ' menu. Any other colour falls through to the next test, which refuses the
                    ' same columns with a different message.
                    If mycolorHTML = "FFD3D3D3" Or mycolorHTML = "FFFF7F50" Then
                        My.Computer.Audio.Play("sons/679.wav")
                        MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf & "  * Vous devez allez dans [Offres] puis [Modifier Offres].." & vbLf & vbLf & "- Veuillez Recommencer...")
                        Exit Sub
                    End If
                End If
                'FIN TEST COULEUR CELLULE  vs couleur HTML =?  GRIS: #D3D3D3 ou ORANGE: #FF7F50

                If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Then
                    ' Reached for columns 7 and 9 whose colour matched neither value, so status
                    ' cells are never editable from this grid; only the wording of the refusal
                    ' depends on the colour.
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule ici:" & vbLf & "  * Vous devez passer par le Menu Général et cliquer" & vbLf & "    sur [Suivis]." & vbLf & vbLf & "- Veuillez Recommencer...")
                    Exit Sub

                ElseIf e.ColumnIndex = 0 Then
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf & "   * Le NUMÉRO d'offre n'est pas Modifiable." & vbLf & vbLf & "- Veuillez Recommencer...")
                    Exit Sub
                ElseIf e.ColumnIndex = 1 Or e.ColumnIndex = 2 Or e.ColumnIndex = 3 Or e.ColumnIndex = 4 Or e.ColumnIndex = 5 Then
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule" & vbLf & "- * Vous devez utiliser le Menu [Offres] puis [Modifier Offres]." & vbLf & vbLf & "- Veuillez Recommencer...")
                    Exit Sub

                ElseIf e.ColumnIndex = 6 Or e.ColumnIndex = 8 Or e.ColumnIndex = 12 Then
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf & "  * Les DATES ne sont pas Modifiables." & vbLf & vbLf & "- Veuillez Recommencer...")
                    Exit Sub

                ElseIf e.ColumnIndex = 13 Then
                    '------------------------Bouton DATA_DOC TEXTE - btn_doc----------------------------------------

                    'Enregistrer questions-réponses
                    Lire_Doc()
                    ' The bound is read after Lire_Doc runs, so it reflects the list that call
                    ' just loaded.
                    Dim maxi As Integer = cpt_doc
                    j = 0
                    ' The test is inclusive: with cpt_doc = 3, slots 0, 1, 2 and 3 of data_doc are
                    ' checked, four entries in all.
                    Do While j <= maxi
                        ' A match means this offer already has an original text; the search stops
                        ' at the first match.
                        If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                            My.Computer.Audio.Play("sons/679.wav")
                            ' An existing text can only be shown, not replaced; answering No ends
                            ' the click with nothing opened.
                            Dim rep_doc2 As MsgBoxResult = MsgBox("Information:" & vbLf & vbLf & "- Il y a déjà un Texte Original pour cette Offre." & vbLf & "  Le Point est Vert..." & vbLf & vbLf & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf & vbLf & "- Voulez-vous Afficher le Texte Original de cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                            If rep_doc2 = vbNo Then Exit Sub
                            ' numero_doc_offre is set before Show, so code in the display form
                            ' that reads it at load sees this row's offer.
                            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                            Doc_Affichage.Show()
                            Exit Sub
                        End If
                        j = j + 1
                    Loop
                    ' Reached only after every slot up to maxi was scanned with no match.
                    My.Computer.Audio.Play("sons/679.wav")
                    Dim rep_doc As MsgBoxResult = MsgBox("Information:" & vbLf & vbLf & "- Il n'y a pas encore de Texte d'Origine pour cette Offre." & vbLf & "  Le Point est rouge..." & vbLf & vbLf & "- Voulez-vous Ajouter un Texte Original pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                    If rep_doc = vbNo Then Exit Sub
                    numero_doc_offre = (DataGridView1.Rows(e.RowIndex).Cells(0).Value)

                    '---------------------appel fenetre ajout document-de la ligne sélectionnée de la table SUIVIS------------------------------------

                    flag_fenetre = 1
                    ' Ligne_doc keeps the grid row the new text belongs to, alongside its offer
                    ' number in numero_doc_offre.
                    Ligne_doc = e.RowIndex
                    Doc_Ajout.Show()
                    Exit Sub

                ElseIf e.ColumnIndex = 14 Then

                    ' OUI is tested before REFUS. A row whose column 7 reads REFUS and column 9
                    ' reads OUI takes the OUI branch. A row with neither value in any status
                    ' column makes a column 14 click do nothing.
                    If DataGridView1.Rows(e.RowIndex).Cells(7).Value = "OUI" Or DataGridView1.Rows(e.RowIndex).Cells(9).Value = "OUI" Then
                        '------------------------Réponses[oui] -Btn_doc_oui---------------------------------

                        'Enregistrer questions-réponses
                        Lire_DOC_OUI()
                        ' The search below scans data_doc, the same array used for original texts,
                        ' but bounded by cpt_doc_oui, both read after Lire_DOC_OUI runs.
                        Dim maxi As Integer = cpt_doc_oui
                        j = 0
                        Do While j <= maxi
                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                                My.Computer.Audio.Play("sons/679.wav")
                                ' An existing OUI answer can only be displayed; No ends the click.
                                Dim rep_doc_OUI2 As MsgBoxResult = MsgBox("Information:" & vbLf & vbLf & "- Il y a déjà une RÉPONSE [OUI] pour cette Offre." & vbLf & "  Le Point est Vert..." & vbLf & vbLf & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf & vbLf & "- Voulez-vous Afficher cette RÉPONSE [OUI] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                                If rep_doc_OUI2 = vbNo Then Exit Sub
                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                DOC_OUI_Affichage.Show()
                                Exit Sub
                            End If
                            j = j + 1
                        Loop
                        My.Computer.Audio.Play("sons/679.wav")
                        ' No entry matched this offer number, so the user is offered to record an
                        ' OUI answer.
                        Dim rep_doc_OUI As MsgBoxResult = MsgBox("Information:" & vbLf & vbLf & "- Il n'y a pas encore de RÉPONSE [OUI] pour cette Offre." & vbLf & "  Le Point est rouge..." & vbLf & vbLf & "- Voulez-vous Ajouter une RÉPONSE [OUI] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                        If rep_doc_OUI = vbNo Then Exit Sub
                        numero_doc_offre = (DataGridView1.Rows(e.RowIndex).Cells(0).Value)

                        '---------------------appel fenetre ajout document-de la ligne sélectionnée de la table SUIVIS------------------------------------
                        Ligne_doc = e.RowIndex


                        ' Unlike the Doc_Ajout path, this path does not set flag_fenetre, so it
                        ' keeps whatever value it already had.
                        DOC_OUI_Saisie.Show()
                        Exit Sub

                    ElseIf DataGridView1.Rows(e.RowIndex).Cells(7).Value = "REFUS" Or DataGridView1.Rows(e.RowIndex).Cells(9).Value = "REFUS" Then

                        'Enregistrer questions-réponses
                        Lire_DOC_REFUS()
                        ' Same search as the OUI case, bounded by cpt_doc_refus after
                        ' Lire_DOC_REFUS runs, and still scanning data_doc.
                        Dim maxi As Integer = cpt_doc_refus
                        j = 0
                        Do While j <= maxi
                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                                My.Computer.Audio.Play("sons/679.wav")
                                ' An existing REFUS answer can only be displayed; No ends the
                                ' click.
                                Dim rep_doc_refus2 As MsgBoxResult = MsgBox("Information:" & vbLf & vbLf & "- Il y a déjà une RÉPONSE [REFUS] pour cette Offre." & vbLf & "  Le Point est Vert..." & vbLf & vbLf & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf & vbLf & "- Voulez-vous Afficher cette RÉPONSE [REFUS] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                                If rep_doc_refus2 = vbNo Then Exit Sub
                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                DOC_REFUS_Affichage.Show()
                                Exit Sub
                            End If
                            j = j + 1
                        Loop
                        My.Computer.Audio.Play("sons/679.wav")
                        ' No entry matched this offer number, so the user is offered to record a
                        ' REFUS answer.
                        Dim rep_doc_refus As MsgBoxResult = MsgBox("Information:" & vbLf & vbLf & "- Il n'y a pas encore de RÉPONSE [REFUS] pour cette Offre." & vbLf & "  Le Point est rouge..." & vbLf & vbLf & "- Voulez-vous Ajouter une RÉPONSE [REFUS] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                        If rep_doc_refus = vbNo Then Exit Sub
                        numero_doc_offre = (DataGridView1.Rows(e.RowIndex).Cells(0).Value)

                        '---------------------appel fenetre ajout document-de la ligne sélectionnée de la table SUIVIS------------------------------------
                        Ligne_doc = e.RowIndex


                        ' As with the OUI entry form, only numero_doc_offre and Ligne_doc are set
                        ' before Show; flag_fenetre is left as it was.
                        DOC_REFUS_Saisie.Show()
                        Exit Sub


                    End If
                End If    'fin docs questions /réponses btn_doc_oui     
            End If  '==================================================================================================================

            ' si 2 sociétés =================================================================================
            If nbr_relance = 2 Then

                'CAS SELECTION COLONNES 7, 9 et 11 INTERDITES
                If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Or e.ColumnIndex = 11 Then

                    'TEST COULEUR CELLULE  vs couleur HTML =?  GRIS: #D3D3D3 ou ORANGE: #FF7F50
                    Dim mycolor As Color
                    ' The layout for two companies adds status column 11, and this one read covers
                    ' 7, 9 and 11 alike.
                    mycolor = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor
                    Dim mycolorHTMLARGB As Integer = mycolor.ToArgb
                    Dim mycolorHTML As String = mycolorHTMLARGB.ToString("X6") 'ARGBint vers HTML string
                    ' Same eight-digit comparison as in the one-company block: only grey or orange
                    ' status cells get the offer-menu message.
                    If mycolorHTML = "FFD3D3D3" Or mycolorHTML = "FFFF7F50" Then
                        My.Computer.Audio.Play("sons/679.wav")
                        MsgBox("AErreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf & "  * Vous devez allez dans [Offres] puis [Modifier Offres].." & vbLf & vbLf & "- Veuillez Recommencer...")
                        Exit Sub
                    End If
                End If
                'FIN TEST COULEUR CELLULE  vs couleur HTML =?  GRIS: #D3D3D3 ou ORANGE: #FF7F50

                'CAS SELECTION COLONNES 7, 9 et 11 INTERDITES
                If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Or e.ColumnIndex = 11 Then

                    ' Status columns whose colour did not match are still refused, with the
                    ' message pointing to the general menu.
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule ici:" & vbLf & "  * Vous devez passer par le Menu Général et cliquer" & vbLf & "    sur [Suivis]." & vbLf & vbLf & "- Veuillez Recommencer...")
                    Exit Sub

                ElseIf e.ColumnIndex = 0 Then
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf & "   * Le NUMÉRO d'offre n'est pas Modifiable." & vbLf & vbLf & "- Veuillez Recommencer...")
                    Exit Sub
                ElseIf e.ColumnIndex = 1 Or e.ColumnIndex = 2 Or e.ColumnIndex = 3 Or e.ColumnIndex = 4 Or e.ColumnIndex = 5 Then
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf & "   * Vous devez utiliser le Menu [Offres] puis [Modifier Offres]." & vbLf & vbLf & "- Veuillez Recommencer...")
                    Exit Sub

                ElseIf e.ColumnIndex = 6 Or e.ColumnIndex = 8 Or e.ColumnIndex = 10 Or e.ColumnIndex = 12 Then
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf & "  * Les DATES ne sont pas Modifiables." & vbLf & vbLf & "- Veuillez Recommencer...")
                    Exit Sub

                ElseIf e.ColumnIndex = 13 Then
                    '------------------------Bouton DATA_DOC TEXTE - btn_doc----------------------------------------

                    'Enregistrer questions-réponses
                    Lire_Doc()
                    ' Same lookup as in the one-company block: the inclusive scan of data_doc from
                    ' 0 to cpt_doc decides between showing an existing text and adding a new one.
                    Dim maxi As Integer = cpt_doc
                    j = 0
                    Do While j <= maxi
                        ' The match is on the offer number in column 0 of the clicked row.
                        If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                            My.Computer.Audio.Play("sons/679.wav")
                            Dim rep_doc2 As MsgBoxResult = MsgBox("Information:" & vbLf & vbLf & "- Il y a déjà un Texte Original pour cette Offre." & vbLf & "  Le Point est Vert..." & vbLf & vbLf & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf & vbLf & "- Voulez-vous Afficher le Texte Original de cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                            If rep_doc2 = vbNo Then Exit Sub
                            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                            Doc_Affichage.Show()
                            Exit Sub
                        End If
                        j = j + 1
                    Loop
                    My.Computer.Audio.Play("sons/679.wav")
                    Dim rep_doc As MsgBoxResult = MsgBox("Information:" & vbLf & vbLf & "- Il n'y a pas encore de Texte d'Origine pour cette Offre." & vbLf & "  Le Point est rouge..." & vbLf & vbLf & "- Voulez-vous Ajouter un Texte Original pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                    If rep_doc = vbNo Then Exit Sub
                    ' The offer number is stored only after the user agrees to add a text;
                    ' answering No leaves numero_doc_offre untouched.
                    numero_doc_offre = (DataGridView1.Rows(e.RowIndex).Cells(0).Value)

                    '---------------------appel fenetre ajout document-de la ligne sélectionnée de la table SUIVIS------------------------------------
                    flag_fenetre = 1
                    Ligne_doc = e.RowIndex
                    Doc_Ajout.Show()
                    Exit Sub

                ElseIf e.ColumnIndex = 14 Then

                    ' Column 11 now counts too. An OUI in any of the three status columns wins
                    ' over a REFUS in another; with neither value, the click does nothing.
                    If DataGridView1.Rows(e.RowIndex).Cells(7).Value = "OUI" Or DataGridView1.Rows(e.RowIndex).Cells(9).Value = "OUI" Or DataGridView1.Rows(e.RowIndex).Cells(11).Value = "OUI" Then

                        '------------------------Réponses[oui] -Btn_doc_oui---------------------------------

                        'Enregistrer questions-réponses
                        Lire_DOC_OUI()
                        ' Bounded by cpt_doc_oui but compared against data_doc, as in the
                        ' one-company layout.
                        Dim maxi As Integer = cpt_doc_oui
                        j = 0
                        Do While j <= maxi
                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                                My.Computer.Audio.Play("sons/679.wav")
                                Dim rep_doc_OUI2 As MsgBoxResult = MsgBox("Information:" & vbLf & vbLf & "- Il y a déjà une RÉPONSE [OUI] pour cette Offre." & vbLf & "  Le Point est Vert..." & vbLf & vbLf & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf & vbLf & "- Voulez-vous Afficher cette RÉPONSE [OUI] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                                If rep_doc_OUI2 = vbNo Then Exit Sub
                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                DOC_OUI_Affichage.Show()
                                Exit Sub
                            End If
                            j = j + 1
                        Loop
                        My.Computer.Audio.Play("sons/679.wav")
                        Dim rep_doc_OUI As MsgBoxResult = MsgBox("Information:" & vbLf & vbLf & "- Il n'y a pas encore de RÉPONSE [OUI] pour cette Offre." & vbLf & "  Le Point est rouge..." & vbLf & vbLf & "- Voulez-vous Ajouter une RÉPONSE [OUI] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                        If rep_doc_OUI = vbNo Then Exit Sub
                        ' Ligne_doc and numero_doc_offre are set before DOC_OUI_Saisie is shown,
                        ' in that order.
                        numero_doc_offre = (DataGridView1.Rows(e.RowIndex).Cells(0).Value)

                        '---------------------appel fenetre ajout document-de la ligne sélectionnée de la table SUIVIS------------------------------------
                        Ligne_doc = e.RowIndex
                        DOC_OUI_Saisie.Show()
                        Exit Sub

                    ElseIf DataGridView1.Rows(e.RowIndex).Cells(7).Value = "REFUS" Or DataGridView1.Rows(e.RowIndex).Cells(9).Value = "REFUS" Or DataGridView1.Rows(e.RowIndex).Cells(11).Value = "REFUS" Then

                        'Enregistrer questions-réponses
                        Lire_DOC_REFUS()
                        ' Bounded by cpt_doc_refus and compared against data_doc, after
                        ' Lire_DOC_REFUS has run.
                        Dim maxi As Integer = cpt_doc_refus
                        j = 0
                        Do While j <= maxi
                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                                My.Computer.Audio.Play("sons/679.wav")
                                Dim rep_doc_refus2 As MsgBoxResult = MsgBox("Information:" & vbLf & vbLf & "- Il y a déjà une RÉPONSE [REFUS] pour cette Offre." & vbLf & "  Le Point est Vert..." & vbLf & vbLf & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf & vbLf & "- Voulez-vous Afficher cette RÉPONSE [REFUS] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                                If rep_doc_refus2 = vbNo Then Exit Sub
                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                DOC_REFUS_Affichage.Show()
                                Exit Sub
                            End If
                            j = j + 1
                        Loop
                        My.Computer.Audio.Play("sons/679.wav")
                        Dim rep_doc_refus As MsgBoxResult = MsgBox("Information:" & vbLf & vbLf & "- Il n'y a pas encore de RÉPONSE [REFUS] pour cette Offre." & vbLf & "  Le Point est rouge..." & vbLf & vbLf & "- Voulez-vous Ajouter une RÉPONSE [REFUS] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION")
                        If rep_doc_refus = vbNo Then Exit Sub
                        ' Set only after the user agrees to add a REFUS answer.
                        numero_doc_offre = (DataGridView1.Rows(e.RowIndex).Cells(0).Value)

                        '---------------------appel fenetre ajout document-de la ligne sélectionnée de la table SUIVIS------------------------------------
                        Ligne_doc = e.RowIndex
                        DOC_REFUS_Saisie.Show()
                        Exit Sub
                    End If

                End If    'fin docs questions /réponses btn_doc_oui     


            End If  '==================================================================================================================


        Catch ex As Exception
            ' ex.ToString includes the exception type, the message and the stack trace, so the log
            ' shows where the failure happened.
            Dim result As String = "! Erreur dans le code : log_Lister_Suivis_08 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString()
            ' OpenMode.Output replaces the file, so it only ever holds the most recent error from
            ' this handler.
            FileOpen(1, "erreurs/log_Lister_Suivis_08.txt", OpenMode.Output)
            Print(1, result)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            ' The shared error routine runs after the sound, and the handler then returns without
            ' changing the grid.
            Message_Erreur.erreur() : Exit Sub
        End Try


    End Sub


#End Region


End Class
