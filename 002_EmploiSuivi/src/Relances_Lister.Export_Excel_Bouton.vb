' Exports the offer follow-up grid on this form to a new Excel workbook through COM automation,
' then leaves the workbook open for the user. It writes the person's name in A1, the grid headers
' in row 3 and one sheet row per grid row from row 4, copying cell background colors and keeping
' dates as real dates. The layout depends on nbr_relance: with 1, grid columns 10 and 11 are
' dropped and column 12 takes their place. Borders, font size, a color legend picture, margins and
' footers follow. On any exception the error is logged, the Excel instance is closed without
' prompts and an error message is shown.
Imports Microsoft.Office.Interop

Partial Public Class Relances_Lister
    Inherits System.Windows.Forms.Form

    'EXPORT VERS EXCEL DU LISTING DES OFFRES
    '########################################
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles bt_relances_offres_export_excel.Click
        ' Declared outside the Try so the Catch can quit the Excel instance; it is cleared once
        ' the workbook is handed to the user, so a later failure does not close it.
        Dim app_export As Object = Nothing
        Try
            TextBox1.Visible = True
            Dim i, ii As Integer
            Dim numero_offre As Integer
            Dim app, Classeur, Feuille As Object
            Dim colorcode As Color
            Dim nom_prenom_personne As String
            Dim i_font As Integer
            i_font = 0
            i = 0
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 1
            ProgressBar1.Step = 6
            ProgressBar1.Style = ProgressBarStyle.Continuous
            ProgressBar1.Visible = True

            app = CreateObject("Excel.Application")
            app_export = app
            Classeur = app.WorkBooks.Add

            Feuille = Classeur.WorkSheets(1)
            Dim wf = Feuille
            nom_prenom_personne = nom + " " + prenom
            wf.Cells(1, 1).value = nom_prenom_personne

            For Each Col As DataGridViewColumn In DataGridView1.Columns
                ' Columns headed "O.Doc" or "R.Doc" get no header and do not start the row-writing
                ' loop nested below.
                If Col.HeaderText <> "O.Doc" And Col.HeaderText <> "R.Doc" Then
                    i = Col.Index
                    If nbr_relance <> 1 Then
                        wf.Cells(3, i + 1).Font.Color = ColorTranslator.ToOle(Color.White)
                        wf.Cells(3, i + 1).Interior.Color = ColorTranslator.ToOle(Color.Black)
                        wf.Cells(3, i + 1) = Col.HeaderText.ToString
                    Else
                        ' With nbr_relance = 1, grid columns 10 and 11 get no header and column
                        ' 12's header goes to Excel column 11 (K): index 12 becomes 10, so
                        ' Cells(3, 11).
                        If i <> 10 And i <> 11 Then
                            If i = 12 Then
                                i = 10
                            End If
                            wf.Cells(3, i + 1).Font.Color = ColorTranslator.ToOle(Color.White)
                            wf.Cells(3, i + 1).Interior.Color = ColorTranslator.ToOle(Color.Black)
                            wf.Cells(3, i + 1) = Col.HeaderText.ToString
                        End If
                    End If

                    ' The two layouts narrow different sets: G to K plus M for nbr_relance = 1, G
                    ' to L otherwise.
                    If nbr_relance = 1 Then
                        wf.Columns("G:G").ColumnWidth = 8
                        wf.Columns("I:I").ColumnWidth = 8
                        wf.Columns("K:K").ColumnWidth = 8
                        wf.Columns("M:M").ColumnWidth = 8
                        wf.Columns("H:H").ColumnWidth = 8
                        wf.Columns("J:J").ColumnWidth = 8
                    Else
                        wf.Columns("G:G").ColumnWidth = 8
                        wf.Columns("I:I").ColumnWidth = 8
                        wf.Columns("K:K").ColumnWidth = 8
                        wf.Columns("H:H").ColumnWidth = 8
                        wf.Columns("J:J").ColumnWidth = 8
                        wf.Columns("L:L").ColumnWidth = 8
                    End If

                    ProgressBar1.PerformStep()
                    ' Grid rows are 0-based and data starts under the header in row 3, so grid row
                    ' numero_offre - 1 lands on sheet row numero_offre + 3; the first grid row
                    ' goes to row 4.
                    For numero_offre = 1 To DataGridView1.RowCount

                        ' jj is the target sheet column for the nbr_relance = 1 layout; reset per
                        ' row, it follows ii so it can be pulled back when columns are dropped.
                        jj = -1
                        wf.cells(numero_offre + 3, 1) = DataGridView1.Rows(numero_offre - 1).Cells("numero_offre").Value.ToString
                        ' Stopping at Columns.Count - 3 means the last two grid columns are never
                        ' written in data rows.
                        For ii = 0 To DataGridView1.Columns.Count - 3
                            jj += 1
                            If nbr_relance <> 1 Then
                                If IsDate(DataGridView1.Rows(numero_offre - 1).Cells(ii).Value) Then
                                    wf.cells(numero_offre + 3, ii + 1) = CDate(DataGridView1.Rows(numero_offre - 1).Cells(ii).Value)
                                Else
                                    ' The text format "@" is set before the value so Excel stores
                                    ' it as typed instead of converting a number-like string.
                                    wf.cells(numero_offre + 3, ii + 1).NumberFormat = "@"
                                    wf.cells(numero_offre + 3, ii + 1) = DataGridView1.Rows(numero_offre - 1).Cells(ii).Value
                                End If
                                'Here the colorcode is gived back to the excel file

                                colorcode = DataGridView1.Rows(numero_offre - 1).Cells(ii).Style.BackColor
                                Dim argbValue As Integer = colorcode.ToArgb()
                                ' "X6" pads to at least six hex digits, so "000000" only matches
                                ' an ARGB of 0, as for Color.Empty, the unset style color; red
                                ' gives "FFFF0000" and is painted, while unset cells keep Excel's
                                ' default fill.
                                Dim hexColor As String = argbValue.ToString("X6")


                                If hexColor <> "000000" Then
                                    wf.Cells(numero_offre + 3, ii + 1).Interior.Color = ColorTranslator.ToOle(colorcode)
                                End If
                            Else
                                ' At ii = 12, jj is set back to 10, so column 12 lands in sheet
                                ' column 11 and later columns keep the shift of two (index 13 goes
                                ' to column 12).
                                If ii <> 10 And ii <> 11 Then
                                    If ii = 12 Then
                                        jj = 10
                                    End If
                                    If IsDate(DataGridView1.Rows(numero_offre - 1).Cells(ii).Value) Then
                                        wf.cells(numero_offre + 3, jj + 1) = CDate(DataGridView1.Rows(numero_offre - 1).Cells(ii).Value)
                                    Else
                                        wf.cells(numero_offre + 3, jj + 1).NumberFormat = "@"
                                        wf.cells(numero_offre + 3, jj + 1) = DataGridView1.Rows(numero_offre - 1).Cells(ii).Value
                                    End If
                                    'Here the colorcode is gived back to the excel file

                                    colorcode = DataGridView1.Rows(numero_offre - 1).Cells(ii).Style.BackColor
                                    Dim argbValue As Integer = colorcode.ToArgb()
                                    Dim hexColor As String = argbValue.ToString("X6")


                                    If hexColor <> "000000" Then
                                        wf.Cells(numero_offre + 3, jj + 1).Interior.Color = ColorTranslator.ToOle(colorcode)
                                    End If
                                End If
                            End If
                        Next
                    Next
                    ProgressBar1.PerformStep()
                End If
            Next
            wf = Nothing

            'Traçage des Bordures du tableau
            ProgressBar1.PerformStep()
            Dim place1_borders As String = "A3"
            Dim place2_borders As String = ""
            ' The border range ends on the last data row, 3 + RowCount: with 5 rows and
            ' nbr_relance = 1 it is "A3:K8". Only values 1 and 2 set an end column; any other
            ' leaves "A3:".
            If nbr_relance = 1 Then
                place2_borders = "K" & 3 + DataGridView1.RowCount & ""
            End If
            If nbr_relance = 2 Then
                place2_borders = "M" & 3 + DataGridView1.RowCount & ""
            End If
            Dim Range_borders As String = place1_borders & ":" & place2_borders

            With Feuille.Range(Range_borders)

                ' All six edges, outer and inner, get the same thin continuous line, gridding
                ' every cell of the table.
                With .Borders(Excel.XlBordersIndex.xlEdgeLeft)
                    .LineStyle = Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Excel.XlBorderWeight.xlThin
                End With

                With .Borders(Excel.XlBordersIndex.xlEdgeTop)
                    .LineStyle = Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Excel.XlBorderWeight.xlThin
                End With

                With .Borders(Excel.XlBordersIndex.xlEdgeBottom)
                    .LineStyle = Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Excel.XlBorderWeight.xlThin
                End With

                ProgressBar1.PerformStep()

                With .Borders(Excel.XlBordersIndex.xlEdgeRight)
                    .LineStyle = Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Excel.XlBorderWeight.xlThin
                End With

                With .Borders(Excel.XlBordersIndex.xlInsideVertical)
                    .LineStyle = Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Excel.XlBorderWeight.xlThin
                End With

                With .Borders(Excel.XlBordersIndex.xlInsideHorizontal)
                    .LineStyle = Excel.XlLineStyle.xlContinuous
                    .ColorIndex = 0
                    .TintAndShade = 0
                    .Weight = Excel.XlBorderWeight.xlThin
                End With

            End With
            ' Applied after all writes, so title, headers and data share size 8.
            Feuille.Cells.font.size = 8

            ' numero_offre keeps the value the last row loop left, RowCount + 1, so the legend's
            ' top aligns with row RowCount + 5: with 5 rows the data ends on row 8 and the picture
            ' starts at row 10.
            Dim balise_top As Single = Feuille.Cells(numero_offre + 1 + 3, 5).Top
            ' The image is read from the images folder beside the executable, linked and saved
            ' with the workbook, 1 point from the left edge, 150 by 80 points.
            Feuille.Shapes.AddPicture(My.Application.Info.DirectoryPath & "/images/code_couleur_legende.jpg", True, True, 1, balise_top, 150, 80)

            ' A second Excel instance is started only for InchesToPoints (0.5 inch gives 36
            ' points) and quit right after the margins are set.
            Dim app_printing As New Excel.Application
            ProgressBar1.PerformStep()
            With Feuille.PageSetup

                'Paysage
                .Orientation = Excel.XlPageOrientation.xlLandscape
                ' les marges
                .LeftMargin = app_printing.InchesToPoints(0.5)
                .RightMargin = app_printing.InchesToPoints(0.05)
                .TopMargin = app_printing.InchesToPoints(0.05)
                .BottomMargin = app_printing.InchesToPoints(0.2)
                .HeaderMargin = app_printing.InchesToPoints(0.05)
                .FooterMargin = app_printing.InchesToPoints(0.05)

            End With
            app_printing.Quit()
            app_printing = Nothing
            ProgressBar1.PerformStep()
            With Feuille.PageSetup
                .LeftFooter = "&8&I&D / &T"
                .centerFooter = "&8© Copyright " & annee_en_cours & "- Jean Martin - EMPLOI Suivi®"
                .rightFooter = "&8Site EMPLOI Suivi : http://site-perso.example//sites/EMPLOI_Suivi/"
            End With

            'Visibilité du classeur ($False = non / $True = Oui)
            app.Visible = True

            'Libération de la mémoire utilisée
            Feuille = Nothing
            ' Only the .NET references are dropped; Excel keeps running with the visible workbook.
            Classeur = Nothing
            app = Nothing
            app_export = Nothing
            ProgressBar1.PerformStep()
            TextBox1.Visible = False
            If son = 1 Then
                My.Computer.Audio.Play("sons/Exportation_Terminee.wav")
            End If

            '==== clignotement bouton cadre près en haut à droite==
            Menu_Base.Label89.Text = "! EXPORT RÉUSSI !"
            duree = 8
            Call sauve_reussie_clignotement()
            ProgressBar1.Visible = False
        Catch ex As Exception
            Dim Resultat = "! Erreur dans le code : log_Relances_Lister_04 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            ' Output mode on file number 1 replaces the previous log content on each error.
            FileOpen(1, "erreurs/log_Relances_Lister_03.txt", OpenMode.Output)
            Print(1, Resultat)
            FileClose(1)
            If app_export IsNot Nothing Then
                Try
                    ' Alerts are turned off so Quit does not stop on a save prompt; the empty
                    ' Catch keeps a failed Quit from blocking the error report.
                    app_export.DisplayAlerts = False
                    app_export.Quit()
                Catch
                End Try
                app_export = Nothing
            End If
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

End Class
