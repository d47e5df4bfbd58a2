' Handles events of the main form for editing a stored company, checking new company names for
' duplicates, computing follow-up dates from a chosen offer date, switching sound on and off, and
' opening help topics, web pages and the follow-up listing. The company handlers share the
' form-level buffers data, cpt, i and tout. The duplicate checks reload the company file into
' data, six lines per company with the name first, and set cpt to the last filled index. The save
' button walks that same layout, overwrites one record and joins every line into tout before
' calling Sauver_fichier_societe. The date handler reads data(7) and data(8) after
' charger_parametres, so whichever routine last filled data decides what each handler sees.
Partial Public Class Menu_Base
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Saves edits to the company named in TextBox47, assuming data and cpt already hold the
    ''' company file in the six-lines-per-company layout the handlers below load. Both outcomes
    ''' clear the six text boxes, empty List_Nom_Societes and hide Button27 and TextBox57, so the
    ''' form ends in the same reset state either way.
    ''' </summary>
    Private Sub Button27_Click_1(sender As Object, e As EventArgs) Handles Button27.Click

        ' An empty name means nothing was picked; the list is painted red, Label67 is shown and no
        ' scan is done.
        If TextBox47.Text = "" Then
            My.Computer.Audio.Play("sons/button-31.wav")

            MessageBox.Show("Erreur:" & Chr(10) & "- Vous n'avez pas Sélectionné de SOCIÉTÉ dans la Liste." & Chr(10) & Chr(10) & "- Veuillez recommencer...")

            Label67.Visible = True
            List_Nom_Societes.BackColor = Color.Red
            Exit Sub
        Else
            Label67.Visible = False
        End If

        j = -1

        Dim sav As Integer

        ' sav fixes the upper bound once, and i steps by six so it only lands on name entries.
        ' Example: with cpt = 11 there are two records, named at data(0) and data(6); a match at 6
        ' rewrites data(6) to data(11).
        sav = cpt
        i = 0
        While i <= sav
            ' This is a plain equality on the text, while the handlers below upper-case both
            ' sides; only the first matching record is updated because the branch ends with Exit
            ' Sub.
            If (data(i) = TextBox47.Text) Then

                Dim k As Integer

                tout = ""

                ' The six text boxes map in this order onto the record's six slots; keep it in
                ' step with any code that reads the file six lines at a time.
                data(i) = TextBox47.Text.ToString
                data(i + 1) = TextBox46.Text.ToString
                data(i + 2) = TextBox45.Text.ToString
                data(i + 3) = TextBox21.Text.ToString
                data(i + 4) = TextBox14.Text.ToString
                data(i + 5) = TextBox13.Text.ToString

                Dim nbr As Integer

                ' The whole buffer is rejoined, not only the edited record: every entry from 0 to
                ' cpt becomes one CRLF-terminated line, so tout holds all records in their stored
                ' order.
                nbr = cpt

                k = 0

                While k <= nbr

                    Dim valeur As String

                    valeur = data(k)
                    ' Empty fields are written as a slash so that no line of tout is blank.
                    If valeur = "" Then valeur = "/"

                    tout = tout & valeur & Chr(13) & Chr(10)
                    k = k + 1

                End While

                ' tout is fully built before this call, and the call comes before any of the
                ' feedback below.
                Sauver_fichier_societe()

                If son = 1 Then

                    ' Audio.Play returns at once and plays in the background, so the four-second
                    ' Sleep holds the UI thread while the voice plays and delays the blinking
                    ' message.
                    My.Computer.Audio.Play("sons/Sauvegarde_Effectuee.wav")
                    System.Threading.Thread.Sleep(4000)

                End If

                Label89.Text = "! SAUVEGARDE RÉUSSIE !"
                duree = 8
                sauve_reussie_clignotement()

                ' When flag_sauve equals 5, a second blinking message asks for a general backup,
                ' with its own voice if sound is on.
                If flag_sauve = 5 Then
                    If son = 1 Then
                        My.Computer.Audio.Play("sons/Sauvegarde_Generale.wav")
                    End If
                    Label88.Text = "Pensez à effectuer une Sauvegarde"
                    message_sauve_clignotement()
                End If


                ' This is the same popup and timer pair that the tray icon's mouse-move handler
                ' starts.
                Popup_Info.Show()
                Timer8.Start()

                List_Nom_Societes.Items.Clear()

                TextBox47.Text = ""
                TextBox46.Text = ""
                TextBox45.Text = ""
                TextBox21.Text = ""
                TextBox14.Text = ""
                TextBox13.Text = ""

                ' Only the name box goes back to light green; the other five return to white.
                TextBox47.BackColor = Color.LightGreen
                TextBox46.BackColor = Color.White
                TextBox45.BackColor = Color.White
                TextBox21.BackColor = Color.White
                TextBox14.BackColor = Color.White
                TextBox13.BackColor = Color.White

                Button27.Visible = False

                TextBox57.Visible = False

                Exit Sub

            End If
            i = i + 6
        End While

        ' Reached only when no name entry matched; the form is reset as after a save, but data is
        ' left untouched and nothing is written.
        My.Computer.Audio.Play("sons/button-31.wav")

        MessageBox.Show("Erreur:" & Chr(10) & "- SOCIÉTÉ INEXISTANTE:" & Chr(10) & "  * Recommencez ou Choisissez une autre Société !" & Chr(10) & Chr(10) & "- Veuillez recommencer...")

        Label67.Visible = True
        List_Nom_Societes.Items.Clear()

        TextBox47.Text = ""
        TextBox46.Text = ""
        TextBox45.Text = ""
        TextBox21.Text = ""
        TextBox14.Text = ""
        TextBox13.Text = ""

        TextBox47.BackColor = Color.LightGreen
        TextBox46.BackColor = Color.White
        TextBox45.BackColor = Color.White
        TextBox21.BackColor = Color.White
        TextBox14.BackColor = Color.White
        TextBox13.BackColor = Color.White

        Button27.Visible = False

        TextBox57.Visible = False

        Exit Sub


    End Sub

    Private Sub Button28_Click_2(sender As Object, e As EventArgs) Handles Button28.Click

        ' Process.Start with a web address lets the shell open it in the default browser.
        Process.Start("https://assistance-informatique.example/")

    End Sub

    ''' <summary>
    ''' Hovering the tray icon shows the same info popup that follows a successful save, and starts
    ''' Timer8.
    ''' </summary>
    Private Sub NotifyIcon1MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseMove


        Popup_Info.Show()
        Timer8.Start()

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        ' The address is taken from Variables_Public.url_emploi_suivi, so it is defined in one
        ' place outside this handler.
        System.Diagnostics.Process.Start(Variables_Public.url_emploi_suivi)

    End Sub

    Private Sub ProblématiqueOffresEtRelancesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ProblématiqueOffresEtRelancesToolStripMenuItem.Click

        ' The help file path is relative, so it resolves against the current working directory;
        ' the last argument is looked up in the help file's keyword index.
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Offres et Relances - Problèmes")

    End Sub

    Private Sub IcôneBarreDesTâchesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IcôneBarreDesTâchesToolStripMenuItem.Click

        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "icone systray")

    End Sub

    Private Sub PortabilitéToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PortabilitéToolStripMenuItem.Click

        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Portable")

    End Sub

    Private Sub ImprimerLesSUIVISToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImprimerLesSUIVISToolStripMenuItem.Click

        ' nombre_suivis must run first because cpt_saisies is read right after it; a count of zero
        ' shows an information box and the listing is not opened.
        nombre_suivis()

        If Variables_Public.cpt_saisies = 0 Then

            My.Computer.Audio.Play("sons/button-31.wav")

            MsgBox("INFORMATION:" & Chr(10) & "- Il n'y a pas de SUIVIS à faire actuellement." & Chr(10) & Chr(10) & "- Veuillez Continuer...", 0, "INFORMATION")

            Exit Sub

        End If

        ' Printing hides both the PDF and the Excel export buttons and menu entries before the
        ' listing opens.
        SUIVIS_Lister.bt_lister_suivis_export_pdf.Visible = False
        SUIVIS_Lister.ExportPdfToolStripMenuItem.Visible = False
        SUIVIS_Lister.bt_lister_suivis_export_excel.Visible = False
        SUIVIS_Lister.ExportExcelToolStripMenuItem.Visible = False

        SUIVIS_Lister.Show()

    End Sub

    Private Sub ExporterLesSUIVISVersExcelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExporterLesSUIVISVersExcelToolStripMenuItem.Click

        nombre_suivis()

        If Variables_Public.cpt_saisies = 0 Then

            My.Computer.Audio.Play("sons/button-31.wav")

            MsgBox("INFORMATION:" & Chr(10) & "- Il n'y a pas de SUIVIS à faire actuellement." & Chr(10) & Chr(10) & "- Veuillez Continuer...", 0, "INFORMATION")

            Exit Sub

        End If

        ' Only the PDF controls are hidden here, so the listing keeps its Excel export.
        SUIVIS_Lister.bt_lister_suivis_export_pdf.Visible = False
        SUIVIS_Lister.ExportPdfToolStripMenuItem.Visible = False

        SUIVIS_Lister.Show()

    End Sub

    Private Sub ExportationSUIVISVersPDFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportationSUIVISVersPDFToolStripMenuItem.Click

        nombre_suivis()

        If Variables_Public.cpt_saisies = 0 Then

            My.Computer.Audio.Play("sons/button-31.wav")

            MsgBox("INFORMATION:" & Chr(10) & "- Il n'y a pas de SUIVIS à faire actuellement." & Chr(10) & Chr(10) & "- Veuillez Continuer...", 0, "INFORMATION")

            Exit Sub

        End If

        ' This mirrors the Excel case: the Excel controls are hidden, so only PDF export remains.
        SUIVIS_Lister.bt_lister_suivis_export_excel.Visible = False
        SUIVIS_Lister.ExportExcelToolStripMenuItem.Visible = False

        SUIVIS_Lister.Show()


    End Sub

    Private Sub ExportationsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportationsToolStripMenuItem.Click
    End Sub

    Private Sub PagePrincipaleToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles PagePrincipaleToolStripMenuItem5.Click

        ' Every home entry below repeats these three steps in this order: hide the panels, run the
        ' animation, then show Panel_Menu.
        hide_panel()
        anim_panel_anim()
        Panel_Menu.Show()

    End Sub

    Private Sub HomeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HomeToolStripMenuItem.Click

        hide_panel()
        anim_panel_anim()
        Panel_Menu.Show()

    End Sub

    Private Sub HomeToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles HomeToolStripMenuItem5.Click

        hide_panel()
        anim_panel_anim()
        Panel_Menu.Show()
    End Sub

    Private Sub ToolStripMenuItem5_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click

        hide_panel()
        anim_panel_anim()
        Panel_Menu.Show()

    End Sub

    Private Sub ToolStripMenuItem15_Click(sender As Object, e As EventArgs)

        hide_panel()
        anim_panel_anim()
        Panel_Menu.Show()

    End Sub

    Private Sub ToolStripMenuItem16_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem16.Click

        hide_panel()
        anim_panel_anim()
        Panel_Menu.Show()

    End Sub

    Private Sub ToolStripMenuItem17_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem17.Click

        hide_panel()
        anim_panel_anim()
        Panel_Menu.Show()

    End Sub

    Private Sub ToolStripMenuItem18_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem18.Click

        hide_panel()
        anim_panel_anim()
        Panel_Menu.Show()

    End Sub

    Private Sub ToolStripMenuItem19_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem19.Click

        hide_panel()
        anim_panel_anim()
        Panel_Menu.Show()

    End Sub

    Private Sub ToolStripMenuItem20_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem20.Click

        hide_panel()
        anim_panel_anim()
        Panel_Menu.Show()

    End Sub

    Private Sub ToolStripMenuItem15_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem15.Click

        hide_panel()
        anim_panel_anim()
        Panel_Menu.Show()

    End Sub

    Private Sub ToolStripMenuItem13_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem13.Click


        hide_panel()
        anim_panel_anim()
        Panel_Menu.Show()


    End Sub

    Private Sub Button29_Click_2(sender As Object, e As EventArgs) Handles Button29.Click

        ' Label9 holds the placeholder 00/00/0000 until MonthCalendar1_DateChanged_3 writes a
        ' chosen day into it, so the placeholder means no offer date was picked.
        If Label9.Text = "00/00/0000" Then
            My.Computer.Audio.Play("sons/button-31.wav")

            MsgBox("Erreur:" & Chr(10) & "- DATE d'Offre non Sélectionnée:" & Chr(10) & "  * Merci de Sélectionner la DATE de l'Offre à Droite" & Chr(10) & "    et Cliquer de nouveau sur Ajouter." & Chr(10) & Chr(10) & "- Veuillez Continuer...", 0, "ERREUR")

            Exit Sub
        End If

        ' The offer number is copied into Variables_Public before Doc_Saisie is shown, so it is in
        ' place when that form opens.
        Variables_Public.numero_doc_offre = numero_offre.Text

        Doc_Saisie.Show()

    End Sub

    Private Sub MonthCalendar1_DateChanged_3(sender As Object, e As DateRangeEventArgs) Handles MonthCalendar1.DateChanged

        Try


            Dim semaines_d_ecart As Integer
            Dim semaines_d_ecart_suivante As Integer

            ' The selected day is written to Label9 first, so Button29_Click_2 sees a real date
            ' even if the calculation below fails.
            Me.Label9.Text = CStr(MonthCalendar1.SelectionRange.Start)

            line = ""

            flag_code_input()

            charger_parametres()

            ' data(7) and data(8) are read right after charger_parametres, so they hold whatever
            ' that call leaves in the shared buffer; Val turns non-numeric text into 0.
            semaines_d_ecart = CInt(Val(data(7)))

            semaines_d_ecart_suivante = CInt(Val(data(8)))

            ' TimeSpan(n, 0, 0, 0) takes days as its first argument, so semaines_d_ecart is added
            ' as a number of days. Example: with n = 7 and selected day D, mode 1 gives Label11 =
            ' D + 7 and Label22 = D + 14.
            If semaines_d_ecart_suivante = 1 Then
                Dim dat1 As Date = CDate(CStr(Me.MonthCalendar1.SelectionRange.Start))
                Dim time1 As New System.TimeSpan(semaines_d_ecart, 0, 0, 0)
                Dim udt1 As DateTime = dat1.Add(time1)
                Label11.Text = udt1
                dat1 = udt1
                time1 = New System.TimeSpan(semaines_d_ecart, 0, 0, 0)
                udt1 = dat1.Add(time1)
                Label22.Text = udt1
            End If

            ' Mode 2 adds one more step: Label11 = D + n, Label12 = D + 2n and Label22 = D + 3n.
            ' Any other value of data(8) leaves all three labels as they were.
            If semaines_d_ecart_suivante = 2 Then
                Dim dat1 As Date = CDate(CStr(Me.MonthCalendar1.SelectionRange.Start))
                Dim time1 As New System.TimeSpan(semaines_d_ecart, 0, 0, 0)
                Dim udt1 As DateTime = dat1.Add(time1)
                Label11.Text = udt1
                dat1 = udt1
                time1 = New System.TimeSpan(semaines_d_ecart, 0, 0, 0)
                udt1 = dat1.Add(time1)
                Label12.Text = udt1
                dat1 = udt1
                time1 = New System.TimeSpan(semaines_d_ecart, 0, 0, 0)
                udt1 = dat1.Add(time1)
                Label22.Text = udt1
            End If

        Catch ex As Exception
            ' OpenMode.Output truncates, so the log keeps only the latest failure; file number 1
            ' is closed before the sound and the error message are shown.
            Dim erreur As String = "! Erreur dans le code : log_menu_42 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString()
            FileOpen(1, "erreurs/log_menu_42.txt", OpenMode.Output)
            Print(1, erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try

    End Sub


    Private Sub Panel3_Click_1(sender As Object, e As EventArgs) Handles Panel3.Click

        ' Switches son between 1 and 0, writes the new value to son.fic in the folder named by
        ' numero_code, then swaps the icon and plays a spoken confirmation. Any other value of son
        ' changes nothing. PictureBox3_Click repeats these steps.
        If son = 1 Then

            son = 0

            ' OpenMode.Output replaces the file, so it only ever holds the latest single value.
            FileOpen(1, "files/" & numero_code & "/son.fic", OpenMode.Output)
            Print(1, son)
            FileClose(1)
            PictureBox3.Image = Image.FromFile("images/SON_OFF.jpg")

            My.Computer.Audio.Play("sons/Voix_Desactiver.wav")

        Else
            If son = 0 Then

                son = 1

                FileOpen(1, "files/" & numero_code & "/son.fic", OpenMode.Output)
                Print(1, son)
                FileClose(1)
                PictureBox3.Image = Image.FromFile("images/SON_ON.jpg")


                My.Computer.Audio.Play("sons/Voix_Activer.wav")


            Else

            End If
        End If
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click

        ' This is the same switch as Panel3_Click_1, run for clicks that land on the image itself.
        If son = 1 Then

            son = 0

            FileOpen(1, "files/" & numero_code & "/son.fic", OpenMode.Output)
            Print(1, son)
            FileClose(1)
            PictureBox3.Image = Image.FromFile("images/SON_OFF.jpg")

            My.Computer.Audio.Play("sons/Voix_Desactiver.wav")

        Else
            If son = 0 Then

                son = 1

                FileOpen(1, "files/" & numero_code & "/son.fic", OpenMode.Output)
                Print(1, son)
                FileClose(1)
                PictureBox3.Image = Image.FromFile("images/SON_ON.jpg")


                My.Computer.Audio.Play("sons/Voix_Activer.wav")


            Else

            End If
        End If
    End Sub

    Private Sub Button33_Click_1(sender As Object, e As EventArgs) Handles Button33.Click

        ' Opens an external job site in the default browser.
        Process.Start("https://labonneboite.pole-emploi.fr/")

    End Sub

    Private Sub Button32_Click_1(sender As Object, e As EventArgs) Handles Button32.Click

        Process.Start("https://www.lesjeudis.com/")

    End Sub


    Private Sub prenom_utilisateur_saisie_TextChanged(sender As Object, e As EventArgs) Handles prenom_utilisateur_saisie.TextChanged

        ' Typing in any user field hides the shared warning Label90 and puts the field's
        ' background back to white.
        Label90.Visible = False
        prenom_utilisateur_saisie.BackColor = Color.White

    End Sub

    Private Sub adresse_utilisateur_saisie_TextChanged(sender As Object, e As EventArgs) Handles adresse_utilisateur_saisie.TextChanged

        Label90.Visible = False
        adresse_utilisateur_saisie.BackColor = Color.White

    End Sub

    Private Sub ville_utilisateur_saisie_TextChanged(sender As Object, e As EventArgs) Handles ville_utilisateur_saisie.TextChanged

        Label90.Visible = False
        ville_utilisateur_saisie.BackColor = Color.White

    End Sub

    Private Sub code_postal_utilisateur_saisie_TextChanged(sender As Object, e As EventArgs) Handles code_postal_utilisateur_saisie.TextChanged

        Label90.Visible = False
        code_postal_utilisateur_saisie.BackColor = Color.White

    End Sub

    Private Sub Mail_Utilisateur_Saisie_TextChanged(sender As Object, e As EventArgs) Handles Mail_Utilisateur_Saisie.TextChanged

        Label90.Visible = False
        Mail_Utilisateur_Saisie.BackColor = Color.White

    End Sub

    Private Sub Telephone_utilisateur_saisie_TextChanged(sender As Object, e As EventArgs) Handles Telephone_utilisateur_saisie.TextChanged

        Label90.Visible = False
        Telephone_utilisateur_saisie.BackColor = Color.White

    End Sub

    Private Sub mdp1_TextChanged(sender As Object, e As EventArgs) Handles mdp1.TextChanged

        ' mdp1 only resets its background; it has no warning label to hide.
        mdp1.BackColor = Color.White

    End Sub

    Private Sub TextBox37_TextChanged(sender As Object, e As EventArgs) Handles TextBox37.TextChanged

        Label131.Visible = False
        TextBox37.BackColor = Color.White

    End Sub

    Private Sub nom_societe_TextChanged(sender As Object, e As EventArgs) Handles nom_societe.TextChanged
        ' This hides Label133, which the duplicate checks below show; clearing nom_societe during
        ' a check also runs this handler.
        Label133.Visible = False
        nom_societe.BackColor = Color.White
    End Sub


    ''' <summary>
    ''' Checks the typed company name against the stored file when the phone box is clicked, so a
    ''' duplicate is caught before more fields are filled. The mail box's Click handler and both
    ''' TextChanged handlers below run the same check.
    ''' </summary>
    Private Sub telephone_societe_click(sender As Object, e As EventArgs) Handles telephone_societe.Click

        tout = ""

        nom_fichier = chemin_societes

        ' i starts at -1 so the first line lands in data(0). Afterwards i and cpt hold the last
        ' filled index, and an empty file leaves cpt at -1, so the scan loop never runs.
        i = -1

        FileOpen(1, nom_fichier, OpenMode.Input)

        While Not EOF(1)

            i = i + 1
            data(i) = LineInput(1)

        End While

        FileClose(1)

        cpt = i

        Dim sav As Integer

        sav = cpt
        i = 0

        While i <= sav
            ' Names sit every sixth line and the match ignores case. Example: with two companies
            ' stored, data(0) and data(6) are compared with nom_societe.
            If (data(i).ToUpper = nom_societe.Text.ToUpper) Then
                My.Computer.Audio.Play("sons/button-31.wav")

                MessageBox.Show("Erreur:" & Chr(10) & "- Ce SOCIÉTÉ  existe déjà dans EMPLOI Suivi !" & Chr(10) & Chr(10) & "- Veuillez recommencer...")

                ' Clearing these boxes raises their TextChanged handlers, which hide Label133 and,
                ' for phone and mail, repeat the scan with the now-empty name. That is why
                ' Label133 is shown only after every field is cleared.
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
                Exit Sub
            End If
            i = i + 6
        End While

    End Sub

    ''' <summary>
    ''' This check runs on every change to the phone box and re-reads the whole company file each
    ''' time. It also overwrites data and cpt, which Button27_Click_1 then uses.
    ''' </summary>
    Private Sub telephone_societe_TextChanged(sender As Object, e As EventArgs) Handles telephone_societe.TextChanged

        Label133.Visible = False
        telephone_societe.BackColor = Color.White

        tout = ""

        nom_fichier = chemin_societes

        i = -1

        FileOpen(1, nom_fichier, OpenMode.Input)

        While Not EOF(1)

            i = i + 1
            data(i) = LineInput(1)

        End While

        FileClose(1)

        cpt = i

        Dim sav As Integer

        sav = cpt
        i = 0

        While i <= sav
            If (data(i).ToUpper = nom_societe.Text.ToUpper) Then

                My.Computer.Audio.Play("sons/button-31.wav")

                MessageBox.Show("Erreur:" & Chr(10) & "- Ce SOCIÉTÉ  existe déjà dans EMPLOI Suivi !" & Chr(10) & Chr(10) & "- Veuillez recommencer...")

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
                Exit Sub
            End If
            i = i + 6
        End While

    End Sub

    ''' <summary>
    ''' This is the same check as telephone_societe_click, triggered from the mail box.
    ''' </summary>
    Private Sub mail_societe_click(sender As Object, e As EventArgs) Handles mail_societe.Click

        tout = ""

        nom_fichier = chemin_societes

        i = -1

        FileOpen(1, nom_fichier, OpenMode.Input)

        While Not EOF(1)

            i = i + 1
            data(i) = LineInput(1)

        End While

        FileClose(1)

        cpt = i

        Dim sav As Integer

        sav = cpt
        i = 0

        While i <= sav
            If (data(i).ToUpper = nom_societe.Text.ToUpper) Then
                My.Computer.Audio.Play("sons/button-31.wav")

                MessageBox.Show("Erreur:" & Chr(10) & "- Ce SOCIÉTÉ  existe déjà dans EMPLOI Suivi !" & Chr(10) & Chr(10) & "- Veuillez recommencer...")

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
                Exit Sub
            End If
            i = i + 6
        End While

    End Sub

    ''' <summary>
    ''' This is the same check as telephone_societe_TextChanged, fired by changes to the mail box.
    ''' </summary>
    Private Sub mail_societe_TextChanged(sender As Object, e As EventArgs) Handles mail_societe.TextChanged

        Label133.Visible = False
        mail_societe.BackColor = Color.White

        tout = ""

        nom_fichier = chemin_societes

        i = -1

        FileOpen(1, nom_fichier, OpenMode.Input)

        While Not EOF(1)

            i = i + 1
            data(i) = LineInput(1)

        End While

        FileClose(1)

        cpt = i

        Dim sav As Integer

        sav = cpt
        i = 0

        While i <= sav
            If (data(i).ToUpper = nom_societe.Text.ToUpper) Then

                My.Computer.Audio.Play("sons/button-31.wav")

                MessageBox.Show("Erreur:" & Chr(10) & "- Ce SOCIÉTÉ  existe déjà dans EMPLOI Suivi !" & Chr(10) & Chr(10) & "- Veuillez recommencer...")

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
                Exit Sub
            End If
            i = i + 6
        End While

    End Sub

    Private Sub Label67_Click(sender As Object, e As EventArgs)

    End Sub
End Class
