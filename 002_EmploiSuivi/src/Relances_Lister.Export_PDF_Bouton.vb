' Exports the rows of DataGridView1 to a landscape A4 PDF in an export folder beside the
' application, then opens it with the default viewer. The click handler builds a PdfPTable from
' the grid's headers and cells, copying each cell's background colour. It puts the name from the
' loaded settings above the table and a colour legend image and footer text below it. ProgressBar1
' advances as the work proceeds, and any exception is written to a log file under erreurs before
' erreur is called.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.IO
Imports System.Net.Mail

Partial Public Class Relances_Lister
    Inherits System.Windows.Forms.Form


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles bt_relances_offres_export_pdf.Click

        Try

            ' TextBox1 and ProgressBar1 are hidden again only on the success path; the Catch block
            ' leaves them showing.
            TextBox1.Visible = True

            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 1
            ProgressBar1.Step = 6
            ProgressBar1.Style = ProgressBarStyle.Continuous
            ProgressBar1.Visible = True


            ' The data array is read only after charger_parametres runs, so nom, prenom, numero,
            ' relance and nbr_relance take the freshly loaded values.
            charger_parametres()
            nom = data(1)
            prenom = data(2)
            numero = data(6)

            relance = data(7)
            nbr_relance = data(8)

            flag_code_input()

            Dim ligne As Integer

            Dim nom_prenom_classe As String
            nom_prenom_classe = nom & " " & prenom


            ' The table has two fewer columns than the grid, so with 16 grid columns each PDF row
            ' wraps after 14 cells.
            Dim pdfTable = New PdfPTable(DataGridView1.ColumnCount - 2)

            pdfTable.DefaultCell.Padding = 1
            pdfTable.WidthPercentage = 100
            pdfTable.HorizontalAlignment = Element.ALIGN_MIDDLE
            pdfTable.DefaultCell.BorderWidth = 1

            Dim _small_bold1 As New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 9, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
            Dim _small_normal2 As New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
            Dim _small_bold3 As New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
            Dim _small_bold4 As New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, iTextSharp.text.Font.BOLD, BaseColor.BLACK)


            For Each TTColonne As DataGridViewColumn In DataGridView1.Columns

                ' O.Doc and R.Doc headers are always left out. When nbr_relance is 1, the two
                ' third follow-up headers are also dropped.
                If nbr_relance <> 1 And TTColonne.HeaderText <> "O.Doc" And TTColonne.HeaderText <> "R.Doc" Then
                    Dim cell As New PdfPCell(New Phrase((TTColonne.HeaderText), _small_bold4))
                    cell.BackgroundColor = New BaseColor(240, 240, 240)
                    pdfTable.AddCell(cell)
                    ProgressBar1.PerformStep()
                End If
                If nbr_relance = 1 And TTColonne.HeaderText <> "O.Doc" And TTColonne.HeaderText <> "R.Doc" And TTColonne.HeaderText <> "date3_offre" And TTColonne.HeaderText <> "reponse3_offre" Then
                    Dim cell As New PdfPCell(New Phrase((TTColonne.HeaderText), _small_bold4))
                    cell.BackgroundColor = New BaseColor(240, 240, 240)
                    pdfTable.AddCell(cell)
                    ProgressBar1.PerformStep()
                End If

            Next

            ' This loop only advances the progress bar once per row; ligne is reset by the For
            ' that follows.
            ligne = -1
            For Each TTLigne As DataGridViewRow In DataGridView1.Rows
                ligne = ligne + 1
                ProgressBar1.PerformStep()
            Next


            For ligne = 1 To DataGridView1.RowCount


                ' j runs from 0 to Count-2 and skips index 13, so with 16 columns it visits 15
                ' indices and writes 14 cells, matching the table width.
                For j = 0 To DataGridView1.Columns.Count - 2
                    If j <> 13 Then
                        Dim Content As String = DataGridView1.Rows(ligne - 1).Cells(j).Value.ToString()
                        Dim cell As New PdfPCell(New Phrase(Content, _small_normal2))
                        Dim cc As Color = DataGridView1.Rows(ligne - 1).Cells(j).Style.BackColor
                        Dim Rouge As Integer = Color.FromArgb(cc.ToArgb).R
                        Dim Vert As Integer = Color.FromArgb(cc.ToArgb).G
                        Dim Bleu As Integer = Color.FromArgb(cc.ToArgb).B
                        ' A cell with no style colour gives Color.Empty, whose ToArgb is 0 and
                        ' formats as "000000", so it keeps the PDF default. Opaque black gives
                        ' "FF000000" and is painted.
                        Dim val_ As String = cc.ToArgb.ToString("X6")
                        If val_ <> "000000" Then
                            cell.BackgroundColor = New BaseColor(Rouge, Vert, Bleu)
                        End If
                        pdfTable.AddCell(cell)
                    End If
                Next
                ProgressBar1.PerformStep()
            Next


            '   création fichier pdf

            Dim chemin_fichier As String = My.Application.Info.DirectoryPath & "/export/"
            If Directory.Exists(chemin_fichier) = False Then
                Directory.CreateDirectory(chemin_fichier)
            End If

            ' FileMode.Create replaces any earlier Export_Pdf.pdf, and Using disposes the stream
            ' even if a later step throws.
            Using stream As New FileStream(chemin_fichier & "Export_Pdf.pdf", FileMode.Create)

                ' Margins are 10 points on the left, right and top and 0 at the bottom.
                Dim doc As New Document(PageSize.A4.Rotate, 10.0F, 10.0F, 10.0F, 0.0F)
                PdfWriter.GetInstance(doc, stream)
                doc.Open()
                ProgressBar1.PerformStep()

                doc.Add(New Phrase(New Chunk(nom_prenom_classe, _small_bold1)))
                doc.Add(pdfTable)


                '   Légende des couleurs

                Dim image_bas As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(IO.Path.GetFullPath("images/code_couleur_legende.jpg"))
                image_bas.ScalePercent(50)
                ' ScaleToFit fits the legend inside 250 by 250 points while keeping its aspect
                ' ratio.
                image_bas.ScaleToFit(250, 250)
                doc.Add(image_bas)

                Dim informations As String
                informations = "© Copyright " & annee_en_cours & " - Jean Martin - EMPLOI Suivi®  -  "

                doc.Add(New Phrase(New Chunk(informations, _small_bold3)))
                informations = "Site EMPLOI Suivi : http://emploi-suivi.example/sites/EMPLOI_Suivi/"
                doc.Add(New Phrase(New Chunk(informations, _small_bold3)))



                doc.Close()
                stream.Close()
                ProgressBar1.PerformStep()

                ' The viewer is launched only after doc.Close has finished writing the file.
                Process.Start(chemin_fichier & "Export_Pdf.pdf")

            End Using

            TextBox1.Visible = False

            If son = 1 Then My.Computer.Audio.Play("sons/Exportation_Terminee.wav")
            Menu_Base.Label89.Text = "! EXPORT RÉUSSI !"
            duree = 8
            sauve_reussie_clignotement()
            ProgressBar1.Visible = False

        Catch ex As Exception

            Dim message As String
            message = "! Erreur dans le code : log_Relances_Lister_03 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            ' OpenMode.Output replaces the log's previous contents, so only the latest error is
            ' kept.
            FileOpen(1, "erreurs/log_Relances_Lister_02.txt", OpenMode.Output)
            Print(1, message)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
            Exit Sub
        End Try


    End Sub


End Class
