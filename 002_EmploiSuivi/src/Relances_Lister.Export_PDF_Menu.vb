' Builds a landscape A4 PDF from the rows shown in DataGridView1 using iTextSharp, writes it to an
' export folder beside the executable and opens it, then signals success with an optional sound
' and a status label on Menu_Base; any exception instead writes a log file, plays a sound and
' calls erreur(). The same form gives hover help: each MouseMove handler fills the shared AIDE
' window and plays a cue, and the matching MouseLeave handler clears and hides it and resets
' flagson so the cue can play again. A timer fades the form in, and a nested renderer paints menu
' items and separators in blue.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf


Partial Public Class Relances_Lister
    Inherits System.Windows.Forms.Form

#Region "EXPORTER EN PDF MODIFIE"
    ''' <summary>
    ''' Export handler. The progress bar is only indicative: each header cell, each counted grid
    ''' row, each exported row and two file steps advance it by Step 6, and PerformStep stops at
    ''' Maximum, so with many rows the bar just stays full.
    ''' </summary>
    Private Sub ExportPdfToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportPdfToolStripMenuItem.Click
        Try

            ' TextBox1 stays visible while the export runs and is hidden again after the file is
            ' opened.
            TextBox1.Visible = True
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 1
            ProgressBar1.Step = 6
            ProgressBar1.Style = ProgressBarStyle.Continuous
            ProgressBar1.Visible = True

            '==> ON ACTUALISE LA BASE DE DONNES CHARGE_PARAMETRE QUI ACTUALISE LES DONNEES
            charger_parametres()
            ' These are read only after charger_parametres() has run, which the comment above says
            ' refreshes the data. nbr_relance decides which header set is written below.
            nom = data(1)
            prenom = data(2)
            numero = data(6)
            relance = data(7)
            nbr_relance = data(8)

            'ON CONTROLE LES FLAGS ET CODES COULEURS AVANT DE FAIRE UN AFFICHAGE
            flag_code_input()

            ' The title is the last name and first name joined by one space, printed in bold above
            ' the table.
            Dim titre_texte As String = nom & " " & prenom

            '==================> MODIFIE TABLE <========================= 

            Dim table As New PdfPTable(DataGridView1.ColumnCount - 2) 'DEFINI LE NOMBRE DE colonne à afficher
            ' The table has two fewer columns than the grid. PdfPTable starts a new row after each
            ' ColumnCount - 2 cells, so both the header loop and the data loop must add exactly
            ' that many cells per grid row, or the rows slide out of line.
            table.DefaultCell.Padding = 1
            table.WidthPercentage = 100 'LARGEUR DE LA TABLE EN %
            table.HorizontalAlignment = Element.ALIGN_MIDDLE
            table.DefaultCell.BorderWidth = 1

            '==================> ICI LE TITRE AVEC LE NOM DU PRENOM <========================= 
            Dim font10 As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 9, iTextSharp.text.Font.BOLD, BaseColor.BLACK)

            '==================> ICI DEFINI LES PARAMETRES D'AFFICHAGE DES CHAMPS DE LA BASE DE DONNEES <========================= 
            Dim font8 As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, iTextSharp.text.Font.NORMAL, BaseColor.BLACK)
            ' font8b is used for the footer lines. It has the same settings as font8c, which is
            ' used for the header cells.
            Dim font8b As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
            ' Bold 8-point font for header cells. They are drawn on a light grey background of
            ' 240, 240, 240.
            Dim font8c As iTextSharp.text.Font = New iTextSharp.text.Font(iTextSharp.text.Font.TIMES_ROMAN, 8, iTextSharp.text.Font.BOLD, BaseColor.BLACK)
            'AJOUTE LA LIGNE D'ENTETE DE TABLE '
            For Each column As DataGridViewColumn In DataGridView1.Columns

                '==================> SI INDIVIDUEL
                If nbr_relance <> 1 And column.HeaderText <> "O.Doc" And column.HeaderText <> "R.Doc" Then
                    ' Case nbr_relance <> 1: every header except O.Doc and R.Doc is written. When
                    ' the grid has both of those columns, this gives ColumnCount - 2 header cells,
                    ' which fills exactly one table row.
                    Dim cell As New PdfPCell(New Phrase(column.HeaderText, font8c))
                    cell.BackgroundColor = New BaseColor(240, 240, 240)
                    table.AddCell(cell)
                    ProgressBar1.PerformStep()
                End If

                '==================> SI COLLECTIF : N'AFFICHE PAS date3_offre NI reponse3_offre '
                If nbr_relance = 1 And column.HeaderText <> "O.Doc" And column.HeaderText <> "R.Doc" _
                                       And column.HeaderText <> "date3_offre" _
                                       And column.HeaderText <> "reponse3_offre" Then

                    ' Case nbr_relance = 1: date3_offre and reponse3_offre are left out as well as
                    ' the two document columns, so this case writes fewer header cells than the
                    ' other.
                    Dim cell As New PdfPCell(New Phrase(column.HeaderText, font8c))
                    cell.BackgroundColor = New BaseColor(240, 240, 240)
                    table.AddCell(cell)
                    ProgressBar1.PerformStep()
                End If
            Next

            '==================> ICI COMPTE LA LONGUEUR DU DATA_GRIDVIEW1 <========================= 
            Dim compteur_ligne As Integer = -1
            ' compteur_ligne starts at -1, so it ends at Rows.Count - 1; for example, 5 rows give
            ' 4. The loop otherwise only advances the progress bar.
            For Each row As DataGridViewRow In DataGridView1.Rows
                compteur_ligne += 1
                ProgressBar1.PerformStep()
            Next

            ' Holds the style BackColor of the grid cell being copied.
            Dim couleurs_cellules As System.Drawing.Color

            '==================> ICI BOUCLE DANS LA TABLE EN SELECTIONNANT CHAQUE LIGNE ET COLONNE <========================= 
            For i As Integer = 1 To DataGridView1.RowCount Step 1 'BOUCLE SUR LE NOMBRE DE Drid1

                ' Grid rows are read as Rows(i - 1) because i runs from 1. j stops at Count - 2,
                ' so the last grid column is never read, and j = 13 is skipped. With 16 columns, j
                ' takes 15 values from 0 to 14; dropping 13 leaves 14 cells, which equals 16 - 2,
                ' the table width.
                For j = 0 To DataGridView1.Columns.Count - 2 Step 1 'CAR DE EST INFERIEUR A CAUSE DE SUPRESSION DE CASE A COCHER

                    ' 13 ---> EST LA VALEUR DE LA COLONNE REPONSE3 QUE L'ON SOUHAITE NE PAS MONTRER !

                    If Not j = 13 Then

                        'INITIALISE CELL AVEC INFO DE LA CEELULE CORRESPONDANTE 
                        Dim cell1 As New PdfPCell(New Phrase(DataGridView1.Rows(i - 1).Cells(j).Value.ToString(), font8))

                        '==================> ICI BACKGROUND DE CELLULES <========================= 
                        couleurs_cellules = DataGridView1.Rows(i - 1).Cells(j).Style.BackColor

                        'CONSERVE LE CODE COULEUR ARGB
                        Dim info_color As Integer = couleurs_cellules.ToArgb

                        'CONSERVE LE CODE COULEUR DES CELLULES EN INTERNE
                        Dim color_R As Integer = System.Drawing.Color.FromArgb(info_color).R
                        ' The channels are read back from the ARGB integer. Alpha is dropped
                        ' because BaseColor is built here from R, G and B only.
                        Dim color_G As Integer = System.Drawing.Color.FromArgb(info_color).G
                        Dim color_B As Integer = System.Drawing.Color.FromArgb(info_color).B

                        'CONSERVE L'INFO COULEUR BACKGROUND EN INTERNE
                        Dim info_couleur_cellule_back As Integer = couleurs_cellules.ToArgb

                        '-> CONVERSION EN HEXA
                        Dim k_rgb_hex As String = info_couleur_cellule_back.ToString("X6")

                        'SI UNE COULEUR DE FOND EST DEFINIE, TRANSFORME CELLULES AVEC CES COULEURS 
                        If k_rgb_hex <> "000000" Then
                            ' ToString("X6") on the ARGB value gives "000000" only when that value
                            ' is 0. This is the case for a cell whose style never set a BackColor
                            ' (Color.Empty). Every other cell keeps its grid colour in the PDF.
                            cell1.BackgroundColor = New BaseColor(color_R, color_G, color_B)
                        End If

                        ' The cell is added whether or not it is coloured, so each row still adds
                        ' the same number of cells.
                        table.AddCell(cell1)

                    End If
                Next
                ' One step per exported grid row.
                ProgressBar1.PerformStep()
            Next

            '==================> CHEMIN DU FICHIER PDF EXPORTE <========================= 
            Dim path As String = My.Application.Info.DirectoryPath & "/export/"

            ' The export folder is created beside the executable the first time an export runs.
            ' Each export then overwrites Export_Pdf.pdf there.
            If Not Directory.Exists(path) Then
                Directory.CreateDirectory(path)
            End If

            '==================> NOM ET FORMAT DU FICHIER PDF EXPORTE (Export_Pdf.pdf) <========================= 
            Using fs As New FileStream(path & "Export_Pdf.pdf", FileMode.Create)

                '==================> DEFINI PARMAMETRES D'IMPRESSIONS <========================= 
                Dim doc As New Document(PageSize.A4.Rotate(), 10, 10, 10, 0) '--> EN PAYSAGE

                ' GetInstance ties a writer to doc and fs. It must run before doc.Open(), so that
                ' content added to the document is written into the stream.
                PdfWriter.GetInstance(doc, fs)
                doc.Open()

                ProgressBar1.PerformStep()

                ' The title comes first, then the table, then the colour legend image and the
                ' footer, all in one flow on landscape pages with 10-point side and top margins.
                doc.Add(New Phrase(New Chunk(titre_texte, font10))) 'AFFICHER TITRE_TEXT EN GRAS
                doc.Add(table) 'AFFICHER MODIF TABLE

                '==================> CODE COULEUR <========================= 
                Dim logo As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(IO.Path.GetFullPath("images/code_couleur_legende.jpg"))

                '-> POUR LE TAILLER A LA DIMENSION SOUHAITEE
                logo.ScalePercent(50.0F) 'ZOOM LOGO EN %
                ' ScaleToFit runs after ScalePercent and sets the final size: the image is made to
                ' fit inside 250 by 250 points with its aspect ratio kept.
                logo.ScaleToFit(250.0F, 250.0F) 'ZOOM LOGO EN PIXELS
                doc.Add(logo) 'AFFICHER LE CADRE CODE COULEUR

                ' The two bold footer phrases follow the legend. The first one includes
                ' annee_en_cours.
                doc.Add(New Phrase(New Chunk("© Copyright " & annee_en_cours & " - Jean Exemple - EMPLOI Suivi®  -  ", font8b)))
                doc.Add(New Phrase(New Chunk("Site EMPLOI Suivi : http://site.example//sites/EMPLOI_Suivi/", font8b)))

                ' Closing doc finishes the PDF in fs. The file must be complete before
                ' Process.Start hands it to the default viewer a few lines below.
                doc.Close()
                fs.Close()

                ProgressBar1.PerformStep()

                '==================> OUVRE ET AFFICHE LE DOCUMENT PDF CREE <========================= 
                Process.Start(path & "Export_Pdf.pdf")

            End Using

            'PROTECTION POUR NE PAS FAIRE Bug!
            TextBox1.Visible = False

            '-> Par défaut = Wav
            If son = 1 Then
                ' The completion sound plays only when son = 1.
                My.Computer.Audio.Play("sons/Exportation_Terminee.wav")
            End If

            ' The success message is shown on the Menu_Base form, and duree is set just before
            ' sauve_reussie_clignotement() is called.
            Menu_Base.Label89.Text = "! EXPORT RÉUSSI !"
            duree = 8
            sauve_reussie_clignotement()

            ' This line runs only when no exception was raised, so after a failure the bar stays
            ' visible.
            ProgressBar1.Visible = False     '<--- ENLEVE LA PROGRESS BAR

        Catch ex As Exception

            '==================> GESTION DES ERREURS <========================= 
            Dim texte_erreurs As String = "! Erreur dans le code : log_Relances_Lister_07 !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString()
            ' The log uses legacy file number 1 in Output mode, so each failure replaces the
            ' previous log text. The relative path depends on the current directory, not on the
            ' executable folder.
            FileOpen(1, "erreurs/log_Relances_Lister_07.txt", OpenMode.Output)
            Print(1, texte_erreurs)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            ' After the log is written and the sound played, erreur() is called.
            erreur()
        End Try
    End Sub

#End Region

#Region "MOUSEMOVE DES LABELS, CHECKBOXS, BOUTONS ETC....."

    '----------- AIDES SONORES RICHTEXTBOXES -----------

    'LABELS

    Private Sub label1MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove
        ' MouseMove fires again and again while the pointer moves. The text and Show() repeat each
        ' time, but flagson lets the sound play only on the first event.
        AIDE.RichTextBox1.Text = "- Relances à faire à ces Dates:" & vbLf &
                                            "  * Allez dans le Menu Principal et cliquez sur le bouton [Relances]."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    ''' <summary>
    ''' Clears and hides the shared AIDE window. Resetting flagson to 0 lets the next hover over any
    ''' control play the cue again.
    ''' </summary>
    Private Sub label1eLeave(sender As Object, e As System.EventArgs) Handles Label1.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Same pattern as Label1, with different help text.
    ''' </summary>
    Private Sub label2MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseMove
        AIDE.RichTextBox1.Text = "- Cellules Grisées donc non Modifiables."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label2eLeave(sender As Object, e As System.EventArgs) Handles Label2.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label5MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label5.MouseMove
        AIDE.RichTextBox1.Text = "- Modifier les Saisies dans le Menu Principal puis [Relances]."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label5eLeave(sender As Object, e As System.EventArgs) Handles Label5.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Help for the O.Doc column, one of the columns the PDF export leaves out.
    ''' </summary>
    Private Sub label18MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label18.MouseMove
        AIDE.RichTextBox1.Text = "Colonne O.Doc:" & vbLf &
                                 " * Cette colonne contient le Texte Original de l'Offre." & vbLf &
                                 "   - Si icone Vert = Document Consultable." & vbLf &
                                 "   - Si icone Rouge = Document Non Consultable." & vbLf & vbLf &
                                 " * Cliquez sur les Icones Verts ou Rouges pour Afficher ou Ajouter des Documents."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label18eLeave(sender As Object, e As System.EventArgs) Handles Label18.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Help for the R.Doc column, the other column left out of the PDF headers.
    ''' </summary>
    Private Sub label19MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label19.MouseMove
        AIDE.RichTextBox1.Text = "Colonne R.Doc:" & vbLf &
                                 " * Cette colonne contient laRÉPONSE [OUI] ou [REFUS] obtenue pour cette Offre." & vbLf &
                                 "   - Si icone vert = Document Consultable." & vbLf &
                                 "   - Si icone Rouge = Document Non Consultable." & vbLf & vbLf &
                                 " * Cliquez sur les Icones Verts ou Rouges pour Afficher ou Ajouter des Documents."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label19eLeave(sender As Object, e As System.EventArgs) Handles Label19.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Describes the right-click actions on the grid rows.
    ''' </summary>
    Private Sub label25MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label25.MouseMove
        AIDE.RichTextBox1.Text = "- CLIC DROIT:" & vbLf & vbLf &
                                 "    a) Sur le Numéro de l'OFFRE:" & vbLf &
                                 "       * Permet de Copier les Données de l'OFFRE." & vbLf &
                                 "    b) Sur une Colonne Rouge [REFUS]:" & vbLf &
                                 "       * Afficher / Ajouter Un Texte RÉPONSE [REFUS] à l'OFFRE." & vbLf &
                                 "    c) Sur une Colonne Verte [OUI]:" & vbLf &
                                 "       * Afficher / Ajouter Un Texte RÉPONSE [OUI] à l'OFFRE."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label25eLeave(sender As Object, e As System.EventArgs) Handles Label25.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ' BOUTONS ET IMAGES

    Private Sub PictureBox1MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove
        ' Help for the red icon, which marks an offer with no document yet.
        AIDE.RichTextBox1.Text = "- Icône Rouge: Il n'y a pas de Document(s) Consultable(s)." & vbLf &
                                 "  * Vous n'avez pas encore Ajouter de Document(s) pour cette offre." & vbLf &
                                 "    - Vous Pouvez Modifier en cliquant sur l'icône Rouge de l'offre." & vbLf & vbLf &
                                 "NOTA: Vous pouvez aussi Modifier en faisant Clic droit sur la ligne Concernée."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub PictureBox1eLeave(sender As Object, e As System.EventArgs) Handles PictureBox1.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub PictureBox2MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox2.MouseMove
        ' Help for the green icon, which marks an offer whose documents can be viewed.
        AIDE.RichTextBox1.Text = "- Icône Vert: Document(s) Consultable(s) ici:" & vbLf &
                                 "- Cliquez sur l'icône Vert de l'Offre pour afficher le ou les Documents." & vbLf & vbLf &
                                 "NOTA: Vous pouvez aussi Afficher en faisant Clic droit sur la ligne Concernée."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub PictureBox2eLeave(sender As Object, e As System.EventArgs) Handles PictureBox2.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

#End Region

#Region "LIENS MENUS-BOUTONS"

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens url_emploi_suivi with the system's default handler.
        Process.Start(url_emploi_suivi)
    End Sub

    Private Sub CodesCouleursToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CodesCouleursToolStripMenuItem.Click
        ' Opens the compiled help file, found by a relative path, at the keyword index entry
        ' "Codes Couleurs". This is the same colour code that the PDF legend image shows.
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Codes Couleurs")
    End Sub

#End Region

#Region "ON CACHE LA PROGRESS BAR ET AFFICHE SMILE"

    Private Sub ProgressBar1_Click(sender As Object, e As EventArgs) Handles ProgressBar1.Click

    End Sub

    ''' <summary>
    ''' Each tick raises the opacity by 0.1, and Timer1 is disabled once the form is fully opaque so
    ''' later ticks stop changing it.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Me.Opacity = Me.Opacity + 0.1

        If Me.Opacity = 1 Then
            Timer1.Enabled = False
        End If
    End Sub

#End Region
    ''' <summary>
    ''' A menu renderer that paints each menu item background in one of two blues and draws its own
    ''' separator line.
    ''' </summary>
    Public Class MenuRendererDark
        Inherits System.Windows.Forms.ToolStripProfessionalRenderer

        ''' <summary>
        ''' ColorUnsel is the background for items that are not selected; ColorSel is used for the
        ''' item under the pointer.
        ''' </summary>
        Private ColorUnsel As Color = Color.DodgerBlue
        Private ColorSel As Color = Color.LightSkyBlue

        Protected Overrides Sub OnRenderMenuItemBackground(ByVal e As System.Windows.Forms.ToolStripItemRenderEventArgs)
            ' The rectangle starts at Point.Empty because the Graphics passed to the renderer is
            ' relative to the item, so it covers the whole item.
            Dim Rectangle As New System.Drawing.Rectangle(Point.Empty, e.Item.Size)
            ' IIf returns an Object that is converted back to Color. Both arguments are plain
            ' fields, so evaluating both of them has no side effect.
            Dim colors As Color = IIf(e.Item.Selected, ColorSel, ColorUnsel)
            Using brush As New SolidBrush(colors)
                e.Graphics.FillRectangle(brush, Rectangle)
            End Using
        End Sub

        ''' <summary>
        ''' The base separator is drawn first and then covered: the whole item is filled blue, which
        ''' also hides the left image column.
        ''' </summary>
        Protected Overrides Sub OnRenderSeparator(ByVal e As System.Windows.Forms.ToolStripSeparatorRenderEventArgs)
            MyBase.OnRenderSeparator(e)

            Dim myBrush As Brush = New SolidBrush(Color.DodgerBlue) '==> BARRRE CACHE COLONNE GAUCHE
            Dim rectangle1 As System.Drawing.Rectangle = New System.Drawing.Rectangle(0, 0, e.Item.Width, e.Item.Height)
            e.Graphics.FillRectangle(myBrush, rectangle1)
            ' This brush is not in a Using block, so it is disposed by hand right after the fill.
            myBrush.Dispose()

            ' From x = 32 to the right edge, a black 1-pixel line at y = 3 and a white one at y =
            ' 4 form an etched line. For a 200-pixel-wide item, each line is 168 pixels long.
            Dim rectangle2 As System.Drawing.Rectangle = New System.Drawing.Rectangle(32, 3, e.Item.Width - 32, 1)
            e.Graphics.FillRectangle(Brushes.Black, rectangle2)

            Dim rectangle3 As System.Drawing.Rectangle = New System.Drawing.Rectangle(32, 4, e.Item.Width - 32, 1)
            e.Graphics.FillRectangle(Brushes.White, rectangle3)

        End Sub
    End Class
End Class
