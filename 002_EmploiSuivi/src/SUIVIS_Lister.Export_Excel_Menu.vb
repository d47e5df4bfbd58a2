' Copies the suivis grid into a new Excel workbook, laid out for printing, through late-bound COM
' automation. A single menu handler does all the work. It writes a title cell and a header row,
' then the grid's values and background colours into the first worksheet, adding column widths and
' borders. Next it places a legend picture below the table and sets page setup and footers, then
' shows Excel to the user. The nbr_relance form value picks one of two column layouts.
' ProgressBar1 and TextBox1 show progress, and any exception closes Excel and writes a log file.
Imports System.ComponentModel
Imports System
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Data.OleDb
Imports System.Security.Cryptography

Partial Public Class SUIVIS_Lister
    Inherits System.Windows.Forms.Form

    Private Sub ExportExcelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportExcelToolStripMenuItem.Click
        ' Declared before the Try so that the Catch block can still reach and quit the Excel
        ' instance if something fails after it has started.
        Dim xlApp As Object = Nothing
        Try
            ' ii is declared here, outside its loop, because its value after the row loop ends is
            ' read again later to place the legend picture.
            Dim _
                ii As Integer,
                xlCelluleArrière As System.Drawing.Color,
                couleur_arriere_plan As String, xlClasseur As Object, xlfeuille As Object,
                Plage_Cellules As String, Plage_Tableau As String, premiere_cellule As String,
                derniere_cellule As String, HautCellules As Single
            TextBox1.Visible = True
            Dim _
                compteur As Integer = 0,
                compteur_2 As Integer = 0
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 1
            ProgressBar1.Step = 6
            ProgressBar1.Style = Windows.Forms.ProgressBarStyle.Continuous
            ProgressBar1.Visible = True

            ' Late binding through CreateObject gives an Object, so the member calls below are
            ' resolved at run time and take no compile-time type checks.
            xlApp = CreateObject("Excel.Application")
            xlClasseur = xlApp.WorkBooks.Add
            xlfeuille = xlClasseur.WorkSheets(1)


            With xlfeuille
                ' Row 1 holds the person's name, row 2 stays empty and row 3 takes the headers, so
                ' grid row n lands on sheet row n + 3.
                .Cells(1, 1).value = nom & " " & prenom
                For Each colonne As DataGridViewColumn In DataGridView1.Columns
                    ' Columns whose header is O.Doc or R.Doc get no header cell, no widths and no
                    ' data pass.
                    If colonne.HeaderText <> "O.Doc" And colonne.HeaderText <> "R.Doc" Then
                        compteur_2 = colonne.Index
                        If nbr_relance <> 1 Then
                            .Cells(3, compteur_2 + 1).Font.Color = ColorTranslator.ToOle(System.Drawing.Color.White)
                            .Cells(3, compteur_2 + 1).Interior.Color = ColorTranslator.ToOle(Color.Black)
                            .Cells(3, compteur_2 + 1) = colonne.HeaderText.ToString
                        Else
                            ' When nbr_relance is 1, grid columns 10 and 11 are dropped and column
                            ' 12 is moved into their place. For example, index 12 is written to
                            ' sheet column 11 (K) instead of 13 (M).
                            If compteur_2 <> 10 And compteur_2 <> 11 Then
                                If compteur_2 = 12 Then
                                    compteur_2 = 10
                                End If
                                .Cells(3, compteur_2 + 1).Font.Color = ColorTranslator.ToOle(System.Drawing.Color.White)
                                .Cells(3, compteur_2 + 1).Interior.Color = ColorTranslator.ToOle(Color.Black)
                                .Cells(3, compteur_2 + 1) = colonne.HeaderText.ToString
                            End If
                        End If
                        ' Both branches give six narrow columns a width of 8 points, G through L
                        ' or G through K plus M. They run again for every exported column but set
                        ' the same values each time.
                        If nbr_relance = 1 Then
                            .Columns("G:G").ColumnWidth = 8
                            .Columns("I:I").ColumnWidth = 8
                            .Columns("K:K").ColumnWidth = 8
                            .Columns("M:M").ColumnWidth = 8
                            .Columns("H:H").ColumnWidth = 8
                            .Columns("J:J").ColumnWidth = 8


                        Else

                            .Columns("G:G").ColumnWidth = 8
                            .Columns("I:I").ColumnWidth = 8
                            .Columns("K:K").ColumnWidth = 8
                            .Columns("H:H").ColumnWidth = 8
                            .Columns("J:J").ColumnWidth = 8
                            .Columns("L:L").ColumnWidth = 8

                        End If
                        ProgressBar1.PerformStep()
                        ' This row pass sits inside the column loop, so every exported header runs
                        ' it again over all rows and writes the same values each time.
                        For ii = 1 To DataGridView1.RowCount
                            jj = -1
                            ' Column 1 first gets numero_offre, but the first pass of the inner
                            ' loop writes grid cell 0 into that same sheet column.
                            .cells(ii + 3, 1) = DataGridView1.Rows(ii - 1).Cells("numero_offre").Value.ToString
                            ' The last two grid columns are left out of the data pass, whatever
                            ' their headers are.
                            For Cellule = 0 To DataGridView1.Columns.Count - 3
                                jj += 1
                                If nbr_relance <> 1 Then
                                    ' Values that parse as dates are written as real dates, so
                                    ' Excel can sort and format them.
                                    If IsDate(DataGridView1.Rows(ii - 1).Cells(Cellule).Value) Then
                                        .cells(ii + 3, Cellule + 1) = CDate(DataGridView1.Rows(ii - 1).Cells(Cellule).Value)
                                    Else
                                        ' All other values get the "@" text format before they are
                                        ' written, so Excel keeps them as typed and does not turn
                                        ' them into numbers or dates.
                                        .cells(ii + 3, Cellule + 1).NumberFormat = "@"
                                        .cells(ii + 3, Cellule + 1) = DataGridView1.Rows(ii - 1).Cells(Cellule).Value
                                    End If
                                    xlCelluleArrière = DataGridView1.Rows(ii - 1).Cells(Cellule).Style.BackColor
                                    Dim objet_couleur = xlCelluleArrière
                                    Dim couleur = objet_couleur.ToArgb()
                                    ' ToArgb includes the alpha byte, so "000000" comes only from
                                    ' an ARGB value of 0, such as an unset Color.Empty. Opaque
                                    ' black gives FF000000 and is still painted, while unset cells
                                    ' keep Excel's default fill.
                                    Dim couleur_toString = couleur.ToString("X6")

                                    If couleur_toString = "000000" Then
                                    Else
                                        .Cells(ii + 3, Cellule + 1).Interior.Color = ColorTranslator.ToOle(xlCelluleArrière)
                                    End If
                                Else
                                    ' jj is the target column index. It still goes up on the
                                    ' skipped cells 10 and 11, then resets to 10 at cell 12. Cell
                                    ' 13 then gives jj 11, so every later column moves two to the
                                    ' left.
                                    If Cellule <> 10 And Cellule <> 11 Then
                                        If Cellule = 12 Then
                                            jj = 10
                                        End If
                                        If IsDate(DataGridView1.Rows(ii - 1).Cells(Cellule).Value) Then
                                            .cells(ii + 3, jj + 1) = CDate(DataGridView1.Rows(ii - 1).Cells(Cellule).Value)
                                        Else
                                            .cells(ii + 3, jj + 1).NumberFormat = "@"
                                            .cells(ii + 3, jj + 1) = DataGridView1.Rows(ii - 1).Cells(Cellule).Value
                                        End If
                                        xlCelluleArrière = DataGridView1.Rows(ii - 1).Cells(Cellule).Style.BackColor
                                        Dim objet_couleur = xlCelluleArrière
                                        Dim couleur = objet_couleur.ToArgb()
                                        Dim couleur_toString = couleur.ToString("X6")

                                        If couleur_toString = "000000" Then
                                        Else
                                            .Cells(ii + 3, jj + 1).Interior.Color = ColorTranslator.ToOle(xlCelluleArrière)
                                        End If
                                    End If
                                End If
                            Next
                        Next
                        ProgressBar1.PerformStep()
                    End If
                Next
            End With
            Dim interieur_Bord As Integer
            ProgressBar1.PerformStep()

            premiere_cellule = "A3"
            derniere_cellule = ""

            ' The table ends at column K for the narrow layout or M for the wide one, on row 3 +
            ' RowCount. For example, 20 rows with nbr_relance = 2 give A3:M23. Only the values 1
            ' and 2 set an end cell.
            If nbr_relance = 1 Then
                derniere_cellule = "K" & (3 + DataGridView1.RowCount) & ""
            End If
            If nbr_relance = 2 Then
                derniere_cellule = "M" & (3 + DataGridView1.RowCount) & ""
            End If
            Plage_Tableau = premiere_cellule & ":" & derniere_cellule
            ' Thin continuous lines on the four outer edges and on the inside vertical and
            ' horizontal lines draw a full grid around headers and data.
            With xlfeuille.Range(Plage_Tableau)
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

            ' Font size 8 covers the whole sheet, headers included.
            xlfeuille.Cells.font.size = 8

            ' After its For loop, ii holds RowCount + 1. For 20 rows that is 21, so the picture's
            ' top edge is row 25, two rows below the last data row 23.
            HautCellules = xlfeuille.Cells(ii + 1 + 3, 5).Top
            ' The legend image is read from the images folder under the program directory and
            ' placed at the left edge, 150 by 80 points.
            xlfeuille.Shapes.AddPicture(My.Application.Info.DirectoryPath & "/images/code_couleur_legende.jpg", True, True, 1, HautCellules, 150, 80)

            ' A second, early-bound Excel instance is started only to call InchesToPoints for the
            ' margins, then quit and released straight after.
            Dim xlAppli As New Microsoft.Office.Interop.Excel.Application
            ProgressBar1.PerformStep()
            With xlfeuille.PageSetup
                .Orientation = Microsoft.Office.Interop.Excel.XlPageOrientation.xlLandscape
                .LeftMargin = xlAppli.InchesToPoints(0.5)
                .RightMargin = xlAppli.InchesToPoints(0.05)
                .TopMargin = xlAppli.InchesToPoints(0.05)
                .BottomMargin = xlAppli.InchesToPoints(0.2)
                .HeaderMargin = xlAppli.InchesToPoints(0.05)
                .FooterMargin = xlAppli.InchesToPoints(0.05)
            End With
            xlAppli.Quit()
            xlAppli = Nothing

            ProgressBar1.PerformStep()
            With xlfeuille.PageSetup
                .LeftFooter = "&8&I&D / &T"
                .centerFooter = "&8© Copyright " & annee_en_cours & "- Marc LEBRUN - EMPLOI Suivi®"
                .rightFooter = "&8Site EMPLOI Suivi : http://emploi-suivi.example/sites/EMPLOI_Suivi/"
            End With


            ' Excel is shown and left running so the user can see, save or print the workbook. The
            ' code only drops its own references and never quits it.
            xlApp.Visible = True

            xlfeuille = Nothing
            xlClasseur = Nothing
            xlApp = Nothing
            ProgressBar1.PerformStep()
            TextBox1.Visible = False
            ' The end sound plays only when the son setting is 1. The label and duree feed the
            ' blinking success notice on Menu_Base.
            If son = 1 Then My.Computer.Audio.Play("sons/Exportation_Terminee.wav")
            Menu_Base.Label89.Text = "! EXPORT RÉUSSI !"
            duree = 8
            Fonction_CLIGNO_sauvegarde_reussie.sauve_reussie_clignotement()
            ProgressBar1.Visible = False
        Catch ex As Exception
            ' Alerts are turned off first so that Quit does not stop to ask about saving the
            ' half-built workbook.
            If xlApp IsNot Nothing Then
                xlApp.DisplayAlerts = False
                xlApp.Quit()
                xlApp = Nothing
            End If
            ProgressBar1.Visible = False
            TextBox1.Visible = False
            Dim ecrire As String = "! Erreur dans le code : log_Lister_Suivis_06 !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            ' OpenMode.Output overwrites the log file, so only the most recent error of this
            ' export is kept.
            FileOpen(1, "erreurs/log_Lister_Suivis_06.txt", OpenMode.Output)
            Print(1, ecrire)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub
End Class
