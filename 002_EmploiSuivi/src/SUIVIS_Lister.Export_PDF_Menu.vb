' Exports the rows shown in DataGridView1 to a landscape A4 PDF, then handles the form's help menu
' items, its link label and grid tooltips. The export reads saved parameters through
' charger_parametres and the shared data array to get a title and the nbr_relance value that
' decides which headers are written. It then builds a PdfPTable from the grid, copying each cell's
' background colour. The table is written with a legend image and footer lines, and the file is
' opened in the system's default viewer. ProgressBar1 and TextBox1 stay visible while the export
' runs, and any exception is written to a log file.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class SUIVIS_Lister
    Inherits System.Windows.Forms.Form

    Private Sub ExportPdfToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportPdfToolStripMenuItem.Click
        Try
            ''afficher la zone TextBox1
            TextBox1.Visible = True
            ' PerformStep never pushes Value past Maximum, so once the bar is full any further
            ' steps have no effect.
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 1
            ProgressBar1.Step = 6
            ProgressBar1.Style = ProgressBarStyle.Continuous
            ProgressBar1.Visible = True
            charger_parametres()
            nom = data(1)
            prenom = data(2)
            numero = data(6)
            relance = data(7)
            nbr_relance = data(8)
            flag_code_input()
            Dim filefin As String
            ''---------------------
            filefin = nom & " " & prenom
            ''---------------------
            Dim table = New PdfPTable(DataGridView1.ColumnCount - 2) ''les deux premières colonnes sont cachées
            table.DefaultCell.Padding = 1 ''taille de colonnes
            table.WidthPercentage = 100 ''taille de colonne par rapport à d'autres
            table.HorizontalAlignment = Element.ALIGN_MIDDLE ''haligne
            table.DefaultCell.BorderWidth = 1 ''largeur des bordures
            ''---------------------
            Dim fontTitre As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 9, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
            Dim font6 As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
            Dim font7 As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
            Dim font8 As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, iTextSharp.text.Font.BOLD, BaseColor.BLACK)

            ''construire l'entête du tableau
            For Each column As DataGridViewColumn In DataGridView1.Columns
                ''ajouter le header de la colonne
                If Not nbr_relance = 1 And Not column.HeaderText = "O.Doc" And Not column.HeaderText = "R.Doc" Then
                    Dim cell As New PdfPCell(New Phrase(column.HeaderText, font8))
                    cell.BackgroundColor = New iTextSharp.text.BaseColor(240, 240, 240)
                    table.AddCell(cell)
                    ProgressBar1.PerformStep()
                End If
                If nbr_relance = 1 And Not column.HeaderText = "O.Doc" And Not column.HeaderText = "R.Doc" And Not column.HeaderText = "reponse2_offre" And Not column.HeaderText = "relance2_offre" Then
                    Dim cell As New PdfPCell(New Phrase(column.HeaderText, font8))
                    cell.BackgroundColor = New iTextSharp.text.BaseColor(240, 240, 240)
                    table.AddCell(cell)
                    ProgressBar1.PerformStep()
                End If
            Next
            Dim i As Integer = -1
            ' This loop adds one progress step per grid row before any cells are built.
            For Each row As DataGridViewRow In DataGridView1.Rows
                i = i + 1
                ProgressBar1.PerformStep()
            Next
            ''pour chaque ligne du dataGridview
            For cx = 1 To DataGridView1.RowCount
                For j = 0 To DataGridView1.Columns.Count - 2
                    ' Column 13 is left out of the PDF. The same column gets the
                    ' clickable-indicator tooltip in CellMouseEnter.
                    If j = 13 Then Continue For
                    Dim texte As String = DataGridView1.Rows(cx - 1).Cells(j).Value.ToString ''propriétés des cellules DataGridView
                    Dim cell As PdfPCell = New PdfPCell(New Phrase(texte, font6))
                    Dim c As Color
                    c = DataGridView1.Rows(cx - 1).Cells(j).Style.BackColor
                    Dim cellargb As Integer
                    cellargb = c.ToArgb
                    Dim cellRed As Integer = Color.FromArgb(cellargb).R
                    Dim cellGreen As Integer = Color.FromArgb(cellargb).G
                    Dim cellBlue As Integer = Color.FromArgb(cellargb).B
                    Dim option_fond As String
                    ' ToArgb includes the alpha byte, so "X6" gives "000000" only when the whole
                    ' ARGB value is 0, as with Color.Empty. For example, Color.Red gives
                    ' "FFFF0000" and the cell gets background 255,0,0. A cell with no explicit
                    ' style colour keeps the PDF default background.
                    option_fond = c.ToArgb.ToString("X6")
                    If Not option_fond = "000000" Then cell.BackgroundColor = New iTextSharp.text.BaseColor(cellRed, cellGreen, cellBlue)
                    table.AddCell(cell)
                Next
                ProgressBar1.PerformStep()
            Next
            ''créer un dossier Export (code pas très beau)
            Dim folderPath As String
            ' The folder sits next to the executable. FileMode.Create below replaces the previous
            ' Export_Pdf.pdf on every export.
            folderPath = My.Application.Info.DirectoryPath & "/export/"
            If Not System.IO.Directory.Exists(folderPath) Then
                System.IO.Directory.CreateDirectory(folderPath)
            End If
            ''créer un fichier pdf
            Using stream As New FileStream(folderPath & "Export_Pdf.pdf", FileMode.Create)
                Dim pdfdoc As New Document(PageSize.A4.Rotate(), 10, 10, 10, 0) ''horizontal
                ' The writer must be attached before Open, or the content added afterwards is
                ' never written to the stream.
                PdfWriter.GetInstance(pdfdoc, stream)
                pdfdoc.Open()
                ProgressBar1.PerformStep()
                pdfdoc.Add(New Phrase(New Chunk(filefin, fontTitre))) ''un titre dans la font déclarée au-dessus
                pdfdoc.Add(table) ''le tableau
                ' GetFullPath resolves this relative path against the current working directory,
                ' not the executable folder used for the export.
                Dim imageEntete As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(IO.Path.GetFullPath("images/code_couleur_legende.jpg"))
                imageEntete.ScalePercent(50.0F) '' Scale by 50% of the original size
                ' ScaleToFit sets the final size so the image fits inside a 250-point box while
                ' keeping its aspect ratio. It is applied after the 50% scale.
                imageEntete.ScaleToFit(250.0F, 250.0F) ''limitation de la taille
                pdfdoc.Add(imageEntete)
                pdfdoc.Add(New Phrase(New Chunk("© Copyright " & annee_en_cours & " - Jean Martin - EMPLOI Suivi®  -  ", font7))) ''un pied de page
                pdfdoc.Add(New Phrase(New Chunk("Site EMPLOI Suivi : http://emploi-suivi.example/sites/EMPLOI_Suivi/", font7))) ''un pied de page
                ' The document is closed before Process.Start so the viewer opens a complete file.
                pdfdoc.Close()
                stream.Close()
                ProgressBar1.PerformStep()
                ''visualiser le pdf dans un programme exterieur
                Process.Start(folderPath & "Export_Pdf.pdf")
            End Using
            TextBox1.Visible = False
            If son = 1 Then
                My.Computer.Audio.Play("sons/Exportation_Terminee.wav", AudioPlayMode.Background)
            End If
            ''label clignotant de résultat
            Menu_Base.Label89.Text = "! EXPORT RÉUSSI !"
            ' duree is set to 8 before the flashing routine is called.
            duree = 8
            sauve_reussie_clignotement()
            ProgressBar1.Visible = False
        Catch ex As Exception
            Dim Error_Rapport As String

            'message d'erreur
            Error_Rapport = "! Erreur dans le code : log_Lister_Suivis_07 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            'fichier texte temporaire qui servira au moment de l'envoi automatique des informations autres sur le probleme en complement de ce rapport d'erreur
            FileOpen(1, "erreurs/log_Lister_Suivis_07.txt", OpenMode.Output)
            Print(1, Error_Rapport)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav", AudioPlayMode.Background)
            ' The user-facing handling is left to erreur, after the log has been written and the
            ' sound started.
            erreur()
        End Try
    End Sub
    Private Sub AideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem.Click
        ' This opens the help file's keyword index at the "Lister les Saisies" entry. The path is
        ' relative to the current working directory.
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Lister les Saisies")
    End Sub
    Private Sub CodesCouleursToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CodesCouleursToolStripMenuItem.Click
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Codes Couleurs")
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start with a URL hands it to the shell, which opens the default browser.
        Process.Start(url_emploi_suivi)
    End Sub

    Private Sub DataGridView1_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellMouseEnter
        ' The selection mode is reset to whole-row selection every time the pointer enters a cell.
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' Row index -1 is the column header row, which has no cells to give a tooltip.
        If e.RowIndex = -1 Then
            Exit Sub
        End If
        ' Columns 13 and 14 get a hint that clicking a red or green indicator opens more options.
        If e.ColumnIndex = 13 Or e.ColumnIndex = 14 Then
            With DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
                .ToolTipText = "Si Voyant Rouge ou Vert, Cliquez pour plus d'Options..."
            End With
        End If
        If e.ColumnIndex = 0 Then
            With DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
                .ToolTipText = "Faire un Clic-Gauche pour Copier les Informations de la Société..."
            End With
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
End Class
