Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO

''' <summary>
''' Liste les Offres dont la date (champ 6) est dans la période date_debut / date_fin choisie dans
''' OFFRES_PERIODE, colorées par Lister_periode, avec l'impression et les exports Excel et Pdf.
''' </summary>
Public Class OFFRES_Lister_periode
    ''' <summary>
    ''' Win32 AnimateWindow. The handle and the flags are passed as Integer, and Fermer_Click
    ''' combines the flags with Or to fade the form out before it closes.
    ''' </summary>
    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Private Const AW_BLEND As Integer = &H80000
    ''' <summary>
    ''' winHide and winBlend are the two flag values used together in Fermer_Click.
    ''' </summary>
    Private winHide As Integer = &H10000
    Private winBlend As Integer = AW_BLEND

    Private Sub OFFRES_Lister_periode_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            MenuStrip1.Renderer = New OFFRES_Lister.MenuRendererDark()
            Label12.Text = copyright
            Me.Text = "Listing des Offres du " & date_debut & " au " & date_fin & " - EMPLOI Suivi"

            ' The settings are read into data and copied out at once, because nombre_offres_offres
            ' later reuses data for offer records. CInt throws on a non-numeric value, which ends
            ' in the Catch.
            flag_code_input()
            charger_parametres()
            nom = data(1)
            prenom = data(2)
            numero = data(6)
            relance = CInt(data(7))
            nbr_relance = CInt(data(8))
            Label7.Text = nom + "  " + prenom

            ' Only the value 1 changes the layout. With it, the second reply and follow-up columns
            ' are hidden and the form shrinks to fit; any other value keeps the designer sizes.
            If nbr_relance = 1 Then
                DataGridView1.Columns("reponse2_offre").Visible = False
                DataGridView1.Columns("relance2_offre").Visible = False
                DataGridView1.Width = 1330
                bt_lister_offres_fermer.Location = New Point(1250, 343)
                Label18.Location = New Point(1251, 39)
                Label19.Location = New Point(1300, 39)
                Me.Width = 1380
            End If

            With DataGridView1
                .ColumnHeadersDefaultCellStyle.BackColor = Color.Black
                .ColumnHeadersDefaultCellStyle.ForeColor = Color.White
                .RowsDefaultCellStyle.BackColor = Color.White
                .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
                .EditMode = DataGridViewEditMode.EditProgrammatically
            End With

            ' Charge les offres dans data (13 lignes par offre), réponses mises en majuscules.
            nombre_offres_offres()
            Lire_Doc()
            ' Each image is loaded once and the same instance is shared by every cell that shows
            ' it. Image.FromFile throws if the file is missing, which aborts the load through the
            ' Catch.
            Dim rond_rouge As System.Drawing.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
            Dim rond_vert As System.Drawing.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")

            ' Mêmes offres et même ordre que ceux que Lister_periode compte pour colorer les lignes.
            For k As Integer = 0 To cpt Step 13
                ' Both bounds are inclusive, and CDate parses with the current culture. Example:
                ' with a period from 1 March to 31 March, an offer dated 31 March is listed.
                If CDate(data(k + 6)) >= CDate(date_debut) And CDate(data(k + 6)) <= CDate(date_fin) Then
                    ' Rows.Add returns the index of the new row, so the image cell of that row can
                    ' be set right after.
                    Dim ligne As Integer = DataGridView1.Rows.Add(data(k), data(k + 1), data(k + 2), data(k + 3), data(k + 4), data(k + 5), data(k + 6), data(k + 7), data(k + 8), data(k + 9), data(k + 10), data(k + 11), data(k + 12))
                    ' IndexOf searches only the first cpt_doc + 1 entries of data_doc. With
                    ' cpt_doc = 2 it checks indexes 0 to 2; with cpt_doc = -1 the count is 0, the
                    ' result is -1 and the dot is red.
                    DataGridView1.Rows(ligne).Cells(13).Value = If(Array.IndexOf(data_doc, data(k), 0, cpt_doc + 1) >= 0, rond_vert, rond_rouge)
                End If
            Next
            ' Str puts a leading space before a non-negative number, so 7 rows show as " 7".
            Label10.Text = Str(DataGridView1.RowCount)

            ' This has to run after the rows are added and before the column 14 passes, because
            ' those passes read the background colour that it leaves on cell 6.
            Lister_periode()

            ' Colonne 14, comme OFFRES_Lister : croix par défaut ; pour une réponse OUI (vert clair)
            ' ou REFUS (rouge), point rouge, vert si le texte de la réponse est mémorisé.
            Dim rond_croix As System.Drawing.Image = System.Drawing.Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Croix.png")
            For Each row As DataGridViewRow In DataGridView1.Rows
                row.Cells(14).Value = rond_croix
                ' Style.BackColor is compared with Color equality, which also compares the
                ' known-colour name, so these tests match cells whose colour was set as
                ' Color.LightGreen or Color.Red. Or evaluates both sides.
                If row.Cells(6).Style.BackColor = Color.LightGreen Or row.Cells(6).Style.BackColor = Color.Red Then row.Cells(14).Value = rond_rouge
            Next
            ' From here the search bound is cpt_doc_oui, and the list searched in data_doc is the
            ' one this call reads for OUI replies.
            Lire_DOC_OUI()
            For Each row As DataGridViewRow In DataGridView1.Rows
                ' Only a light green row can turn green here. The offer number in cell 0 is
                ' searched in the first cpt_doc_oui + 1 entries.
                If row.Cells(6).Style.BackColor = Color.LightGreen And Array.IndexOf(data_doc, row.Cells(0).Value, 0, cpt_doc_oui + 1) >= 0 Then row.Cells(14).Value = rond_vert
            Next
            ' The REFUS pass runs after the OUI pass, but the colour tests keep the two passes
            ' apart, so neither changes the other's rows.
            Lire_DOC_REFUS()
            For Each row As DataGridViewRow In DataGridView1.Rows
                If row.Cells(6).Style.BackColor = Color.Red And Array.IndexOf(data_doc, row.Cells(0).Value, 0, cpt_doc_refus + 1) >= 0 Then row.Cells(14).Value = rond_vert
            Next
        Catch ex As Exception
            ' Each handler writes its own numbered log file, so the file name tells which handler
            ' failed.
            Dim description_erreur As String = "! Erreur dans le code : log_Lister_Offres_periode_01 !" + vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            ' The path is relative, so it resolves against the current directory. OpenMode.Output
            ' replaces the previous log, and file number 1 must not already be open.
            FileOpen(1, "erreurs/log_Lister_Offres_periode_01.txt", OpenMode.Output)
            Print(1, description_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    ''' <summary>
    ''' Colonnes exportées : celles affichées, sans les deux colonnes d'images O.Doc et R.Doc.
    ''' </summary>
    Private Function colonnes_exportees() As List(Of DataGridViewColumn)
        ' Visible drops the hidden reponse2 and relance2 columns, and Index < 13 drops the image
        ' columns 13 and 14. Example: when nbr_relance is 1, 11 of the 13 text columns are
        ' exported.
        Return DataGridView1.Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible And c.Index < 13).ToList()
    End Function

    Private Sub Export_Excel_Click(sender As Object, e As EventArgs) Handles bt_lister_offres_export_excel.Click, ExportExcelToolStripMenuItem.Click
        ' This is declared outside the Try so the Catch can pass it on. It is Nothing if
        ' CreateObject failed.
        Dim appExcel As Object = Nothing
        Try
            TextBox1.Visible = True
            Dim oWB, oSheet
            ' Excel is started through late binding, so no interop reference is needed, but every
            ' member call is resolved at run time.
            appExcel = CreateObject("Excel.Application")
            oWB = appExcel.WorkBooks.Add
            oSheet = oWB.WorkSheets(1)
            ' Row 1 holds the title and row 2 stays empty.
            oSheet.Cells(1, 1).Value = nom & " " & prenom & "  -  Période du " & date_debut & " au " & date_fin

            Dim x As Integer = 0
            ' x counts only the exported columns, so the hidden columns leave no gaps in the
            ' sheet. Example: the third exported column goes to sheet column 3 whatever its grid
            ' index is.
            For Each col As DataGridViewColumn In colonnes_exportees()
                x += 1
                ' Ligne 3 : entêtes blanc sur noir ; à partir de la ligne 4 : les offres et leurs couleurs.
                oSheet.Cells(3, x).Font.Color = ColorTranslator.ToOle(Color.White)
                oSheet.Cells(3, x).Interior.Color = ColorTranslator.ToOle(Color.Black)
                oSheet.Cells(3, x).Value = col.HeaderText
                For Each row As DataGridViewRow In DataGridView1.Rows
                    Dim valeur As Object = row.Cells(col.Index).Value
                    ' A date is written as a real date so Excel can sort it. Any other value gets
                    ' text format first, so a number such as an offer number keeps its exact text.
                    If IsDate(valeur) Then
                        ' Grid row 0 lands on sheet row 4, just under the header row 3.
                        oSheet.Cells(row.Index + 4, x).Value = CDate(valeur)
                    Else
                        oSheet.Cells(row.Index + 4, x).NumberFormat = "@"
                        oSheet.Cells(row.Index + 4, x).Value = valeur
                    End If
                    ' Une cellule sans couleur donne ToArgb = 0 et reste sans fond.
                    If row.Cells(col.Index).Style.BackColor.ToArgb <> 0 Then
                        oSheet.Cells(row.Index + 4, x).Interior.Color = ColorTranslator.ToOle(row.Cells(col.Index).Style.BackColor)
                    End If
                Next
            Next
            ' Font size 8 applies to the whole sheet, including the title and the header row.
            oSheet.Cells.Font.Size = 8
            ' Excel is shown only after filling, and the workbook is left open and unsaved for the
            ' user.
            appExcel.Visible = True
            TextBox1.Visible = False

            If son = 1 Then My.Computer.Audio.Play("sons/Exportation_Terminee.wav")
            Menu_Base.Label89.Text = "! EXPORT RÉUSSI !"
            duree = 8
            sauve_reussie_clignotement()
        Catch ex As Exception
            ' The partly built Excel instance, or Nothing, is handed to quitter_excel_cache before
            ' the error is logged.
            quitter_excel_cache(appExcel)
            Dim description_erreur As String = "! Erreur dans le code : log_Lister_Offres_periode_02 !" + vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            FileOpen(1, "erreurs/log_Lister_Offres_periode_02.txt", OpenMode.Output)
            Print(1, description_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    Private Sub Export_Pdf_Click(sender As Object, e As EventArgs) Handles bt_lister_offres_export_pdf.Click, ExportPdfToolStripMenuItem.Click
        Try
            TextBox1.Visible = True
            Dim police_titre As New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 9, iTextSharp.text.Font.BOLD, BaseColor.Black)
            Dim police As New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, iTextSharp.text.Font.NORMAL, BaseColor.Black)

            Dim colonnes As List(Of DataGridViewColumn) = colonnes_exportees()
            ' The table width equals the number of exported columns. Each row below adds exactly
            ' that many cells, so the rows line up.
            Dim table As New PdfPTable(colonnes.Count)
            table.WidthPercentage = 100
            For Each col As DataGridViewColumn In colonnes
                Dim cellule As New PdfPCell(New Phrase(col.HeaderText, police_titre))
                cellule.BackgroundColor = New BaseColor(240, 240, 240)
                table.AddCell(cellule)
            Next
            For Each row As DataGridViewRow In DataGridView1.Rows
                For Each col As DataGridViewColumn In colonnes
                    Dim cellule As New PdfPCell(New Phrase(CStr(row.Cells(col.Index).Value), police))
                    Dim couleur As Color = row.Cells(col.Index).Style.BackColor
                    ' Only cells with a set colour get a background. The alpha is dropped because
                    ' BaseColor takes only the R, G and B values.
                    If couleur.ToArgb <> 0 Then cellule.BackgroundColor = New BaseColor(couleur.R, couleur.G, couleur.B)
                    table.AddCell(cellule)
                Next
            Next

            ' CreateDirectory does nothing if the folder already exists, so the FileStream below
            ' always has a folder to write into.
            Dim dossier As String = My.Application.Info.DirectoryPath & "/export/"
            Directory.CreateDirectory(dossier)
            ' FileMode.Create overwrites the previous export.
            Using stream As New FileStream(dossier & "Export_Pdf.pdf", FileMode.Create)
                ' The page is A4 rotated to landscape, so the wide table fits, with a zero bottom
                ' margin.
                Dim doc As New Document(PageSize.A4.Rotate, 10, 10, 10, 0)
                PdfWriter.GetInstance(doc, stream)
                doc.Open()
                doc.Add(New Phrase(New Chunk(nom & " " & prenom & "  -  Période du " & date_debut & " au " & date_fin, police_titre)))
                doc.Add(table)
                doc.Add(New Phrase(New Chunk(copyright, police_titre)))
                ' Closing the document writes the PDF out before Using disposes the stream.
                ' Process.Start below needs the finished file.
                doc.Close()
            End Using
            TextBox1.Visible = False

            If son = 1 Then My.Computer.Audio.Play("sons/Exportation_Terminee.wav")
            Menu_Base.Label89.Text = "! EXPORT RÉUSSI !"
            duree = 8
            sauve_reussie_clignotement()

            ' The file is opened with the program the system associates with .pdf, after the
            ' success message.
            Process.Start(dossier & "Export_Pdf.pdf")
        Catch ex As Exception
            Dim description_erreur As String = "! Erreur dans le code : log_Lister_Offres_periode_03 !" + vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            FileOpen(1, "erreurs/log_Lister_Offres_periode_03.txt", OpenMode.Output)
            Print(1, description_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    Private Sub AperçuImpressionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AperçuImpressionToolStripMenuItem.Click
        Try
            Dim objet_Prev As New PrintControl.ControlPrint(DataGridView1)
            ' The settings come from PageSetupDialog1, so the choices made through
            ' ParamètresImpression apply to both the preview and the print.
            objet_Prev.PrinterSettings = PageSetupDialog1.PrinterSettings
            objet_Prev.DefaultPageSettings = PageSetupDialog1.PageSettings
            PrintPreviewDialog1.Document = objet_Prev
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            Dim description_erreur As String = "! Erreur dans le code : log_Lister_Offres_periode_04 !" + vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            FileOpen(1, "erreurs/log_Lister_Offres_periode_04.txt", OpenMode.Output)
            Print(1, description_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    Private Sub ImprimerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImprimerToolStripMenuItem.Click
        Try
            Dim objet_Prev As New PrintControl.ControlPrint(DataGridView1)
            objet_Prev.PrinterSettings = PageSetupDialog1.PrinterSettings
            objet_Prev.DefaultPageSettings = PageSetupDialog1.PageSettings
            ' Print sends the grid to the printer with no preview; the success message follows
            ' only if no exception was thrown.
            objet_Prev.Print()

            If son = 1 Then My.Computer.Audio.Play("sons/Impression_terminee.wav")
            Menu_Base.Label89.Text = "! IMPRESSION RÉUSSIE !"
            duree = 8
            sauve_reussie_clignotement()
        Catch ex As Exception
            Dim description_erreur As String = "! Erreur dans le code : log_Lister_Offres_periode_05 !" + vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            FileOpen(1, "erreurs/log_Lister_Offres_periode_05.txt", OpenMode.Output)
            Print(1, description_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    Private Sub ParamètresImpressionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ParamètresImpressionToolStripMenuItem.Click
        ' PageSetupDialog needs a Document (or settings) before ShowDialog. The settings edited
        ' here stay on the dialog and are read back by the preview and print handlers.
        PageSetupDialog1.Document = New PrintControl.ControlPrint(DataGridView1)
        PageSetupDialog1.ShowDialog()
    End Sub

    Private Sub Fermer_Click(sender As Object, e As EventArgs) Handles bt_lister_offres_fermer.Click, FermerToolStripMenuItem.Click
        ' Comme OFFRES_Lister : les fichiers exportés sont effacés à la fermeture.
        If File.Exists(My.Application.Info.DirectoryPath & "/export/Export_Excel.xlsx") Then File.Delete(My.Application.Info.DirectoryPath & "/export/Export_Excel.xlsx")
        If File.Exists(My.Application.Info.DirectoryPath & "/export/Export_Pdf.pdf") Then File.Delete(My.Application.Info.DirectoryPath & "/export/Export_Pdf.pdf")
        ' AW_HIDE combined with AW_BLEND fades the window out over 1000 ms before Close runs.
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
        Me.Close()
    End Sub

    Private Sub AideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem.Click
        ' The help file path is relative, and HelpNavigator.KeywordIndex opens the index at the
        ' given keyword.
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Lister les Offres")
    End Sub

    Private Sub CodesCouleursToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CodesCouleursToolStripMenuItem.Click
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Codes Couleurs")
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start(url_emploi_suivi)
    End Sub

    ''' <summary>
    ''' Aide de la légende des couleurs, les mêmes textes que dans OFFRES_Lister.
    ''' </summary>
    Private Sub legende_MouseMove(sender As Object, e As MouseEventArgs) Handles Label1.MouseMove, Label2.MouseMove, Label3.MouseMove, Label4.MouseMove, Label5.MouseMove, Label8.MouseMove, Label11.MouseMove, Label13.MouseMove, Label14.MouseMove, Label15.MouseMove, Label18.MouseMove, Label19.MouseMove
        ' sender is an Object, so Name is resolved through late binding. Each legend label shows
        ' its own text in the shared AIDE form.
        Select Case sender.Name
            Case "Label1" : AIDE.RichTextBox1.Text = "- Relances à faire." & vbLf & "- Allez dans le Menu Principal et cliquez sur le bouton [Relances] puis sélectionnez l'ongelt [Modifier Relances]."
            Case "Label2" : AIDE.RichTextBox1.Text = "- Cellules non Saisies dont la Date de Relance est trop éloignée." & vbLf & "Donc pas de Relance à effectuer et pas de Validation (OUI, NON, REFUS) à effectuer."
            Case "Label3" : AIDE.RichTextBox1.Text = "- Réponse Positive à l'Offre."
            Case "Label4" : AIDE.RichTextBox1.Text = "- Aucune Réponses de Retour."
            Case "Label5" : AIDE.RichTextBox1.Text = "- Candidature Refusée."
            Case "Label8" : AIDE.RichTextBox1.Text = "- Les RELANCES ne sont pas à faire à ces Dates."
            Case "Label11" : AIDE.RichTextBox1.Text = "- Les RELANCES ont été Faites."
            Case "Label13" : AIDE.RichTextBox1.Text = "- Date Dépassée." & Chr(10) & "- Vous devez Saisir (OUI, NON, REFUS) dans [Offres] / [Modifier Offres] et dans [Relances]."
            Case "Label14" : AIDE.RichTextBox1.Text = "- La Durée entre la Date Butoir et votre choix de Durée entre Relances est atteinte." & Chr(10) & "Donc vous devez aller dans [Suivis] et Saisir (OUI, NON ou REFUS)." & Chr(10) & "Regardez, L'indicateur de Suivis doit clignoter en bas à gauche."
            Case "Label15" : AIDE.RichTextBox1.Text = "- Les Relances ont été Faites." & Chr(10) & "- Vous devez attendre la différence entre la Date Butoir et la Durée entre Relances." & Chr(10) & "Regardez si L'indicateur de Suivis clignote en bas à gauche."
            Case "Label18" : AIDE.RichTextBox1.Text = "Colonne O.Doc:" & Chr(10) & " * Cette colonne contient le Texte Original de l'Offre." & Chr(10) & "   - Si icone Vert = Document Consultable." & Chr(10) & "   - Si icone Rouge = Document Non Consultable."
            Case "Label19" : AIDE.RichTextBox1.Text = "Colonne R.Doc:" & Chr(10) & " * Cette colonne contient laRÉPONSE [OUI] ou [REFUS] obtenue pour cette Offre."
        End Select
        ' MouseMove fires many times while the pointer stays over a label. flagson lets the sound
        ' play once per hover, and legende_MouseLeave resets it.
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub legende_MouseLeave(sender As Object, e As EventArgs) Handles Label1.MouseLeave, Label2.MouseLeave, Label3.MouseLeave, Label4.MouseLeave, Label5.MouseLeave, Label8.MouseLeave, Label11.MouseLeave, Label13.MouseLeave, Label14.MouseLeave, Label15.MouseLeave, Label18.MouseLeave, Label19.MouseLeave
        ' The text is cleared and flagson is reset, so the next hover plays the sound again.
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

End Class
