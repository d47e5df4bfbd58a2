' Shows a shared floating help window, AIDE, while the pointer is over one of the restore, backup,
' company-directory or job-offer labels on the main form, and hides it again when the pointer
' leaves. Each MouseMove handler writes its own French help text into AIDE.RichTextBox1, plays a
' help sound once and shows the window. Each matching MouseLeave handler clears the text, re-arms
' the sound and hides the window. The flagson field is the state that every pair shares: 0 means
' the sound may play, and 1 means it has already played for the current hover. The Button_Don pair
' also switches AIDE's background to green and then back to yellow.
Partial Public Class Menu_Base
    Inherits System.Windows.Forms.Form

    'Requise par le Concepteur Windows Form

    Private Sub label71MouseMove(sender As Object, e As MouseEventArgs) Handles Label71.MouseMove
        ' MouseMove fires again and again while the pointer moves over the label, so this text is
        ' reassigned on every movement; because the same string is written each time, the
        ' displayed help stays steady, and vbLf breaks it into separate lines in the RichTextBox.
        AIDE.RichTextBox1.Text = "- Le Liens du Dossier Source proposé est celui du jour encours où le Backup peu être Restauré." & vbLf &
                                 "- Si vous avez utilisé un autre Dossier de Sauvegarde, veuillez le choisir pour Restaurer les Bonnes Données." & vbLf &
                                 "- Mais vous pouvez choisir dans la liste ci-dessous un autre jour Disponible où vous avez effectué une Sauvegarde à d'autres Jours."
        ' flagson stops the wave file from restarting on every MouseMove event. Example: ten
        ' pointer moves over Label71 give one sound, because the first move sets flagson to 1 and
        ' the next nine skip this block.
        If flagson = 0 Then
            ' The path is relative, so it resolves against the process's current directory; with
            ' no mode argument, Play runs in the background and returns at once, so the help
            ' window is not delayed.
            My.Computer.Audio.Play("sons/aide.wav")

            flagson = 1
        End If
        ' Show runs on each movement; once the window is visible, the later calls change nothing.
        AIDE.Show()
    End Sub

    Private Sub label71eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label71.MouseLeave
        AIDE.RichTextBox1.Text = ""
        ' Resetting flagson to 0 re-arms the sound, so the next hover over any help label plays it
        ' again.
        flagson = 0
        AIDE.Hide()

    End Sub

    Private Sub label73MouseMove(sender As Object, e As MouseEventArgs) Handles Label73.MouseMove
        ' The text is replaced rather than appended, so only the help for the label under the
        ' pointer is shown, here with an extra warning line about checking the backup date.
        AIDE.RichTextBox1.Text = "- Sélectionnez le Jour à Restaurer si vous ne désirez pas utiliser le Dossier proposé ci-dessus afin de RESTAURER les fichiers datant du jour de la Semaine Dernière." & vbLf & "ATTENTION: Contrôlez bien la DATE de la Sauvegarde avant de Restaurer"
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")

            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label73eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label73.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    Private Sub label91MouseMove(sender As Object, e As MouseEventArgs) Handles Label91.MouseMove
        ' A one-line help for the label that mirrors the day picked in the list.
        AIDE.RichTextBox1.Text = "- Affichage automatique du JOUR Sélectionné dans la Liste."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")

            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label91eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label91.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    Private Sub label31MouseMove(sender As Object, e As MouseEventArgs) Handles Label31.MouseMove
        ' Four lines joined with vbLf: an intro, a recommendation and a numbered pair of backup
        ' locations.
        AIDE.RichTextBox1.Text = "- Le Lien Proposé est celui du Dossier Destination du Logiciel pour son Backup." & vbLf & "Par Sécurité, il est bien de faire 2 sauvegardes:" & vbLf & "1) Dans ce Dossier Proposé" & vbLf & "2) Dans un autre Dossier que vous aurez choisi par Sécurité en cas de Plantage du Logiciel."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")

            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label31eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label31.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    Private Sub button_DonMouseMove(sender As Object, e As MouseEventArgs) Handles Button_Don.MouseMove
        AIDE.RichTextBox1.Text = "- Une petite aide serait bienvenue. Je ne cherche pas à m'enrichir; bien sûr; mais une petite contribution (même 1€) me motiverait à améliorer EMPLOI Suivi, à y ajouter d'autres options utiles." & vbLf & vbLf & "Merci à vous de penser au temps de développement que ce logiciel a nécessité..."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")

            flagson = 1
        End If
        ' BackColor is set before Show, so the donation message appears already green instead of
        ' flashing in the previous colour.
        AIDE.BackColor = Color.Green
        AIDE.Show()
    End Sub

    Private Sub button_DoneLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Don.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
        ' Yellow is restored after hiding because no other handler here sets BackColor; without
        ' this line, the next label's help would still appear green.
        AIDE.BackColor = Color.Yellow
    End Sub

    Private Sub label103MouseMove(sender As Object, e As MouseEventArgs) Handles Label103.MouseMove
        ' Label103 down to Label98 follow one pattern: the first line names the company field that
        ' the label displays, and the second says a right-click lets the user copy it.
        AIDE.RichTextBox1.Text = "- Affichage Automatique du NOM de la SOCIÉTÉ choisie." & vbLf & "- Vous pouvez COPIER l'élément affiché en faisant un Clic Droit dans la fenêtre."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")

            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label103eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label103.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    Private Sub label102MouseMove(sender As Object, e As MouseEventArgs) Handles Label102.MouseMove
        AIDE.RichTextBox1.Text = "- Affichage Automatique de l'ADRESSE de la SOCIÉTÉ choisie." & vbLf & "- Vous pouvez COPIER l'élément affiché en faisant un Clic Droit dans la fenêtre."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")

            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label102eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label102.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    Private Sub label101MouseMove(sender As Object, e As MouseEventArgs) Handles Label101.MouseMove
        AIDE.RichTextBox1.Text = "- Affichage Automatique de la VILLE de la SOCIÉTÉ choisie." & vbLf & "- Vous pouvez COPIER l'élément affiché en faisant un Clic Droit dans la fenêtre."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")

            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label101eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label101.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    Private Sub label100MouseMove(sender As Object, e As MouseEventArgs) Handles Label100.MouseMove
        AIDE.RichTextBox1.Text = "- Affichage Automatique du N° de TÉLÉPHONE de la SOCIÉTÉ choisie." & vbLf & "- Vous pouvez COPIER l'élément affiché en faisant un Clic Droit dans la fenêtre."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")

            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label100eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label100.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    Private Sub label99MouseMove(sender As Object, e As MouseEventArgs) Handles Label99.MouseMove
        AIDE.RichTextBox1.Text = "- Affichage Automatique du MAIL de CONTACT de la SOCIÉTÉ choisie." & vbLf & "- Vous pouvez COPIER l'élément affiché en faisant un Clic Droit dans la fenêtre."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")

            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label99eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label99.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    Private Sub label98MouseMove(sender As Object, e As MouseEventArgs) Handles Label98.MouseMove
        AIDE.RichTextBox1.Text = "- Affichage Automatique du NOM du CONTACT de la SOCIÉTÉ choisie." & vbLf & "- Vous pouvez COPIER l'élément affiché en faisant un Clic Droit dans la fenêtre."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")

            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label98eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label98.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    Private Sub label111MouseMove(sender As Object, e As MouseEventArgs) Handles Label111.MouseMove
        ' The continuation lines start with two spaces, so the wrapped sentences line up under the
        ' text after the leading dash.
        AIDE.RichTextBox1.Text = "- Mémoriser le Texte Original de l'Offre:" & vbLf & "- Ici, vous pouvez Lier le texte de l'Offre trouvée sur les Sites Web Emploi" & vbLf & "  et le Sauver afin de pouvoir le Consulter plus tard et revoir le contenu" & vbLf & "  total de l'Offre Présentée au Départ."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")

            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label111eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label111.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        ' Unlike the Button_Don pair, this pair never changes BackColor, so there is no colour to
        ' reset.
        AIDE.Hide()
    End Sub

    Private Sub MenuStrip2_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip2.ItemClicked

    End Sub

    Private Sub Panel_Menu_Paint(sender As Object, e As PaintEventArgs) Handles Panel_Menu.Paint

    End Sub

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False when the call comes from a finalizer, and managed components must
            ' not be touched then; components may be Nothing, hence the check.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base Form still releases its own resources even if
            ' disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
