' Runs the job-offer entry panel of the main form. Picking a company fills the contact and mail
' from the companies file. Choosing a calendar date derives follow-up dates. The save button
' checks the fields and appends the offer as a block of lines to the offers file. The handlers
' pass work through shared state from Variables_Public (line, data, data1, tout, nom_fichier, i,
' cpt): one call fills it and the next reads it, so charger_parametres must run before data(7) and
' data(8) are read, and chargement_offres before the duplicate scan. Each Try block writes its
' failure to its own log under erreurs, plays a sound and calls erreur().
Imports Emploi_Suivi.Variables_Public

Partial Public Class Menu_Base
    Inherits System.Windows.Forms.Form

    Private Sub mail_offre_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Copies the company chosen in the drop-down into TextBox55, which is the field the save check
    ''' and the saved record read.
    ''' </summary>
    Private Sub nom_societe_offre_SelectedIndexChanged_1(sender As Object, e As EventArgs)

        'Passage par SELECTION du menu déroulant_SOCIETES sur ENTREE d'une LETTRE.
        TextBox55.Text = nom_societe_offre.Text

    End Sub

    ''' <summary>
    ''' Records the chosen offer date in Label9 and derives follow-up dates from two loaded
    ''' parameters: data(7) is the gap in days, and data(8) picks how many labels are filled and
    ''' shown. Each branch adds the gap repeatedly, starting from the calendar's start day. A d2
    ''' outside 1 to 5 leaves the labels as they were.
    ''' </summary>
    Private Sub MonthCalendar1_DateChanged_1(sender As Object, e As DateRangeEventArgs)


        Try

            Label9.Text = MonthCalendar1.SelectionRange.Start

            ' Both paths reach Line_1; the panel is hidden first only when the shared line value
            ' does not read 1.
            If Val(line) = 1 Then

                GoTo Line_1

            Else

                Panel_Offres.Hide()

            End If

Line_1:
            ' line is cleared before flag_code_input, so numero_code receives only what that call
            ' leaves in line.
            line = ""

            flag_code_input()

            numero_code = line

            ' charger_parametres fills the shared data array, and indexes 7 and 8 are read
            ' straight after it; Val turns non-numeric text into 0, which matches no branch.
            charger_parametres()

            Dim d1 As Integer = CInt(Val(data(7)))

            Dim d2 As Integer = CInt(Val(data(8)))

            ' With one follow-up, Label11 and Label22 both get start + d1, and the second
            ' follow-up labels stay hidden. For example, d1 = 7 puts start + 7 days in both.
            If d2 = 1 Then
                Label11.Visible = True
                Label16.Visible = True
                Label12.Visible = False
                Label17.Visible = False

                Label8.Visible = True
                Label23.Visible = True
                Label22.Visible = True

                'Initialisation 1er Label_12.
                Dim theDate As Date = CDate(CStr(MonthCalendar1.SelectionRange.Start))
                ' A TimeSpan of d1 whole days; a negative d1 would move the dates backwards.
                Dim calc As New TimeSpan(d1, 0, 0, 0)
                Dim datemodifiee As Date = theDate.Add(calc)
                Label11.Text = CStr(datemodifiee)

                'Initialisation Label_18.
                theDate = CDate(CStr(MonthCalendar1.SelectionRange.Start))
                calc = New TimeSpan(d1, 0, 0, 0)
                datemodifiee = theDate.Add(calc)
                Label22.Text = CStr(datemodifiee)

                Exit Sub

            End If

            ' Two, three and four follow-ups use the same chain: Label11 = start + d1, Label12 =
            ' start + 2×d1, Label22 = start + 3×d1. With d1 = 7 that gives +7, +14 and +21 days,
            ' and branches 3 and 4 produce exactly these values too.
            If d2 = 2 Then
                Label11.Visible = True
                Label16.Visible = True
                Label12.Visible = True
                Label17.Visible = True

                Label8.Visible = True
                Label23.Visible = True
                Label22.Visible = True

                'Initialisation 1er Label_12.
                Dim theDate As Date = CDate(CStr(MonthCalendar1.SelectionRange.Start))
                Dim calc As New TimeSpan(d1, 0, 0, 0)
                Dim datemodifiee As Date = theDate.Add(calc)
                Label11.Text = CStr(datemodifiee) ' Départ.

                'Initialisation 2ème Label_12.
                theDate = datemodifiee
                calc = New TimeSpan(d1, 0, 0, 0)
                datemodifiee = theDate.Add(calc) ' Départ.
                Label12.Text = CStr(datemodifiee)

                'Initialisation Label_18.
                theDate = datemodifiee
                calc = New TimeSpan(d1, 0, 0, 0)
                datemodifiee = theDate.Add(calc)
                Label22.Text = CStr(datemodifiee) ' Départ.

                Exit Sub

            End If

            If d2 = 3 Then
                Label11.Visible = True
                Label16.Visible = True
                Label12.Visible = True
                Label17.Visible = True

                Label8.Visible = True
                Label23.Visible = True
                Label22.Visible = True

                'Initialisation 1er Label_12.
                Dim theDate As Date = CDate(CStr(MonthCalendar1.SelectionRange.Start))
                Dim calc As New TimeSpan(d1, 0, 0, 0)
                Dim datemodifiee As Date = theDate.Add(calc)
                Label11.Text = CStr(datemodifiee)

                'Initialisation 2ème Label_12.
                theDate = datemodifiee
                calc = New TimeSpan(d1, 0, 0, 0)
                datemodifiee = theDate.Add(calc) ' Départ.
                Label12.Text = CStr(datemodifiee)

                'Initialisation Label_18.
                theDate = datemodifiee
                calc = New TimeSpan(d1, 0, 0, 0)
                datemodifiee = theDate.Add(calc)
                Label22.Text = CStr(datemodifiee) ' Départ.

                Exit Sub

            End If

            If d2 = 4 Then
                Label11.Visible = True
                Label16.Visible = True
                Label12.Visible = True
                Label17.Visible = True

                Label8.Visible = True
                Label23.Visible = True
                Label22.Visible = True

                'Initialisation 1er Label_12.
                Dim theDate As Date = CDate(CStr(MonthCalendar1.SelectionRange.Start))
                Dim calc As New TimeSpan(d1, 0, 0, 0)
                Dim datemodifiee As Date = theDate.Add(calc)
                Label11.Text = CStr(datemodifiee)

                'Initialisation 2ème Label_12.
                theDate = datemodifiee
                calc = New TimeSpan(d1, 0, 0, 0)
                datemodifiee = theDate.Add(calc) ' Départ.
                Label12.Text = CStr(datemodifiee)

                'Initialisation Label_18.
                theDate = datemodifiee
                calc = New TimeSpan(d1, 0, 0, 0)
                datemodifiee = theDate.Add(calc)
                Label22.Text = CStr(datemodifiee) ' Départ.

                Exit Sub

            End If

            ' With five, Label11 and Label12 get start + d1 and start + 2×d1, then two more steps
            ' run before Label22, so Label22 = start + 4×d1 (+28 days when d1 = 7).
            If d2 = 5 Then
                Label11.Visible = True
                Label16.Visible = True
                Label12.Visible = True
                Label17.Visible = True

                Label8.Visible = True
                Label23.Visible = True
                Label22.Visible = True

                'Initialisation 1er Label_12.
                Dim theDate As Date = CDate(CStr(MonthCalendar1.SelectionRange.Start))
                Dim calc As New TimeSpan(d1, 0, 0, 0)
                Dim datemodifiee As Date = theDate.Add(calc)
                Label11.Text = CStr(datemodifiee)

                'Initialisation 2ème Label_12.
                theDate = datemodifiee
                calc = New TimeSpan(d1, 0, 0, 0)
                datemodifiee = theDate.Add(calc) ' Départ.
                Label12.Text = CStr(datemodifiee)

                'Initialisation 3ème Label_12.
                theDate = datemodifiee
                calc = New TimeSpan(d1, 0, 0, 0)
                datemodifiee = theDate.Add(calc) ' Départ.
                ' The intermediate start + 3×d1 is never displayed; it only feeds the final step.
                theDate = datemodifiee
                calc = New TimeSpan(d1, 0, 0, 0)
                datemodifiee = theDate.Add(calc)

                'Initialisation Label_18.
                Label22.Text = CStr(datemodifiee) ' Départ.

            End If


        Catch ex As Exception

            ' Output mode recreates log_menu_10.txt, so only the latest failure of this handler is
            ' kept; file number 1 is the same number every handler here uses.
            log_menu_10:

            Dim texte_log_menu_10 As String

            texte_log_menu_10 = "! Erreur dans le code : log_menu_10 !" + vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString()

            FileOpen(1, "erreurs/log_menu_10.txt", OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)

            Print(1, texte_log_menu_10)

            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")

            erreur()

            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Checks the offer fields in a fixed order and stops at the first empty one with a sound, a
    ''' message and focus on that field. It then rebuilds the whole offers file text in tout and
    ''' hands it to sauver_offres.
    ''' </summary>
    Private Sub Button16_Click_1(sender As Object, e As EventArgs)

        Try

            'Initialisation des Date.
            Dim date_relance_1 As String = ""
            ' The five follow-up slots stay empty strings, so the saved record carries blank lines
            ' in those positions.
            Dim date_relance_2 As String = ""
            Dim date_relance_3 As String = ""
            Dim date_relance_4 As String = ""
            Dim date_relance_5 As String = ""

            ' Both branches continue at Code_1; only the hiding of the panel depends on line.
            If Val(line) = 1 Then

                GoTo Code_1

            Else

                Panel_Offres.Hide()

            End If

Code_1:
            line = ""

            flag_code_input()

            ' Order of checks: offer number, origin (ComboBox2), title (ComboBox1), company,
            ' contact, mail, then date.
            If numero_offre.Text = "" Then

                My.Computer.Audio.Play("sons/button-31.wav")

                MessageBox.Show("Erreur:" + vbLf + "- De Saisie du NUMÉRO D'OFFRE (Vide)." + vbLf + vbLf + "- Veuillez recommencer...")

                numero_offre.Text = ""

                numero_offre.Select(numero_offre.Text.Length, 0)

                numero_offre.Focus()

                GoTo Fin

            End If

            If ComboBox2.Text = "" Then

                My.Computer.Audio.Play("sons/button-31.wav")

                MessageBox.Show("Erreur:" + vbLf + "- De Saisie sur l'ORIGINE de l'OFFRE (Vide)." + vbLf + vbLf + "- Veuillez recommencer...")

                ComboBox2.Text = ""

                ComboBox2.Select(ComboBox2.Text.Length, 0)

                ComboBox2.Focus()

                GoTo Fin

            End If

            If ComboBox1.Text = "" Then

                My.Computer.Audio.Play("sons/button-31.wav")

                MessageBox.Show("Erreur:" + vbLf + "- De Saisie du LIBELLÉ de l'OFFRE (Vide)." + vbLf + vbLf + "- Veuillez recommencer...")

                ComboBox1.Text = ""

                ComboBox1.Select(ComboBox1.Text.Length, 0)

                ComboBox1.Focus()

                GoTo Fin

            End If

            If TextBox55.Text = "" Then

                My.Computer.Audio.Play("sons/button-31.wav")

                MessageBox.Show("Erreur:" + vbLf + "- Vous n'avez pas Sélectionné de NOM de SOCIÉTÉ" + vbLf + vbLf + "- Veuillez recommencer...")

                TextBox55.Text = ".........................................."

                TextBox55.Focus()

                GoTo Fin

            End If

            If nom_contact_offre.Text = "" Then

                My.Computer.Audio.Play("sons/button-31.wav")

                MessageBox.Show("Erreur:" + vbLf + "- De Saisie sur le NOM du CONTACT (Vide)." + vbLf + vbLf + "- Veuillez recommencer...")

                nom_contact_offre.Text = ""

                nom_contact_offre.Select(nom_contact_offre.Text.Length, 0)

                nom_contact_offre.Focus()

                GoTo Fin

            End If

            ' A site contact stores "Site" as its mail and goes on to the checks. "Site" passes
            ' the mail check, and the offer-date check still applies.
            If contact_sur_site.Checked = True Then

                mail_offre.Text = "Site"

                GoTo Suite_1

            End If

Suite_1:

            If contact_par_mail.Checked = True Then

            End If

            If mail_offre.Text = "" Then

                My.Computer.Audio.Play("sons/button-31.wav")

                MessageBox.Show("Erreur:" + vbLf + "- De Saisie du MAIL CONTACT (Vide)." + vbLf + vbLf + "- Veuillez recommencer...")

                mail_offre.Text = ""

                mail_offre.Select(mail_offre.Text.Length, 0)

                mail_offre.Focus()

                Exit Sub

            End If

            ' "00/00/0000" is the marker for no calendar date picked yet; the date handlers
            ' overwrite it with the chosen day.
            If Label9.Text = "00/00/0000" Then

                My.Computer.Audio.Play("sons/button-31.wav")

                MessageBox.Show("Erreur:" + vbLf + "- Vous n'avez pas Sélectionné de DATE d'OFFRE." + vbLf + vbLf + "- Veuillez recommencer...")

                Label9.Text = "00/00/0000"

                Label9.Focus()

                GoTo Fin

            End If

Site:
Parametres_Relance:
            ' tout starts empty and receives the existing offers file line by line, each line
            ' ended with vbCrLf, so the new record lands after all earlier ones. When the file is
            ' missing the read is skipped and tout holds only this record.
            tout = ""

            nom_fichier = chemin_offres

            If IO.File.Exists(nom_fichier) = False Then

                GoTo Fichier_inexistant

            End If

            FileOpen(1, nom_fichier, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)

            While (Not EOF(1))

                tout &= LineInput(1) & vbCrLf

            End While

            FileClose(1)

Fichier_inexistant:

            ' Record layout, one value per line: number, origin, title, company, contact, mail or
            ' "Site", offer date, then the follow-up slots interleaved with Label11 and Label12.
            ' That makes 14 lines in all, and any code reading the file depends on this order.
            Dim addText As String = ""

            addText = numero_offre.Text

            tout &= addText + vbCrLf

            addText = ComboBox2.Text

            tout &= addText + vbCrLf

            addText = ComboBox1.Text

            tout &= addText + vbCrLf

            addText = TextBox55.Text

            tout &= addText + vbCrLf

            addText = nom_contact_offre.Text

            tout &= addText + vbCrLf

            addText = mail_offre.Text

            tout &= addText + vbCrLf

            addText = Label9.Text

            tout &= addText + vbCrLf

            addText = date_relance_1

            tout &= addText + vbCrLf

            addText = Label11.Text

            tout &= addText + vbCrLf

            addText = date_relance_2

            tout &= addText + vbCrLf

            addText = Label12.Text

            tout &= addText + vbCrLf

            addText = date_relance_3

            tout &= addText + vbCrLf

            addText = date_relance_4

            tout &= addText + vbCrLf

            addText = date_relance_5

            tout &= addText + vbCrLf

            ' Nothing is passed: the text to save sits in the shared tout and the path in
            ' nom_fichier.
            sauver_offres()

            Label89.Text = "! SAUVEGARDE RÉUSSIE !"

            duree = 8 'Durée d'Affichage VISIBLE du "SAUVEGARDE REUSSI".

            sauve_reussie_clignotement()

' Every failed check except the mail check jumps here; the mail check returns directly, which has
' the same effect.
Fin:
            Exit Sub


        Catch ex As Exception

            ' Same logging as the date handler, here into log_menu_11.txt.
            log_menu_11:

            Dim texte_log_menu_11 As String

            texte_log_menu_11 = "! Erreur dans le code : log_menu_11 !" + vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString()

            FileOpen(1, "erreurs/log_menu_11.txt", OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)

            Print(1, texte_log_menu_11)

            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")

            erreur()

            Exit Sub

        End Try

    End Sub

    Private Sub Button17_Click_1(sender As Object, e As EventArgs)

        vider_fenetre_offres()

    End Sub

    ''' <summary>
    ''' Hides the final follow-up labels along with the panel, so they stay hidden until a date
    ''' handler shows them again.
    ''' </summary>
    Private Sub Button18_Click_1(sender As Object, e As EventArgs)

        Label8.Visible = False
        Label23.Visible = False
        Label22.Visible = False

        Panel_Offres.Hide()

    End Sub

    Private Sub Button26_Click(sender As Object, e As EventArgs)

        Panel_Offres.Visible = False

    End Sub

    ''' <summary>
    ''' When the company list is clicked, checks whether the typed offer number is already stored.
    ''' chargement_offres fills data and sets cpt, and the loop compares data(0), data(13), data(26)
    ''' and so on up to cpt. The shared i is left at the last index reached.
    ''' </summary>
    Private Sub nom_societe_offre_click(sender As Object, e As EventArgs) Handles nom_societe_offre.Click

        'Chargement Fichier dans Tableau.
        chargement_offres()

        'Compte le nbr de lignes associées.
        Dim total_lignes As Integer = cpt

        i = 0

        Do While i <= total_lignes

            Dim compare As String
            compare = Mid(numero_offre.Text, 1, 9)

            ' Numbers starting with SPONTANÉE or INCONNU may repeat freely. An existing ABC123 is
            ' rejected, while SPONTANÉE-2 stored twice is accepted. And does not short-circuit, so
            ' all three tests are always evaluated.
            If data(i).ToString = numero_offre.Text.ToString And Mid(numero_offre.Text, 1, 9) <> "SPONTANÉE" And Mid(numero_offre.Text, 1, 7) <> "INCONNU" Then

                My.Computer.Audio.Play("sons/button-31.wav")

                MessageBox.Show("Erreur:" + vbLf + "- Ce NUMÉRO d'Offre et Cette Offre existe déjà dans EMPLOI Suivi !" + vbLf + vbLf + "- Veuillez recommencer...")

                numero_offre.Text = ""

                numero_offre.BackColor = Color.Red

                Label7.Visible = True

                numero_offre.Select(numero_offre.Text.Length, 0)

                numero_offre.Focus()

                ' Stops at the first match; the cleared field, red background and Label7 signal
                ' the refusal.
                Exit Do

            End If

            i += 13

        Loop

    End Sub

    ''' <summary>
    ''' Accepts a company only once the offer number, title and origin are filled. It then fills the
    ''' contact and mail from the companies file and reveals the date and paste-text controls.
    ''' </summary>
    Private Sub nom_societe_offre_SelectedIndexChanged_2(sender As Object, e As EventArgs) Handles nom_societe_offre.SelectedIndexChanged

        Try

            ' Clears a red error background left from an earlier attempt.
            nom_societe_offre.BackColor = Color.White

            ' Each empty required field is marked red and Label7 is shown; TextBox55 is emptied so
            ' the save check on the company also fails.
            If numero_offre.Text = "" Or ComboBox1.Text = "" Or ComboBox2.Text = "" Then

                TextBox55.Text = ""

                If numero_offre.Text = "" Then

                    numero_offre.BackColor = Color.Red

                End If

                If ComboBox1.Text = "" Then

                    ComboBox1.BackColor = Color.Red

                End If

                If ComboBox2.Text = "" Then

                    ComboBox2.BackColor = Color.Red

                End If

                Label7.Visible = True

                Exit Sub

            End If

Trop_Tot:
            TextBox55.Text = nom_societe_offre.Text

            Label7.Visible = False

            i = 0

            nom_fichier = chemin_societes

            tout = ""

            ' The companies file is read whole into data1 starting at index 1, which leaves i as
            ' the line count. No existence check is made, so a missing file ends in the Catch
            ' block.
            FileOpen(1, nom_fichier, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)

            i = 0

            Do While (Not EOF(1))

                i = i + 1

                data1(i) = LineInput(1)

            Loop

            Dim j As Integer

            ' A line equal to the company name starts its record: the line at +4 holds the mail
            ' ("/" meaning none) and the line at +5 holds the contact. For example, a name at
            ' data1(15) reads its mail from data1(19) and its contact from data1(20). A real mail
            ' sets mail mode and ends the scan. Every non-matching line switches to site mode and
            ' clears the mail, so a "/" entry or an unknown company normally ends in site mode
            ' with no mail. The contact is copied even when the mail is "/".
            For j = 1 To i

                If data1(j) = TextBox55.Text Then

                    nom_contact_offre.Text = data1(j + 5)

                    If data1(j + 4) <> "/" Then

                        contact_par_mail.Checked = True

                        contact_sur_site.Checked = False

                        mail_offre.Text = data1(j + 4)

                        Exit For

                    End If

                Else

                    contact_par_mail.Checked = False

                    contact_sur_site.Checked = True

                    mail_offre.Text = ""

                End If

            Next

            FileClose(1)

            ' Only when all four fields hold text does the panel move on to date entry.
            If numero_offre.Text <> "" And ComboBox1.Text <> "" And ComboBox2.Text <> "" And TextBox55.Text <> "" Then

                MonthCalendar1.TitleBackColor = Color.RoyalBlue
                MonthCalendar1.TrailingForeColor = Color.Red
                MonthCalendar1.TitleForeColor = Color.Yellow
                MonthCalendar1.Font = New System.Drawing.Font("Arial", 10, FontStyle.Regular)

                My.Computer.Audio.Play("sons/button-31.wav")

                ' With one configured follow-up, the second follow-up labels stay hidden.
                If nbr_relance = 1 Then

                    Label17.Visible = False
                    Label12.Visible = False
                    Label128.Visible = False

                End If

                nom_societe_offre.Height = 30

                Panel11.Visible = True

                GB_DATE.Visible = True

                ' The image path, like the sound paths, is relative and resolves against the
                ' current directory.
                PictureBox2.Image = Image.FromFile("images/Rond_Rouge.png")

                TextBox48.Text = "* Voulez-vous Ajouter à cette Offre N° " + numero_offre.Text + " le Texte Orignal de cette Offre trouvée sur Site par Copier / Coller ?" + vbLf + "(Facultatif)"

                Button29.Visible = True
                GroupBox2.Visible = True

                PictureBox2.Visible = True
                TextBox48.Visible = True

            End If

            Exit Sub

        Catch ex As Exception

            log_menu_12:

            Dim texte_log_menu_12 As String

            texte_log_menu_12 = "! Erreur dans le code : log_menu_12 !" + vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString()

            FileOpen(1, "erreurs/log_menu_12.txt", OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)

            Print(1, texte_log_menu_12)

            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")

            erreur()

            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Stores the picked date and recomputes the follow-ups for one or two of them only, then
    ''' refuses the date when no offer number has been typed. Other d2 values leave the labels
    ''' unchanged.
    ''' </summary>
    Private Sub MonthCalendar1_DateChanged_2(sender As Object, e As DateRangeEventArgs)


        Try

            Label9.Text = MonthCalendar1.SelectionRange.Start

            ' Here the panel is never hidden and numero_code is not set.
            line = ""

            flag_code_input()

            charger_parametres()

            Dim d1 As Integer = CInt(Val(data(7)))

            Dim d2 As Integer = CInt(Val(data(8)))

            ' With one follow-up and d1 = 7: Label11 = start + 7 and Label22 = start + 14.
            If d2 = 1 Then

                'Initialisation 1er Label_12.
                Dim theDate As Date = CDate(CStr(MonthCalendar1.SelectionRange.Start))
                Dim calc As New TimeSpan(d1, 0, 0, 0)
                Dim datemodifiee As Date = theDate.Add(calc)
                Label11.Text = CStr(datemodifiee)

                'Initialisation Label_18.
                theDate = datemodifiee
                calc = New TimeSpan(d1, 0, 0, 0)
                datemodifiee = theDate.Add(calc)
                Label22.Text = CStr(datemodifiee) ' Départ.

            End If

            ' With two follow-ups and d1 = 7: +7, +14 and +21 days for Label11, Label12 and
            ' Label22.
            If d2 = 2 Then

                'Initialisation 1er Label_12.
                Dim theDate As Date = CDate(CStr(MonthCalendar1.SelectionRange.Start))
                Dim calc As New TimeSpan(d1, 0, 0, 0)
                Dim datemodifiee As Date = theDate.Add(calc)
                Label11.Text = CStr(datemodifiee) ' Départ.

                'Initialisation 2ème Label_12.
                theDate = datemodifiee
                calc = New TimeSpan(d1, 0, 0, 0)
                datemodifiee = theDate.Add(calc) ' Départ.
                Label12.Text = CStr(datemodifiee)

                'Initialisation Label_18.
                theDate = datemodifiee
                calc = New TimeSpan(d1, 0, 0, 0)
                datemodifiee = theDate.Add(calc)
                Label22.Text = CStr(datemodifiee) ' Départ.

            End If

            ' Label9 was just set from the calendar, so the first test normally holds and the
            ' empty offer number decides. The follow-up labels above are already written even when
            ' the date is refused.
            If Label9.Text <> "00/00/0000" And numero_offre.Text = "" Then

                My.Computer.Audio.Play("sons/button-31.wav")

                MsgBox("ERREUR:" + vbLf + "- Vous devez commencer par Saisir:" + vbLf + "  * Le Numéro d'Offre." + vbLf + "  * L'Origine de l'Offre." + vbLf + "  * Le Libellé de l'Offre." + vbLf + "  * Nom de la Société de l'Offre." + vbLf + vbLf + "- Veuillez recommencer...")

                numero_offre.Text = ""

                ' Resetting Label9 to the marker makes the save button's date check fail until a
                ' date is picked again.
                Label9.Text = "00/00/0000"

                numero_offre.Select(numero_offre.Text.Length, 0)

                numero_offre.Focus()

                Exit Sub

            End If

            ' All follow-up labels are shown here whatever d2 is, including Label12 when only one
            ' follow-up was computed.
            Label11.Visible = True
            Label16.Visible = True
            Label12.Visible = True
            Label17.Visible = True

            Label8.Visible = True
            Label23.Visible = True
            Label22.Visible = True

            PictureBox2.Image = Image.FromFile("images/Rond_Rouge.png")

            TextBox48.Text = "* Voulez-vous Ajouter à cette Offre N° " + numero_offre.Text + " le Texte Orignal de cette Offre trouvée sur Site par Copier / Coller ?" + vbLf + "(Facultatif)"

            My.Computer.Audio.Play("sons/button-31.wav")

            TextBox48.Visible = True
            PictureBox2.Visible = True
            GroupBox2.Visible = True
            Button29.Visible = True

            Label111.Visible = True
            Label53.Visible = False

            Exit Sub

        Catch ex As Exception

            ' Same logging pattern, here into log_menu_13.txt.
            log_menu_13:

            Dim texte_log_menu_13 As String

            texte_log_menu_13 = "! Erreur dans le code : log_menu_13 !" + vbCrLf + vbCrLf + "Description :" + vbCrLf + ex.ToString()

            FileOpen(1, "erreurs/log_menu_13.txt", OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)

            Print(1, texte_log_menu_13)

            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")

            erreur()

            Exit Sub

        End Try

    End Sub

End Class
