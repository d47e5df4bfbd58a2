' Saves the edited follow-up grid back into the offers data, and drives this form's help pop-ups,
' fade-in and menu look. The save handler reloads the offers into the shared data array with
' chargement_offres. It reads the parameters file, then copies the editable grid columns into the
' matching 13-entry records. It normalises the answers, joins everything into tout, calls
' sauver_offres, refreshes the main-menu counters, bumps a per-code save counter file, and fades
' the form out. Every help label and picture shares the AIDE form and the flagson flag, and the
' nested classes supply a PDF page header and a blue menu renderer.
Partial Public Class SUIVIS_Lister
    Inherits System.Windows.Forms.Form

#Region "Routine"

#End Region

#Region "MODIFICATION DE LA GRILLE PUIS BOUTON MODIFIER / SAUVER CLICK"

    ''' <summary>
    ''' The order matters: the offers must be reloaded before the grid values are merged in, and the
    ''' array must be normalised and serialised before sauver_offres writes it.
    ''' </summary>
    Private Sub bt_modifier_relances_sauver_Click(sender As Object, e As EventArgs)

        ' File number 1 is closed first because an earlier run that failed can leave it open, and
        ' FileOpen on a number already in use fails; every file step below reuses that same
        ' number.
        Try

            Dim choix As String
            Dim i As Integer
            Dim n As Integer
            Dim chemin_fichier As String
            Dim chemin_sauve As String

            Dim rel_jours_minimum As Integer
            Dim rel_jours_aujour_jour As Integer

            ' FERMER TRACES CODE SI UNE FOIS UTILISÉ NE SERT PLUS.
            '-------------------------------------------------------------------------------------------------
            FileClose(1)
            '-------------------------------------------------------------------------------------------------


            ' LECTURE ET CHARGEMENT DU TABLEAU array1: [ C'est la liste des Numéros de Codes ]
            ' Fonction globale (EST APPELÉE PAR PLUSIEURS MODULES / FONCTIONS)
            Call chargement_offres()
            '------------------------------------------------------------------------------------------------------------------------------


            ' CHARGER LE FICHIER PARAMETRES POUR RECUPERER LES CHAMPS DE RELANCES.
            '------------------------------------------------------------------------------------------------------------------------------
            chemin_fichier = chemin_parametres

            ' AFFECTER VARIABLE ÉGALE À UN ARRAY ??? POUR PASSER UNE ANOMALIE INCROYABLE  ???
            i = -1

            ' CHARGER LE FICHIER NUMÉRO DE CODE POUR LE PARCOURIR.
            FileOpen(1, chemin_fichier, OpenMode.Input)
            ' STOCKER CHACUNE DES LIGNES DANS UN CONTENEUR
            While Not EOF(1)
                ' i starts at -1, so the first line lands in data1(0), which makes data1(6) and
                ' data1(7) the seventh and eighth lines of the parameters file.
                i += 1
                data1(i) = LineInput(1)
            End While
            FileClose(1)
            '------------------------------------------------------------------------------------------------------------------------------


            ' ASSOCIER LES DATAS DES VARIABLES POUR LE TRI DES DATES / DEMANDE  GESTION 17-07-2022
            '------------------------------------------------------------------------------------------------------------------------------
            ' ON RECUPERE LES CHAMPS DURÉE MINI. et DURÉE JOURS / DEPUIS DU FICHIER PARAMETRES
            rel_jours_minimum = Val(data1(6))
            ' Val reads only the leading number of each line, and gives 0 when the line is empty
            ' or does not start with a digit.
            rel_jours_aujour_jour = Val(data1(7))
            '------------------------------------------------------------------------------------------------------------------------------

            n = -1

            ' ENREGISTRER LA TOTALITÉ DE LA GRILLE EN TANT QUE TOUT.
            ' TRANSFERT DATAGRID /// ARRAY
            For i = 0 To der_ligne - 1

                ' FAIRE UNE RECHERCHE SUR LE NUMÉRO D'OFFRE POUR FAIRE UN SAVE.
                For j = 0 To cpt Step 13
                    ' Records in data are 13 entries long, with the offer number at offset 0. The
                    ' first record whose number equals grid column 0 takes grid columns 7, 9 and
                    ' 11 at the same offsets, and Exit For stops at that match. A row that matches
                    ' no record changes nothing. Example: a match at j = 26 writes data(33),
                    ' data(35) and data(37).
                    If data(j) = Me.DataGridView1.Item(0, i).Value Then
                        data(j) = DataGridView1.Item(0, i).Value
                        data(j + 7) = DataGridView1.Item(7, i).Value
                        data(j + 9) = DataGridView1.Item(9, i).Value
                        data(j + 11) = DataGridView1.Item(11, i).Value
                        Exit For
                    End If
                Next

            Next

            ' ici ::: TRANSFERT ARRAY /// FICHIER OFFRES
            ' ENREGISTRE LES DONNEES TEMPORAIRES DANS LE FICHIER OFFRES POUR RECUPERER LES DONNEES DEPUIS CELUI CI.
            line = ""
            ' line is emptied just before, so numero_code gets whatever flag_code_input leaves in
            ' line; it later names the folder of the save-counter file.
            flag_code_input()
            numero_code = line

            ' REMPLISSAGE FICHIER (EMPLACEMENT DE SAUVEGARDE) (DECLARÉ EN DIM)
            tout = ""
            chemin_sauve = chemin_offres

            ' FAIRE UN TRI (ENLÈVE LES / dans chaque array pour les rendre vides)
            ' TRANSFERT ARRAY /// FICHIER OFFRES
            For i = 0 To cpt

                ' A lone "/" becomes empty here so the next pass can treat placeholders and blanks
                ' alike.
                If data(i) = "/" Then
                    data(i) = ""
                End If


                ' Only the upper, capitalised and lower spellings of NON, OUI and REFUS are
                ' brought to upper case; mixes such as "oUi" pass through unchanged.
                If data(i) = "NON" Or data(i) = "Non" Or data(i) = "non" Then
                    data(i) = "NON"
                End If

                If data(i) = "OUI" Or data(i) = "Oui" Or data(i) = "oui" Then
                    data(i) = "OUI"
                End If

                If data(i) = "REFUS" Or data(i) = "Refus" Or data(i) = "refus" Then
                    data(i) = "REFUS"
                End If

            Next

            ' ici ::: TRANSFERT ARRAY /// FICHIER OFFRES
            ' ENREGISTRE LES DONNEES TEMPORAIRES DANS LE FICHIER OFFRES POUR RECUPERER LES DONNEES DEPUIS CELUI CI.
            line = ""
            flag_code_input()
            numero_code = line

            ' REMPLISSAGE FICHIER (EMPLACEMENT DE SAUVEGARDE) (DECLARÉ EN DIM)
            tout = ""
            chemin_sauve = chemin_offres


            ' ici tri ::: TRANSFERT ARRAY /// FICHIER OFFRES
            ' FAIRE UN TRI (ENLÈVE LES / dans chaque array pour les rendre vides)
            choix = ""
            tout = ""

            ' Every empty entry, including each one that held "/" before, is written back as "/",
            ' so no field becomes a blank line. Each entry is followed by vbNewLine. Example:
            ' entries "oui", "" and "/" become the lines "OUI", "/" and "/".
            For n = 0 To cpt

                If data(n) = "" Then
                    data(n) = "/"
                End If

                choix = data(n)

                tout = tout & choix & vbNewLine

            Next

            ' SAUVER LA TOTALITÉ DE LA SAISIE DES DONNÉES OFFRES ENTIER (ARRAY) DANS LE FICHIER
            sauver_offres()
            '------------------------------------------------------------------------------


            ' MODIF NBR SUIVIS EN COURS.
            nombre_suivis()
            ' After sauver_offres and nombre_suivis, cpt_saisies is shown on the main menu; Str
            ' puts a leading space before a positive count.
            Menu_Base.TextBox3.Text = Str(cpt_saisies)

            ' A non-zero count starts the blinking indicator; zero stops Timer5 and resets the box
            ' to a white 0.
            If cpt_saisies <> 0 Then
                saisies_clignotement()
            Else
                Menu_Base.Timer5.Stop()
                Menu_Base.TextBox3.ForeColor = Color.White
                Menu_Base.TextBox3.Text = 0
            End If
            ' MODIF NBR SUIVIS EN COURS.


            Menu_Base.Label89.Text = "! SAUVEGARDE RÉUSSIE !"
            ' duree is set before the success blink is started, so that routine sees 8.
            duree = 8
            sauve_reussie_clignotement()

            ' FLAG INCRÉMENTER SAUVER
            flag_sauve = flag_sauve + 1
            ' SAUVER FLAG_SAUVE
            chemin_sauve = "files/" & numero_code & "/" & numero_code & "_flag_sauve" & ".fic"
            ' OpenMode.Output replaces the counter file, so it holds only the latest flag_sauve
            ' value.
            FileOpen(1, chemin_sauve, OpenMode.Output)
            Print(1, flag_sauve)
            FileClose(1)
            ' SI = 10 pour avertir de sauver les données.
            If flag_sauve = 10 Then
                ' The reminder appears only when the counter equals exactly 10; nothing here
                ' resets the counter, so saves at 11 and above show no reminder.
                Menu_Base.Label88.Text = "Pensez à effectuer une Sauvegarde"
                message_sauve_clignotement()
            End If


            ' FERMETURE PROPRE
            AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
            ' Fermer [ Lister Suivis ]
            Close()

        Catch ex As Exception

            ' On any failure, the full exception text goes to a fixed log file. OpenMode.Output
            ' overwrites that file, so only the latest error is kept. A sound then plays and
            ' erreur() is called.
            Dim variable_erreur As String = "! Erreur dans le code : log_Lister_Suivis_09 !" + vbNewLine + vbNewLine + "Description :" + vbNewLine + ex.ToString
            FileOpen(1, "erreurs/log_Lister_Suivis_09.txt", OpenMode.Output)
            Print(1, variable_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()

        End Try


    End Sub

#End Region


    ''' <summary>
    ''' Fades the window out as it closes; on the save path, the button handler has already run the
    ''' same fade before calling Close.
    ''' </summary>
    Private Sub Lister_Suivis_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' FERMETURE PROPRE
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)

    End Sub

#Region "CLIC MENU Boutons MENU"

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

#End Region

#Region "AIDE"

#Region "BT MODIFIER SUIVI / SAUVER SUIVI"

    ''' <summary>
    ''' Each help target follows the same pair. MouseMove fills and shows the shared AIDE form, and
    ''' flagson lets the chime play only on the first move event of a hover instead of on every one.
    ''' </summary>
    Private Sub label8MouseMove(sender As Object, e As MouseEventArgs) Handles Label8.MouseMove

        AIDE.RichTextBox1.Text = "- Cellules Grisées donc non Modifiables."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    ''' <summary>
    ''' Leaving clears the text, hides AIDE and resets flagson, so the next hover chimes again.
    ''' </summary>
    Private Sub label8eLeave(sender As Object, e As EventArgs) Handles Label8.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub


    ''' <summary>
    ''' Help for the overdue-date marker, which points the user to the Suivis entry of the main
    ''' menu.
    ''' </summary>
    Private Sub label13MouseMove(sender As Object, e As MouseEventArgs) Handles Label13.MouseMove

        AIDE.RichTextBox1.Text = "- Date Dépassée:" & vbLf & "  * Vous devez Saisir (RELANCE FAITE)" & vbLf & "    dans le Menu Principal puis [Suivis]."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub label13eLeave(sender As Object, e As EventArgs) Handles Label13.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub


    ''' <summary>
    ''' Help for the marker shown once the chosen delay between relances is reached at the deadline
    ''' date.
    ''' </summary>
    Private Sub label14MouseMove(sender As Object, e As MouseEventArgs) Handles Label14.MouseMove

        AIDE.RichTextBox1.Text = "- La Durée entre la Date Butoir et votre choix de Durée entre Relances est atteinte:" & vbLf & "  Donc vous devez Saisir (OUI, NON ou REFUS)" & vbLf & "  dans le Menu Principal puis [Suivis]." & vbLf & "  Regardez, L'indicateur de Suivis doit clignoter."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub label14eLeave(sender As Object, e As EventArgs) Handles Label14.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub


    ''' <summary>
    ''' Help for the O.Doc column and its green or red icons.
    ''' </summary>
    Private Sub label18MouseMove(sender As Object, e As MouseEventArgs) Handles Label18.MouseMove

        AIDE.RichTextBox1.Text = "Colonne O.Doc:" & vbLf & " * Cette colonne contient le Texte Original de l'Offre." & vbLf & "   - Si icone Vert = Document Consultable." & vbLf & "   - Si icone Rouge = Document Non Consultable." & vbLf & vbLf & " * Cliquez sur les Icones Verts ou Rouges pour Afficher ou Ajouter des Documents."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub label18eLeave(sender As Object, e As EventArgs) Handles Label18.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub


    ''' <summary>
    ''' Help for the R.Doc column, which holds the OUI or REFUS answer documents.
    ''' </summary>
    Private Sub label19MouseMove(sender As Object, e As MouseEventArgs) Handles Label19.MouseMove

        AIDE.RichTextBox1.Text = "Colonne R.Doc:" & vbLf & " * Cette colonne contient laRÉPONSE [OUI] ou [REFUS] obtenue pour cette Offre." & vbLf & "   - Si icone vert = Document Consultable." & vbLf & "   - Si icone Rouge = Document Non Consultable." & vbLf & vbLf & " * Cliquez sur les Icones Verts ou Rouges pour Afficher ou Ajouter des Documents."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub label19eLeave(sender As Object, e As EventArgs) Handles Label19.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub


    ''' <summary>
    ''' Help that lists the right-click actions on the offer number and on the coloured columns.
    ''' </summary>
    Private Sub label25MouseMove(sender As Object, e As MouseEventArgs) Handles Label25.MouseMove

        AIDE.RichTextBox1.Text = "- CLIC DROIT:" & vbLf & vbLf & "    a) Sur le Numéro de l'OFFRE:" & vbLf & "       * Permet de Copier les Données de l'OFFRE." & vbLf & "    b) Sur une Colonne Rouge [REFUS]:" & vbLf & "       * Afficher / Ajouter Un Texte RÉPONSE [REFUS] à l'OFFRE." & vbLf & "    c) Sur une Colonne Verte [OUI]:" & vbLf & "       * Afficher / Ajouter Un Texte RÉPONSE [OUI] à l'OFFRE."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub label25eLeave(sender As Object, e As EventArgs) Handles Label25.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub


    ''' <summary>
    ''' Help for the red icon, meaning no document has been added for the offer yet.
    ''' </summary>
    Private Sub PictureBox1MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove

        AIDE.RichTextBox1.Text = "- Icône Rouge: Il n'y a pas de Document(s) Consultable(s)." & vbLf & "  * Vous n'avez pas encore Ajouter de Document(s) pour cette offre." & vbLf & "    - Vous Pouvez Modifier en cliquant sur l'icône Rouge de l'offre." & vbLf & vbLf & "NOTA: Vous pouvez aussi Modifier en faisant Clic droit sur la ligne Concernée."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub PictureBox1eLeave(sender As Object, e As EventArgs) Handles PictureBox1.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub


    ''' <summary>
    ''' Help for the green icon, meaning documents can be opened.
    ''' </summary>
    Private Sub PictureBox2MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox2.MouseMove

        AIDE.RichTextBox1.Text = "- Icône Vert: Document(s) Consultable(s) ici:" & vbLf & "- Cliquez sur l'icône Vert de l'Offre pour afficher le ou les Documents." & vbLf & vbLf & "NOTA: Vous pouvez aussi Afficher en faisant Clic droit sur la ligne Concernée."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub
    Private Sub PictureBox2eLeave(sender As Object, e As EventArgs) Handles PictureBox2.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

#End Region

#End Region

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Each tick raises the opacity by a tenth, and the timer switches off once the form
        ' reports full opacity, so a fade from 0 takes about ten ticks.
        Opacity += 0.1
        If Opacity = 1 Then Timer1.Enabled = False

    End Sub

#Region "Class itsEvents"

    ''' <summary>
    ''' A PDF page event helper; it acts only once an instance is set as a writer's page event.
    ''' </summary>
    Public Class itsEvents

        Inherits iTextSharp.text.pdf.PdfPageEventHelper

        Public Overrides Sub OnStartPage(writer As iTextSharp.text.pdf.PdfWriter, document As iTextSharp.text.Document)
            ' The chunk is added as each page begins, so it appears first on that page and carries
            ' the writer's current page number.
            Dim header As New iTextSharp.text.Chunk("This is my Stack Overflow Header on page " & writer.PageNumber)
            document.Add(header)
        End Sub

    End Class

#End Region

#Region "DESIGN MENU"

    ''' <summary>
    ''' Menu renderer that paints item backgrounds and separators in flat blues instead of the
    ''' professional gradient.
    ''' </summary>
    Public Class MenuRendererDark
        Inherits ToolStripProfessionalRenderer

        Private ColorUnsel As Color = Color.DodgerBlue
        Private ColorSel As Color = Color.LightSkyBlue


        ''' <summary>
        ''' The rectangle starts at Point.Empty because the item's Graphics is relative to the item,
        ''' so the fill covers exactly the item's own size.
        ''' </summary>
        Protected Overrides Sub OnRenderMenuItemBackground(e As ToolStripItemRenderEventArgs)
            Dim menuRectangle = New Rectangle(Point.Empty, e.Item.Size)
            ' Selected items use the lighter colour and the others use DodgerBlue; IIf returns
            ' Object, which is converted back to Color here.
            Dim c As Color = IIf(e.Item.Selected, ColorSel, ColorUnsel)
            Using b = New SolidBrush(c)
                e.Graphics.FillRectangle(b, menuRectangle)
            End Using
        End Sub

        ''' <summary>
        ''' The base separator is drawn first and then fully painted over with DodgerBlue.
        ''' </summary>
        Protected Overrides Sub OnRenderSeparator(e As System.Windows.Forms.ToolStripSeparatorRenderEventArgs)
            MyBase.OnRenderSeparator(e)
            Dim brush As Brush = New SolidBrush(Color.DodgerBlue)
            Dim menuRectangle = New Rectangle(0, 0, e.Item.Width, e.Item.Height)
            e.Graphics.FillRectangle(brush, menuRectangle)
            brush.Dispose()

            ' A black line at y = 3 and a white line at y = 4, both starting 32 pixels in, give an
            ' etched look. Example: for a width of 200, both lines span x = 32 to 199, which is
            ' 168 pixels.
            Dim rect1 = New Rectangle(32, 3, e.Item.Width - 32, 1)
            e.Graphics.FillRectangle(Brushes.Black, rect1)
            Dim rect As Rectangle = New Rectangle(32, 4, e.Item.Width - 32, 1)
            e.Graphics.FillRectangle(Brushes.White, rect)

        End Sub


    End Class


#End Region

End Class
