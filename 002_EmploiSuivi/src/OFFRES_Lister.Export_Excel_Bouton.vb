' Exports the offers grid to a new Excel workbook through late-bound COM automation, formats it
' and then shows it to the user. The button handler writes the name into A1, white-on-black
' headers into row 3 and the grid rows from row 4 down, and copies each cell's background colour.
' When nbr_relance is 1, grid columns 10 and 11 are dropped and the columns after them move left,
' so the table ends at K instead of M. Borders, an 8-point font, a legend picture, page setup and
' footers follow. On any exception the hidden Excel instance is closed and the error is logged to
' a file.
Imports System.IO.FileStream
Imports System.Data.OleDb
Imports System.IO.File
Imports Excel = Microsoft.Office.Interop.Excel

Partial Public Class OFFRES_Lister
    Inherits System.Windows.Forms.Form

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles bt_lister_offres_export_excel.Click

        ' Declared outside the Try so the Catch can pass it to quitter_excel_cache; it is still
        ' Nothing if the failure happens before CreateObject.
        Dim appExcel As Object = Nothing
        Try
            TextBox1.Visible = True
            Dim i As Integer = 0
            Dim j As Integer = 0
            Dim k As Integer
            Dim l As Integer
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 1
            ' Each PerformStep below moves the bar forward by 6: twice per exported column, then
            ' once for each later stage.
            ProgressBar1.Step = 6
            ProgressBar1.Style = ProgressBarStyle.Continuous
            ProgressBar1.Visible = True
            Dim oWB, oSheet
            appExcel = CreateObject("Excel.Application")
            oWB = appExcel.WorkBooks.Add
            oSheet = oWB.WorkSheets(1)
            With oSheet
                Dim nom_prenom As String
                nom_prenom = nom & " " & prenom
                .Cells(1, 1).value = nom_prenom
                For Each col As DataGridViewColumn In DataGridView1.Columns
                    ' Headers with these two texts get no header cell and do not trigger a fill
                    ' pass.
                    If col.HeaderText <> "O.Doc" And col.HeaderText <> "R.Doc" Then
                        i = col.Index
                        If nbr_relance <> 1 Then
                            .Cells(3, i + 1).Font.Color = ColorTranslator.ToOle(Color.White)
                            .Cells(3, i + 1).Interior.Color = ColorTranslator.ToOle(Color.Black)
                            .Cells(3, i + 1) = col.HeaderText.ToString
                        Else
                            ' With nbr_relance at 1, grid indexes 10 and 11 are skipped and index
                            ' 12 is written at sheet column 11 (K) instead of 13 (M), which
                            ' matches the K end of the border range below.
                            If i <> 10 And i <> 11 Then
                                If i = 12 Then
                                    i = 10
                                End If
                                .Cells(3, i + 1).Font.Color = ColorTranslator.ToOle(Color.White)
                                .Cells(3, i + 1).Interior.Color = ColorTranslator.ToOle(Color.Black)
                                .Cells(3, i + 1) = col.HeaderText.ToString
                            End If
                        End If

                        'largeur des colonnes de la tableau a exporter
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
                        ' The row fill below sits inside the column loop, so it runs once for each
                        ' exported header and writes every row again on each pass.
                        ProgressBar1.PerformStep()
                        'remplir la tableau a exporter
                        For k = 1 To DataGridView1.RowCount
                            ' jj holds the target sheet column when nbr_relance is 1. It starts at
                            ' -1 and rises with l, so it equals l until l = 12. There it is reset
                            ' to 10, so grid column 12 goes to sheet column 11 and grid column 13,
                            ' when the grid has one, goes to sheet column 12.
                            jj = -1
                            ' Sheet rows are offset by 3 so data starts at row 4 under the header.
                            ' Column A gets numero_offre first, then the l = 0 pass writes grid
                            ' cell 0 over it.
                            .cells(k + 3, 1) = DataGridView1.Rows.Item(k - 1).Cells("numero_offre").Value.ToString
                            ' The loop stops at Count - 3, so the last two grid columns are never
                            ' copied into data rows.
                            For l = 0 To DataGridView1.Columns.Count - 3
                                jj = jj + 1
                                If nbr_relance <> 1 Then
                                    ' Date-like values are written as real Excel dates; everything
                                    ' else is stored as text.
                                    If IsDate(DataGridView1.Rows.Item(k - 1).Cells(l).Value) = True Then
                                        .cells(k + 3, l + 1) = CType(DataGridView1.Rows.Item(k - 1).Cells(l).Value, Date)
                                    Else
                                        ' Setting the text format before the assignment keeps
                                        ' Excel from converting the value, for example turning a
                                        ' numeric-looking string into a number.
                                        .cells(k + 3, l + 1).NumberFormat = "@"
                                        .cells(k + 3, l + 1) = DataGridView1.Rows.Item(k - 1).Cells(l).Value
                                    End If

                                    Dim couleurss2 As Color = DataGridView1.Rows.Item(k - 1).Cells(l).Style.BackColor 'COULEURS DES CELLULES

                                    ' A cell with no explicit back colour has Color.Empty, whose
                                    ' ToArgb is 0 and formats as "000000", so such cells keep
                                    ' Excel's default fill. Opaque black gives "FF000000" and is
                                    ' therefore still copied.
                                    Dim colortest2 As String = couleurss2.ToArgb().ToString("X6")

                                    If colortest2 <> "000000" Then
                                        .Cells(k + 3, l + 1).Interior.Color = ColorTranslator.ToOle(couleurss2) 'COULEURS CELLULES
                                    End If
                                Else
                                    ' Same column-dropping rule as the headers, with jj used
                                    ' instead of l as the sheet column.
                                    If l <> 10 And l <> 11 Then
                                        If l = 12 Then
                                            jj = 10
                                        End If
                                        If IsDate(DataGridView1.Rows.Item(k - 1).Cells(l).Value) = True Then
                                            .cells(k + 3, jj + 1) = CType(DataGridView1.Rows.Item(k - 1).Cells(l).Value, Date)
                                        Else
                                            .cells(k + 3, jj + 1).NumberFormat = "@"
                                            .cells(k + 3, jj + 1) = DataGridView1.Rows.Item(k - 1).Cells(l).Value
                                        End If

                                        Dim couleurss2 As Color = DataGridView1.Rows.Item(k - 1).Cells(l).Style.BackColor 'COULEURS DES CELLULES
                                        Dim colortest2 As String = couleurss2.ToArgb().ToString("X6")

                                        If colortest2 <> "000000" Then
                                            .Cells(k + 3, jj + 1).Interior.Color = ColorTranslator.ToOle(couleurss2) 'COULEURS CELLULES
                                        End If
                                    End If
                                End If
                            Next
                        Next
                        ProgressBar1.PerformStep()
                    End If
                Next
            End With
            ProgressBar1.PerformStep()
            'Définit avec cette instruction les bordures du tableau
            Dim premiere_cellule As String = "A3"
            Dim derniere_cellule As String = ""
            ' The last row is 3 + RowCount. For example, 20 rows give A3:K23 when nbr_relance is 1
            ' and A3:M23 when it is 2.
            If nbr_relance = 1 Then
                derniere_cellule = "K" & (3 + DataGridView1.RowCount) & ""
            End If
            If nbr_relance = 2 Then
                derniere_cellule = "M" & (3 + DataGridView1.RowCount) & ""
            End If

            Dim cellule_coins As String = premiere_cellule & ":" & derniere_cellule

            With oSheet.Range(cellule_coins)
                'Modification des params de la bordure gauche
                With .Borders(Excel.XlBordersIndex.xlEdgeLeft)
                    .LineStyle = Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Excel.XlBorderWeight.xlThin
                End With
                'Modification des params de la bordure Haut
                With .Borders(Excel.XlBordersIndex.xlEdgeTop)
                    .LineStyle = Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Excel.XlBorderWeight.xlThin
                End With
                'Modification des params de la bordure Bas
                With .Borders(Excel.XlBordersIndex.xlEdgeBottom)
                    .LineStyle = Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Excel.XlBorderWeight.xlThin
                End With
                ProgressBar1.PerformStep()
                'Modification des params de la bordure Droite
                With .Borders(Excel.XlBordersIndex.xlEdgeRight)
                    .LineStyle = Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Excel.XlBorderWeight.xlThin
                End With
                'Modification des params des bordures Verticales.
                With .Borders(Excel.XlBordersIndex.xlInsideVertical)
                    .LineStyle = Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Excel.XlBorderWeight.xlThin
                End With
                'Modification des params des bordures Horizontales.
                With .Borders(Excel.XlBordersIndex.xlInsideHorizontal)
                    .LineStyle = Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Excel.XlBorderWeight.xlThin
                End With
            End With

            'Definir la police a 8 globalement dans la feuille
            oSheet.Cells.font.size = 8

            'code couleur en bas du tableau
            Dim pos_top As Single = oSheet.Cells(k + 1 + 3, 5).Top
            ' After the row loop, k is RowCount + 1, so the picture's top is taken from row
            ' RowCount + 5. For example, 20 rows end at row 23, and the legend is placed at row
            ' 25, one point from the left edge, 150 by 80 points.
            oSheet.Shapes.AddPicture(My.Application.Info.DirectoryPath & "/images/code_couleur_legende.jpg", True, True, 1, pos_top, 150, 80)
            ' This second Excel instance is only used to convert inches to points for the margins,
            ' and it is quit right after.
            Dim xlApp As New Microsoft.Office.Interop.Excel.Application()
            ProgressBar1.PerformStep()

            'AFFICHER LES ENTETES ET PIEDS DE PAGE ET MISE EN PAGE
            With oSheet.PageSetup
                .Orientation = Excel.XlPageOrientation.xlLandscape
                .LeftMargin = xlApp.InchesToPoints(0.5)
                .RightMargin = xlApp.InchesToPoints(0.05)
                .TopMargin = xlApp.InchesToPoints(0.05)
                .BottomMargin = xlApp.InchesToPoints(0.2)
                .HeaderMargin = xlApp.InchesToPoints(0.05)
                .FooterMargin = xlApp.InchesToPoints(0.05)
            End With
            xlApp.Quit()
            ProgressBar1.PerformStep()
            With oSheet.PageSetup
                .LeftFooter = "&8&I&D / &T"
                .centerFooter = "&8© Copyright " + annee_en_cours + "- Jean Martin - EMPLOI Suivi®"
                .rightFooter = "&8Site EMPLOI Suivi : http://emploi-suivi.example//sites/EMPLOI_Suivi/"
            End With
            'EXPORTATION TERMINEE
            appExcel.Visible = True
            ' Excel was made visible first, so the user keeps the open workbook; these lines only
            ' drop this code's references to it.
            oSheet = Nothing
            oWB = Nothing
            appExcel = Nothing
            ProgressBar1.PerformStep()
            TextBox1.Visible = False
            ' The completion sound plays only when son equals 1.
            If son = 1 Then
                My.Computer.Audio.Play("sons/Exportation_Terminee.wav")
            End If
            Menu_Base.Label89.Text = "! EXPORT RÉUSSI !"
            ' duree is set to 8 before sauve_reussie_clignotement is called, and the status text
            ' on Menu_Base is set just before that.
            duree = 8
            sauve_reussie_clignotement()
            ProgressBar1.Visible = False

        Catch ex As Exception
            quitter_excel_cache(appExcel)
            Dim essai As String = "! Erreur dans le code : log_Lister_Offres_02 !" + vbNewLine + vbNewLine + "Description :" + vbNewLine + ex.ToString
            ' File number 1 is opened in Output mode, so each failure overwrites the previous log.
            ' The path is relative to the current directory.
            FileOpen(1, "erreurs/log_Lister_Offres_02.txt", OpenMode.Output)
            Print(1, essai)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            ' The error sound and erreur() run after the log is written, whether or not Excel had
            ' been started.
            erreur()
        End Try


    End Sub

End Class
