' Exports the rows of DataGridView1 to a new Excel workbook through late-bound COM and then shows
' that workbook to the user. Row 1 holds nom and prenom, row 3 holds the column headers, and the
' data starts on row 4 with each cell's background colour copied over. When nbr_relance is 1, grid
' columns 10 and 11 are dropped and column 12 moves left to fill the gap. The code then adds
' borders, a legend picture, page setup and footers, advancing ProgressBar1 along the way. On any
' exception it calls quitter_excel_cache, writes a log file, plays a sound and calls erreur.
Imports System.Runtime.InteropServices

Partial Public Class Relances_Lister
    Inherits System.Windows.Forms.Form

    Private Sub ExportExcelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportExcelToolStripMenuItem.Click

        ' These are declared As Object so every Excel call is late bound and resolved at run time
        ' against whatever Excel is installed.
        Dim Excel As Object
        Dim Classeur As Object
        Dim Feuille As Object


        Try

            ' TextBox1 stays visible for the whole export and is hidden again once the export
            ' succeeds.
            TextBox1.Visible = True

            Dim iRowNumber As Integer
            Dim iColNumber As Integer
            iRowNumber = 0
            iColNumber = 0

            ProgressBar1.Minimum = 0

            ProgressBar1.Value = 1

            ProgressBar1.Step = 6

            ProgressBar1.Style = ProgressBarStyle.Continuous

            ProgressBar1.Visible = True

            Excel = CreateObject("Excel.Application")

            Classeur = Excel.WorkBooks.Add

            Feuille = Classeur.WorkSheets(1)

            Dim texte As Object

            texte = Feuille

            Dim texte1 As String
            texte1 = nom & " " & prenom


            Feuille.Cells(1, 1).value = texte1


            ' The O.Doc and R.Doc columns get no header, and the body rows are written again on
            ' every pass of this loop, once per exported column.
            For Each col As DataGridViewColumn In DataGridView1.Columns

                If col.HeaderText <> "O.Doc" And col.HeaderText <> "R.Doc" Then

                    iColNumber = col.Index

                    If nbr_relance <> 1 Then

                        ' ColorTranslator.ToOle turns a .NET Color into the OLE colour integer
                        ' that Excel's Font.Color and Interior.Color expect.
                        Feuille.Cells(3, iColNumber + 1).Font.Color = System.Drawing.ColorTranslator.ToOle(Color.White)

                        Feuille.Cells(3, iColNumber + 1).Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.Black)

                        Feuille.Cells(3, iColNumber + 1) = col.HeaderText.ToString


                    Else

                        ' With one reminder, grid indices 10 and 11 get no header and index 12 is
                        ' shifted to 10, so its header lands in sheet column 11 (K) beside index
                        ' 9's header in J.
                        If iColNumber <> 10 And iColNumber <> 11 Then

                            If iColNumber = 12 Then
                                iColNumber = 10
                            End If

                            Feuille.Cells(3, iColNumber + 1).Font.Color = System.Drawing.ColorTranslator.ToOle(Color.White)

                            Feuille.Cells(3, iColNumber + 1).Interior.Color = System.Drawing.ColorTranslator.ToOle(Color.Black)

                            Feuille.Cells(3, iColNumber + 1) = col.HeaderText.ToString

                        End If

                    End If


                    ' The widths depend only on nbr_relance, so every pass sets the same values.
                    ' The one-reminder layout narrows G to K plus M, and the other layout narrows
                    ' G to L.
                    If nbr_relance = 1 Then

                        Feuille.Columns("G:G").ColumnWidth = 8
                        Feuille.Columns("I:I").ColumnWidth = 8
                        Feuille.Columns("K:K").ColumnWidth = 8
                        Feuille.Columns("M:M").ColumnWidth = 8
                        Feuille.Columns("H:H").ColumnWidth = 8
                        Feuille.Columns("J:J").ColumnWidth = 8

                    Else

                        Feuille.Columns("G:G").ColumnWidth = 8
                        Feuille.Columns("I:I").ColumnWidth = 8
                        Feuille.Columns("K:K").ColumnWidth = 8
                        Feuille.Columns("H:H").ColumnWidth = 8
                        Feuille.Columns("J:J").ColumnWidth = 8
                        Feuille.Columns("L:L").ColumnWidth = 8

                    End If

                    ProgressBar1.PerformStep()

                    ' Data starts on sheet row 4, so grid row r (0-based) goes to sheet row r + 4.
                    ' When this loop ends, iRowNumber is left at RowCount + 1.
                    For iRowNumber = 1 To DataGridView1.RowCount

                        jj = -1

                        Feuille.cells(iRowNumber + 3, 1) = DataGridView1.Rows(iRowNumber - 1).Cells("numero_offre").Value.ToString

                        ' The loop stops at Columns.Count - 3, so the last two grid columns are
                        ' never written. jj tracks the target sheet column separately from ii for
                        ' the one-reminder layout.
                        For ii As Integer = 0 To DataGridView1.Columns.Count - 3

                            jj += 1

                            If nbr_relance <> 1 Then

                                ' Values that IsDate accepts are written as real dates through
                                ' CDate so Excel can format and sort them. Other values go in as
                                ' text.
                                If IsDate(DataGridView1.Rows(iRowNumber - 1).Cells(ii).Value) Then

                                    Feuille.cells(iRowNumber + 3, ii + 1) = CDate(DataGridView1.Rows(iRowNumber - 1).Cells(ii).Value)

                                Else

                                    ' The text format "@" is set before the value is assigned so
                                    ' Excel keeps the value as typed instead of converting it.
                                    Feuille.cells(iRowNumber + 3, ii + 1).NumberFormat = "@"
                                    Feuille.cells(iRowNumber + 3, ii + 1) = DataGridView1.Rows(iRowNumber - 1).Cells(ii).Value

                                End If

                                Dim nColor As Color = DataGridView1.Rows(iRowNumber - 1).Cells(ii).Style.BackColor

                                Dim intColor As Integer = nColor.ToArgb

                                ' A default cell style has Color.Empty, whose ARGB value 0 gives
                                ' "000000", so no fill is applied. Color.Black gives "FF000000",
                                ' so black is still copied.
                                Dim hexColor As String = intColor.ToString("X6")

                                If Not hexColor = "000000" Then

                                    Feuille.Cells(iRowNumber + 3, ii + 1).Interior.Color = System.Drawing.ColorTranslator.ToOle(nColor)

                                End If

                            Else

                                ' The skip mirrors the header logic. Grid indices 10 and 11 are
                                ' skipped while jj keeps counting, then at ii = 12 jj is forced to
                                ' 10. That puts the value in column K, and later columns follow on
                                ' from K.
                                If ii <> 10 And ii <> 11 Then

                                    If ii = 12 Then
                                        jj = 10
                                    End If

                                    If IsDate(DataGridView1.Rows(iRowNumber - 1).Cells(ii).Value) Then

                                        Feuille.cells(iRowNumber + 3, jj + 1) = CDate(DataGridView1.Rows(iRowNumber - 1).Cells(ii).Value)

                                    Else

                                        Feuille.cells(iRowNumber + 3, jj + 1).NumberFormat = "@"
                                        Feuille.cells(iRowNumber + 3, jj + 1) = DataGridView1.Rows(iRowNumber - 1).Cells(ii).Value

                                    End If

                                    Dim nColor As Color = DataGridView1.Rows(iRowNumber - 1).Cells(ii).Style.BackColor

                                    Dim intColor As Integer = nColor.ToArgb

                                    Dim hexColor As String = intColor.ToString("X6")

                                    If Not hexColor = "000000" Then

                                        Feuille.Cells(iRowNumber + 3, jj + 1).Interior.Color = System.Drawing.ColorTranslator.ToOle(nColor)

                                    End If

                                End If

                            End If


                        Next

                    Next

                    ProgressBar1.PerformStep()

                End If

            Next

            texte = Nothing


            ProgressBar1.PerformStep()

            Dim od As String
            Dim og As String
            Dim ogod As String

            ' Worked example: with 20 grid rows, nbr_relance = 1 gives od = "K23" and the range
            ' A3:K23 covers the header and all data rows. nbr_relance = 2 gives M23 instead.
            og = "A3"
            od = ""

            If nbr_relance = 1 Then
                od = "K" & 3 + DataGridView1.RowCount & ""
            End If

            If nbr_relance = 2 Then
                od = "M" & 3 + DataGridView1.RowCount & ""
            End If

            ogod = og + ":" + od

            ' Each edge and both inside border sets use thin continuous lines in the automatic
            ' colour, which draws a full grid around the header and data.
            With Feuille.Range(ogod)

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


            ' Font size 8 is applied to every cell of the sheet, after the data has been written.
            Feuille.Cells.font.size = 8


            Dim y As Single
            ' iRowNumber is RowCount + 1 here, so the picture is anchored at sheet row RowCount +
            ' 5. With 20 rows the last data row is 23 and the picture goes to row 25, one empty
            ' row below.
            y = Feuille.Cells(iRowNumber + 1 + 3, 5).Top


            ' The picture is embedded and linked, placed 1 point from the left, and sized 150 by
            ' 80 points.
            Feuille.Shapes.AddPicture(My.Application.Info.DirectoryPath & "/images/code_couleur_legende.jpg", True, True, 1, y, 150, 80)


            ' This second Excel instance serves only for InchesToPoints (0.5 inch = 36 points) and
            ' is closed straight after the margins are set.
            Dim objApp As New Microsoft.Office.Interop.Excel.Application()

            ProgressBar1.PerformStep()

            With Feuille.PageSetup

                .Orientation = Microsoft.Office.Interop.Excel.XlPageOrientation.xlLandscape


                .LeftMargin = objApp.InchesToPoints(0.5)

                .RightMargin = objApp.InchesToPoints(0.05)

                .TopMargin = objApp.InchesToPoints(0.05)

                .BottomMargin = objApp.InchesToPoints(0.2)

                .HeaderMargin = objApp.InchesToPoints(0.05)

                .FooterMargin = objApp.InchesToPoints(0.05)

            End With
            objApp.Quit()

            ProgressBar1.PerformStep()

            With Feuille.PageSetup

                .LeftFooter = "&8" & "&I&D" & " " & "/" & " " & "&T"
                .centerFooter = "&8" & "© Copyright " & annee_en_cours & "- " & "Jean Martin" & " - EMPLOI Suivi" & "®"
                .rightFooter = "&8" & "Site EMPLOI Suivi : http://emploi-suivi.example//sites/EMPLOI_Suivi/"

            End With

            ' Excel is made visible and the references are released without calling Quit, so the
            ' workbook stays open for the user.
            Excel.Visible = True

            Feuille = Nothing

            Classeur = Nothing

            Excel = Nothing

            ProgressBar1.PerformStep()

            TextBox1.Visible = False

            If son = 1 Then

                My.Computer.Audio.Play("sons/Exportation_Terminee.wav")

            End If

            Menu_Base.Label89.Text = "! EXPORT RÉUSSI !"

            duree = 8

            Call sauve_reussie_clignotement()

            ProgressBar1.Visible = False

        Catch ex As Exception
            quitter_excel_cache(Excel)

            Dim mes As String = "! Erreur dans le code : log_Relances_Lister_06 !" + _
                  vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString()
            ' Output mode recreates the log file on every failure, so it only holds the latest
            ' error. File number 1 is closed straight away.
            FileOpen(1, "erreurs/log_Relances_Lister_06.txt", OpenMode.Output)
            Print(1, mes)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")

            Call erreur()

        End Try

    End Sub

End Class
