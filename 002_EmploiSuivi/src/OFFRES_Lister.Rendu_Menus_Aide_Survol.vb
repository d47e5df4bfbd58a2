' Adds a blue menu renderer and hover help to the offer list form. Moving the mouse over certain
' labels or the two icon pictures writes a French explanation into the shared AIDE window, shows
' it and plays a chime. Leaving the control clears and hides that window. All hover handlers share
' the flagson field as a gate, so the chime sounds on the first MouseMove after entering and is
' re-armed only by MouseLeave. Menu items can also open a link or a compiled help page, and a
' timer fades the form in by raising its opacity until it is fully opaque.
Partial Public Class OFFRES_Lister
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paints menu items with a flat fill instead of the professional gradient: light sky blue
    ''' while selected and dodger blue otherwise. Separators are drawn as an engraved
    ''' black-over-white line on the same blue.
    ''' </summary>
    Public Class MenuRendererDark
        Inherits ToolStripProfessionalRenderer
        Private ColorUnsel As Color = Color.DodgerBlue
        Private ColorSel As Color = Color.LightSkyBlue

        Protected Overrides Sub OnRenderMenuItemBackground(e As System.Windows.Forms.ToolStripItemRenderEventArgs)
            ' Item graphics use coordinates local to the item, so the rectangle starts at the
            ' origin and covers the item's whole size.
            Dim rc As New Rectangle(Point.Empty, e.Item.Size)
            ' IIf evaluates both colours and returns Object, hence the cast back to Color;
            ' Selected is true while the item is hovered or keyboard-highlighted.
            Dim c As Color = CType(IIf(e.Item.Selected, ColorSel, ColorUnsel), Color)
            ' The brush is disposed after each fill because this runs on every repaint of every
            ' menu item.
            Using b As New SolidBrush(c)
                e.Graphics.FillRectangle(b, rc)
            End Using
        End Sub

        Protected Overrides Sub OnRenderSeparator(ByVal e As ToolStripSeparatorRenderEventArgs)
            MyBase.OnRenderSeparator(e)
            ' The base separator is drawn first and then fully covered with the same blue as
            ' unselected items, so only the two lines drawn below stay visible.
            Using paint As Brush = New SolidBrush(Color.DodgerBlue)
                Dim paintArea As New Rectangle(0, 0, e.Item.Width, e.Item.Height)
                e.Graphics.FillRectangle(paint, paintArea)
            End Using

            ' A one-pixel black line at y=3 over a white line at y=4 gives the engraved look. Both
            ' start 32 pixels in, so on a 200-pixel-wide separator they span x=32 to x=199, 168
            ' pixels.
            Dim myRectangle As Rectangle = New Rectangle(32, 3, e.Item.Width - 32, 1)
            e.Graphics.FillRectangle(Brushes.Black, myRectangle)

            myRectangle = New Rectangle(32, 4, e.Item.Width - 32, 1)
            e.Graphics.FillRectangle(Brushes.White, myRectangle)
        End Sub

    End Class

    ''' <summary>
    ''' MouseMove fires repeatedly while the pointer moves over the label, so the text and Show are
    ''' reapplied on each event while the chime is gated by flagson.
    ''' </summary>
    Private Sub label13MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label13.MouseMove

        AIDE.RichTextBox1.Text = "- Date Dépassée." & Chr(10) & "- Vous devez Saisir (OUI, NON, REFUS) dans [Offres] / [Modifier Offres] et dans [Relances]."

        ' flagson is 0 only until the first move after entering; setting it to 1 stops the sound
        ' from restarting on every later move event.
        If flagson = 0 Then
            ' The relative path resolves against the current working directory, and Play returns
            ' at once while the sound plays in the background.
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If

        AIDE.Show()

    End Sub

    ''' <summary>
    ''' Clearing flagson re-arms the chime for the next hover. Every leave handler below does the
    ''' same, which keeps the sound to once per visit.
    ''' </summary>
    Private Sub label13eLeave(sender As Object, e As System.EventArgs) Handles Label13.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    ''' <summary>
    ''' Same pattern as the Label13 pair; only the help text differs.
    ''' </summary>
    Private Sub label14MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label14.MouseMove

        AIDE.RichTextBox1.Text = "- La Durée entre la Date Butoir et votre choix de Durée entre Relances est atteinte." & Chr(10) & "Donc vous devez aller dans [Suivis] et Saisir (OUI, NON ou REFUS)." & Chr(10) & "Regardez, L'indicateur de Suivis doit clignoter en bas à gauche."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If

        AIDE.Show()

    End Sub

    Private Sub label14eLeave(sender As Object, e As System.EventArgs) Handles Label14.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    Private Sub label15MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label15.MouseMove

        AIDE.RichTextBox1.Text = "- Les Relances ont été Faites." & Chr(10) & "- Vous devez attendre la différence entre la Date Butoir et la Durée entre Relances." & Chr(10) & "Regardez si L'indicateur de Suivis clignote en bas à gauche."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If

        AIDE.Show()

    End Sub

    Private Sub label15eLeave(sender As Object, e As System.EventArgs) Handles Label15.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    ''' <summary>
    ''' The text uses Chr(10) line feeds, which the rich text box shows as separate lines.
    ''' </summary>
    Private Sub label18MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label18.MouseMove

        AIDE.RichTextBox1.Text = "Colonne O.Doc:" & Chr(10) & " * Cette colonne contient le Texte Original de l'Offre." & Chr(10) & "   - Si icone Vert = Document Consultable." & Chr(10) & "   - Si icone Rouge = Document Non Consultable." & Chr(10) & Chr(10) & " * Cliquez sur les Icones Verts ou Rouges pour Afficher ou Ajouter des Documents."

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

    Private Sub label19MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label19.MouseMove

        AIDE.RichTextBox1.Text = "Colonne R.Doc:" & Chr(10) & " * Cette colonne contient laRÉPONSE [OUI] ou [REFUS] obtenue pour cette Offre." & Chr(10) & "   - Si icone vert = Document Consultable." & Chr(10) & "   - Si icone Rouge = Document Non Consultable." & Chr(10) & Chr(10) & " * Cliquez sur les Icones Verts ou Rouges pour Afficher ou Ajouter des Documents."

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

    Private Sub label25MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label25.MouseMove

        AIDE.RichTextBox1.Text = "- CLIC DROIT:" & Chr(10) & Chr(10) & "    a) Sur le Numéro de l'OFFRE:" & Chr(10) & "       * Permet de Copier les Données de l'OFFRE." & Chr(10) & "    b) Sur une Colonne Rouge [REFUS]:" & Chr(10) & "       * Afficher / Ajouter Un Texte RÉPONSE [REFUS] à l'OFFRE." & Chr(10) & "    c) Sur une Colonne Verte [OUI]:" & Chr(10) & "       * Afficher / Ajouter Un Texte RÉPONSE [OUI] à l'OFFRE."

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


    ''' <summary>
    ''' Both icon pictures follow the label pattern. All pairs write to the one AIDE window, so the
    ''' text of the control hovered last replaces any earlier text.
    ''' </summary>
    Private Sub PictureBox1MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove

        AIDE.RichTextBox1.Text = "- Icône Rouge: Il n'y a pas de Document(s) Consultable(s)." & Chr(10) & "  * Vous n'avez pas encore Ajouter de Document(s) pour cette offre." & Chr(10) & "    - Vous Pouvez Modifier en cliquant sur l'icône Rouge de l'offre." & Chr(10) & Chr(10) & "NOTA: Vous pouvez aussi Modifier en faisant Clic droit sur la ligne Concernée."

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

        AIDE.RichTextBox1.Text = "- Icône Vert: Document(s) Consultable(s) ici:" & Chr(10) & "- Cliquez sur l'icône Vert de l'Offre pour afficher le ou les Documents." & Chr(10) & Chr(10) & "NOTA: Vous pouvez aussi Afficher en faisant Clic droit sur la ligne Concernée."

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


    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Starts url_emploi_suivi through the shell, so the program registered for it handles it,
        ' a browser in the case of a web address.
        System.Diagnostics.Process.Start(url_emploi_suivi)
    End Sub

    Private Sub Label2_Click(sender As Object, e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub CodesCouleursToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles CodesCouleursToolStripMenuItem.Click

        ' The help file path is relative to the working directory. KeywordIndex opens the compiled
        ' help at the index entry matching Codes Couleurs.
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Codes Couleurs")
    End Sub

    Private Sub Label15_Click(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub Label12_Click(sender As Object, e As System.EventArgs) Handles Label12.Click

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick adds a tenth to the opacity, so starting from 0 the form is fully opaque after
        ' ten ticks.
        Me.Opacity += 0.1
        ' The form clamps opacity at 1.0, so the sum reaches exactly 1 even with floating-point
        ' steps. Disabling the timer then stops further ticks.
        If Me.Opacity = 1 Then
            Me.Timer1.Enabled = False
        End If
    End Sub

End Class
