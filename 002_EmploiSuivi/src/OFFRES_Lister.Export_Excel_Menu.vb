' Exports the offers grid of this form to a new, visible Excel workbook through late-bound COM
' automation, then lays the sheet out for landscape printing. The click handler writes a title
' cell, a header row and one sheet row per grid row, copying date values as dates and everything
' else as text, along with each cell's background colour. The value nbr_relance picks the column
' layout: when it is 1, grid columns 10 and 11 are left out and column 12 takes their place. A
' progress bar advances as the steps run, and any exception hands the Excel instance to
' quitter_excel_cache, writes a log file and plays an error sound.
Imports Microsoft.Office.Interop ' pour exporter en Excel
Imports System.IO.File
Imports System.InvalidOperationException
Imports Offres_Global
Imports PdfSharp            ' imprimer
Imports PdfSharp.Drawing    ' imprimer
Imports PdfSharp.Pdf        ' imprimer
Imports System.Drawing.Printing
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class OFFRES_Lister
    Inherits System.Windows.Forms.Form

    ' EXPORTER AU FORMAT "EXCEL" ****************************************************************************************
    Private Sub ExportExcelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExportExcelToolStripMenuItem.Click
        ' Declared outside the Try so the Catch block can pass it to quitter_excel_cache; it is
        ' still Nothing if the failure happens before CreateObject.
        Dim oExcel As Object = Nothing
        Try
            TextBox1.Visible = True

            Dim i As Integer = 0
            Dim j As Integer = 0
            Dim z As Integer
            Dim couleur As System.Drawing.Color

            ' Each PerformStep call below adds Step (6) to the value, starting from 1.
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 1
            ProgressBar1.Step = 6
            ProgressBar1.Style = ProgressBarStyle.Continuous
            ProgressBar1.Visible = True

            ' ajouter Excel
            Dim oBook As Object
            Dim oSheet As Object
            ' CreateObject binds late, so every member used on oExcel, oBook and oSheet is
            ' resolved at run time and is not checked at compile time.
            oExcel = CreateObject("Excel.Application")
            oBook = oExcel.WorkBooks.Add

            ' ajouter une feuille
            oSheet = oBook.WorkSheets(1)

            With oSheet
                ' remplir la cellule "A1" = [nom] [prénom]
                Dim entete As String
                ' Row 1 holds the title, row 2 stays empty, row 3 holds the column headers and
                ' grid rows start at row 4.
                entete = nom + " " + prenom
                oSheet.Cells(1, 1).value = entete

                ' boucle pour créer les entêtes de colonnes
                Dim column As DataGridViewColumn

                For Each column In DataGridView1.Columns
                    ' Jumping to suivant2 also skips the widths, the row fill and the progress
                    ' step for that column.
                    If column.HeaderText = "O.Doc" Or column.HeaderText = "R.Doc" Then GoTo suivant2

                    ' *******************************************************************
                    ' LIGNE N° 3 = LIBELLÉ DES COLONNES
                    i = column.Index

                    ' Excel columns are 1-based, so grid column index i goes to sheet column i +
                    ' 1.
                    If (nbr_relance <> 1) Then
                        ' Mise en page + écriture dans la cellule du nom de la colonne
                        oSheet.Cells(3, i + 1).Font.Color = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.White)
                        oSheet.Cells(3, i + 1).Interior.Color = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Black)

                        oSheet.Cells(3, i + 1) = column.HeaderText.ToString
                    Else
                        ' Relance n°1 : on saute les colonnes 10 et 11
                        If (i <> 10 And i <> 11) Then
                            ' When nbr_relance is 1, indices 10 and 11 write no header, and index
                            ' 12 is written into sheet column 11 (K), which closes the gap;
                            ' indices 13 and above keep column i + 1.
                            If (i = 12) Then i = 10

                            ' Mise en page + écriture dans la cellule du nom de la colonne
                            oSheet.Cells(3, i + 1).Font.Color = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.White)
                            oSheet.Cells(3, i + 1).Interior.Color = System.Drawing.ColorTranslator.ToOle(System.Drawing.Color.Black)

                            oSheet.Cells(3, i + 1) = column.HeaderText.ToString
                        End If
                    End If
                    ' *******************************************************************

                    ' largeur des colonnes
                    If (nbr_relance = 1) Then
                        ' When nbr_relance is 1 the narrow columns are G to K and M; otherwise
                        ' they are G to L. These widths are set again on every pass of the column
                        ' loop.
                        oSheet.Columns("G:G").ColumnWidth = 8
                        oSheet.Columns("I:I").ColumnWidth = 8
                        oSheet.Columns("K:K").ColumnWidth = 8
                        oSheet.Columns("M:M").ColumnWidth = 8
                        oSheet.Columns("H:H").ColumnWidth = 8

                        oSheet.Columns("J:J").ColumnWidth = 8

                    Else
                        oSheet.Columns("G:G").ColumnWidth = 8
                        oSheet.Columns("I:I").ColumnWidth = 8
                        oSheet.Columns("K:K").ColumnWidth = 8
                        oSheet.Columns("H:H").ColumnWidth = 8

                        oSheet.Columns("J:J").ColumnWidth = 8
                        oSheet.Columns("L:L").ColumnWidth = 8
                    End If

                    ProgressBar1.PerformStep()

                    ' remplir les lignes du tableau
                    For z = 1 To DataGridView1.RowCount
                        ' The row fill runs inside the column loop, so each exported column
                        ' rewrites every row. jj restarts at -1 for each row, so its first
                        ' increment gives 0, which is column A.
                        jj = -1
                        ' Column A gets numero_offre first, but the first pass of the inner loop
                        ' (grid column 0) then writes into the same cell.
                        oSheet.cells(z + 3, 1) = DataGridView1.Rows(z - 1).Cells("numero_offre").Value.ToString
                        ' The upper bound Count - 3 means the last two grid columns are never
                        ' copied into the sheet.
                        For a As Integer = 0 To DataGridView1.Columns.Count - 3

                            ' *******************************************************************
                            ' LE CONTENU DES COLONNES
                            jj += 1
                            If (nbr_relance <> 1) Then
                                ' vérifier si c'est une date ou une valeur texte pour écrire dans la cellule
                                If (IsDate(DataGridView1.Rows(z - 1).Cells(a).Value)) Then
                                    ' Date values are stored as real Excel dates. Other values get
                                    ' the "@" text format before the value is written, so Excel
                                    ' keeps them as typed text and does not convert them.
                                    oSheet.cells(z + 3, a + 1) = CDate(DataGridView1.Rows(z - 1).Cells(a).Value)
                                Else
                                    ' Mise en page de la cellule concernée = valeur texte
                                    oSheet.cells(z + 3, a + 1).NumberFormat = "@"
                                    oSheet.cells(z + 3, a + 1) = DataGridView1.Rows(z - 1).Cells(a).Value
                                End If

                                ' couleur de la cellule du tableau
                                couleur = DataGridView1.Rows(z - 1).Cells(a).Style.BackColor
                                Dim argb As Integer = couleur.ToArgb()
                                ' X6 only sets a minimum of six digits. Color.Empty gives ToArgb
                                ' 0, which becomes "000000" and leaves the cell unfilled. Any
                                ' colour with an alpha byte prints eight digits (opaque black
                                ' gives "FF000000"), so it is painted.
                                Dim colorHex As String = argb.ToString("X6")

                                If colorHex = "000000" Then
                                    ' pas de couleur
                                Else
                                    oSheet.Cells(z + 3, a + 1).Interior.Color = System.Drawing.ColorTranslator.ToOle(couleur)
                                End If
                            Else
                                ' Relance n°1 : on saute les colonnes 10 et 11 du tableau
                                If (a <> 10 And a <> 11) Then
                                    ' Trace: a = 10 gives jj = 10 and a = 11 gives jj = 11, and
                                    ' both are skipped. At a = 12, jj becomes 12 and is reset to
                                    ' 10, so the value lands in column K. At a = 13, jj is 11,
                                    ' which is column L.
                                    If (a = 12) Then jj = 10

                                    ' vérifier si c'est une date ou une valeur texte pour écrire dans la cellule
                                    If (IsDate(DataGridView1.Rows(z - 1).Cells(a).Value)) Then
                                        oSheet.cells(z + 3, jj + 1) = CDate(DataGridView1.Rows(z - 1).Cells(a).Value)
                                    Else
                                        ' Mise en page de la cellule concernée = valeur texte
                                        oSheet.cells(z + 3, jj + 1).NumberFormat = "@"
                                        oSheet.cells(z + 3, jj + 1) = DataGridView1.Rows(z - 1).Cells(a).Value
                                    End If

                                    ' couleur de la cellule du tableau
                                    couleur = DataGridView1.Rows(z - 1).Cells(a).Style.BackColor
                                    Dim argb As Integer = couleur.ToArgb()
                                    Dim colorHex As String = argb.ToString("X6")

                                    If colorHex = "000000" Then
                                        ' pas de couleur
                                    Else
                                        oSheet.Cells(z + 3, jj + 1).Interior.Color = System.Drawing.ColorTranslator.ToOle(couleur)
                                    End If
                                End If
                            End If
                        Next
                    Next

                    ProgressBar1.PerformStep()
suivant2:
                Next
            End With

            ProgressBar1.PerformStep()

            ' créer la bordure
            ' définir des variables
            Dim col1, col2, plage As String
            col1 = "A3"
            col2 = ""
            ' With 20 grid rows the range is "A3:K23" for nbr_relance 1 and "A3:M23" for
            ' nbr_relance 2. It covers the header row and every data row.
            If nbr_relance = 1 Then col2 = "K" & 3 + DataGridView1.RowCount & ""
            If nbr_relance = 2 Then col2 = "M" & 3 + DataGridView1.RowCount & ""
            plage = col1 & ":" & col2

            ' Thin continuous lines on the four outer edges and on all inner vertical and
            ' horizontal lines draw a full grid over that range.
            With oSheet.Range(plage)
                ' créer les bordures de la partie +++ supérieure +++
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
                ' créer les bordures de la partie --- inférieure ---
                With .Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeBottom)
                    .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
                End With

                ProgressBar1.PerformStep()
                ' créer les bordures +++ droite +++
                With .Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlEdgeRight)
                    .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
                End With

                ' créer les bordures ||| intérieures verticales |||
                With .Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlInsideVertical)
                    .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
                End With
                ' créer les bordures +++ intérieures horizontales +++
                With .Borders(Microsoft.Office.Interop.Excel.XlBordersIndex.xlInsideHorizontal)
                    .LineStyle = Microsoft.Office.Interop.Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Microsoft.Office.Interop.Excel.XlBorderWeight.xlThin
                End With
            End With

            ' RAZ le format de la feuille
            ' la taille générale de police à 8
            oSheet.Cells.font.size = 8
            ' ++++++++++++++++++++++++
            ' création du logo (code couleur)
            Dim position_haut As Single
            ' After its For loop, z equals RowCount + 1. With 20 rows z is 21, so the legend's top
            ' edge is aligned with row 25, two rows below the last data row 23.
            position_haut = oSheet.Cells(z + 1 + 3, 5).Top
            ' The arguments are file path, link to file, save with document, left, top, width and
            ' height, in points. The image is read from the images folder beside the executable.
            oSheet.Shapes.AddPicture(My.Application.Info.DirectoryPath + "/images/code_couleur_legende.jpg",
                True, True, 1, position_haut, 150, 80)

            ' ++++++++++++++++++++++++
            Dim xlApp As Excel.Application
            ' A second Excel instance is started only to call InchesToPoints; 1 inch is 72 points,
            ' so 0.5 gives 36.
            xlApp = New Excel.Application

            ProgressBar1.PerformStep()

            ' Mise en page
            With oSheet.PageSetup
                .Orientation = Microsoft.Office.Interop.Excel.XlPageOrientation.xlLandscape
                .LeftMargin = xlApp.InchesToPoints(0.5)
                .RightMargin = xlApp.InchesToPoints(0.05)
                .TopMargin = xlApp.InchesToPoints(0.05)
                .BottomMargin = xlApp.InchesToPoints(0.2)
                .HeaderMargin = xlApp.InchesToPoints(0.05)
                .FooterMargin = xlApp.InchesToPoints(0.05)
            End With

            ' fermer l'instance Excel utilisée pour les conversions
            xlApp.Quit()
            ' Quitting it here does not affect oExcel, which still holds the exported workbook.
            xlApp = Nothing

            ProgressBar1.PerformStep()
            ' définir les pieds de page (Footer)
            With oSheet.PageSetup
                .LeftFooter = "&8&I&D / &T"
                .centerFooter = "&8" & "© Copyright " & annee_en_cours & "- Paul Durand - " & "EMPLOI Suivi®"
                .rightFooter = "&8" & "Site EMPLOI Suivi : http://www.site-auteur.example//sites/EMPLOI_Suivi/"
            End With

            ' lancer Excel
            oExcel.Visible = True
            ' Making oExcel visible hands the open workbook to the user. Clearing these references
            ' releases them from this code without closing Excel.
            oSheet = Nothing
            oBook = Nothing
            oExcel = Nothing
            ProgressBar1.PerformStep()

            ' masquer la zone de texte : TextBox1
            TextBox1.Visible = False

            ' son = 1 enables the completion sound; the path is relative to the current directory.
            If son = 1 Then ' son
                My.Computer.Audio.Play("sons/Exportation_Terminee.wav")
            End If

            '  exportation terminée = OK !
            Menu_Base.Label89.Text = "! EXPORT RÉUSSI !"
            ' The success text goes to Label89 on Menu_Base, and duree is assigned before
            ' sauve_reussie_clignotement is called.
            duree = 8
            Call sauve_reussie_clignotement()

            ProgressBar1.Visible = False
            Exit Sub
        Catch ex As Exception
            ' Excel is handed over for cleanup before logging, so a failed export does not leave
            ' the instance running.
            quitter_excel_cache(oExcel)
            Dim texte As String = "! Erreur dans le code : log_Lister_Offres_06 !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            ' OpenMode.Output replaces the previous contents of the file, so only the latest error
            ' is kept. File number 1 is fixed, and the erreurs folder is resolved relative to the
            ' current directory.
            FileOpen(1, "erreurs/log_Lister_Offres_06.txt", OpenMode.Output)

            Print(1, texte)

            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            ' The error sound plays before erreur is called, and Exit Sub leaves the progress bar
            ' and TextBox1 as they were when the exception occurred.
            Call erreur()
            Exit Sub
        End Try
    End Sub

End Class
