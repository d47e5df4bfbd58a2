' Provides hover help for the labels of the main form. Each label has a MouseMove handler that
' writes a French help text into RichTextBox1 of the AIDE window, plays a short sound and shows
' the window, and a MouseLeave handler that clears the text and hides the window again. Windows
' raises MouseMove many times while the pointer is over a label and MouseLeave once when it exits,
' so the pairs run as many moves followed by one leave. Every handler shares the form-level
' flagson value, which is 0 until the help sound has played for the current hover and 1 after it
' has. Because all pairs write to the same AIDE window, only the text of the label last hovered is
' visible.
Imports System.Data.OleDb

Partial Public Class Menu_Base
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This handler runs for every pointer movement over Label129, not once on entry. The text
    ''' assignment and the Show call therefore repeat many times per hover, and only the sound is
    ''' gated.
    ''' </summary>
    Private Sub label129_MouseMove(sender As Object, e As MouseEventArgs) Handles Label129.MouseMove
        ' The help states the rule for the reminder deadline: the second reminder's date plus the
        ' interval between reminders. For example, a second reminder on the 10th with a 7-day
        ' interval gives the 17th. vbLf is a bare line feed, which the RichTextBox shows as a new
        ' line.
        AIDE.RichTextBox1.Text = "- Affichage automatique de la DATE BUTOIR des Relances." & vbLf &
            "  = Date de la 2ème Relance + Nombre de jours entre chaque Relance."
        ' flagson works as a one-shot latch. At 0 the first MouseMove plays the sound and sets it
        ' to 1, so later moves over the same label skip the sound until a MouseLeave handler puts
        ' it back to 0.
        If flagson = 0 Then
            ' My.Computer.Audio.Play with only a location plays in the background, so the handler
            ' returns without waiting for the sound to end. The relative path is resolved against
            ' the process's current directory, which is not necessarily the executable's folder.
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        ' Calling Show on a window that is already visible has no further effect, so repeating it
        ' on every move only keeps AIDE on screen.
        AIDE.Show()
    End Sub

    ''' <summary>
    ''' Undoes the MouseMove handler: it empties the text, resets the shared latch and hides AIDE,
    ''' so the next hover over any label starts again with sound.
    ''' </summary>
    Private Sub label129_MouseLeave(sender As Object, e As EventArgs) Handles Label129.MouseLeave
        AIDE.RichTextBox1.Text = ""
        ' Every handler reads the same flagson. Without this reset it would stay at 1, and no
        ' later hover over any label would play the sound.
        flagson = 0
        ' Hide keeps the AIDE window instance rather than closing it, so the next Show reuses it
        ' with whatever text the next MouseMove handler writes.
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Same pattern, for the company-name field. The text says the name is mandatory and that a
    ''' duplicate is reported, but this handler only displays that text and checks nothing.
    ''' </summary>
    Private Sub label60MouseMove(sender As Object, e As MouseEventArgs) Handles Label60.MouseMove
        ' vbLf & vbLf leaves one blank line before the NOTA paragraph.
        AIDE.RichTextBox1.Text = "- Entrez le NOM de la SOCIÉTÉ (OBLIGATOIRE - Ce Champ ne doit pas être Vide)." & vbLf &
            "- Si le champ reste vide, un Message d'erreur s'affichera au moment de la Validation." & vbLf & vbLf &
            "NOTA: Si vous avez saisi NOM déjà existant, alors un message vous l'indiquera."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    ''' <summary>
    ''' A leave handler is tied to its label only through the Handles clause. The method name, here
    ''' with an eLeave suffix, plays no part in the wiring.
    ''' </summary>
    Private Sub label60eLeave(sender As Object, e As EventArgs) Handles Label60.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub
    ''' <summary>
    ''' Labels 61 to 65 describe optional company fields. Their texts say an empty field is
    ''' acceptable, unlike the mandatory name above.
    ''' </summary>
    Private Sub label61MouseMove(sender As Object, e As MouseEventArgs) Handles Label61.MouseMove
        AIDE.RichTextBox1.Text = "- Entrez l'ADRESSE de la SOCIÉTÉ si vous le connaissez." & vbLf &
            "Si le champ reste vide, le logiciel se chargera du reste."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label61eLeave(sender As Object, e As EventArgs) Handles Label61.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub
        ''' <summary>
        ''' The extra indentation has no effect in Visual Basic. This is an ordinary class member
        ''' like the others.
        ''' </summary>
        Private Sub label62MouseMove(sender As Object, e As MouseEventArgs) Handles Label62.MouseMove
        AIDE.RichTextBox1.Text = "- Entrez la VILLE de la SOCIÉTÉ si vous le connaissez." & vbLf &
            "- Si le champ reste vide, le logiciel se chargera du reste."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label62eLeave(sender As Object, e As EventArgs) Handles Label62.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' The ten-digit rule appears only in the help text. This handler validates nothing.
    ''' </summary>
    Private Sub label63MouseMove(sender As Object, e As MouseEventArgs) Handles Label63.MouseMove
        AIDE.RichTextBox1.Text = "- Entrez le Numéro de TÉLÉPHONE de la SOCIÉTÉ (10 chiffres) si vous le connaissez." & vbLf &
            "- Si le champ reste vide, le logiciel se chargera du reste."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label63eLeave(sender As Object, e As EventArgs) Handles Label63.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Same latch and window handling as the other pairs. Only the displayed text differs.
    ''' </summary>
    Private Sub label64MouseMove(sender As Object, e As MouseEventArgs) Handles Label64.MouseMove
        AIDE.RichTextBox1.Text = "- Entrez le MAIL de Contact si vous le connaissez." & vbLf &
            "- Si le champ reste vide, le logiciel se chargera du reste."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label64eLeave(sender As Object, e As EventArgs) Handles Label64.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' This is the last of the optional company-field helps.
    ''' </summary>
    Private Sub label65MouseMove(sender As Object, e As MouseEventArgs) Handles Label65.MouseMove
        AIDE.RichTextBox1.Text = "- Entrez le NOM du CONTACT si vous le connaissez." & vbLf &
            "- Si le champ reste vide, le logiciel se chargera du reste."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label65eLeave(sender As Object, e As EventArgs) Handles Label65.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Labels 42 to 46, 84 and 94 cover the user's own editable details. Each text calls the field
    ''' mandatory, but the rule is not enforced in these handlers.
    ''' </summary>
    Private Sub label42MouseMove(sender As Object, e As MouseEventArgs) Handles Label42.MouseMove
        AIDE.RichTextBox1.Text = "- Vous pouvez Modifier votre NOM (OBLIGATOIRE - Ce Champ ne doit pas être Vide)."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label42eLeave(sender As Object, e As EventArgs) Handles Label42.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label43MouseMove(sender As Object, e As MouseEventArgs) Handles Label43.MouseMove
        AIDE.RichTextBox1.Text = "- Vous pouvez Modifier votre PRENOM (OBLIGATOIRE - Ce Champ ne doit pas être Vide)."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label43eLeave(sender As Object, e As EventArgs) Handles Label43.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label44MouseMove(sender As Object, e As MouseEventArgs) Handles Label44.MouseMove
        ' The two lines are joined with vbLf, so "OBLIGATOIRE" appears on its own line under the
        ' field description.
        AIDE.RichTextBox1.Text = "- Vous pouvez Modifier votre ADRESSE (N°,rue, Bd, etc., libellé)" & vbLf &
            "(OBLIGATOIRE - Ce Champ ne doit pas être Vide)."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label44eLeave(sender As Object, e As EventArgs) Handles Label44.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label45MouseMove(sender As Object, e As MouseEventArgs) Handles Label45.MouseMove
        ' The five-digit postal-code rule is stated in the text only. No input is checked here.
        AIDE.RichTextBox1.Text = "- Vous pouvez Modifier votre CODE POSTAL (5 chiffres Numériques)" & vbLf &
            "(OBLIGATOIRE - Ce Champ ne doit pas être Vide)."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label45eLeave(sender As Object, e As EventArgs) Handles Label45.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label46MouseMove(sender As Object, e As MouseEventArgs) Handles Label46.MouseMove
        AIDE.RichTextBox1.Text = "- Vous pouvez modifier votre VILLE." & vbLf &
            "(OBLIGATOIRE - Ce Champ ne doit pas être Vide)"
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label46eLeave(sender As Object, e As EventArgs) Handles Label46.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' label48MouseMove shows the interval-between-reminders text, and label47MouseMove shows the
    ''' reminder-count text. Each method is bound by its Handles clause, so pairing is by the label
    ''' named there, not by the method's position in the file.
    ''' </summary>
    Private Sub label48MouseMove(sender As Object, e As MouseEventArgs) Handles Label48.MouseMove
        AIDE.RichTextBox1.Text = "- DURÉE entre les RELANCES saisie lors de la création de votre COMPTE." & vbLf &
            "- Celle-ci ne peut être Changé."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    ''' <summary>
    ''' This method handles Label47's MouseLeave even though it sits before label47MouseMove. The
    ''' order of members in a class does not affect event binding.
    ''' </summary>
    Private Sub label47eLeave(sender As Object, e As EventArgs) Handles Label47.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub
    Private Sub label47MouseMove(sender As Object, e As MouseEventArgs) Handles Label47.MouseMove
        AIDE.RichTextBox1.Text = "- Nombre de RELANCES saisi lors de la création de votre COMPTE." & vbLf &
            "- Celui-ci ne peut être Changé."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    ''' <summary>
    ''' This leave handler belongs to Label48, whose MouseMove handler sits above label47eLeave.
    ''' </summary>
    Private Sub label48eLeave(sender As Object, e As EventArgs) Handles Label48.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Label49 and Label50 receive identical text, so hovering either shows the same user-code
    ''' help.
    ''' </summary>
    Private Sub label49MouseMove(sender As Object, e As MouseEventArgs) Handles Label49.MouseMove
        AIDE.RichTextBox1.Text = "- Affichage de votre CODE UTILISATEUR saisi lors de la création de votre COMPTE." & vbLf &
            "- Celui-ci ne peut être Changé."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label49eLeave(sender As Object, e As EventArgs) Handles Label49.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        ' Apart from the trailing blank line, this handler matches all the others: clear, unlatch,
        ' hide.
        AIDE.Hide()

    End Sub

    ''' <summary>
    ''' This text is word for word the one for Label49. A change to one must be copied to the other
    ''' to keep them alike.
    ''' </summary>
    Private Sub label50MouseMove(sender As Object, e As MouseEventArgs) Handles Label50.MouseMove
        AIDE.RichTextBox1.Text = "- Affichage de votre CODE UTILISATEUR saisi lors de la création de votre COMPTE." & vbLf &
            "- Celui-ci ne peut être Changé."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label50eLeave(sender As Object, e As EventArgs) Handles Label50.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Labels 51 and 52 describe read-only values shown from the account settings. The texts say
    ''' they cannot be changed, which matches label 47 and 48.
    ''' </summary>
    Private Sub label51MouseMove(sender As Object, e As MouseEventArgs) Handles Label51.MouseMove
        AIDE.RichTextBox1.Text = "- Affichage automatique de votre choix de DURÉE de RELANCE saisie lors de la création de votre COMPTE." & vbLf &
            "- Celle-ci ne peut être Changé."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label51eLeave(sender As Object, e As EventArgs) Handles Label51.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label52MouseMove(sender As Object, e As MouseEventArgs) Handles Label52.MouseMove
        ' The whole text is on one line with no line feed, so the RichTextBox wraps it by width
        ' instead.
        AIDE.RichTextBox1.Text = "- Affichage automatique de votre choix du NOMBRE de RELANCES saisi lors de la création de votre COMPTE. Celui-ci ne peut être Changé."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label52eLeave(sender As Object, e As EventArgs) Handles Label52.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label53MouseMove(sender As Object, e As MouseEventArgs)
        ' The text asks for an eight-character alphanumeric reference. No length or character
        ' check happens in this handler.
        AIDE.RichTextBox1.Text = "- Si vous êtes Inscrit(e) à Pôle Emploi, Entrez Votre N° Référent(e) de 8 caractères Alphanumériques."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    ''' <summary>
    ''' This handler uses the same clear, reset and hide steps as every other leave handler.
    ''' </summary>
    Private Sub label53eLeave(sender As Object, e As EventArgs)
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label84MouseMove(sender As Object, e As MouseEventArgs) Handles Label84.MouseMove
        ' Chr(10) is the same line-feed character as vbLf, so this text breaks lines exactly like
        ' the ones built with vbLf above.
        AIDE.RichTextBox1.Text = "- Vous pouvez Modifier votre Mail." & Chr(10) &
            "(OBLIGATOIRE - Ce Champ ne doit pas être Vide)."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label84eLeave(sender As Object, e As EventArgs) Handles Label84.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label95MouseMove(sender As Object, e As MouseEventArgs) Handles Label95.MouseMove
        ' The text marks this field as optional, unlike the mandatory personal fields around it.
        AIDE.RichTextBox1.Text = "- Vous pouvez Modifier ou Saisir un COMPLÉMENT d'ADRESSE (Facultatif)"
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label95eLeave(sender As Object, e As EventArgs) Handles Label95.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Labels 15, 18, 19, 20, 68, 74, 85 and 86 belong to the search screen. The texts that begin
    ''' with "Sélectionnez" go with pick lists, and the "Affichage automatique" ones go with fields
    ''' filled in after a pick.
    ''' </summary>
    Private Sub label15MouseMove(sender As Object, e As MouseEventArgs) Handles Label15.MouseMove
        ' With both operands of type String, + concatenates just as & does. If an operand became
        ' numeric, + would try arithmetic while & would still concatenate. The line after it needs
        ' no underscore, because Visual Basic continues a statement implicitly after a binary
        ' operator.
        AIDE.RichTextBox1.Text = "- Sélectionnez la DATE de Recherche." + Chr(10) +
"ATTENTION: Il faut Sélectionner une Date d'Offre Saisie Existante"
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label15eLeave(sender As Object, e As EventArgs) Handles Label15.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label18MouseMove(sender As Object, e As MouseEventArgs) Handles Label18.MouseMove
        ' This is a single-line text. It is replaced on each move and cleared on leave, like every
        ' other help text.
        AIDE.RichTextBox1.Text = "- Affichage automatique de la DATE de Recherche Sélectionnée."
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

    Private Sub label19MouseMove(sender As Object, e As MouseEventArgs) Handles Label19.MouseMove
        AIDE.RichTextBox1.Text = "- Affichage automatique de la SOCIÉTÉ Sélectionnée."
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

    Private Sub label20MouseMove(sender As Object, e As MouseEventArgs) Handles Label20.MouseMove
        ' The help calls this field automatic, and the handler only shows the text.
        AIDE.RichTextBox1.Text = "- Affichage automatique de l'ORIGINE d'Offre Sélectionnée."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label20eLeave(sender As Object, e As EventArgs) Handles Label20.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label68MouseMove(sender As Object, e As MouseEventArgs) Handles Label68.MouseMove
        ' The text says only saved offer numbers can be picked. The list itself is filled
        ' elsewhere, not in this handler.
        AIDE.RichTextBox1.Text = "- Sélectionnez le N° d'Offre recherché dans la Liste Proposée." + Chr(10) +
"Seule les N° Offre que vous avez Sauvegardé sont accessibles."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label68eLeave(sender As Object, e As EventArgs) Handles Label68.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label74MouseMove(sender As Object, e As MouseEventArgs) Handles Label74.MouseMove
        ' Pairs with Label68: one label asks the user to pick an offer number, and this one
        ' describes the field that shows the result.
        AIDE.RichTextBox1.Text = "- Affichage automatique du N° d'Offre Sélectionné."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label74eLeave(sender As Object, e As EventArgs) Handles Label74.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label85MouseMove(sender As Object, e As MouseEventArgs) Handles Label85.MouseMove
        ' The text follows the same select-from-list wording as Label68, but for offer origins.
        AIDE.RichTextBox1.Text = "- Sélectionnez l'ORIGINE de l'Offre recherchée dans la Liste Proposée." + Chr(10) +
"Seule les ORIGINES que vous avez Sauvegardé sont accessibles."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label85eLeave(sender As Object, e As EventArgs) Handles Label85.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label86MouseMove(sender As Object, e As MouseEventArgs) Handles Label86.MouseMove
        ' The text follows the same select-from-list wording, but for companies. Only saved
        ' companies are described as selectable.
        AIDE.RichTextBox1.Text = "- Sélectionnez la SOCIÉTÉ recherchée dans la Liste Proposée." + Chr(10) +
"Seule les SOCIÉTÉS que vous avez Sauvegardé sont accessibles."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label86eLeave(sender As Object, e As EventArgs) Handles Label86.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label94MouseMove(sender As Object, e As MouseEventArgs) Handles Label94.MouseMove
        ' Here + and Chr(10) are used where other handlers use & and vbLf. The resulting string is
        ' identical in form.
        AIDE.RichTextBox1.Text = "- Vous pouvez Modifier votre NUMÉRO de TÉLÉPHONE." + Chr(10) +
"(OBLIGATOIRE - Ce Champ ne doit pas être Vide)."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label94eLeave(sender As Object, e As EventArgs) Handles Label94.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label112MouseMove(sender As Object, e As MouseEventArgs)
        ' Chr(10) + Chr(10) inserts a blank line before the warning. The warning tells the user
        ' the lookup is case sensitive, and the handler itself compares nothing.
        AIDE.RichTextBox1.Text = "- Vous pouvez entrer Librement un NUMÉRO d'OFFRE." + Chr(10) +
"  Faite en Sorte que ce NUMÉRO existe dans EMPLOI Suivi." + Chr(10) +
"  * Un Message vous indiquera si le NUMÉRO est Iconnu." + Chr(10) + Chr(10) +
"! ATTENTION: Le Choix de Saisie de Caractère en MAJUSCULE ou MINISCULE est IMPORTANT !"

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label112eLeave(sender As Object, e As EventArgs)
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label117MouseMove(sender As Object, e As MouseEventArgs)
        ' The text mirrors the offer-number version, but for origins, with its own warning about
        ' letter case.
        AIDE.RichTextBox1.Text = "- Vous pouvez entrer Librement une ORIGINE d'OFFRE." + Chr(10) +
"  Faite en Sorte que cette ORIGINE existe dans EMPLOI Suivi." + Chr(10) +
"  * Un Message vous indiquera si l'ORIGINE est Inconnue." + Chr(10) + Chr(10) +
"! ATTENTION: Le Choix de Saisie de Caractère en MAJUSCULE ou MINISCULE est IMPORTANT !"

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label117eLeave(sender As Object, e As EventArgs)
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label120MouseMove(sender As Object, e As MouseEventArgs)
        ' The text mirrors the offer-number version, but for companies. It is built from four
        ' concatenated lines with a blank line before the warning.
        AIDE.RichTextBox1.Text = "- Vous pouvez entrer Librement une SOCIÉTÉ." + Chr(10) +
"  Faite en Sorte que cette SOCIÉTÉ existe dans EMPLOI Suivi." + Chr(10) +
"  * Un Message vous indiquera si la SOCIÉTÉ est Inconnue." + Chr(10) + Chr(10) +
"! ATTENTION: Le Choix de Saisie de Caractère en MAJUSCULE ou MINISCULE est IMPORTANT !"

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label120eLeave(sender As Object, e As EventArgs)
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label123MouseMove(sender As Object, e As MouseEventArgs)
        ' This text has three lines and no case warning, unlike the three free-entry helps above
        ' it.
        AIDE.RichTextBox1.Text = "- Vous pouvez entrer Librement une DATE." + Chr(10) +
"  Faite en Sorte que cette DATE existe dans EMPLOI Suivi." + Chr(10) +
"  * Un Message vous indiquera si la SOCIÉTÉ est Inconnue."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label123eLeave(sender As Object, e As EventArgs)
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label10MouseMove(sender As Object, e As MouseEventArgs) Handles Label10.MouseMove
        ' Label10 belongs to the restore feature. The text says the destination folder is fixed
        ' and that restoring must go there, and this handler only displays that.
        AIDE.RichTextBox1.Text = "- Le Lien du Dossier Destination est figé car celui-ci appartient au Logiciel." + Chr(10) +
        "La RESTAURATION doit se faire Obligatoirement dans ce Dossier de Destination."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    ''' <summary>
    ''' This last leave handler again resets flagson to 0, so the next hover over any label on the
    ''' form plays the help sound once more.
    ''' </summary>
    Private Sub label10eLeave(sender As Object, e As EventArgs) Handles Label10.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

End Class
