' Handlers of the main form for three jobs: refusing a company name that is already stored in the
' companies file, opening help and training web pages, and showing context help while the pointer
' is over form labels. The duplicate check is repeated in the Click and TextChanged handlers of
' the address, city and contact boxes. Each one rereads the whole companies file into the shared
' data array, takes every sixth line as a stored company name and compares it, ignoring case, with
' nom_societe. The help handlers share the AIDE form and the flagson flag: MouseMove fills AIDE's
' text box, plays the help sound once per hover and shows AIDE, and MouseLeave empties the text,
' resets flagson and hides AIDE. The form-wide fields i, cpt, data and nom_fichier are overwritten
' by every check, so no handler can rely on values left there by another.
Partial Public Class Menu_Base
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clicking the address box checks the name already typed in nom_societe against the stored
    ''' companies; the address text itself is not compared.
    ''' </summary>
    Private Sub adresse_societe_click(sender As Object, e As EventArgs) Handles adresse_societe.Click
        tout = ""
        nom_fichier = chemin_societes

        ' i starts at -1 so that the first increment stores the first line at data(0); after the
        ' loop i holds the index of the last line read, or stays -1 for an empty file.
        i = -1
        ' File number 1 is a handle shared by the Visual Basic file functions; it is closed
        ' straight after reading, before any sound, message box or other event can run.
        FileOpen(1, nom_fichier, OpenMode.Input)
        Do Until EOF(1)
            i = i + 1
            data(i) = LineInput(1)
        Loop
        FileClose(1)
        ' cpt keeps the last filled index. With an empty file cpt is -1 and the For loop below
        ' does not run, so no duplicate is reported.
        cpt = i
        ' Step 6 visits only the first line of each six-line record, which is the line compared
        ' with the company name. Example: a 12-line file gives cpt = 11, so names are read at
        ' data(0) and data(6) only.
        For i = 0 To cpt Step 6
            ' Both sides are upper-cased, so "abc" typed in the form matches a stored "ABC".
            If data(i).ToUpper = nom_societe.Text.ToUpper Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" + vbLf + "- Ce SOCIÉTÉ  existe déjà dans EMPLOI Suivi !" + vbLf + vbLf + "- Veuillez recommencer...")
                ' On a match every company field is emptied, the name box turns red and Label133
                ' is shown. nom_societe is cleared first, so the TextChanged events raised by
                ' clearing the other boxes compare an empty name.
                nom_societe.Text = ""
                nom_societe.BackColor = Color.Red
                adresse_societe.Text = ""
                ville_societe.Text = ""
                telephone_societe.Text = ""
                mail_societe.Text = ""
                contact_societe.Text = ""
                Label133.Visible = True
                nom_societe.Select(numero_offre.Text.Length, 0)
                nom_societe.Focus()
                ' Exit For stops at the first match, so the sound and message appear only once
                ' even if the file holds the name more than once.
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Typing in the address box first hides Label133 and turns the box white again, then repeats
    ''' the file check against nom_societe on every keystroke.
    ''' </summary>
    Private Sub adresse_societe_TextChanged(sender As Object, e As EventArgs) Handles adresse_societe.TextChanged
        Label133.Visible = False
        adresse_societe.BackColor = Color.White
        tout = ""
        nom_fichier = chemin_societes

        ' Same read as in the Click handler: the whole file is loaded again on each text change,
        ' so records added to the file since the last keystroke are seen.
        i = -1
        FileOpen(1, nom_fichier, OpenMode.Input)
        Do Until EOF(1)
            i = i + 1
            data(i) = LineInput(1)
        Loop
        FileClose(1)
        cpt = i
        ' Only nom_societe is compared, at the name line of each record; the address just typed
        ' has no part in the check.
        For i = 0 To cpt Step 6
            If data(i).ToUpper = nom_societe.Text.ToUpper Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" + vbLf + "- Ce SOCIÉTÉ  existe déjà dans EMPLOI Suivi !" + vbLf + vbLf + "- Veuillez recommencer...")
                nom_societe.Text = ""
                nom_societe.BackColor = Color.Red
                adresse_societe.Text = ""
                ville_societe.Text = ""
                telephone_societe.Text = ""
                mail_societe.Text = ""
                contact_societe.Text = ""
                Label133.Visible = True
                nom_societe.Select(numero_offre.Text.Length, 0)
                nom_societe.Focus()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clicking the city box runs the same duplicate check on nom_societe as the address box does.
    ''' </summary>
    Private Sub ville_societe_click(sender As Object, e As EventArgs) Handles ville_societe.Click
        tout = ""
        nom_fichier = chemin_societes

        i = -1
        FileOpen(1, nom_fichier, OpenMode.Input)
        Do Until EOF(1)
            i = i + 1
            data(i) = LineInput(1)
        Loop
        FileClose(1)
        ' cpt is -1 for an empty file, which skips the comparison loop.
        cpt = i
        For i = 0 To cpt Step 6
            If data(i).ToUpper = nom_societe.Text.ToUpper Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" + vbLf + "- Ce SOCIÉTÉ  existe déjà dans EMPLOI Suivi !" + vbLf + vbLf + "- Veuillez recommencer...")
                nom_societe.Text = ""
                nom_societe.BackColor = Color.Red
                adresse_societe.Text = ""
                ville_societe.Text = ""
                telephone_societe.Text = ""
                mail_societe.Text = ""
                contact_societe.Text = ""
                Label133.Visible = True
                nom_societe.Select(numero_offre.Text.Length, 0)
                nom_societe.Focus()
                ' Stops at the first matching record.
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each change in the city box hides the warning, turns the box white and checks nom_societe
    ''' again.
    ''' </summary>
    Private Sub ville_societe_TextChanged(sender As Object, e As EventArgs) Handles ville_societe.TextChanged
        Label133.Visible = False
        ville_societe.BackColor = Color.White
        tout = ""
        nom_fichier = chemin_societes

        i = -1
        FileOpen(1, nom_fichier, OpenMode.Input)
        Do Until EOF(1)
            i = i + 1
            data(i) = LineInput(1)
        Loop
        FileClose(1)
        cpt = i
        For i = 0 To cpt Step 6
            If data(i).ToUpper = nom_societe.Text.ToUpper Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" + vbLf + "- Ce SOCIÉTÉ  existe déjà dans EMPLOI Suivi !" + vbLf + vbLf + "- Veuillez recommencer...")
                ' Clearing ville_societe below raises this same handler again, now with
                ' nom_societe already empty.
                nom_societe.Text = ""
                nom_societe.BackColor = Color.Red
                adresse_societe.Text = ""
                ville_societe.Text = ""
                telephone_societe.Text = ""
                mail_societe.Text = ""
                contact_societe.Text = ""
                Label133.Visible = True
                nom_societe.Select(numero_offre.Text.Length, 0)
                nom_societe.Focus()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Clicking the contact box runs the same duplicate check on nom_societe.
    ''' </summary>
    Private Sub contact_societe_click(sender As Object, e As EventArgs) Handles contact_societe.Click
        tout = ""
        nom_fichier = chemin_societes

        i = -1
        FileOpen(1, nom_fichier, OpenMode.Input)
        Do Until EOF(1)
            i = i + 1
            data(i) = LineInput(1)
        Loop
        FileClose(1)
        cpt = i
        ' Record names sit at indexes 0, 6, 12 and so on.
        For i = 0 To cpt Step 6
            If data(i).ToUpper = nom_societe.Text.ToUpper Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" + vbLf + "- Ce SOCIÉTÉ  existe déjà dans EMPLOI Suivi !" + vbLf + vbLf + "- Veuillez recommencer...")
                nom_societe.Text = ""
                nom_societe.BackColor = Color.Red
                adresse_societe.Text = ""
                ville_societe.Text = ""
                telephone_societe.Text = ""
                mail_societe.Text = ""
                contact_societe.Text = ""
                Label133.Visible = True
                nom_societe.Select(numero_offre.Text.Length, 0)
                nom_societe.Focus()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each change in the contact box hides the warning, turns the box white and checks nom_societe
    ''' again.
    ''' </summary>
    Private Sub contact_societe_TextChanged(sender As Object, e As EventArgs) Handles contact_societe.TextChanged
        Label133.Visible = False
        contact_societe.BackColor = Color.White
        tout = ""
        nom_fichier = chemin_societes

        i = -1
        FileOpen(1, nom_fichier, OpenMode.Input)
        Do Until EOF(1)
            i = i + 1
            data(i) = LineInput(1)
        Loop
        FileClose(1)
        cpt = i
        For i = 0 To cpt Step 6
            If data(i).ToUpper = nom_societe.Text.ToUpper Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" + vbLf + "- Ce SOCIÉTÉ  existe déjà dans EMPLOI Suivi !" + vbLf + vbLf + "- Veuillez recommencer...")
                nom_societe.Text = ""
                nom_societe.BackColor = Color.Red
                adresse_societe.Text = ""
                ville_societe.Text = ""
                telephone_societe.Text = ""
                mail_societe.Text = ""
                contact_societe.Text = ""
                ' Label133 is shown last, after all clears, because each TextChanged raised by a
                ' clear hides it again.
                Label133.Visible = True
                nom_societe.Select(numero_offre.Text.Length, 0)
                nom_societe.Focus()
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Process.Start with a web address hands it to the system's default browser; the handler
    ''' returns without waiting.
    ''' </summary>
    Private Sub Button34_Click_1(sender As Object, e As EventArgs) Handles Button34.Click
        Process.Start("http://help.example//sites/EMPLOI_Suivi/WebHelp/index.htm")
    End Sub

    ''' <summary>
    ''' Opens an online training page in the default browser.
    ''' </summary>
    Private Sub Button31_Click_2(sender As Object, e As EventArgs) Handles Button31.Click
        Process.Start("https://mooc-pole-emploi.fr/")
    End Sub

    ''' <summary>
    ''' Opens a training search page in the default browser.
    ''' </summary>
    Private Sub Button30_Click_2(sender As Object, e As EventArgs) Handles Button30.Click
        Process.Start("http://intercariforef.org/formations/recherche-formations.html")
    End Sub

    ''' <summary>
    ''' Puts the offer entry part of the main form back to its default state before opening
    ''' OFFRES_PERIODE. It hides the offer-specific panels and controls, stops Timer6, empties the
    ''' offer fields through vider_fenetre_offres and resets colours, check boxes and the calendar.
    ''' </summary>
    Private Sub OffresParPériodeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OffresParPériodeToolStripMenuItem.Click
        nom_societe_offre.Height = 225
        Panel11.Visible = False
        Label7.Visible = False
        GB_DATE.Visible = False
        GroupBox2.Visible = False
        Timer6.Stop()
        Button29.Visible = False
        PictureBox2.Visible = False
        TextBox48.Visible = False
        Fonction_vider_fenetre_offre.vider_fenetre_offres()
        numero_offre.BackColor = Color.White
        ComboBox1.BackColor = Color.White
        ComboBox2.BackColor = Color.White
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        ' The calendar selection goes back to today, so the next offer entry starts from the
        ' current date.
        MonthCalendar1.SelectionStart = Today

        ' Show, not ShowDialog, so this handler returns at once and the main form stays usable
        ' while OFFRES_PERIODE is open.
        OFFRES_PERIODE.Show()
    End Sub

    ''' <summary>
    ''' MouseMove fires again and again while the pointer moves over the label. The text is set and
    ''' AIDE is shown on every event, but flagson lets the help sound play only on the first event
    ''' of each hover.
    ''' </summary>
    Private Sub label25_MouseMove(sender As Object, e As MouseEventArgs) Handles Label25.MouseMove
        AIDE.RichTextBox1.Text = "- Les SONS VOIX:." + vbLf +
            " * Permet d'activer ou de Désactiver les Sons Voix." + vbLf +
            "    Un clic Active, un autre clic Désactive les Sons Voix."

        ' flagson = 0 means the sound has not yet played since the pointer last left a help label.
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    ''' <summary>
    ''' All help labels share flagson, so resetting it here lets the sound play again on the next
    ''' hover over any of them.
    ''' </summary>
    Private Sub label25_MouseLeave(sender As Object, e As EventArgs) Handles Label25.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Help for the label that shows the company chosen in the NOM SOCIÉTÉ list; it follows the
    ''' same one-sound-per-hover pattern.
    ''' </summary>
    Private Sub label21_MouseMove(sender As Object, e As MouseEventArgs) Handles Label21.MouseMove
        AIDE.RichTextBox1.Text = "- Ici s'affichera automatiquement votre choix Sélectionné dans la liste NOM SOCIÉTÉ."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label21_MouseLeave(sender As Object, e As EventArgs) Handles Label21.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Help for the spontaneous-application check box, which puts "SPONTANÉE" in the offer number
    ''' field.
    ''' </summary>
    Private Sub label30_MouseMove(sender As Object, e As MouseEventArgs) Handles Label30.MouseMove
        AIDE.RichTextBox1.Text = "- Cochez cette case si votre Candidature est Spontanée." + vbLf +
            "- Le choix 'SPONTANÉE' s'affichera automatiquement dans le champ N° d'Offre."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label30_MouseLeave(sender As Object, e As EventArgs) Handles Label30.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Unlike the other help handlers, this one has no Handles clause, so its declaration does not
    ''' connect it to any Label31 event.
    ''' </summary>
    Private Sub label31_MouseMove(sender As Object, e As MouseEventArgs)
        AIDE.RichTextBox1.Text = "- Ici s'affichera automatiquement votre choix Sélectionné dans la liste ORIGINE."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    ''' <summary>
    ''' Also declared without a Handles clause.
    ''' </summary>
    Private Sub label31_MouseLeave(sender As Object, e As EventArgs)
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' The longest help text covers unknown and spontaneous offer numbers and which number to enter
    ''' for offers passed on from another site; lines are joined with vbLf for the RichTextBox.
    ''' </summary>
    Private Sub label33_MouseMove(sender As Object, e As MouseEventArgs) Handles Label33.MouseMove
        AIDE.RichTextBox1.Text = "- Veuillez Entrer le N° d'Offre de l'annonce." + vbLf +
            "- Si le N° est inconnu, alors Cochez la Case : Inconnu," + vbLf +
            "- Si c'est une Candidature Spontanée, alors Cochez la case Spontanée." + vbLf + vbLf +
            "- Si l'Offre provient de Pôle Emploi, vous pouvez soit:" + vbLf +
            "- * Saisir le NUMÉRO d'offre de Pôle Emploi et Sélectionner comme Origine [Pôle Emploi]" + vbLf +
            "    ou" + vbLf +
            "   * Saisir le NUMÉRO d'Offre du Site vers lequel vous renvoie Pôle Emploi." + vbLf + vbLf +
            "NOTA: Si vous avez saisi un N° d'Offre déjà existant, alors un message vous l'indiquera."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    ''' <summary>
    ''' Empties the text so that the next label's help does not briefly show this one.
    ''' </summary>
    Private Sub label33_MouseLeave(sender As Object, e As EventArgs) Handles Label33.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Help for the ORIGINE list: a new origin typed here is added to the list when the offer is
    ''' validated.
    ''' </summary>
    Private Sub label34_MouseMove(sender As Object, e As MouseEventArgs) Handles Label34.MouseMove
        AIDE.RichTextBox1.Text = "- Choisissez dans la liste l'ORIGINE de l'Offre et la Sélectionner.(Utilisez la flèche)." + vbLf +
            "- Si l'ORIGINE n'apparait pas alors Saisissez dans le champs le Nouvel ORIGINE et passez au champs suivant." + vbLf +
            "- Cette Nouvelle ORIGINE sera automatiquement ajoutée à la liste Origine au moment de la Validation de l'Offre." + vbLf + vbLf +
            "NOTA: Si vous avez saisi une ORIGINE déjà existante, alors un message vous l'indiquera au moment de la Validation."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label34_MouseLeave(sender As Object, e As EventArgs) Handles Label34.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Help for the job title list, with the same add-on-validation rule as the origin list.
    ''' </summary>
    Private Sub label35_MouseMove(sender As Object, e As MouseEventArgs) Handles Label35.MouseMove
        AIDE.RichTextBox1.Text = "- Choisissez dans la liste le Libellé Métier de l'Offre et la Sélectionner.(Utilisez la flèche)." + vbLf +
            "- Si le Libellé Métier n'apparait pas alors Saisissez dans le champs le Nouveau Libellé Métier et passez au champs suivant." + vbLf +
            "- Ce Nouveau Libellé sera automatiquement ajouté à la liste Libellé/Métier au moment de la Validation de l'Offre." + vbLf + vbLf +
            "NOTA: Si vous avez saisi un MÉTIER déjà existant, alors un message vous l'indiquera au moment de la Validation."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label35_MouseLeave(sender As Object, e As EventArgs) Handles Label35.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Help for the company list; unknown companies are added through the new-company button with
    ''' the placeholder names given in the text.
    ''' </summary>
    Private Sub label36_MouseMove(sender As Object, e As MouseEventArgs) Handles Label36.MouseMove
        AIDE.RichTextBox1.Text = "- Choisissez dans la liste le NOM de la SOCIÉTÉ qui a fait l'offre et la Sélectionner.(Utilisez les flèches)." + vbLf +
            "- Si la SOCIÉTÉ n'apparait pas alors cliquez sur le bouton [Nouvelle Société] afin d'ajouter une nouvelle donnée" +
            " (Si vous ne Connaissez pas la Société, Saisissez comme NOM de la Nouvelle Société = 'Inconnue'." +
            " (Si c'est une Offre Venant de Pôle Emploi, Saisissez comme Société 'PÔLE EMPLOI'."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label36_MouseLeave(sender As Object, e As EventArgs) Handles Label36.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Help for the box that is ticked when the contact's mail is unknown.
    ''' </summary>
    Private Sub label37_MouseMove(sender As Object, e As MouseEventArgs) Handles Label37.MouseMove
        AIDE.RichTextBox1.Text = "- Cette Case sera Cochée automatiquement, si le Mail du Contact est Inconnu."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label37_MouseLeave(sender As Object, e As EventArgs) Handles Label37.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Help for the field that shows the contact's mail when it is known.
    ''' </summary>
    Private Sub label39_MouseMove(sender As Object, e As MouseEventArgs) Handles Label39.MouseMove
        AIDE.RichTextBox1.Text = "- Dans ce champ s'affichera le Mail du Contact si celui-ci est connu."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label39_MouseLeave(sender As Object, e As EventArgs) Handles Label39.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Help for the box that is ticked when the contact's mail is known.
    ''' </summary>
    Private Sub label38_MouseMove(sender As Object, e As MouseEventArgs) Handles Label38.MouseMove
        AIDE.RichTextBox1.Text = "- Cette Case sera automatiquement Cochée si le mail du Contact est Connu."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label38_MouseLeave(sender As Object, e As EventArgs) Handles Label38.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Help for the contact name field: "/" fills it when no contact is stored, and the mail state
    ''' picks which reminder box gets ticked.
    ''' </summary>
    Private Sub label41_MouseMove(sender As Object, e As MouseEventArgs) Handles Label41.MouseMove
        AIDE.RichTextBox1.Text = "- Ici s'affichera automatiquement le NOM du CONTACT de la Société choisie plus haut." + vbLf +
            "- S'il n'y a pas de NOM de CONTACT mémorisé pour cette Société, le champ se remplira de '/'." + vbLf +
            "- Si le Mail du Contact est inconnu, alors le choix: 'Directement sur Site mais Mail Inconnu donc RELANCE Impossible.' s'activera automatiquement." + vbLf +
            "- Si le Mail du Contact est connu, celui-ci s'affichera automatiquement dans le champ qui apparaitra et le choix: 'Mail Connu donc RELANCE possible' s'activera."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label41_MouseLeave(sender As Object, e As EventArgs) Handles Label41.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Help for the unknown-number check box, which puts "INCONNUE" in the offer number field.
    ''' </summary>
    Private Sub label87_MouseMove(sender As Object, e As MouseEventArgs) Handles Label87.MouseMove
        AIDE.RichTextBox1.Text = "- Cochez cette case si le N° d'Offre est inconnu." + vbLf +
            "- Le choix 'INCONNUE' s'affichera automatiquement dans le champ N° d'Offre."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label87_MouseLeave(sender As Object, e As EventArgs) Handles Label87.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Help for the calendar used to choose the date of the reply to the offer.
    ''' </summary>
    Private Sub label40_MouseMove(sender As Object, e As MouseEventArgs) Handles Label40.MouseMove
        AIDE.RichTextBox1.Text = "- Choisissez et Sélectionnez la DATE par laquelle vous répondez à l'OFFRE"

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label40_MouseLeave(sender As Object, e As EventArgs) Handles Label40.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Help for the field that copies the date chosen in the calendar.
    ''' </summary>
    Private Sub label66_MouseMove(sender As Object, e As MouseEventArgs) Handles Label66.MouseMove
        AIDE.RichTextBox1.Text = "- Dans ce champs s'affichera automatique la DATE que vous avant choisie dans le Calendrier."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label66_MouseLeave(sender As Object, e As EventArgs) Handles Label66.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Describes the first reminder date as the offer date plus the reminder interval. Example: an
    ''' offer dated the 1st with a 7-day interval gives the 8th. This handler only shows the text
    ''' and computes no date.
    ''' </summary>
    Private Sub label127_MouseMove(sender As Object, e As MouseEventArgs) Handles Label127.MouseMove
        AIDE.RichTextBox1.Text = "- Affichage automatique de la DATE de 1ère Relance." + vbLf +
            "  = Date de l'offre + Nombre de jours entre chaque Relance."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label127_MouseLeave(sender As Object, e As EventArgs) Handles Label127.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' The second reminder adds the same interval to the first. Example: with a 7-day interval, a
    ''' first reminder on the 8th gives the 15th.
    ''' </summary>
    Private Sub label128_MouseMove(sender As Object, e As MouseEventArgs) Handles Label128.MouseMove
        AIDE.RichTextBox1.Text = "- Affichage automatique de la DATE de 2ème Relance." + vbLf +
            "  = Date de la 1ère Relance + Nombre de jours entre chaque Relance."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    ''' <summary>
    ''' Last MouseLeave of the set; like the others, it hides AIDE and resets flagson for the next
    ''' hover.
    ''' </summary>
    Private Sub label128_MouseLeave(sender As Object, e As EventArgs) Handles Label128.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub
End Class
