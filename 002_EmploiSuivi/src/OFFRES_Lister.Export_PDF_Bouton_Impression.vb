' Builds a landscape A4 PDF of the offers grid with iTextSharp, saves it in an export folder
' beside the executable and opens it; the other handlers preview, print and set up pages for the
' same grid through PrintControl.ControlPrint. Page setup stores its choices in PageSetupDialog1,
' and both preview and print copy those settings before running. During preview and print the
' export buttons, close button and menu are hidden, then shown again on both the success and the
' error path. Every Catch writes ex.ToString to its own log file under erreurs/, plays an error
' sound and calls erreur().
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO

Partial Public Class OFFRES_Lister
    Inherits System.Windows.Forms.Form

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles bt_lister_offres_export_pdf.Click
        'Button4 = bt_lister_offres_export_pdf
        Try

            ' TextBox1 stays visible for the whole export and is hidden again only on the success
            ' path.
            TextBox1.Visible = True
            'Progress bar
            ProgressBar1.Minimum = 0
            ' The bar starts at 1 and moves 6 per PerformStep, with one step per header cell, two
            ' per data row and two around writing the file; Maximum is not set here, and
            ' PerformStep stops at Maximum.
            ProgressBar1.Value = 1
            ProgressBar1.Step = 6
            ProgressBar1.Style = ProgressBarStyle.Continuous
            ProgressBar1.Visible = True

            Call charger_parametres()
            ' Only entries 1, 2, 6, 7 and 8 of data are read after charger_parametres fills it;
            ' nom and prenom become the page heading.
            nom = data(1)
            prenom = data(2)
            numero = data(6)
            relance = data(7)
            nbr_relance = data(8)

            Call flag_code_input()

            'entete
            Dim entete As String
            entete = nom + " " + prenom

            'création de la table en fonction du nombre de colonnes de DataGridView 
            Dim dTable_offres As New iTextSharp.text.pdf.PdfPTable(DataGridView1.ColumnCount - 2)

            'espacement du texte dans les cellules
            dTable_offres.DefaultCell.Padding = 1
            'largeur de la table et pas la page (100%)
            dTable_offres.WidthPercentage = 100

            dTable_offres.HorizontalAlignment = Element.ALIGN_MIDDLE

            'définir l'épaisseur des bordures
            dTable_offres.DefaultCell.BorderWidth = 1

            'définir le style d'écriture dans le header de la table
            Dim fontStyle As New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 9, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK)

            'définir le style d'écriture des données dans la table
            Dim fontStyle_data As New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, iTextSharp.text.Font.NORMAL, iTextSharp.text.BaseColor.BLACK)

            'définir le style des footers
            Dim fontStyle_footers As New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK)

            'définir le style des entêtes de colonnes
            Dim fontStyle_colonnes As New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, iTextSharp.text.Font.BOLD, iTextSharp.text.BaseColor.BLACK)

            'ajout le nom des colonnes dans l'entete du tableau
            For Each column As DataGridViewColumn In DataGridView1.Columns

                ' This test and the next one exclude each other through nbr_relance, so each grid
                ' column adds at most one header cell.
                If nbr_relance <> 1 And column.HeaderText <> "O.Doc" And column.HeaderText <> "R.Doc" Then
                    Dim cell As New PdfPCell(New Phrase(column.HeaderText, fontStyle_colonnes))
                    'définir le background des cellules de l'entete
                    cell.BackgroundColor = New BaseColor(240, 240, 240)

                    dTable_offres.AddCell(cell)
                    ProgressBar1.PerformStep()
                End If

                ' When nbr_relance is 1, the reponse2_offre and relance2_offre headers are also
                ' left out, along with O.Doc and R.Doc.
                If nbr_relance = 1 And column.HeaderText <> "O.Doc" And column.HeaderText <> "R.Doc" And column.HeaderText <> "reponse2_offre" And column.HeaderText <> "relance2_offre" Then
                    Dim cell2 As New PdfPCell(New Phrase(column.HeaderText, fontStyle_colonnes))
                    'définir le background des cellules de l'entete
                    cell2.BackgroundColor = New BaseColor(240, 240, 240)

                    dTable_offres.AddCell(cell2)
                    ProgressBar1.PerformStep()
                End If

            Next

            ' This loop only moves the progress bar once per row; i is reused as the 1-based
            ' counter just below, so its count here is overwritten.
            Dim i As Integer = -1

            'avance la barre de progression pour chaque ligne
            For Each row As DataGridViewRow In DataGridView1.Rows
                i += 1

                ProgressBar1.PerformStep()

            Next

            'ajout les données dans les cellules
            For i = 1 To DataGridView1.RowCount
                For j = 0 To DataGridView1.Columns.Count - 2
                    If j <> 13 Then
                        ' If a cell's Value is Nothing, ToString throws, the Catch below runs and
                        ' no PDF is written.
                        Dim data = DataGridView1.Rows(i - 1).Cells(j).Value.ToString
                        Dim cell As New PdfPCell(New Phrase(data, fontStyle_data))

                        Dim couleur_cellule As Color

                        ' The PDF cell copies the grid cell's own Style.BackColor; an unset colour
                        ' is Color.Empty, whose ToArgb is 0.
                        couleur_cellule = DataGridView1.Rows(i - 1).Cells(j).Style.BackColor

                        Dim c As Integer = couleur_cellule.ToArgb
                        ' Despite their names, alpha, rouge and vert receive R, G and B, which is
                        ' the order the BaseColor constructor expects.
                        Dim alpha As Integer = System.Drawing.Color.FromArgb(c).R
                        Dim rouge As Integer = System.Drawing.Color.FromArgb(c).G
                        Dim vert As Integer = System.Drawing.Color.FromArgb(c).B
                        Dim bleu As Integer = couleur_cellule.ToArgb

                        ' A zero ARGB formats as "000000" and gets no background; LightGreen
                        ' (FF90EE90) is negative as Integer and formats as "FF90EE90", so it gives
                        ' BaseColor(144, 238, 144), and opaque black ("FF000000") is also painted.
                        Dim test As String = bleu.ToString("X6")

                        If test <> "000000" Then
                            cell.BackgroundColor = New BaseColor(alpha, rouge, vert)

                        End If

                        dTable_offres.AddCell(cell)
                    End If
                Next
                ProgressBar1.PerformStep()

            Next


            Dim dossier As String

            'Dossier "export" pour sauvegarder le fichier pdf
            dossier = My.Application.Info.DirectoryPath + "/export/"
            'Création du répertoire export/ s'il n'existe pas
            If Not Directory.Exists(dossier) Then
                Directory.CreateDirectory(dossier)
            End If

            'Création du fichier "export_pdf.pdf" en mode écriture
            Using stream As New FileStream(dossier + "Export_Pdf.pdf", FileMode.Create)
                ' A4 is rotated to landscape, with 10-point margins on the left, right and top and
                ' none at the bottom.
                Dim doc As New iTextSharp.text.Document(PageSize.A4.Rotate, 10, 10, 10, 0)
                ' The writer must be bound to the stream before doc.Open, or the content added
                ' afterwards is not written to the file.
                PdfWriter.GetInstance(doc, stream)

                doc.Open()

                ProgressBar1.PerformStep()


                ' Items appear on the page in the order they are added: heading, table, legend
                ' image, then footer.
                doc.Add(New Phrase(New Chunk(entete, fontStyle)))
                doc.Add(dTable_offres)

                'image légende
                Dim image_legende As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(IO.Path.GetFullPath("images/code_couleur_legende.jpg"))
                image_legende.ScalePercent(50)
                ' ScaleToFit, applied last, sets the final size: the image fits within 250 by 250
                ' points and keeps its proportions.
                image_legende.ScaleToFit(250, 250)

                'ajoute l'image à la page PDF
                doc.Add(image_legende)

                'texte footer
                doc.Add(New Phrase(New iTextSharp.text.Chunk("© Copyright " + annee_en_cours + " - Jean Martin - EMPLOI Suivi®  -  ", fontStyle_footers)))
                doc.Add(New Phrase(New iTextSharp.text.Chunk("Site EMPLOI Suivi : http://www.site-emploi.example/sites/EMPLOI_Suivi/", fontStyle_footers)))

                ' The document must be closed so the PDF is complete on disk before Process.Start
                ' hands it to the default viewer.
                doc.Close()
                stream.Close()

                ProgressBar1.PerformStep()

                'Lecture du fichier PDF avec son viewer 
                Process.Start(dossier + "Export_Pdf.pdf")
            End Using

            TextBox1.Visible = False


            ' Sounds play only when son is 1; the error sound in the Catch plays whatever son
            ' holds.
            If son = 1 Then
                My.Computer.Audio.Play("sons/Exportation_Terminee.wav")
            End If

            'lance la boucle du clignotement du label
            Menu_Base.Label89.Text = "! EXPORT RÉUSSI !"
            duree = 8 ' 4 secondes
            Call sauve_reussie_clignotement()

            ProgressBar1.Visible = False

        Catch ex As Exception
            Dim message_erreur As String
            message_erreur = "! Erreur dans le code : log_Lister_Offres_03!" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            ' OpenMode.Output overwrites the log, so only the last error is kept; fixed file
            ' number 1 is opened and closed within these lines.
            FileOpen(1, "erreurs/log_Lister_Offres_03.txt", OpenMode.Output)
            Print(1, message_erreur)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")

            Call erreur()

        End Try
    End Sub

    Private Sub AperçuImpressionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AperçuImpressionToolStripMenuItem.Click
        'aperçu avant impression
        Try
            ' These controls are hidden while the grid is previewed and restored after the dialog
            ' closes or in the Catch.
            bt_lister_offres_export_excel.Visible = False
            bt_lister_offres_export_pdf.Visible = False
            bt_lister_offres_fermer.Visible = False
            MenuStrip1.Visible = False

            Dim objet_Prev As New PrintControl.ControlPrint(DataGridView1)
            PrintPreviewDialog1.Document = objet_Prev
            ' Settings chosen in ParamètresImpressionToolStripMenuItem_Click reach the print
            ' object through PageSetupDialog1.
            objet_Prev.PrinterSettings = PageSetupDialog1.PrinterSettings
            objet_Prev.DefaultPageSettings = PageSetupDialog1.PageSettings


            PrintPreviewDialog1 = PrintPreviewDialog1
            ' ShowDialog blocks until the preview closes, so the controls are restored only after
            ' that.
            PrintPreviewDialog1.ShowDialog()

            bt_lister_offres_export_excel.Visible = True
            bt_lister_offres_export_pdf.Visible = True
            bt_lister_offres_fermer.Visible = True
            MenuStrip1.Visible = True

        Catch ex As Exception
            bt_lister_offres_export_excel.Visible = True
            bt_lister_offres_export_pdf.Visible = True
            bt_lister_offres_fermer.Visible = True
            MenuStrip1.Visible = True
            Dim message_erreur As String
            message_erreur = "! Erreur dans le code : log_Lister_Offres_04 !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            FileOpen(1, "erreurs/log_Lister_Offres_04.txt", OpenMode.Output)
            Print(1, message_erreur)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")

            Call erreur()

        End Try


    End Sub

    Private Sub ImprimerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImprimerToolStripMenuItem.Click
        'imprimer
        Try
            bt_lister_offres_export_excel.Visible = False
            bt_lister_offres_export_pdf.Visible = False
            bt_lister_offres_fermer.Visible = False
            MenuStrip1.Visible = False

            Dim objet_Prev As New PrintControl.ControlPrint(DataGridView1)

            objet_Prev.PrinterSettings = PageSetupDialog1.PrinterSettings
            objet_Prev.DefaultPageSettings = PageSetupDialog1.PageSettings
            ' Printing starts straight away with the copied settings; no preview is shown.
            objet_Prev.Print()

            bt_lister_offres_export_excel.Visible = True
            bt_lister_offres_export_pdf.Visible = True
            bt_lister_offres_fermer.Visible = True
            MenuStrip1.Visible = True

            If son = 1 Then
                My.Computer.Audio.Play("sons/Impression_terminee.wav")
            End If

            'lance la boucle du clignotement du label
            Menu_Base.Label89.Text = "! IMPRESSION RÉUSSIE !"
            duree = 8 ' 4 secondes
            Call sauve_reussie_clignotement()

        Catch ex As Exception
            bt_lister_offres_export_excel.Visible = True
            bt_lister_offres_export_pdf.Visible = True
            bt_lister_offres_fermer.Visible = True
            MenuStrip1.Visible = True
            Dim message_erreur As String
            message_erreur = "! Erreur dans le code : log_Lister_Offres_05 !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            FileOpen(1, "erreurs/log_Lister_Offres_05.txt", OpenMode.Output)
            Print(1, message_erreur)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")

            Call erreur()

        End Try


    End Sub

    Private Sub ParamètresImpressionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ParamètresImpressionToolStripMenuItem.Click
        'choix des paramètres d'impression
        Dim objet_PageSetup As New PrintControl.ControlPrint(DataGridView1)

        ' A fresh print object is made for each setup, and only the dialog's PrinterSettings and
        ' PageSettings carry over to preview and print.
        PageSetupDialog1.Document = objet_PageSetup
        PageSetupDialog1.ShowDialog()
    End Sub

    Private Sub FermerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FermerToolStripMenuItem.Click
        ' Both export files are removed on close, so a later session starts without old exports.
        If IO.File.Exists(My.Application.Info.DirectoryPath & "/export/Export_Excel.xlsx") Then
            IO.File.Delete(My.Application.Info.DirectoryPath & "/export/Export_Excel.xlsx")
        End If

        If IO.File.Exists(My.Application.Info.DirectoryPath & "/export/Export_Pdf.pdf") Then
            IO.File.Delete(My.Application.Info.DirectoryPath & "/export/Export_Pdf.pdf")
        End If

        ' AnimateWindow is called with the form handle, 1000 ms and the winHide Or winBlend flags
        ' before Close.
        Call AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)

        Me.Close()
    End Sub

    ''' <summary>
    ''' The .chm path is relative to the working directory, and the help opens at the "Lister les
    ''' Offres" keyword.
    ''' </summary>
    Private Sub AideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem.Click
        'ouvre le fichier help
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Lister les Offres")
    End Sub
End Class
