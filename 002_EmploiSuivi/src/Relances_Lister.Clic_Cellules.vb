' Handles clicks in the offers grid of this form and the form's close button. On each cell click,
' the handler first reads the parameters file to learn which layout is active, taken from the
' value on its eighth line. It then uses the column index to decide whether to refuse the click
' with a sound and a message, or to open a form that shows or adds a document tied to the offer
' number in column 0. Before opening such a form, it leaves the offer number, and for add forms
' the row index, in shared variables. Any exception is written to a log file and reported through
' Message_Erreur. The close button deletes the exported Excel and PDF files, animates the window
' away and closes it.
Imports System.IO

Partial Public Class Relances_Lister
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on every click in the grid. Most columns end in a refusal, and the only actions are on
    ''' columns 13 and 14. Columns that the active layout does not handle fall through with no
    ''' message, such as 10 and 11 in layout 1 or any index above 14. The same happens for any
    ''' layout value other than 1 or 2.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        ' Everything, including the parameter read, sits inside one Try. A missing file, a
        ' non-numeric parameter or a failing form therefore ends in the logging below rather than
        ' an unhandled exception.
        Try

            ' A click on the row header gives ColumnIndex -1, and a click on the column header
            ' gives RowIndex -1. Both are dropped before any row is indexed, since Rows(-1) would
            ' throw.
            If e.ColumnIndex = -1 Then Exit Sub ' header row=-1
            If e.RowIndex = -1 Then Exit Sub

            Dim column_name As String = DataGridView1.Columns(e.ColumnIndex).Name
            Dim pp_hauteur As Integer

            pp_hauteur = DataGridView1.Rows(e.RowIndex).Height  ' hauteur ligne.

            ' These two values are set on every data-cell click, before any branch or dialog, so
            ' they always describe the cell just clicked. A row index above 32767 overflows the
            ' Int16 conversion and ends in the Catch block.
            ppcol = CType(e.ColumnIndex, Int16)    ' les deux lignes obligatoires avant le imdialog.
            pplig = CType(e.RowIndex, Int16)


            Dim colpos_societe As Integer = 0
            Dim colpos_enabled As Integer = 0
            Dim fic_societe As String
            Dim fic_apprenti As String
            Dim classe_apprenti As String
            Dim i As Integer = 0

            '* ================================== LECTURE DU FICHIER PARAMETRES ==================================

            nom_fichier = chemin_parametres
            ' The parameters file is read again on every click, so a change to it applies to the
            ' next click without reopening this form. File number 1 is closed right after the
            ' loop, which lets the Catch block reuse the same number.
            FileOpen(1, nom_fichier, OpenMode.Input, OpenAccess.Default)

            ' Lines are stored from data(1) upward, and reading stops after the ninth line or at
            ' end of file. A shorter file leaves the higher entries of data as they were before
            ' this call.
            Do Until EOF(1)

                i = i + 1
                data(i) = LineInput(1)

                If i = 9 Then
                    Exit Do
                End If

            Loop
            FileClose(1)

            '* ================================== ENREGISTREMENTS DONNEES DANS VARIABLES du FICHIER PARAMETRES ==================================

            fic_societe = data(1)              ' données du fichier parametres.
            fic_apprenti = data(2)
            classe_apprenti = data(6)
            ' data holds raw text lines, converted implicitly to Integer here, so a line that is
            ' not a number throws and lands in the Catch block. colpos_enabled, from the eighth
            ' line, picks the layout: 1 treats columns 7 and 9 as answer columns, while 2 adds
            ' column 11 and makes column 10 a date.
            colpos_societe = data(7)
            colpos_enabled = data(8)

            ' Reset on every data-cell click, whatever branch follows.
            flag_modif_societe = 0

            '* =================================
            '* ================================= MODE = RELANCES  ============
            '* =================================

            If colpos_enabled = 1 Then

                ' Layout 1. Columns 7 and 9 are first checked by background colour, so a coloured
                ' cell gets its own message and is made read-only. An uncoloured cell in these
                ' columns is still refused by the general branch below.
                If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Then

                    Dim Couleur_des_cellule As System.Drawing.Color
                    Dim CouleurToRGB As Integer
                    Dim HexValue As String

                    Couleur_des_cellule = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor   ' Lecture couleur :
                    CouleurToRGB = Couleur_des_cellule.ToArgb()
                    ' ToArgb packs alpha, red, green and blue into one Int32, and an opaque colour
                    ' has alpha FF. "X6" is only a minimum width, so all eight hex digits are
                    ' printed. For example, Color.DarkTurquoise gives &HFF00CED1, which prints as
                    ' FF00CED1, hence the eight-character strings in the tests. A colour with
                    ' another alpha or shade matches neither test.
                    HexValue = CouleurToRGB.ToString("X6")

                    If HexValue = "FF00CED1" Then      ' Couleur = Turquoise.

                        ' The read-only flag stays on the cell after this handler returns, so
                        ' later attempts on the same cell cannot edit it either.
                        DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True

                        My.Computer.Audio.Play("sons/679.wav")

                        MsgBox("Erreur:" & Chr(10) & Chr(10) & _
                            "* Vous ne pouvez pas Modifier cette Cellule:" & Chr(10) & _
                            "    - Cette Cellule est en mode Relance, donc:" & Chr(10) & _
                            "       - Vous ne pouvez la Modifier qu'en passant" & Chr(10) & _
                            "          par le Menu Principal [Relances]." & Chr(10) & Chr(10) & _
                            "- Veuillez Recommencer...")

                        Exit Sub

                    ElseIf HexValue = "FFD3D3D3" Then      ' Couleur Grisée.

                        DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True

                        My.Computer.Audio.Play("sons/679.wav")

                        MsgBox("Erreur:" & Chr(10) & Chr(10) & _
                            "* Vous ne pouvez pas Modifier cette Cellule:" & Chr(10) & _
                            "    - Cette Cellule est Grisée:" & Chr(10) & _
                            "       - Vous ne pouvez la Modifier qu'en passant" & Chr(10) & _
                            "          par le Menu Principal [Offres] puis [modifier Offres]." & Chr(10) & Chr(10) & _
                            "- Veuillez Recommencer...")

                        Exit Sub

                    End If

                End If

                ' The chain is ordered: dates, then the offer number, then fields edited through
                ' the offers menu, then the two document columns. The first match wins and each
                ' refusal exits.
                If e.ColumnIndex = 6 Or e.ColumnIndex = 8 Or e.ColumnIndex = 12 Then

                    My.Computer.Audio.Play("sons/679.wav")

                    MsgBox("Erreur:" & Chr(10) & _
                        "- Vous ne pouvez pas Modifier cette Cellule:" & Chr(10) & _
                        "  * C'est une DATE donc non Modifiable." & Chr(10) & Chr(10) & _
                    "- Veuillez Recommencer...")

                    Exit Sub

                ElseIf e.ColumnIndex = 0 Then

                    My.Computer.Audio.Play("sons/679.wav")

                    MsgBox("Erreur:" & Chr(10) & _
                        "- Vous ne pouvez pas Modifier cette Cellule:" & Chr(10) & _
                        "  * Le NUMÉRO d'Offre n'est pas Modifiable." & Chr(10) & Chr(10) & _
                    "- Veuillez Recommencer...")

                    Exit Sub

                ElseIf e.ColumnIndex = 1 Or e.ColumnIndex = 2 Or e.ColumnIndex = 3 Or e.ColumnIndex = 4 _
                    Or e.ColumnIndex = 5 Or e.ColumnIndex = 7 Or e.ColumnIndex = 9 Then

                    My.Computer.Audio.Play("sons/679.wav")

                    MsgBox("Erreur:" & Chr(10) & _
                        "- Vous ne pouvez pas Modifier cette Cellule ici:" & Chr(10) & _
                        "  * Vous devez le faire dans [Offres] puis [Modifier Offres]." & Chr(10) & Chr(10) & _
                    "- Veuillez Recommencer...")

                    Exit Sub

                ElseIf e.ColumnIndex = 13 Then

                    ' Lire_Doc is called on every click so the list includes documents saved since
                    ' the last one. The scan runs from index 0 to cpt_doc inclusive and compares
                    ' each entry with the offer number in column 0.
                    Lire_Doc()

                    For j = 0 To cpt_doc

                        ' The first matching entry means a document already exists for this offer,
                        ' so the user may only view it. Any later duplicate entry is never
                        ' reached.
                        If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then

                            '* =================================
                            '* ================================= DOCUMENT [NOM PRENOM]  ============
                            '* =================================

                            My.Computer.Audio.Play("sons/679.wav")

                            ' Answering No leaves every shared variable untouched. Yes stores the
                            ' offer number and opens the viewer with Show, which is modeless, so
                            ' this handler returns while that form stays open.
                            If MsgBox("Information:" & Chr(10) & Chr(10) & _
                                        "- Il y a déjà un Texte Original pour cette Offre." & Chr(10) & _
                                        "  Le Point est Vert..." & Chr(10) & Chr(10) & _
                                        "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & Chr(10) & Chr(10) & _
                                        "- Voulez-vous Afficher le Texte Original de cette Offre ?", vbYesNo, "INFORMATION") = vbNo Then Exit Sub

                            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                            Doc_Affichage.Show()

                            Exit Sub

                        End If

                    Next j


                    ' Reached only when no entry matched, meaning this offer has no document yet,
                    ' so the user is offered the add form.
                    My.Computer.Audio.Play("sons/679.wav")

                    If MsgBox("Information:" & Chr(10) & Chr(10) & _
                                 "- Il n'y a pas encore de Texte d'Origine pour cette Offre." & Chr(10) & _
                                 "  Le Point est rouge..." & Chr(10) & Chr(10) & _
                                 "- Voulez-vous Ajouter un Texte Original pour cette Offre ?", vbYesNo, "INFORMATION") = vbNo Then Exit Sub

                    numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                    flag_fenetre = 1                           ' Autorise retour prog Doc.
                    ' Ligne_doc records the clicked row for the add form. Of the document
                    ' branches, only this add path also sets flag_fenetre; the OUI and REFUS add
                    ' paths leave it as it was.
                    Ligne_doc = e.RowIndex
                    Doc_Ajout.Show()

                    Exit Sub

                ElseIf e.ColumnIndex = 14 Then

                    ' The answer form chosen depends on the text in columns 7 and 9. OUI is tested
                    ' before REFUS, so a row with REFUS in column 7 and OUI in column 9 goes to
                    ' the OUI branch. A row holding neither value gets no message at all.
                    If DataGridView1.Rows(e.RowIndex).Cells(7).Value = "OUI" Or DataGridView1.Rows(e.RowIndex).Cells(9).Value = "OUI" Then

                        Lire_DOC_OUI()

                        ' The scan reads data_doc bounded by cpt_doc_oui, so both must describe
                        ' the same list once Lire_DOC_OUI returns.
                        For j = 0 To cpt_doc_oui

                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then

                                '* =================================
                                '* =================================  DOC [OUI] ============
                                '* =================================

                                My.Computer.Audio.Play("sons/679.wav")

                                If MsgBox("Information:" & Chr(10) & Chr(10) & _
                                            "- Il y a déjà une RÉPONSE [OUI] pour cette Offre." & Chr(10) & _
                                            "  Le Point est Vert..." & Chr(10) & Chr(10) & _
                                            "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & Chr(10) & Chr(10) & _
                                            "- Voulez-vous Afficher cette RÉPONSE [OUI] pour cette Offre ?", vbYesNo, "INFORMATION") = vbNo Then Exit Sub

                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                DOC_OUI_Affichage.Show()

                                Exit Sub

                            End If

                        Next j


                        My.Computer.Audio.Play("sons/679.wav")

                        If MsgBox("Information:" & Chr(10) & Chr(10) & _
                                     "- Il n'y a pas encore de RÉPONSE [OUI] pour cette Offre." & Chr(10) & _
                                     "  Le Point est rouge..." & Chr(10) & Chr(10) & _
                                     "- Voulez-vous Ajouter une RÉPONSE [OUI] pour cette Offre ?", vbYesNo, "INFORMATION") = vbNo Then Exit Sub

                        ' No Exit Sub follows this form, but control simply leaves the If blocks.
                        ' The layout 2 block below is skipped because colpos_enabled is 1 here.
                        numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                        Ligne_doc = e.RowIndex
                        DOC_OUI_Saisie.Show()

                    ElseIf DataGridView1.Rows(e.RowIndex).Cells(7).Value = "REFUS" Or DataGridView1.Rows(e.RowIndex).Cells(9).Value = "REFUS" Then

                        ' Same pattern as the OUI branch, with its own reader and the bound
                        ' cpt_doc_refus over data_doc.
                        Lire_DOC_REFUS()

                        For j = 0 To cpt_doc_refus

                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then

                                '* =================================
                                '* =================================  DOC [REFUS] ============
                                '* =================================

                                My.Computer.Audio.Play("sons/679.wav")

                                If MsgBox("Information:" & Chr(10) & Chr(10) & _
                                            "- Il y a déjà une RÉPONSE [REFUS] pour cette Offre." & Chr(10) & _
                                            "  Le Point est Vert..." & Chr(10) & Chr(10) & _
                                            "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & Chr(10) & Chr(10) & _
                                            "- Voulez-vous Afficher cette RÉPONSE [REFUS] pour cette Offre ?", vbYesNo, "INFORMATION") = vbNo Then Exit Sub

                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                DOC_REFUS_Affichage.Show()

                                Exit Sub

                            End If

                        Next j


                        My.Computer.Audio.Play("sons/679.wav")

                        If MsgBox("Information:" & Chr(10) & Chr(10) & _
                                     "- Il n'y a pas encore de RÉPONSE [REFUS] pour cette Offre." & Chr(10) & _
                                     "  Le Point est rouge..." & Chr(10) & Chr(10) & _
                                     "- Voulez-vous Ajouter une RÉPONSE [REFUS] pour cette Offre ?", vbYesNo, "INFORMATION") = vbNo Then Exit Sub

                        numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                        Ligne_doc = e.RowIndex
                        DOC_REFUS_Saisie.Show()

                    End If

                End If

            End If

            '* =================================  MODE = RELANCES ============

            If colpos_enabled = 2 Then

                ' Layout 2 repeats layout 1 with a third answer column. Column 11 is checked by
                ' colour and refused like 7 and 9.
                If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Or e.ColumnIndex = 11 Then

                    Dim Couleur_des_cellule As System.Drawing.Color
                    Dim CouleurToRGB As Integer
                    Dim HexValue As String

                    Couleur_des_cellule = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor   ' Lecture couleur :
                    CouleurToRGB = Couleur_des_cellule.ToArgb()
                    ' Same eight-digit ARGB text as in layout 1, compared against the same two
                    ' strings.
                    HexValue = CouleurToRGB.ToString("X6")

                    If HexValue = "FF00CED1" Then      ' Couleur = Turquoise.

                        DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True

                        My.Computer.Audio.Play("sons/679.wav")

                        MsgBox("Erreur:" & Chr(10) & Chr(10) & _
                            "* Vous ne pouvez pas Modifier cette Cellule:" & Chr(10) & _
                            "    - Cette Cellule est en mode Relance:" & Chr(10) & _
                            "       - Vous ne pouvez la Modifier qu'en passant" & Chr(10) & _
                            "          par le Menu Principal [Relances]." & Chr(10) & Chr(10) & _
                            "- Veuillez Recommencer...")

                        Exit Sub

                    ElseIf HexValue = "FFD3D3D3" Then      ' Couleur Grisée.

                        DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True

                        My.Computer.Audio.Play("sons/679.wav")

                        MsgBox("Erreur:" & Chr(10) & Chr(10) & _
                            "* Vous ne pouvez pas Modifier cette Cellule:" & Chr(10) & _
                            "    - Cette Cellule est Grisée:" & Chr(10) & _
                            "       - Vous ne pouvez la Modifier qu'en passant" & Chr(10) & _
                            "          par le Menu Principal [Offres] puis [modifier Offres]." & Chr(10) & Chr(10) & _
                            "- Veuillez Recommencer...")

                        Exit Sub

                    End If

                End If

                ' Column 10 is treated as a date only in this layout; in layout 1 it falls through
                ' unhandled.
                If e.ColumnIndex = 6 Or e.ColumnIndex = 8 Or e.ColumnIndex = 10 Or e.ColumnIndex = 12 Then

                    My.Computer.Audio.Play("sons/679.wav")

                    MsgBox("Erreur:" & Chr(10) & _
                        "- Vous ne pouvez pas Modifier cette Cellule:" & Chr(10) & _
                        "  * C'est une DATE donc non Modifiable." & Chr(10) & Chr(10) & _
                    "- Veuillez Recommencer...")

                    Exit Sub

                ElseIf e.ColumnIndex = 0 Then

                    My.Computer.Audio.Play("sons/679.wav")

                    MsgBox("Erreur:" & Chr(10) & _
                        "- Vous ne pouvez pas Modifier cette Cellule:" & Chr(10) & _
                        "  * Le NUMÉRO d'Offre n'est pas Modifiable." & Chr(10) & Chr(10) & _
                    "- Veuillez Recommencer...")

                    Exit Sub

                ElseIf e.ColumnIndex = 1 Or e.ColumnIndex = 2 Or e.ColumnIndex = 3 Or e.ColumnIndex = 4 _
                    Or e.ColumnIndex = 5 Or e.ColumnIndex = 7 Or e.ColumnIndex = 9 Or e.ColumnIndex = 11 Then

                    ' Column 11 joins the columns edited through the offers menu. Like 7 and 9, it
                    ' only reaches this branch when its colour matched neither test above.
                    My.Computer.Audio.Play("sons/679.wav")

                    MsgBox("Erreur:" & Chr(10) & _
                        "- Vous ne pouvez pas Modifier cette Cellule ici:" & Chr(10) & _
                        "  * Vous devez le faire dans [Offres] puis [Modifier Offres]." & Chr(10) & Chr(10) & _
                    "- Veuillez Recommencer...")

                    Exit Sub

                ElseIf e.ColumnIndex = 13 Then

                    ' The document column is handled exactly as in layout 1, including setting
                    ' flag_fenetre only on the add path.
                    Lire_Doc()

                    For j = 0 To cpt_doc

                        If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then

                            '* =================================
                            '* ================================= DOCUMENT [NOM PRENOM]  ============
                            '* =================================

                            My.Computer.Audio.Play("sons/679.wav")

                            If MsgBox("Information:" & Chr(10) & Chr(10) & _
                                        "- Il y a déjà un Texte Original pour cette Offre." & Chr(10) & _
                                        "  Le Point est Vert..." & Chr(10) & Chr(10) & _
                                        "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & Chr(10) & Chr(10) & _
                                        "- Voulez-vous Afficher le Texte Original de cette Offre ?", vbYesNo, "INFORMATION") = vbNo Then Exit Sub

                            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                            Doc_Affichage.Show()

                            Exit Sub

                        End If

                    Next j


                    My.Computer.Audio.Play("sons/679.wav")

                    If MsgBox("Information:" & Chr(10) & Chr(10) & _
                                 "- Il n'y a pas encore de Texte d'Origine pour cette Offre." & Chr(10) & _
                                 "  Le Point est rouge..." & Chr(10) & Chr(10) & _
                                 "- Voulez-vous Ajouter un Texte Original pour cette Offre ?", vbYesNo, "INFORMATION") = vbNo Then Exit Sub

                    numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                    flag_fenetre = 1             ' Autorise retour prog Doc.
                    Ligne_doc = e.RowIndex
                    Doc_Ajout.Show()

                    Exit Sub

                ElseIf e.ColumnIndex = 14 Then

                    ' Column 11 is a third place where OUI or REFUS can appear, and OUI is still
                    ' tested first across all three. For example, REFUS in 7 and OUI in 11 opens
                    ' the OUI forms.
                    If DataGridView1.Rows(e.RowIndex).Cells(7).Value = "OUI" Or DataGridView1.Rows(e.RowIndex).Cells(9).Value = "OUI" _
                        Or DataGridView1.Rows(e.RowIndex).Cells(11).Value = "OUI" Then

                        Lire_DOC_OUI()

                        For j = 0 To cpt_doc_oui

                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then

                                '* =================================
                                '* =================================  DOC [OUI] ============
                                '* =================================

                                My.Computer.Audio.Play("sons/679.wav")

                                If MsgBox("Information:" & Chr(10) & Chr(10) & _
                                            "- Il y a déjà une RÉPONSE [OUI] pour cette Offre." & Chr(10) & _
                                            "  Le Point est Vert..." & Chr(10) & Chr(10) & _
                                            "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & Chr(10) & Chr(10) & _
                                            "- Voulez-vous Afficher cette RÉPONSE [OUI] pour cette Offre ?", vbYesNo, "INFORMATION") = vbNo Then Exit Sub

                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                DOC_OUI_Affichage.Show()

                                Exit Sub

                            End If

                        Next j


                        My.Computer.Audio.Play("sons/679.wav")

                        If MsgBox("Information:" & Chr(10) & Chr(10) & _
                                    "- Il n'y a pas encore de RÉPONSE [OUI] pour cette Offre." & Chr(10) & _
                                    "  Le Point est rouge..." & Chr(10) & Chr(10) & _
                                    "- Voulez-vous Ajouter une RÉPONSE [OUI] pour cette Offre ?", vbYesNo, "INFORMATION") = vbNo Then Exit Sub

                        numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                        Ligne_doc = e.RowIndex
                        DOC_OUI_Saisie.Show()

                    ElseIf DataGridView1.Rows(e.RowIndex).Cells(7).Value = "REFUS" Or DataGridView1.Rows(e.RowIndex).Cells(9).Value = "REFUS" _
                        Or DataGridView1.Rows(e.RowIndex).Cells(11).Value = "REFUS" Then

                        ' Same lookup as the OUI branch, reading data_doc up to cpt_doc_refus.
                        Lire_DOC_REFUS()

                        For j = 0 To cpt_doc_refus

                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then

                                '* =================================
                                '* =================================  DOC [REFUS] ============
                                '* =================================

                                My.Computer.Audio.Play("sons/679.wav")

                                If MsgBox("Information:" & Chr(10) & Chr(10) & _
                                            "- Il y a déjà une RÉPONSE [REFUS] pour cette Offre." & Chr(10) & _
                                            "  Le Point est Vert..." & Chr(10) & Chr(10) & _
                                            "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & Chr(10) & Chr(10) & _
                                            "- Voulez-vous Afficher cette RÉPONSE [REFUS] pour cette Offre ?", vbYesNo, "INFORMATION") = vbNo Then Exit Sub

                                ' Only the offer number is stored for the viewer; Ligne_doc is set
                                ' solely on the add paths.
                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                DOC_REFUS_Affichage.Show()

                                Exit Sub

                            End If

                        Next j


                        My.Computer.Audio.Play("sons/679.wav")

                        If MsgBox("Information:" & Chr(10) & Chr(10) & _
                                    "- Il n'y a pas encore de RÉPONSE [REFUS] pour cette Offre." & Chr(10) & _
                                    "  Le Point est rouge..." & Chr(10) & Chr(10) & _
                                    "- Voulez-vous Ajouter une RÉPONSE [REFUS] pour cette Offre ?", vbYesNo, "INFORMATION") = vbNo Then Exit Sub

                        numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                        Ligne_doc = e.RowIndex
                        DOC_REFUS_Saisie.Show()

                    End If

                End If

            End If

        Catch ex As Exception

            Dim msg_err As String

            ' The full exception text, stack trace included, goes into the log. OpenMode.Output
            ' replaces the file each time, so only the latest error is kept. The log and sound
            ' paths are relative and resolve against the current working directory.
            msg_err = "! Erreur dans le code : log_Relances_Lister_02 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            FileOpen(1, "erreurs/log_Relances_Lister_08.txt", OpenMode.Output)
            Print(1, msg_err)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            ' The log file is closed before the user is told, so it is complete when the message
            ' appears.
            Message_Erreur.erreur()

        End Try

    End Sub

    ''' <summary>
    ''' Handles the click of bt_relances_offres_fermer. Each export file is deleted only if it
    ''' exists, so closing works whether or not an export was made. The files are looked for under
    ''' an export folder in the application's directory, not the working directory.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_relances_offres_fermer.Click

        ' Supprimer les docs exportés.

        If File.Exists(My.Application.Info.DirectoryPath & "/export" & "/Export_Excel.xlsx") Then
            File.Delete(My.Application.Info.DirectoryPath & "/export" & "/Export_Excel.xlsx")
        End If

        If File.Exists(My.Application.Info.DirectoryPath & "/export" & "/Export_Pdf.pdf") Then
            File.Delete(My.Application.Info.DirectoryPath & "/export" & "/Export_Pdf.pdf")
        End If

        ' AnimateWindow receives the window handle, a duration of 1000 milliseconds, and the
        ' winHide and winBlend flags combined with Or. The call returns once the animation ends,
        ' and only then does Close run.
        AnimateWindow(Me.Handle.ToInt32, 1000, Me.winHide Or Me.winBlend)
        Me.Close()

    End Sub

End Class
