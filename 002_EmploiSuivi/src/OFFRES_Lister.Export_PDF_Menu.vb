' Exports the offers grid to a landscape A4 PDF with iTextSharp and opens it, and also sets
' tooltips on grid cells under the mouse. The export handler loads settings, then builds a
' PdfPTable from DataGridView1's header texts and cell values, keeping each cell's background
' color. It writes the table to export/Export_Pdf.pdf under the application folder, between a name
' line, a legend image and a footer, and advances ProgressBar1 throughout. Any exception is
' written to an error log, a sound is played and erreur is called.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class OFFRES_Lister
    Inherits System.Windows.Forms.Form

    Private Sub ExportPdfToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportPdfToolStripMenuItem.Click
        Try
            TextBox1.Visible = True
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 1
            ' PerformStep adds 6 per call and never goes past Maximum. The bar moves once per
            ' header cell, once per row in each of the two row loops, and twice while writing the
            ' file.
            ProgressBar1.Step = 6
            ProgressBar1.Style = ProgressBarStyle.Continuous
            ProgressBar1.Visible = True

            ' This must run before the reads below. nbr_relance comes from data(8) and decides
            ' which header columns are written.
            charger_parametres()

            nom = data(1)
            prenom = data(2)
            numero = data(6)
            relance = data(7)
            nbr_relance = data(8)
            Call flag_code_input()

            Dim infos_utilisateur As String = nom & " " & prenom

            ' Création d'un tableau PDF
            Dim table = New PdfPTable(DataGridView1.ColumnCount - 2)
            ' The table has ColumnCount - 2 columns. iTextSharp closes a row after that many
            ' cells, so every data row must add exactly that count to stay aligned.
            table.DefaultCell.Padding = 1
            table.WidthPercentage = 100
            table.HorizontalAlignment = Element.ALIGN_MIDDLE
            table.DefaultCell.BorderWidth = 1


            'Police d'écriture
            Dim f1 As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 9, 1, iTextSharp.text.BaseColor.BLACK)
            Dim f As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, 0, iTextSharp.text.BaseColor.BLACK)
            Dim f01 As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, 1, iTextSharp.text.BaseColor.BLACK)
            Dim f02 As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, 1, iTextSharp.text.BaseColor.BLACK)

            'Entête
            For Each column As DataGridViewColumn In DataGridView1.Columns
                ' When nbr_relance is not 1, every header except O.Doc and R.Doc is written. The
                ' block below handles 1 and also drops reponse2_offre and relance2_offre. The two
                ' conditions exclude each other, so each column gives at most one header cell.
                If Not nbr_relance = 1 And Not column.HeaderText = "O.Doc" And Not column.HeaderText = "R.Doc" Then
                    Dim cell1 As PdfPCell = New PdfPCell(New Phrase(column.HeaderText, f02))
                    cell1.BackgroundColor = New iTextSharp.text.BaseColor(240, 240, 240)
                    table.AddCell((cell1))
                    ProgressBar1.PerformStep()
                End If
                If nbr_relance = 1 And Not column.HeaderText = "O.Doc" And Not column.HeaderText = "R.Doc" And Not column.HeaderText = "reponse2_offre" And Not column.HeaderText = "relance2_offre" Then
                    Dim cell1 As PdfPCell = New PdfPCell(New Phrase(column.HeaderText, f02))
                    cell1.BackgroundColor = New iTextSharp.text.BaseColor(240, 240, 240)
                    table.AddCell((cell1))
                    ProgressBar1.PerformStep()
                End If
            Next


            Dim i As Integer = -1
            ' This loop only advances the progress bar once per row. The For loop that follows
            ' reassigns i.
            For Each row As DataGridViewRow In DataGridView1.Rows
                i = i + 1
                ProgressBar1.PerformStep()
            Next


            For i = 1 To DataGridView1.RowCount
                ' j runs from 0 to Count - 2 and skips 13, which gives Count - 2 cells per row.
                ' For example, 16 columns give j = 0..14 without 13, that is 14 cells, and the
                ' last column is never read.
                For j = 0 To DataGridView1.Columns.Count - 2
                    If Not j = 13 Then
                        Dim datacell = DataGridView1.Rows(i - 1).Cells(j).Value.ToString
                        Dim cell2 As PdfPCell = New PdfPCell(New Phrase(datacell, f))

                        Dim intValue = DataGridView1.Rows(i - 1).Cells(j).Style.BackColor.ToArgb()
                        Dim myColor As System.Drawing.Color = System.Drawing.Color.FromArgb(intValue)
                        Dim R As Integer = myColor.R
                        Dim G As Integer = myColor.G
                        Dim B As Integer = myColor.B

                        ' X6 pads to at least six hex digits but keeps all eight ARGB digits. An
                        ' unset BackColor gives 0, so "000000", and the cell keeps the default
                        ' background. Opaque red gives "FFFF0000", so the cell is colored.
                        Dim couleur_tag = DataGridView1.Rows(i - 1).Cells(j).Style.BackColor.ToArgb.ToString("X6")

                        If Not couleur_tag = "000000" Then
                            cell2.BackgroundColor = New BaseColor(R, G, B)
                        End If

                        table.AddCell(cell2)
                    End If
                Next
                ProgressBar1.PerformStep()
            Next

            'Exports
            Dim savefilepath As String = My.Application.Info.DirectoryPath & "/export/"
            ' Check if the directory exist
            If Not System.IO.Directory.Exists(savefilepath) Then
                ' Create the directory.
                System.IO.Directory.CreateDirectory(savefilepath)
            End If
            ' FileMode.Create replaces the previous export on every run.
            Using fs As New FileStream(savefilepath & "Export_Pdf.pdf", FileMode.Create)
                ' Landscape A4, with 10-point left, right and top margins and no bottom margin.
                Dim doc = New Document(PageSize.A4.Rotate, 10, 10, 10, 0)
                Dim writer As PdfWriter = PdfWriter.GetInstance(doc, fs)
                doc.Open()
                ProgressBar1.PerformStep()
                ' création de la ligne du nom et du prénom
                doc.Add(New Phrase(New Chunk(infos_utilisateur, f1)))
                doc.Add(table)

                'Add Image Code couleur
                Dim img As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(IO.Path.GetFullPath("images/code_couleur_legende.jpg"))
                img.ScalePercent(50)
                ' ScaleToFit sets the final size, fitting the image within 250 by 250 points with
                ' its proportions kept.
                img.ScaleToFit(250, 250)
                doc.Add(img)

                doc.Add(New Phrase(New Chunk("© Copyright " & annee_en_cours & " - Paul MARTIN - EMPLOI Suivi®  -  ", f01)))
                doc.Add(New Phrase(New Chunk("Site EMPLOI Suivi : http://emploi-suivi.example//sites/EMPLOI_Suivi/", f01)))
                ' The document and stream are closed before Process.Start, so the viewer opens a
                ' finished file.
                doc.Close()
                fs.Close()
                ProgressBar1.PerformStep()

                ' Opens the PDF with whatever program is associated with .pdf files.
                System.Diagnostics.Process.Start(savefilepath & "Export_Pdf.pdf")
            End Using
            TextBox1.Visible = False
            If son = 1 Then My.Computer.Audio.Play("sons/Exportation_Terminee.wav")

            Menu_Base.Label89.Text = "! EXPORT RÉUSSI !"
            duree = 8
            Call sauve_reussie_clignotement()
            ProgressBar1.Visible = False

        Catch ex As Exception

            Dim error_msg As String = "! Erreur dans le code : log_Lister_Offres_07 !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString

            ' OpenMode.Output replaces the log file, so it holds only the latest error.
            FileOpen(1, "erreurs/log_Lister_Offres_07.txt", OpenMode.Output)
            Print(1, error_msg)
            FileClose(1)

            ' This sound plays whatever the value of son. On this path TextBox1 and ProgressBar1
            ' stay visible, because the lines that hide them are skipped.
            My.Computer.Audio.Play("sons/679.wav")

            Call erreur()
        End Try
    End Sub

    Private Sub DataGridView1_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellMouseEnter

        ' Whole-row selection is set again each time the mouse enters a cell, header cells
        ' included.
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' RowIndex -1 is the header row. Returning here avoids indexing Rows with -1.
        If e.RowIndex = -1 Then Return
        ' -----------------------------------------------------
        If e.ColumnIndex = 13 Or e.ColumnIndex = 14 Then
            ' Columns 13 and 14 get the options hint. Column 13 is also the column the export
            ' skips.
            With DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
                .ToolTipText = "Si Voyant Rouge ou Vert, Cliquez pour plus d'Options..."
            End With
        End If
        ' -----------------------------------------------------
        If e.ColumnIndex = 0 Then
            With DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
                .ToolTipText = "Faire un Clic-Gauche pour Copier les Informations de la Société..."
            End With
        End If
        ' -----------------------------------------------------

    End Sub

    Private Sub DataGridView1_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick


    End Sub

End Class
