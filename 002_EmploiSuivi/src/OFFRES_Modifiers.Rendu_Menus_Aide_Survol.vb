' Shows hover help for three controls and holds a dark blue menu renderer. Each MouseMove handler
' loads French help text into AIDE.RichTextBox1, plays a sound once per hover and shows AIDE. The
' matching MouseLeave handler clears the text, resets flagson and hides AIDE. All three pairs
' share flagson, so only one sound plays until the pointer leaves.
Imports System.Data.OleDb
Imports System.Security.Permissions
Imports System.Runtime.InteropServices

Partial Public Class OFFRES_Modifiers
    Inherits System.Windows.Forms.Form

    Private Sub label25MouseMove(sender As Object, e As MouseEventArgs) Handles Label25.MouseMove
        AIDE.RichTextBox1.Text = "- CLIC DROIT:" & vbLf & _
        vbLf & _
        "    a) Sur le Numéro de l'OFFRE:" & vbLf & _
        "       * Permet de Copier les Données de l'OFFRE." & vbLf & _
        "    b) Sur une Colonne Rouge [REFUS]:" & vbLf & _
        "       * Afficher / Ajouter Un Texte RÉPONSE [REFUS] à l'OFFRE." & vbLf & _
        "    c) Sur une Colonne Verte [OUI]:" & vbLf & _
        "       * Afficher / Ajouter Un Texte RÉPONSE [OUI] à l'OFFRE."
        ' MouseMove fires again on every pointer movement, so flagson stops the sound from
        ' restarting; it plays only on the first move after a leave.
        If flagson = 0 Then My.Computer.Audio.Play("sons/aide.wav") : flagson = 1
        AIDE.Show()
    End Sub
    Private Sub label25eLeave(sender As Object, e As System.EventArgs) Handles Label25.MouseLeave
        AIDE.RichTextBox1.Text = ""
        ' Resetting flagson here lets the next hover over any of the three controls play the sound
        ' again.
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub PictureBox1MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove
        AIDE.RichTextBox1.Text = "- Icône Rouge: Il n'y a pas de Document(s) Consultable(s)." & vbLf & _
        "  * Vous n'avez pas encore Ajouter de Document(s) pour cette offre." & vbLf & _
        "    - Vous Pouvez Modifier en cliquant sur l'icône Rouge de l'offre." & vbLf & vbLf & _
        "NOTA: Vous pouvez aussi Modifier en faisant Clic droit sur la ligne Concernée."
        If flagson = 0 Then My.Computer.Audio.Play("sons/aide.wav") : flagson = 1
        AIDE.Show()
    End Sub
    Private Sub PictureBox1eLeave(sender As Object, e As System.EventArgs) Handles PictureBox1.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub PictureBox2MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox2.MouseMove
        AIDE.RichTextBox1.Text = "- Icône Vert: Document(s) Consultable(s) ici:" & vbLf & _
        "- Cliquez sur l'icône Vert de l'Offre pour afficher le ou les Documents." & vbLf & vbLf & _
        "NOTA: Vous pouvez aussi Afficher en faisant Clic droit sur la ligne Concernée."
        If flagson = 0 Then My.Computer.Audio.Play("sons/aide.wav") : flagson = 1
        AIDE.Show()
    End Sub
    Private Sub PictureBox2eLeave(sender As Object, e As System.EventArgs) Handles PictureBox2.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Public Class MenuRendererDark
        Inherits ToolStripProfessionalRenderer

        ''' <summary>
        ''' ColorUnsel fills items that are not selected and ColorSel fills the item under the
        ''' pointer or keyboard focus.
        ''' </summary>
        Private ColorUnsel As Color = Color.DodgerBlue
        Private ColorSel As Color = Color.LightSkyBlue

        Protected Overrides Sub OnRenderMenuItemBackground(ByVal e As System.Windows.Forms.ToolStripItemRenderEventArgs)
            Dim Fill As New Rectangle(Point.Empty, e.Item.Size)
            ' IIf returns Object, so the chosen colour is converted back to Color on assignment.
            Dim Result As Color = IIf(e.Item.Selected, ColorSel, ColorUnsel)
            ' The brush is disposed by Using after each item is painted.
            Using ColorBrush As New SolidBrush(Result)
                e.Graphics.FillRectangle(ColorBrush, Fill)
            End Using
        End Sub

        Protected Overrides Sub OnRenderSeparator(ByVal e As System.Windows.Forms.ToolStripSeparatorRenderEventArgs)
            ' The base separator drawing is painted over at once by the full blue fill below.
            MyBase.OnRenderSeparator(e)
            Dim sbrush As Brush = New SolidBrush(Color.DodgerBlue)
            Dim rect As Rectangle = New Rectangle(0, 0, e.Item.Width, e.Item.Height)
            e.Graphics.FillRectangle(sbrush, rect)
            sbrush.Dispose()
            Dim rectSeparator As Rectangle = New Rectangle(32, 3, e.Item.Width - 32, 1)
            e.Graphics.FillRectangle(Brushes.Black, rectSeparator)
            Dim rectSeparator2 As Rectangle = New Rectangle(32, 4, e.Item.Width - 32, 1)
            e.Graphics.FillRectangle(Brushes.White, rectSeparator2)
        End Sub

    End Class

End Class
