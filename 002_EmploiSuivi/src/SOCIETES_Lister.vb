' Shows the company list from a text file in a read-only grid, and lets the user copy a row to the
' clipboard, export the grid to Excel or PDF, preview or print it, and set page options. Load
' fills the grid once, and every later copy, export and print path reads only the grid, not the
' file. Module-level values such as data, nom, prenom, relance, son and duree are read and written
' here. The data array is a scratch buffer for both the company file and the parameter file. Each
' handler that can fail writes its own numbered log under erreurs, plays a sound and calls erreur,
' and the form fades in through Timer1 and fades out through AnimateWindow.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Drawing.Printing
Imports Offres_Print.ImportAPI
Imports System.Runtime.InteropServices
Imports PrintControl
Imports System.IO
Imports Microsoft.Office.Interop

Public Class SOCIETES_Lister
    ''' <summary>
    ''' Blend flag for AnimateWindow; the close handlers combine it with winHide by Or so the window
    ''' fades while it is being hidden.
    ''' </summary>
    Private Const AW_BLEND = &H80000
    Private winHide As Integer = &H10000
    Private winBlend As Integer = AW_BLEND
    ''' <summary>
    ''' Win32 AnimateWindow declared with Integer parameters, so the form handle is passed through
    ''' ToInt32.
    ''' </summary>
    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    ''' <summary>
    ''' Loads the user fields and the company file into the grid, then starts the fade-in.
    ''' charger_parametres must leave data(1), data(2), data(6), data(7) and data(8) set, because
    ''' they are read right after it. If entries 7 or 8 are not numeric, CInt throws and control
    ''' goes to the Catch.
    ''' </summary>
    Private Sub Societe_Lister_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            MenuStrip1.Renderer = New MenuRendererDark
            line = ""
            flag_code_input()
            numero_code = line
            charger_parametres()
            nom = data(1)
            prenom = data(2)
            numero = data(6)
            relance = CInt(data(7))
            nbr_relance = CInt(data(8))
            Label7.Text = nom + "  " + prenom
            Dim total As String = ""
            Call nombre_societes()
            cpt = cpt_societes
            total = ""
            ' The company file holds one field per line and six lines per company, so the buffer
            ' is filled from index 0 and later cut into groups of six.
            nom_fichier = chemin_societes
            i = -1
            ' File number 1 is used by every file access in this form, so each open is closed
            ' before the next one starts.
            FileOpen(1, nom_fichier, OpenMode.Input)
            While Not EOF(1)
                i = i + 1
                data(i) = LineInput(1)
            End While
            FileClose(1)
            ' cpt becomes the index of the last line read and replaces the value taken from
            ' cpt_societes. An empty file leaves it at -1, so the loops below do nothing and the
            ' grid stays empty.
            cpt = i
            For i = 0 To cpt
                ' A line holding only "/" stands for an empty field and is shown as a blank cell.
                If data(i) = "/" Then
                    data(i) = ""
                End If
            Next
            i = 0
            Dim j As Integer
            j = -1
            ' Cells can be changed only from code, and only one row can be selected at a time.
            With DataGridView1
                DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.Black
                DataGridView1.ColumnHeadersDefaultCellStyle.ForeColor = Color.White
                .RowsDefaultCellStyle.BackColor = Color.White
                .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
                .MultiSelect = False
                .EditMode = DataGridViewEditMode.EditProgrammatically

            End With
            ' Each step of six builds one row from data(i) to data(i + 5). With 12 lines, cpt is
            ' 11 and i takes the values 0 and 6, which gives rows 0 and 1.
            For i = 0 To cpt Step 6
                j = j + 1
                DataGridView1.Rows.Insert(j, data(i + 0), data(i + 1), data(i + 2), data(i + 3), data(i + 4), data(i + 5))
            Next
            ' Opacity starts low and Timer1 raises it, so the form fades in only after the grid is
            ' filled.
            Timer1.Enabled = True
            Me.Opacity = 0.1
        Catch ex As Exception
            ' Output mode overwrites the log file, so only the last error of this handler is kept;
            ' every handler below follows the same pattern with its own number.
            Dim msg As String = "! Erreur dans le code : log_Societe_Lister_01 !" + vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString
            FileOpen(1, "erreurs/log_Societe_Lister_01.txt", OpenMode.Output)
            Print(1, msg)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try
    End Sub


    ''' <summary>
    ''' A right click on a data cell selects its row and, if the user answers Yes, copies its six
    ''' fields to the clipboard with one field per line. Clicks on headers, which report index -1,
    ''' are ignored.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDown(sender As System.Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        If e.Button = MouseButtons.Right Then
            If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
                DataGridView1.CurrentCell = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
                DataGridView1.CurrentRow.Selected = True
                My.Computer.Audio.Play("sons/button-31.wav")
                Dim rep As Integer
                rep = MsgBox("INFORMATION:" & vbLf & "- Voulez-vous COPIER Cette SOCIÉTÉ Pour utiliser les Données ?:" & vbLf & "  Cliquez sur [OUI] pour Copier dans le presse papier l'offre." & vbLf & "- Cliquez sur [NON] pour Quitter cette option.", MsgBoxStyle.YesNo, "INFORMATION")
                If rep = vbYes Then
                    Dim str As String
                    ' tout is shared module state, so it is cleared before and after use and no
                    ' text from another use gets into the copy.
                    tout = ""
                    ' Columns 0 to 5 are read by index, so the grid must have at least six
                    ' columns. With fields A to F, the clipboard gets A, CRLF, B, CRLF and so on
                    ' up to F, CRLF.
                    str = DataGridView1.Rows(e.RowIndex).Cells(0).Value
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
                    ' Clipboard.SetText rejects an empty string, but tout always ends with CRLF
                    ' here, so it is never empty.
                    Clipboard.SetText(tout)
                    DataGridView1.CurrentRow.Selected = False
                    tout = ""
                    My.Computer.Audio.Play("sons/button-31.wav")
                    MessageBox.Show("COPIE:" & vbLf & "- La Copie a bien été effectuée:" & vbLf & "  * Vous pouvez l'utiliser en la Collant" & vbLf & "    dans votre Traitement de Texte Habituel" & vbLf & "    ou le NotePad de Windows." & vbLf & vbLf & "- Cliquez pour Fermer")
                Else
                    ' On No, the selection made above is undone so the row does not stay
                    ' highlighted.
                    DataGridView1.CurrentRow.Selected = False
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the files left by earlier exports in the export folder, then fades the window out
    ''' before closing it.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles bt_lister_offres_fermer.Click
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "/export/Export_Excel.xlsx") Then
            System.IO.File.Delete(My.Application.Info.DirectoryPath & "/export/Export_Excel.xlsx")
        End If
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "/export/Export_Pdf.pdf") Then
            System.IO.File.Delete(My.Application.Info.DirectoryPath & "/export/Export_Pdf.pdf")
        End If
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Full-row selection is set again each time the mouse enters a cell, and only first-column
    ''' cells get the tooltip text.
    ''' </summary>
    Private Sub DataGridView1_CellMouseEnter(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellMouseEnter
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        If e.RowIndex <> -1 Then
            If e.ColumnIndex = 0 Then
                With DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
                    .ToolTipText = "Faire un Clic-Gauche pour Copier les Informations de la Société..."
                End With
            End If
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub


    ''' <summary>
    ''' Any left click on a data cell stores its position in ppcol and pplig, reloads the user
    ''' fields from the parameter file and then refuses the edit with a message.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ' The header row and the header column report -1 and are ignored.
            If e.ColumnIndex = -1 Then
                Exit Sub
            End If
            If e.RowIndex = -1 Then
                Exit Sub
            End If
            ppcol = e.ColumnIndex
            pplig = e.RowIndex
            relance = 0
            nbr_relance = 0
            Dim compteur_data As Integer = 0
            ' At most nine lines are read, into data(1) to data(9), because the counter is raised
            ' before each store; data(0) is left as it was. The grid already holds its own copy of
            ' the company rows, so overwriting these entries does not change what is shown.
            nom_fichier = chemin_parametres
            FileOpen(1, nom_fichier, OpenMode.Input)
            While EOF(1) = False
                compteur_data = compteur_data + 1
                data(compteur_data) = LineInput(1)
                If compteur_data = 9 Then
                    Exit While
                End If
            End While
            FileClose(1)
            ' Uses the same index layout as Load: 1 and 2 for the names, and 6, 7 and 8 for numero
            ' and the two counters. A non-numeric entry 7 or 8 makes CInt throw into the Catch.
            nom = data(1)
            prenom = data(2)
            numero = data(6)
            relance = CInt(data(7))
            nbr_relance = CInt(data(8))
            My.Computer.Audio.Play("sons/679.wav")
            MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf & "  Vous devez faire les Modifications de Sociétés" & vbLf & "  dans [Sociétés] puis [Modifier Sociétés]." & vbLf & vbLf & "- Veuillez Recommencer...")
        Catch ex As Exception
            Dim msg As String = "! Erreur dans le code : log_Societe_Lister_02 !" + vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString
            FileOpen(1, "erreurs/log_Societe_Lister_02.txt", OpenMode.Output)
            Print(1, msg)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new Excel workbook through late-bound automation. It puts the user name in A1,
    ''' headers in row 3 and grid rows from row 4, adds borders, a landscape page setup and footers,
    ''' then shows Excel to the user without saving.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles bt_lister_societes_export_excel.Click
        ' Declared outside the Try so the Catch can pass it to quitter_excel_cache; it is still
        ' Nothing if CreateObject failed.
        Dim xlsApp As Object = Nothing
        Try
            TextBox5.Visible = True
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 1
            ' Each PerformStep adds 6, and a ProgressBar never goes past its Maximum, so extra
            ' steps on large grids just leave the bar full.
            ProgressBar1.Step = 6
            ProgressBar1.Style = ProgressBarStyle.Continuous
            ProgressBar1.Visible = True

            Dim xlsBook As Object
            Dim xlsSheet As Object

            xlsApp = CreateObject("Excel.Application")
            xlsBook = xlsApp.WorkBooks.Add
            xlsSheet = xlsBook.WorkSheets(1)
            ProgressBar1.PerformStep()
            ' Widths are set for columns A to F only, matching six grid columns; any further
            ' columns keep Excel's default width.
            xlsSheet.Columns("A:A").ColumnWidth = 20
            xlsSheet.Columns("B:B").ColumnWidth = 20
            xlsSheet.Columns("C:C").ColumnWidth = 20
            xlsSheet.Columns("D:D").ColumnWidth = 10
            xlsSheet.Columns("E:E").ColumnWidth = 30
            xlsSheet.Columns("F:F").ColumnWidth = 20
            With xlsSheet
                ' The title joins nom and prenom as they were last loaded, either at form start or
                ' by the last cell click.
                Dim premier_enseignant As String = nom + " " + prenom
                .Cells(1, 1).value = premier_enseignant
                For Each col As DataGridViewColumn In DataGridView1.Columns
                    .Cells(3, col.Index + 1).Font.Color = ColorTranslator.ToOle(Color.White)
                    .Cells(3, col.Index + 1).Interior.Color = ColorTranslator.ToOle(Color.Black)
                    .Cells(3, col.Index + 1) = col.HeaderText.ToString()
                    ' The row loop sits inside the header loop, so every data cell is written once
                    ' per column, six times in all, and only the last write remains. f runs from 1
                    ' to RowCount, so grid rows 0 to RowCount - 1 go to sheet rows 4 onward.
                    For f = 1 To DataGridView1.RowCount
                        .cells(f + 3, 1) = DataGridView1.Rows(f - 1).Cells("societe_nom").Value
                        For c = 0 To DataGridView1.Columns.Count - 1
                            ' The text format is set before the value so Excel keeps each entry as
                            ' typed instead of turning it into a number or a date. A cell whose
                            ' Value is Nothing makes ToString throw, which ends the export in the
                            ' Catch.
                            .cells(f + 3, c + 1).NumberFormat = "@"
                            .cells(f + 3, c + 1) = DataGridView1.Rows(f - 1).Cells(c).Value.ToString()
                        Next
                    Next
                    ProgressBar1.PerformStep()
                Next
                ProgressBar1.PerformStep()
            End With
            Dim cell1, cell2, Plage As String
            cell1 = "A3"
            ' The header is row 3 and data ends at row 3 + RowCount, where this range ends. With 5
            ' grid rows, data fills rows 4 to 8 and the bordered range is A3:F8.
            cell2 = ("F" & 3 + (DataGridView1.RowCount)) & ""
            Plage = cell1 & ":" & cell2
            ' All six edge and inside borders get the same thin continuous line, which draws a
            ' full grid around the header and the data.
            With xlsSheet.Range(Plage)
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
            ProgressBar1.PerformStep()

            ' A second Excel instance is created only to use InchesToPoints and is quit right
            ' after; the visible workbook stays in xlsApp. For example, 0.5 inch is 36 points.
            Dim xlApp As Microsoft.Office.Interop.Excel.Application
            xlApp = New Microsoft.Office.Interop.Excel.Application()
            ProgressBar1.PerformStep()
            With xlsSheet.PageSetup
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
            With xlsSheet.PageSetup
                .LeftFooter = "&8&I&D / &T"
                .centerFooter = "&8© Copyright " + annee_en_cours + "- Paul EXEMPLE - EMPLOI Suivi®"
                .rightFooter = "&8Site EMPLOI Suivi : http://emploi-suivi.example/sites/EMPLOI_Suivi/"
            End With


            ProgressBar1.PerformStep()
            ' The workbook is shown unsaved, and clearing the three references leaves that Excel
            ' instance running under the user's control.
            xlsApp.Visible = True
            xlsSheet = Nothing
            xlsBook = Nothing
            xlsApp = Nothing
            TextBox5.Visible = False
            ' The sound plays only when son is 1. The status text goes to Menu_Base, and duree is
            ' set just before sauve_reussie_clignotement is called.
            If son = 1 Then
                My.Computer.Audio.Play("sons/Exportation_Terminee.wav")
            End If
            Menu_Base.Label89.Text = "! EXPORT RÉUSSI !"
            duree = 8
            sauve_reussie_clignotement()
            ProgressBar1.Visible = False
        Catch ex As Exception
            ' Excel may already be running out of sight at this point, so the instance is handed
            ' to quitter_excel_cache before the error is logged.
            quitter_excel_cache(xlsApp)
            Dim msg As String = "! Erreur dans le code : log_Societe_Lister_03 !" + vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString
            FileOpen(1, "erreurs/log_Societe_Lister_03.txt", OpenMode.Output)
            Print(1, msg)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try

    End Sub

    ''' <summary>
    ''' Writes the grid to export/Export_Pdf.pdf as a landscape A4 table, with a bold name line
    ''' above it and two footer lines below it, then opens the file in its default viewer.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles bt_lister_offres_export_pdf.Click
        Try
            TextBox5.Visible = True
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 1
            ProgressBar1.Step = 6
            ProgressBar1.Style = ProgressBarStyle.Continuous
            ProgressBar1.Visible = True
            flag_code_input()
            Dim nb_col As Integer
            Dim premier_enseignant As String = nom + " " + prenom
            ' The table has one PDF column per grid column. Added cells fill it left to right and
            ' wrap every ColumnCount cells, so the headers must be added first.
            Dim table As New PdfPTable(DataGridView1.ColumnCount)
            table.DefaultCell.Padding = 1
            table.WidthPercentage = 100
            table.HorizontalAlignment = Element.ALIGN_MIDDLE
            table.DefaultCell.BorderWidth = 1
            Dim ARIALMessage As New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 12, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
            Dim ARIAL_TITRE_indication As New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 9, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
            Dim ARIAL_COULEUR_indication As New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 9, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
            Dim ARIAL As New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
            ' Entete Table
            ProgressBar1.PerformStep()
            For Each column As DataGridViewColumn In DataGridView1.Columns
                Dim cellule As New PdfPCell(New Phrase(column.HeaderText, ARIAL))
                cellule.BackgroundColor = New BaseColor(240, 240, 240)
                table.AddCell(cellule)
                ProgressBar1.PerformStep()
            Next
            ' nb_col ends at RowCount, an index the next loop never reaches, so every row goes to
            ' the PDF. An empty grid leaves both loops with nothing to do.
            nb_col = 0
            ' This loop only counts the rows and advances the progress bar.
            For Each row As DataGridViewRow In DataGridView1.Rows
                nb_col = nb_col + 1
                ProgressBar1.PerformStep()
            Next
            Dim cpt_rows As Integer
            cpt_rows = -1
            For Each row As DataGridViewRow In DataGridView1.Rows
                cpt_rows = cpt_rows + 1
                If cpt_rows = nb_col Then
                    Exit For
                End If
                For Each cellule As DataGridViewCell In row.Cells
                    ' A cell holding exactly this character is blanked in the grid itself, not
                    ' only in the PDF, so the blank is still visible after the export.
                    If cellule.Value = "þ" Then
                        cellule.Value = ""
                    End If
                    ' Data cells use the 9-point normal font with default borders, while the
                    ' header cells above use the 8-point bold font on grey.
                    table.AddCell(New Phrase(cellule.Value.ToString, ARIAL_TITRE_indication))
                Next
                ProgressBar1.PerformStep()
            Next
            ' The folder is created when missing, and FileMode.Create then overwrites any earlier
            ' export.
            Dim sDirectory As String = My.Application.Info.DirectoryPath + "/export/"
            If Not Directory.Exists(sDirectory) Then
                Directory.CreateDirectory(sDirectory)
            End If
            Using stream As New FileStream(sDirectory + "Export_Pdf.pdf", FileMode.Create)
                ' Rotate turns A4 into landscape; the margins are left, right, top and bottom in
                ' points, with no bottom margin.
                Dim doc As New Document(PageSize.A4.Rotate, 10, 10, 10, 0)
                PdfWriter.GetInstance(doc, stream)
                ' PdfWriter must be attached before Open, and content can only be added between
                ' Open and Close. Close writes the file out before it is launched below.
                doc.Open()
                ProgressBar1.PerformStep()
                doc.Add(New Phrase(New Chunk(premier_enseignant, ARIALMessage)))
                doc.Add(table)
                doc.Add(New Phrase(New Chunk("© Copyright " + annee_en_cours + " - Paul EXEMPLE - EMPLOI Suivi®  -  ", ARIAL_COULEUR_indication)))
                doc.Add(New Phrase(New Chunk("Site EMPLOI Suivi : http://emploi-suivi.example/sites/EMPLOI_Suivi/", ARIAL_COULEUR_indication)))
                doc.Close()
                stream.Close()
                ProgressBar1.PerformStep()
                ' Process.Start opens the file with the program Windows associates with .pdf
                ' files.
                System.Diagnostics.Process.Start(sDirectory + "Export_Pdf.pdf")
                ProgressBar1.PerformStep()
            End Using
            TextBox5.Visible = False
            If son = 1 Then
                My.Computer.Audio.Play("sons/Exportation_Terminee.wav")
            End If
            Menu_Base.Label89.Text = "! EXPORT RÉUSSI !"
            duree = 8
            sauve_reussie_clignotement()
            ProgressBar1.Visible = False
        Catch ex As Exception
            Dim msg As String = "! Erreur dans le code : log_Societe_Lister_04 !" + vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString
            FileOpen(1, "erreurs/log_Societe_Lister_04.txt", OpenMode.Output)
            Print(1, msg)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try
    End Sub
    Private Sub Societe_Lister_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
    End Sub

    ''' <summary>
    ''' Previews the grid through ControlPrint, using the page and printer settings last kept in
    ''' PageSetupDialog1.
    ''' </summary>
    Private Sub AperçuImpressionToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AperçuImpressionToolStripMenuItem.Click
        Try
            ' The buttons and menu are hidden while the dialog is open and shown again afterwards,
            ' also by the Catch if an exception is thrown in between.
            bt_lister_societes_export_excel.Visible = False
            bt_lister_offres_export_pdf.Visible = False
            bt_lister_offres_fermer.Visible = False
            MenuStrip1.Visible = False
            Dim pDoc As PrintControl.ControlPrint
            pDoc = New PrintControl.ControlPrint(Me.DataGridView1)
            PrintPreviewDialog1.Document = pDoc
            pDoc.PrinterSettings = PageSetupDialog1.PrinterSettings
            pDoc.DefaultPageSettings = PageSetupDialog1.PageSettings
            PrintPreviewDialog1 = PrintPreviewDialog1
            ' ShowDialog blocks until the preview is closed, so the controls come back only after
            ' the user is done.
            PrintPreviewDialog1.ShowDialog()
            bt_lister_societes_export_excel.Visible = True
            bt_lister_offres_export_pdf.Visible = True
            bt_lister_offres_fermer.Visible = True
            MenuStrip1.Visible = True
        Catch ex As Exception
            bt_lister_societes_export_excel.Visible = True
            bt_lister_offres_export_pdf.Visible = True
            bt_lister_offres_fermer.Visible = True
            MenuStrip1.Visible = True
            Dim msg As String = "! Erreur dans le code : log_Societe_Lister_05 !" + vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString
            FileOpen(1, "erreurs/log_Societe_Lister_05.txt", OpenMode.Output)
            Print(1, msg)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try
    End Sub


    ''' <summary>
    ''' Prints the grid straight away, with no dialog, using the settings kept in PageSetupDialog1,
    ''' then reports success the same way the exports do.
    ''' </summary>
    Private Sub ImprimerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImprimerToolStripMenuItem.Click
        Try
            ' The buttons and menu are hidden while printing and shown again afterwards, also by
            ' the Catch if Print throws.
            bt_lister_societes_export_excel.Visible = False
            bt_lister_offres_export_pdf.Visible = False
            bt_lister_offres_fermer.Visible = False
            MenuStrip1.Visible = False
            Dim pDoc As PrintControl.ControlPrint
            pDoc = New PrintControl.ControlPrint(Me.DataGridView1)
            pDoc.PrinterSettings = PageSetupDialog1.PrinterSettings
            pDoc.DefaultPageSettings = PageSetupDialog1.PageSettings
            pDoc.Print()
            bt_lister_societes_export_excel.Visible = True
            bt_lister_offres_export_pdf.Visible = True
            bt_lister_offres_fermer.Visible = True
            MenuStrip1.Visible = True
            If son = 1 Then
                My.Computer.Audio.Play("sons/Impression_Terminee.wav")
            End If
            Menu_Base.Label89.Text = "! IMPRESSION RÉUSSIE !"

            duree = 8
            sauve_reussie_clignotement()
        Catch ex As Exception
            bt_lister_societes_export_excel.Visible = True
            bt_lister_offres_export_pdf.Visible = True
            bt_lister_offres_fermer.Visible = True
            MenuStrip1.Visible = True
            Dim msg As String = "! Erreur dans le code : log_Societe_Lister_06 !" + vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString
            FileOpen(1, "erreurs/log_Societe_Lister_06.txt", OpenMode.Output)
            Print(1, msg)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try
    End Sub

    ''' <summary>
    ''' PageSetupDialog needs a Document before it can be shown. Giving it a new ControlPrint lets
    ''' the user pick settings that stay in PageSetupDialog1 for the preview and print handlers.
    ''' </summary>
    Private Sub ParamètresImpressionToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ParamètresImpressionToolStripMenuItem.Click
        Dim pDoc As PrintControl.ControlPrint
        pDoc = New PrintControl.ControlPrint(Me.DataGridView1)
        PageSetupDialog1.Document = pDoc
        PageSetupDialog1.ShowDialog()
    End Sub

    Private Sub FermerToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FermerToolStripMenuItem.Click
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the help file's keyword index at the given entry; the path is relative to the current
    ''' directory.
    ''' </summary>
    Private Sub AideToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles AideToolStripMenuItem.Click
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Lister les Sociétés")
    End Sub


    ''' <summary>
    ''' Runs the same steps as the Excel export button but logs under its own number, so a change to
    ''' one export should be made to both.
    ''' </summary>
    Private Sub ExportExcelToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExportExcelToolStripMenuItem.Click
        Dim xlsApp As Object = Nothing
        Try
            TextBox5.Visible = True
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 1
            ProgressBar1.Step = 6
            ProgressBar1.Style = ProgressBarStyle.Continuous
            ProgressBar1.Visible = True

            Dim xlsBook As Object
            Dim xlsSheet As Object

            xlsApp = CreateObject("Excel.Application")
            xlsBook = xlsApp.WorkBooks.Add
            xlsSheet = xlsBook.WorkSheets(1)
            ProgressBar1.PerformStep()
            xlsSheet.Columns("A:A").ColumnWidth = 20
            xlsSheet.Columns("B:B").ColumnWidth = 20
            xlsSheet.Columns("C:C").ColumnWidth = 20
            xlsSheet.Columns("D:D").ColumnWidth = 10
            xlsSheet.Columns("E:E").ColumnWidth = 30
            xlsSheet.Columns("F:F").ColumnWidth = 20
            With xlsSheet
                Dim premier_enseignant As String = nom + " " + prenom
                .Cells(1, 1).value = premier_enseignant
                For Each col As DataGridViewColumn In DataGridView1.Columns
                    .Cells(3, col.Index + 1).Font.Color = ColorTranslator.ToOle(Color.White)
                    .Cells(3, col.Index + 1).Interior.Color = ColorTranslator.ToOle(Color.Black)
                    .Cells(3, col.Index + 1) = col.HeaderText.ToString()
                    For f = 1 To DataGridView1.RowCount
                        .cells(f + 3, 1) = DataGridView1.Rows(f - 1).Cells("societe_nom").Value
                        For c = 0 To DataGridView1.Columns.Count - 1
                            .cells(f + 3, c + 1).NumberFormat = "@"
                            .cells(f + 3, c + 1) = DataGridView1.Rows(f - 1).Cells(c).Value.ToString()
                        Next
                    Next
                    ProgressBar1.PerformStep()
                Next
                ProgressBar1.PerformStep()
            End With
            Dim cell1, cell2, Plage As String
            cell1 = "A3"
            ' With 5 grid rows, data fills rows 4 to 8 and this range is A3:F8, which is the
            ' header row plus the written rows.
            cell2 = ("F" & 3 + (DataGridView1.RowCount)) & ""
            Plage = cell1 & ":" & cell2
            With xlsSheet.Range(Plage)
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
            ProgressBar1.PerformStep()

            Dim xlApp As Microsoft.Office.Interop.Excel.Application
            xlApp = New Microsoft.Office.Interop.Excel.Application()
            ProgressBar1.PerformStep()
            With xlsSheet.PageSetup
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
            With xlsSheet.PageSetup
                .LeftFooter = "&8&I&D / &T"
                .centerFooter = "&8© Copyright " + annee_en_cours + "- Paul EXEMPLE - EMPLOI Suivi®"
                .rightFooter = "&8Site EMPLOI Suivi : http://emploi-suivi.example/sites/EMPLOI_Suivi/"
            End With


            ProgressBar1.PerformStep()
            xlsApp.Visible = True
            xlsSheet = Nothing
            xlsBook = Nothing
            xlsApp = Nothing
            TextBox5.Visible = False
            If son = 1 Then
                My.Computer.Audio.Play("sons/Exportation_Terminee.wav")
            End If
            Menu_Base.Label89.Text = "! EXPORT RÉUSSI !"
            duree = 8
            sauve_reussie_clignotement()
            ProgressBar1.Visible = False
        Catch ex As Exception
            quitter_excel_cache(xlsApp)
            Dim msg As String = "! Erreur dans le code : log_Societe_Lister_07 !" + vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString
            FileOpen(1, "erreurs/log_Societe_Lister_07.txt", OpenMode.Output)
            Print(1, msg)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same steps as the PDF export button and writes the same file, but logs under its
    ''' own number.
    ''' </summary>
    Private Sub ExportPdfToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ExportPdfToolStripMenuItem.Click
        Try
            TextBox5.Visible = True
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 1
            ProgressBar1.Step = 6
            ProgressBar1.Style = ProgressBarStyle.Continuous
            ProgressBar1.Visible = True
            flag_code_input()
            Dim nb_col As Integer
            Dim premier_enseignant As String = nom + " " + prenom
            Dim table As New PdfPTable(DataGridView1.ColumnCount)
            table.DefaultCell.Padding = 1
            table.WidthPercentage = 100
            table.HorizontalAlignment = Element.ALIGN_MIDDLE
            table.DefaultCell.BorderWidth = 1
            Dim ARIALMessage As New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 12, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
            Dim ARIAL_TITRE_indication As New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 9, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
            Dim ARIAL_COULEUR_indication As New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 9, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
            Dim ARIAL As New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
            ' Entete Table
            ProgressBar1.PerformStep()
            For Each column As DataGridViewColumn In DataGridView1.Columns
                Dim cellule As New PdfPCell(New Phrase(column.HeaderText, ARIAL))
                cellule.BackgroundColor = New BaseColor(240, 240, 240)
                table.AddCell(cellule)
                ProgressBar1.PerformStep()
            Next
            nb_col = 0
            For Each row As DataGridViewRow In DataGridView1.Rows
                nb_col = nb_col + 1
                ProgressBar1.PerformStep()
            Next
            Dim cpt_rows As Integer
            cpt_rows = -1
            For Each row As DataGridViewRow In DataGridView1.Rows
                cpt_rows = cpt_rows + 1
                If cpt_rows = nb_col Then
                    Exit For
                End If
                For Each cellule As DataGridViewCell In row.Cells
                    If cellule.Value = "þ" Then
                        cellule.Value = ""
                    End If
                    table.AddCell(New Phrase(cellule.Value.ToString, ARIAL_TITRE_indication))
                Next
                ProgressBar1.PerformStep()
            Next
            Dim sDirectory As String = My.Application.Info.DirectoryPath + "/export/"
            If Not Directory.Exists(sDirectory) Then
                Directory.CreateDirectory(sDirectory)
            End If
            Using stream As New FileStream(sDirectory + "Export_Pdf.pdf", FileMode.Create)
                Dim doc As New Document(PageSize.A4.Rotate, 10, 10, 10, 0)
                PdfWriter.GetInstance(doc, stream)
                doc.Open()
                ProgressBar1.PerformStep()
                doc.Add(New Phrase(New Chunk(premier_enseignant, ARIALMessage)))
                doc.Add(table)
                doc.Add(New Phrase(New Chunk("© Copyright " + annee_en_cours + " - Paul EXEMPLE - EMPLOI Suivi®  -  ", ARIAL_COULEUR_indication)))
                doc.Add(New Phrase(New Chunk("Site EMPLOI Suivi : http://emploi-suivi.example/sites/EMPLOI_Suivi/", ARIAL_COULEUR_indication)))
                doc.Close()
                stream.Close()
                ProgressBar1.PerformStep()
                System.Diagnostics.Process.Start(sDirectory + "Export_Pdf.pdf")
                ProgressBar1.PerformStep()
            End Using
            TextBox5.Visible = False
            If son = 1 Then
                My.Computer.Audio.Play("sons/Exportation_Terminee.wav")
            End If
            Menu_Base.Label89.Text = "! EXPORT RÉUSSI !"
            duree = 8
            sauve_reussie_clignotement()
            ProgressBar1.Visible = False
        Catch ex As Exception
            Dim msg As String = "! Erreur dans le code : log_Societe_Lister_08 !" + vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString
            FileOpen(1, "erreurs/log_Societe_Lister_08.txt", OpenMode.Output)
            Print(1, msg)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try
    End Sub

    ''' <summary>
    ''' Opens url_emploi_suivi with the system's default handler.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start(url_emploi_suivi)
    End Sub

    ''' <summary>
    ''' Each tick adds 0.1. The form clamps Opacity at 1.0, after which the equality holds and the
    ''' timer stops; starting from 0.1, this takes about nine ticks.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Opacity = Me.Opacity + 0.1
        If Me.Opacity = 1.0 Then
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Menu renderer that paints item backgrounds and separators in fixed blues instead of the
    ''' professional renderer's own colors.
    ''' </summary>
    Public Class MenuRendererDark
        Inherits ToolStripProfessionalRenderer
        Private ColorUnsel As Color = Color.DodgerBlue
        Private ColorSel As Color = Color.LightSkyBlue

        Protected Overrides Sub OnRenderMenuItemBackground(e As ToolStripItemRenderEventArgs)
            Dim rc As New System.Drawing.Rectangle(Point.Empty, e.Item.Size)
            ' Selected items get the lighter blue and all others the darker one; IIf returns an
            ' Object, which is converted back to Color.
            Dim c As Color = IIf(e.Item.Selected, ColorSel, ColorUnsel)
            Using brush As New SolidBrush(c)
                e.Graphics.FillRectangle(brush, rc)
            End Using
        End Sub

        Protected Overrides Sub OnRenderSeparator(e As ToolStripSeparatorRenderEventArgs)
            ' The base separator is drawn first and then fully covered by the blue fill, so only
            ' the two lines drawn below remain visible.
            MyBase.OnRenderSeparator(e)
            Dim fond As Brush = New SolidBrush(Color.DodgerBlue)
            Dim rect As New System.Drawing.Rectangle(0, 0, e.Item.Width, e.Item.Height)
            e.Graphics.FillRectangle(fond, rect)
            fond.Dispose()
            ' A black line at y 3 and a white line at y 4, both starting 32 pixels in and running
            ' to the right edge, form a two-tone rule.
            Dim ligneNoire As New System.Drawing.Rectangle(32, 3, e.Item.Width - 32, 1)
            e.Graphics.FillRectangle(Brushes.Black, ligneNoire)
            Dim ligneBlanche As New System.Drawing.Rectangle(32, 4, e.Item.Width - 32, 1)
            e.Graphics.FillRectangle(Brushes.White, ligneBlanche)
        End Sub
    End Class
End Class
