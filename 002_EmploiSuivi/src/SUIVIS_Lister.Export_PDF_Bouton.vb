Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class SUIVIS_Lister
    Inherits System.Windows.Forms.Form

    ' VARIABLES PRIVEES
    Private winHide As Integer
    Private winBlend As Integer

    ' Importation de la DLL Windows [ Animation ]
    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

    ''' <summary>
    ''' Only right clicks act. Column 0 copies the offer, and any other column reaches the branch
    ''' below, where only light green cells from column 6 onward respond.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown

        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub

        ' Click bouton droit de la sourie.
        If e.Button = MouseButtons.Right Then

            ' Si Click dans la Cellule 0
            If e.ColumnIndex = 0 Then

                ' Mise en place du focus sur la cellule ou clique la sourie.
                Me.DataGridView1.CurrentCell = Me.DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
                ' ! Permet aussi de Sélectionner la Ligne en cours au passage.
                Me.DataGridView1.CurrentRow.Selected = True ' / Sélection de la ligne.

                ' Copier
                My.Computer.Audio.Play("sons/button-31.wav")
                ' Any answer other than Yes only deselects the row.
                Dim ret As MsgBoxResult = MsgBox("INFORMATION:" + vbLf + _
            "- Voulez-vous COPIER Cette Offre Pour utiliser les Données ?:" + vbLf + _
                  "  Cliquez sur [OUI] pour Copier dans le presse papier l'offre." + vbLf + _
            "- Cliquez sur [NON] pour Quitter cette option.", vbYesNo, "INFORMATION")
                If ret = MsgBoxResult.Yes Then

                    tout = ""
                    ' Cells 0 to 5 are copied one per line. A Nothing value adds just the line
                    ' break, so the text is never empty and SetText accepts it.
                    Dim str As String = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                    tout = tout + str + vbCrLf
                    str = DataGridView1.Rows(e.RowIndex).Cells(1).Value
                    tout = tout + str + vbCrLf
                    str = DataGridView1.Rows(e.RowIndex).Cells(2).Value
                    tout = tout + str + vbCrLf
                    str = DataGridView1.Rows(e.RowIndex).Cells(3).Value
                    tout = tout + str + vbCrLf
                    str = DataGridView1.Rows(e.RowIndex).Cells(4).Value
                    tout = tout + str + vbCrLf
                    str = DataGridView1.Rows(e.RowIndex).Cells(5).Value
                    tout = tout + str + vbCrLf
                    Clipboard.SetText(tout)
                    ' Désélection de la ligne.
                    Me.DataGridView1.CurrentRow.Selected = False ' / Désélection de la ligne.
                    tout = ""

                    ' Message.
                    My.Computer.Audio.Play("sons/button-31.wav")
                    MessageBox.Show("COPIE:" + vbLf + _
            "- La Copie a bien été effectuée:" + vbLf + _
                  "  * Vous pouvez l'utiliser en la Collant" + vbLf + _
            "    dans votre Traitement de Texte Habituel" + vbLf + _
            "    ou le NotePad de Windows." + vbLf + vbLf + _
                  "- Cliquez pour Fermer")
                Else
                    ' Désélection de la ligne.
                    Me.DataGridView1.CurrentRow.Selected = False ' / Désélection de la ligne.
                End If

                ' S'il y a Click dans les cellules de Réponses
            ElseIf e.Button = MouseButtons.Right Then

                'récupère du code couleur de la cellule
                Dim couleur As Color
                couleur = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor

                Dim colorValue As Integer  ' Converti en valeur numérique
                colorValue = couleur.ToArgb()

                Dim colorHexValue As String  ' Converti en valeur Hexa
                ' With the alpha byte included, opaque light green (R 144, G 238, B 144) reads
                ' "FF90EE90". A transparent or slightly different green does not match the test
                ' below.
                colorHexValue = colorValue.ToString("X6")

                ' Si code couleur de la cellule = Vert
                If e.ColumnIndex >= 6 And colorHexValue = "FF90EE90" Then

                    ' Appel de la Fonction de Lecture des données de la librairie.
                    Call Lire_DOC_OUI()

                    ' Controle s'il a un Document OUI pour cette Offre.
                    Dim d As Integer
                    d = cpt_doc_oui
                    j = 0
                    ' Indices 0 through d are checked inclusively, so data_doc must hold at least
                    ' d + 1 entries after Lire_DOC_OUI.
                    While j <= d

                        ' The match is made on the offer number in column 0.
                        If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then

                            ' Demande à l'utilisateur de l'Afficher.
                            My.Computer.Audio.Play("sons/679.wav")
                            Dim ret As MsgBoxResult = MsgBox("INFORMATION:" + vbLf + _
                            "- Voulez-vous AFFICHER le Texte de cette RÉPONSE [OUI] ?:" + vbLf + vbLf + _
                            "     * Cliquez sur [OUI] pour Afficher." + vbLf + _
                            "     * Cliquez sur [NON] pour Quitter cette option.", vbYesNo, "INFORMATION")

                            If ret = MsgBoxResult.Yes Then

                                ' Récupération du N° de l'Offre
                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value

                                ' Ouverture du Formulaire DOC_OUI_Affichage
                                DOC_OUI_Affichage.Show()

                            End If

                            ' The first matching offer ends the handler whatever the answer, so
                            ' the "no text yet" prompt below is reached only when no entry
                            ' matches.
                            Exit Sub
                        End If
                        j += 1

                    End While

                    ' Message Erreur
                    ' Il n'a pas d'enregistrement dans le fichier Doc_oui.dat pour cette Offre.
                    My.Computer.Audio.Play("sons/679.wav")
                    Dim ret1 As MsgBoxResult = MsgBox("INFORMATION:" + _
            vbLf + vbLf + _
            "- Il n'y a pas encore de TEXTE de RÉPONSE [OUI] pour cette Offre." + vbLf + vbLf + _
            "- Voulez-vous Ajouter un TEXTE de RÉPONSE [OUI] pour cette Offre ?", vbYesNo, "INFORMATION")
                    If ret1 = MsgBoxResult.No Then
                        Exit Sub
                    End If

                    ' Récupération du N° de l'Offre
                    numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                    ' Ouverture du Formulaire Saisie
                    DOC_OUI_Saisie.Show()
                Else

                End If

            Else

            End If

        End If

    End Sub

    Private Sub FermerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FermerToolStripMenuItem.Click

        ' Suppression du Fichier Export_Pdf.pdf & Export_Excel.xlsx
        If System.IO.File.Exists(My.Application.Info.DirectoryPath + "/export/Export_Excel.xlsx") = True Then
            ' The same cleanup runs in the button handler below, so a change to these file names
            ' must be made in both. AnimateWindow returns only after its 1000 ms animation, so
            ' Close runs after the fade.
            System.IO.File.Delete(My.Application.Info.DirectoryPath + "/export/Export_Excel.xlsx")
        End If
        If System.IO.File.Exists(My.Application.Info.DirectoryPath + "/export/Export_Pdf.pdf") = True Then
            System.IO.File.Delete(My.Application.Info.DirectoryPath + "/export/Export_Pdf.pdf")
        End If

        'Animation
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)

        ' Fermeture de l'Affichage du Contenu.
        Me.Close()

    End Sub

    Private Sub bt_lister_offres_fermer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_modif_suivis_fermer.Click

        ' Suppression du Fichier Export_Pdf.pdf & Export_Excel.xlsx
        If System.IO.File.Exists(My.Application.Info.DirectoryPath + "/export/Export_Excel.xlsx") = True Then
            System.IO.File.Delete(My.Application.Info.DirectoryPath + "/export/Export_Excel.xlsx")
        End If
        If System.IO.File.Exists(My.Application.Info.DirectoryPath + "/export/Export_Pdf.pdf") = True Then
            System.IO.File.Delete(My.Application.Info.DirectoryPath + "/export/Export_Pdf.pdf")
        End If

        'Animation
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)

        ' Fermeture du Formulaire
        Me.Close()

    End Sub

    Private Sub bt_lister_suivis_export_pdf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_lister_suivis_export_pdf.Click

        Try
            ' Mise en place du Textbox qui indique que ça travail + 
            ' Mise en place de la Progressbar.
            TextBox1.Visible = True
            ' The bar starts at 1 and moves 6 per step: one per header, one per row in each of two
            ' passes, and two around the file write. PerformStep stops at Maximum, so long lists
            ' just leave it full.
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 1
            ProgressBar1.Step = 6
            ProgressBar1.Style = ProgressBarStyle.Continuous
            ProgressBar1.Visible = True

            ' Récupération depuis le fichier.
            Call charger_parametres()
            ' Indices 1, 2, 6, 7 and 8 of data are filled by charger_parametres, which must run
            ' first. nbr_relance decides which headers are kept below.
            nom = data(1)
            prenom = data(2)
            numero = data(6)
            relance = data(7)
            nbr_relance = data(8)
            Call flag_code_input()

            ' Titre du Document PDF
            Dim Titre_PDF As String = nom + " " + prenom

            ' Creer un Objet PdfPTable 
            Dim pdftable As New iTextSharp.text.pdf.PdfPTable(DataGridView1.ColumnCount - 2)

            ' Tableau Information
            pdftable.DefaultCell.Padding = 1
            pdftable.WidthPercentage = 100
            pdftable.HorizontalAlignment = Element.ALIGN_MIDDLE
            pdftable.DefaultCell.BorderWidth = 1

            'Fonts 
            Dim fonte As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 9, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK)
            Dim fonte1 As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK)
            Dim fonte_copyright As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK)
            Dim fonte2 As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK)

            ' Nom des Colonnes
            For Each column As DataGridViewColumn In DataGridView1.Columns

                ' Pas de Numero Relance
                If nbr_relance <> 1 And column.HeaderText <> "O.Doc" And column.HeaderText <> "R.Doc" Then
                    ' les phrases
                    Dim pdfcell As PdfPCell
                    ' PdfPTable places cells by count, not by header, so the headers added here
                    ' must equal the table width, or every data row shifts by the difference.
                    pdfcell = New PdfPCell(New Phrase(column.HeaderText, fonte2))
                    pdfcell.BackgroundColor = New BaseColor(240, 240, 240)
                    pdftable.AddCell(pdfcell)
                    ProgressBar1.PerformStep()
                End If

                ' Avec Numero 1 Relance
                If nbr_relance = 1 And column.HeaderText <> "O.Doc" And column.HeaderText <> "R.Doc" And column.HeaderText <> "reponse2_offre" And column.HeaderText <> "relance2_offre" Then
                    ' les phrases
                    Dim pdfcell As PdfPCell
                    ' With one follow-up, the second follow-up and response columns are also left
                    ' out of the headers.
                    pdfcell = New PdfPCell(New Phrase(column.HeaderText, fonte2))
                    pdfcell.BackgroundColor = New BaseColor(240, 240, 240)
                    pdftable.AddCell(pdfcell)
                    ProgressBar1.PerformStep()
                End If
            Next

            ' Contenu des Cellules
            Dim i As Integer
            i = -1
            For Each linha As DataGridViewRow In DataGridView1.Rows
                i += 1
                ProgressBar1.PerformStep()
            Next

            For x = 1 To DataGridView1.RowCount
                ' Each row adds ColumnCount - 2 cells: indices 0 to ColumnCount - 2, less index
                ' 13. With 16 columns that is 15 indices less one, so 14 cells, matching the width
                ' given to the table.
                For j = 0 To DataGridView1.Columns.Count - 2
                    If j <> 13 Then
                        ' An empty cell has a Nothing Value, so ToString throws and the export
                        ' ends in the Catch below before the file is created.
                        Dim str = DataGridView1.Rows(x - 1).Cells(j).Value.ToString()
                        Dim cell As PdfPCell = New PdfPCell(New Phrase(str, fonte1))
                        'Récupère couleur de la cellule
                        Dim couleur As Color
                        couleur = DataGridView1.Rows(x - 1).Cells(j).Style.BackColor
                        Dim colorValue As Integer
                        ' Converti en valeur numérique
                        colorValue = couleur.ToArgb()
                        ' Alpha is dropped here because BaseColor is built from R, G and B only.
                        Dim red As Integer = Color.FromArgb(colorValue).R
                        Dim green As Integer = Color.FromArgb(colorValue).G
                        Dim blue As Integer = Color.FromArgb(colorValue).B
                        ' Converti en valeur Hexa
                        Dim colorHexValue As String
                        ' ToArgb keeps the alpha byte, so an opaque colour gives eight digits.
                        ' Only an unset style colour (Color.Empty, value 0) gives "000000" and
                        ' leaves the PDF cell without a background.
                        colorHexValue = couleur.ToArgb().ToString("X6")
                        'Code er 000000 -> Pas dtous considéré comme noir par rapport à la code couleur générée par Excel
                        If colorHexValue <> "000000" Then
                            cell.BackgroundColor = New BaseColor(red, green, blue)
                        Else
                        End If
                        pdftable.AddCell(cell)
                    End If
                Next j
                ProgressBar1.PerformStep()
            Next

            Dim SaveFilePath As String = My.Application.Info.DirectoryPath + "/export/"

            ' Verifier si le dossier "export" existe. Si il n'existe pas, le créer.
            If Not System.IO.Directory.Exists(SaveFilePath) Then
                System.IO.Directory.CreateDirectory(SaveFilePath)
            End If

            ' FileMode.Create overwrites any previous export of the same name.
            Using stream As New System.IO.FileStream(SaveFilePath & "Export_Pdf.pdf", IO.FileMode.Create)
                ' A4 rotated gives a landscape page. Margins are 10 points except the bottom,
                ' which is 0.
                Dim pdfDoc As New iTextSharp.text.Document(PageSize.A4.Rotate, 10, 10, 10, 0)
                ' The writer must be attached before Open, or the document has nowhere to write.
                PdfWriter.GetInstance(pdfDoc, stream)
                pdfDoc.Open()
                ProgressBar1.PerformStep()

                ' Ajout titre Nom Prénom
                pdfDoc.Add(New Phrase(New Chunk(Titre_PDF.ToString, fonte)))

                pdfDoc.Add(pdftable)

                ' Ajout Page Informations en Image 100%
                Dim image_legende = iTextSharp.text.Image.GetInstance(IO.Path.GetFullPath("images/code_couleur_legende.jpg"))
                ' ScaleToFit sets the final size, fitting within 250 by 250 points with the ratio
                ' kept. A 1000 by 500 image ends at 250 by 125.
                image_legende.ScalePercent(50)
                image_legende.ScaleToFit(250, 250)
                pdfDoc.Add(image_legende)

                ' Ajout Copyright.
                pdfDoc.Add(New Phrase(New Chunk("© Copyright " + annee_en_cours + " - Jean Dupont - EMPLOI Suivi®  -  ", fonte_copyright)))
                pdfDoc.Add(New Phrase(New Chunk("Site EMPLOI Suivi : http://www.site-auteur.example//sites/EMPLOI_Suivi/", fonte_copyright)))
                pdfDoc.Close()
                stream.Close()
                ProgressBar1.PerformStep()

                ' Started only after the document is closed, so the viewer opens a complete file.
                System.Diagnostics.Process.Start(SaveFilePath & "Export_Pdf.pdf")
            End Using

            ' Mise à jour du Textbox qui indique que ça travail + 
            ' Mise à jour de la Progressbar.
            TextBox1.Visible = False


            ' Son de Lecture Lancée
            If son = 1 Then
                My.Computer.Audio.Play("sons/Exportation_Terminee.wav")
            End If

            ' ! Exportation du Document Terminée avec Succès. ! 
            ' Signalement à l'utilisateur par Texte et Boite de Message.
            '1# Clignotant signalement
            ' Ajout mise à jour Label en Menu_Base
            Menu_Base.Label89.Text = "! EXPORT RÉUSSI !"
            ' Variables de CLIGNOMENT
            duree = 8
            ' Déclenchement du CLIGNOTANT de Sauvegarde Réussie.
            Call sauve_reussie_clignotement()

            ' Mise à jour de la Progressbar.
            ProgressBar1.Visible = False

        Catch ex As Exception

            Dim erreur As String = "! Erreur dans le code : log_Lister_Suivis_02 !" + vbNewLine + vbNewLine + "Description :" + vbNewLine + ex.ToString

            ' This path, like the sounds and the legend image, is relative to the current
            ' directory, not to the application folder used for the export. OpenMode.Output
            ' truncates, so only the latest error is kept.
            FileOpen(1, "erreurs/log_Lister_Suivis_02.txt", OpenMode.Output)
            Print(1, erreur)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            Call Message_Erreur.erreur()

        End Try

    End Sub

End Class
