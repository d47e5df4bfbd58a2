' Exports the rows of DataGridView1 to a new Excel workbook through late-bound COM automation and
' leaves the workbook open for the user. It writes a title in A1, a white-on-black header row on
' row 3 and the data from row 4, copying each grid cell's background color. It then adds thin
' borders, a legend picture below the data, landscape margins and footers. nbr_relance chooses the
' column layout: when it is 1, grid columns 10 and 11 are dropped and column 12 moves into sheet
' column 11 (K). On an exception, Excel is closed without prompts, the error is written to a log
' file and erreur() is called.
Imports Offres_Print
Imports Excel = Microsoft.Office.Interop.Excel

Imports System.Data.SqlClient
Partial Public Class SUIVIS_Lister
    Inherits System.Windows.Forms.Form

    Private Sub bt_lister_offres_export_excel_Click(sender As Object, e As EventArgs) Handles bt_lister_suivis_export_excel.Click
        ' Declared outside the Try so the Catch block can still reach and quit the Excel instance
        ' if a later step fails.
        Dim xlapp As Object = Nothing
        Try
            TextBox1.Visible = True
            Dim xlwkb, xlsheet, doc
            Dim i, j, col_n, numl As Integer
            Dim titres As String

            numl = 0
            col_n = 0

            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 1
            ' Each PerformStep adds 6 to the bar.
            ProgressBar1.Step = 6

            ProgressBar1.Style = ProgressBarStyle.Continuous
            ProgressBar1.Visible = True


            xlapp = CreateObject("Excel.Application")
            xlwkb = xlapp.WorkBooks.Add
            xlsheet = xlwkb.WorkSheets(1)

            doc = xlsheet
            titres = nom & " " & prenom

            xlsheet.Cells(1, 1).value = titres

            '############ GERER LES COULEURS DE FONTS ET DE FONDS ############
            ' Se positionner sur le début de chaque colonne et changer couleur font et fond
            ' Retrouver le bon index de la cellule en colonne puis ecrire le titre de la colonne

            For Each column As DataGridViewColumn In DataGridView1.Columns
                ' Columns headed "O.Doc" or "R.Doc" get no header cell, and the data pass below is
                ' skipped for them as well.
                If column.HeaderText <> "O.Doc" And column.HeaderText <> "R.Doc" Then

                    col_n = column.Index
                    If nbr_relance <> 1 Then
                        xlsheet.Cells(3, col_n + 1).Font.Color = ColorTranslator.ToOle(Color.White)
                        xlsheet.Cells(3, col_n + 1).Interior.Color = ColorTranslator.ToOle(Color.Black)
                        xlsheet.Cells(3, col_n + 1) = column.HeaderText.ToString()
                    Else
                        ' With nbr_relance = 1, grid columns 10 and 11 are left out and grid
                        ' column 12 goes to sheet column 11 (K), so the sheet has no gap. For
                        ' example, header index 12 is written to Cells(3, 11).
                        If col_n = 10 Or col_n = 11 Then
                        Else
                            If col_n = 12 Then
                                col_n = 10
                            End If
                            xlsheet.Cells(3, col_n + 1).Font.Color = ColorTranslator.ToOle(Color.White)
                            xlsheet.Cells(3, col_n + 1).Interior.Color = ColorTranslator.ToOle(Color.Black)
                            xlsheet.Cells(3, col_n + 1) = column.HeaderText.ToString()
                        End If
                    End If
                    If nbr_relance = 1 Then
                        xlsheet.Columns("G:G").ColumnWidth = 8
                        xlsheet.Columns("I:I").ColumnWidth = 8
                        xlsheet.Columns("K:K").ColumnWidth = 8
                        xlsheet.Columns("M:M").ColumnWidth = 8
                        xlsheet.Columns("H:H").ColumnWidth = 8
                        xlsheet.Columns("J:J").ColumnWidth = 8
                    Else
                        xlsheet.Columns("G:G").ColumnWidth = 8
                        xlsheet.Columns("I:I").ColumnWidth = 8
                        xlsheet.Columns("K:K").ColumnWidth = 8
                        xlsheet.Columns("H:H").ColumnWidth = 8
                        xlsheet.Columns("J:J").ColumnWidth = 8
                        xlsheet.Columns("L:L").ColumnWidth = 8

                    End If

                    '########################################


                    ProgressBar1.PerformStep()


                    ' This pass sits inside the column loop, so the whole grid is written again
                    ' for each kept header column. Sheet row j + 3 holds grid row j - 1, so the
                    ' first data row lands on row 4, just under the headers.
                    For j = 1 To (DataGridView1.RowCount)
                        ' jj is the target sheet column index. It moves with i but is reset at
                        ' grid column 12 so that the later columns shift left.
                        jj = -1
                        xlsheet.cells(j + 3, 1) = DataGridView1.Rows(j - 1).Cells("numero_offre").Value.ToString()
                        ' The last two grid columns are never exported. With 15 columns, i runs
                        ' from 0 to 12.
                        For i = 0 To (DataGridView1.Columns.Count - 3)
                            jj = jj + 1
                            If nbr_relance <> 1 Then
                                ' Date values are written as real dates so that Excel keeps them
                                ' sortable. Other values get the text format "@" first, so Excel
                                ' does not reinterpret them (for example, it would strip leading
                                ' zeros).
                                If IsDate(DataGridView1.Rows(j - 1).Cells(i).Value) = True Then
                                    xlsheet.cells(j + 3, i + 1) = CDate(DataGridView1.Rows(j - 1).Cells(i).Value)
                                Else
                                    xlsheet.cells(j + 3, i + 1).NumberFormat = "@"
                                    xlsheet.cells(j + 3, i + 1) = DataGridView1.Rows(j - 1).Cells(i).Value
                                End If
                                Dim myrgb As System.Drawing.Color = DataGridView1.Rows(j - 1).Cells(i).Style.BackColor
                                Dim dword As Integer = myrgb.ToArgb()
                                ' An unset BackColor (Color.Empty) gives ToArgb() = 0, which
                                ' formats as "000000". Any opaque color has alpha FF and yields
                                ' eight hex digits, so only unstyled cells are skipped and keep
                                ' Excel's default fill.
                                Dim [char] As String = dword.ToString("X6")
                                If [char] <> "000000" Then
                                    ' ColorTranslator.ToOle converts the color to the BGR integer
                                    ' that Excel's Interior.Color expects.
                                    xlsheet.Cells(j + 3, i + 1).Interior.Color = ColorTranslator.ToOle(myrgb)
                                End If
                            Else
                                If i = 10 Or i = 11 Then
                                Else
                                    If i = 12 Then
                                        ' At i = 12, jj would be 12, so it is set back to 10 to
                                        ' write into sheet column 11 (K). Any later column then
                                        ' follows at jj 11, 12 and so on.
                                        jj = 10
                                    End If
                                    If IsDate(DataGridView1.Rows(j - 1).Cells(i).Value) = True Then
                                        xlsheet.cells(j + 3, jj + 1) = CDate(DataGridView1.Rows(j - 1).Cells(i).Value)
                                    Else
                                        xlsheet.cells(j + 3, jj + 1).NumberFormat = "@"
                                        xlsheet.cells(j + 3, jj + 1) = DataGridView1.Rows(j - 1).Cells(i).Value
                                    End If
                                    Dim myrgb As System.Drawing.Color = DataGridView1.Rows(j - 1).Cells(i).Style.BackColor
                                    Dim dword As Integer = myrgb.ToArgb()
                                    Dim [char] As String = dword.ToString("X6")
                                    If [char] <> "000000" Then
                                        xlsheet.Cells(j + 3, jj + 1).Interior.Color = ColorTranslator.ToOle(myrgb)
                                    End If
                                End If
                            End If
                        Next
                    Next
                    ProgressBar1.PerformStep()

                End If

            Next
            doc = Nothing
            ProgressBar1.PerformStep()

            '############ AJOUT DE BORDURES ############
            Dim startBorder As String = "A3"
            ' The bordered area runs from the header row to the last data row: K when nbr_relance
            ' is 1, M when it is 2. With 20 rows and nbr_relance = 2, this gives "A3:M23".
            Dim greatBorder As String = ""
            If nbr_relance = 1 Then
                greatBorder = "K" & 3 + DataGridView1.RowCount & ""
            End If
            If nbr_relance = 2 Then
                greatBorder = "M" & 3 + DataGridView1.RowCount & ""
            End If

            Dim theRange As String = startBorder & ":" & greatBorder
            With xlsheet.Range(theRange)
                ' Setting the four outer edges plus the inside vertical and horizontal lines to
                ' thin continuous lines draws a full grid around every cell in the range.
                With .Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeLeft)
                    .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
                End With
                With .Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeTop)
                    .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
                End With

                With .Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom)
                    .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
                End With
                ProgressBar1.PerformStep()
                With .Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight)
                    .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
                End With
                With .Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlInsideVertical)
                    .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
                End With
                With .Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlInsideHorizontal)
                    .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
                End With
            End With
            ' Applies to the whole sheet, including the title and the headers.
            xlsheet.Cells.font.size = 8

            ' AJOUTER legende_couleurs en bas de la page
            Dim Bottom As Single
            ' After the loops, j has run one past the row count. With 20 rows, j is 21 and the
            ' picture's top aligns with row 25, leaving a blank row below the last data row (23).
            Bottom = CSng(xlsheet.Cells(j + 1 + 3, 5).Top)
            ' The picture is loaded from the images folder beside the executable. It is placed at
            ' left 1 with a size of 150 × 80 points, linked and also saved with the workbook.
            xlsheet.Shapes.AddPicture(My.Application.Info.DirectoryPath & "/images/code_couleur_legende.jpg", True, True, 1, Bottom, 150, 80)

            ' This separate Excel instance is only used for InchesToPoints to set the margins. It
            ' is quit and released right after.
            Dim xlapp2 As New Excel.Application

            ProgressBar1.PerformStep()
            With xlsheet.PageSetup
                .Orientation = Excel.XlPageOrientation.xlLandscape
                .LeftMargin = xlapp2.InchesToPoints(0.5)
                .RightMargin = xlapp2.InchesToPoints(0.05)
                .TopMargin = xlapp2.InchesToPoints(0.05)
                .BottomMargin = xlapp2.InchesToPoints(0.2)
                .HeaderMargin = xlapp2.InchesToPoints(0.05)
                .FooterMargin = xlapp2.InchesToPoints(0.05)
            End With
            xlapp2.Quit()
            xlapp2 = Nothing
            ProgressBar1.PerformStep()
            With xlsheet.PageSetup
                .LeftFooter = "&8&I&D / &T"
                ' The footer's year comes from annee_en_cours.
                .centerFooter = "&8" & "© Copyright " & annee_en_cours & "- Jean Exemple - EMPLOI Suivi®"
                .rightFooter = "&8" & "Site EMPLOI Suivi : http://site.example//sites/EMPLOI_Suivi/"
            End With

            ' Excel is shown and the references are dropped without quitting, so the unsaved
            ' workbook stays open for the user.
            xlapp.Visible = True

            xlsheet = Nothing
            xlwkb = Nothing
            xlapp = Nothing
            ProgressBar1.PerformStep()

            TextBox1.Visible = False
            ' The completion sound plays only when son is 1.
            If son = 1 Then My.Computer.Audio.Play("sons/Exportation_Terminee.wav")
            Menu_Base.Label89.Text = "! EXPORT RÉUSSI !"
            duree = 8
            ' Shows the success message on Menu_Base with duree set to 8 before calling
            ' sauve_reussie_clignotement.
            sauve_reussie_clignotement()
            ProgressBar1.Visible = False
        Catch ex As Exception
            If xlapp IsNot Nothing Then
                Try
                    ' Turning off DisplayAlerts stops a save prompt from blocking Quit. The empty
                    ' inner Catch ignores failures if Excel is already gone.
                    xlapp.DisplayAlerts = False
                    xlapp.Quit()
                Catch
                End Try
                xlapp = Nothing
            End If
            Dim message_erreur As String = "! Erreur dans le code : log_Lister_Suivis_03 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            ' OpenMode.Output overwrites the log on each failure, so only the latest error is
            ' kept. File number 1 must be free at this point.
            FileOpen(1, "erreurs/log_Lister_Suivis_03.txt", OpenMode.Output)
            Print(1, message_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try
    End Sub
End Class
