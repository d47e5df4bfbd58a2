' Menu handlers that open the job-offer, reminder and web-link parts of the main window. The offer
' handlers reset the offer-entry panel, call chargement_offres, and ask Message_Donnees_Vides
' (steered by flag_choix) whether there is data, reading the shared flag_vide to stop early. Then
' charger_parametres fills the shared data array, data(8) picks a width for the target form, and
' that form is shown. The reminder handlers first call nombre_relances and stop when cpt_relances
' is zero. Each Try handler writes its own numbered log file, plays a sound and calls
' Message_Erreur.erreur on failure, while the link buttons pass web addresses to Process.Start.
Partial Public Class Menu_Base
    Inherits System.Windows.Forms.Form

    Private Sub AjoutDuneOffreToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AjoutDuneOffreToolStripMenuItem.Click
        ' Only this offer handler collapses the menu before the entry panel appears; the list,
        ' follow-up and delete handlers leave it as it is.
        hide_menu()
        ' Each offer handler resets nom_societe_offre to a height of 225, so changes made while
        ' entering a previous offer do not carry over.
        nom_societe_offre.Height = 225
        Me.Panel11.Visible = False
        Me.Label7.Visible = False
        Me.GB_DATE.Visible = False
        Me.GroupBox2.Visible = False
        ' Timer6 is stopped along with the controls hidden around it, so nothing it drives keeps
        ' running once the panel is reset.
        Me.Timer6.Stop()
        Me.Button29.Visible = False
        Me.PictureBox2.Visible = False
        Me.TextBox48.Visible = False
        ' vider_fenetre_offres runs before the colours and check boxes are reset, so the panel
        ' starts empty as well as unmarked.
        vider_fenetre_offres()

        ' A white background on the number and the two combo boxes clears any colour marking left
        ' from an earlier entry.
        numero_offre.BackColor = Color.White
        ComboBox1.BackColor = Color.White
        ComboBox2.BackColor = Color.White
        CheckBox1.Checked = False
        CheckBox2.Checked = False

        ' The calendar starts on the current day, so a new offer's date defaults to today unless
        ' the user picks another.
        MonthCalendar1.SelectionStart = Today()

        Panel_Offres.Show()
        ' The follow-up and list forms are hidden so the entry panel is the only offer view open.
        My.Forms.OFFRES_Modifiers.Hide()
        My.Forms.OFFRES_Lister.Hide()
    End Sub

    Private Sub ListerLesOffresToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListerLesOffresToolStripMenuItem.Click
        Try
            nom_societe_offre.Height = 225
            Me.Panel11.Visible = False
            Me.Label7.Visible = False
            Me.GB_DATE.Visible = False
            Me.GroupBox2.Visible = False
            Me.Timer6.Stop()
            Me.Button29.Visible = False
            Me.PictureBox2.Visible = False
            Me.TextBox48.Visible = False
            vider_fenetre_offres()

            numero_offre.BackColor = Color.White
            ComboBox1.BackColor = Color.White
            ComboBox2.BackColor = Color.White
            CheckBox1.Checked = False
            CheckBox2.Checked = False

            MonthCalendar1.SelectionStart = Today()

            ' Offers are loaded before the empty check, unlike the print handlers, which load them
            ' only after the check passes.
            chargement_offres()

            ' flag_choix = 0 makes Message_Donnees_Vides check offer data; the société print
            ' handler sets 1 instead.
            flag_choix = 0
            Message_Donnees_Vides()

            ' Message_Donnees_Vides reports empty data by setting flag_vide to 1. It is reset to 0
            ' here before leaving, so the next call starts clean. For example, with no offers
            ' stored, flag_vide becomes 1, is reset, and OFFRES_Lister never opens.
            If flag_vide = 1 Then
                flag_vide = 0
                Exit Sub
            End If

            ' charger_parametres must run before data(7) and data(8) are read, because it fills
            ' the shared data array.
            charger_parametres()
            Dim ix As Integer = data(7)
            Dim fx As Integer = data(8)

            ' data(8) chooses the form width: 1 gives 1308, 2 gives 1500, and any other value
            ' leaves the designer width and start position as they are.
            If fx = 1 Then
                My.Forms.OFFRES_Lister.Width = 1308
                My.Forms.OFFRES_Lister.StartPosition = FormStartPosition.CenterScreen
            End If
            If fx = 2 Then
                My.Forms.OFFRES_Lister.Width = 1500
                My.Forms.OFFRES_Lister.StartPosition = FormStartPosition.CenterScreen
            End If


            My.Forms.OFFRES_Lister.Show()

        Catch ex As Exception
            ' The message joins a fixed code (log_menu_22), a blank line and the full exception
            ' text, stack trace included.
            Dim erreur As String = "! Erreur dans le code : log_menu_22 !" + vbNewLine _
                                   + vbNewLine + "Description :" _
                                   + vbNewLine + ex.ToString()

            ' OpenMode.Output replaces the file each time, so only the latest error of this
            ' handler is kept. The relative path resolves against the current directory, and file
            ' number 1 is the same number the other handlers use.
            FileOpen(1, "erreurs/log_menu_22.txt", OpenMode.Output)
            Print(1, erreur)
            FileClose(1)

            ' The sound plays before Message_Erreur.erreur shows its message.
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    Private Sub SuiviDesOffresToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        Try
            nom_societe_offre.Height = 225
            Me.Panel11.Visible = False
            Me.Label7.Visible = False
            Me.GB_DATE.Visible = False
            Me.GroupBox2.Visible = False
            Me.Timer6.Stop()
            Me.Button29.Visible = False
            Me.PictureBox2.Visible = False
            Me.TextBox48.Visible = False
            vider_fenetre_offres()

            numero_offre.BackColor = Color.White
            ComboBox1.BackColor = Color.White
            ComboBox2.BackColor = Color.White
            CheckBox1.Checked = False
            CheckBox2.Checked = False

            MonthCalendar1.SelectionStart = Today()

            ' This follows the same reset, load and empty check as the list handler, but opens
            ' OFFRES_Modifiers and logs under log_menu_23.
            chargement_offres()

            flag_choix = 0
            Message_Donnees_Vides()

            If flag_vide = 1 Then
                flag_vide = 0
                Exit Sub
            End If

            charger_parametres()
            Dim ix As Integer = data(7)
            Dim fx As Integer = data(8)

            ' Widths for this form are 1280 and 1490, slightly narrower than the list form.
            If fx = 1 Then
                My.Forms.OFFRES_Modifiers.Width = 1280
                My.Forms.OFFRES_Modifiers.StartPosition = FormStartPosition.CenterScreen
            End If
            If fx = 2 Then
                My.Forms.OFFRES_Modifiers.Width = 1490
                My.Forms.OFFRES_Modifiers.StartPosition = FormStartPosition.CenterScreen
            End If

            My.Forms.OFFRES_Modifiers.Show()

        Catch ex As Exception
            Dim erreur As String = "! Erreur dans le code : log_menu_23 !" + vbNewLine _
                                   + vbNewLine + "Description :" _
                                   + vbNewLine + ex.ToString()

            FileOpen(1, "erreurs/log_menu_23.txt", OpenMode.Output)
            Print(1, erreur)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    Private Sub SupprimerDesOffresToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SupprimerDesOffresToolStripMenuItem.Click
        Try
            nom_societe_offre.Height = 225
            Me.Panel11.Visible = False
            Me.Label7.Visible = False
            Me.GB_DATE.Visible = False
            Me.GroupBox2.Visible = False
            Me.Timer6.Stop()
            Me.Button29.Visible = False
            Me.PictureBox2.Visible = False
            Me.TextBox48.Visible = False
            vider_fenetre_offres()

            numero_offre.BackColor = Color.White
            ComboBox1.BackColor = Color.White
            ComboBox2.BackColor = Color.White
            CheckBox1.Checked = False
            CheckBox2.Checked = False

            MonthCalendar1.SelectionStart = Today()

            ' This is the same sequence again for OFFRES_Supprimer, with widths 1290 and 1500 and
            ' log file log_menu_24.
            chargement_offres()

            flag_choix = 0
            Message_Donnees_Vides()

            If flag_vide = 1 Then
                flag_vide = 0
                Exit Sub
            End If

            charger_parametres()
            Dim ix As Integer = data(7)
            Dim fx As Integer = data(8)

            If fx = 1 Then
                My.Forms.OFFRES_Supprimer.Width = 1290
                My.Forms.OFFRES_Supprimer.StartPosition = FormStartPosition.CenterScreen
            End If
            If fx = 2 Then
                My.Forms.OFFRES_Supprimer.Width = 1500
                My.Forms.OFFRES_Supprimer.StartPosition = FormStartPosition.CenterScreen
            End If

            My.Forms.OFFRES_Supprimer.Show()

        Catch ex As Exception
            Dim erreur As String = "! Erreur dans le code : log_menu_24 !" + vbNewLine _
                                   + vbNewLine + "Description :" _
                                   + vbNewLine + ex.ToString()

            FileOpen(1, "erreurs/log_menu_24.txt", OpenMode.Output)
            Print(1, erreur)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    Private Sub FermerToolStripMenuItem2_Click(sender As Object, e As EventArgs)
        ' The offer fields are emptied before the panel hides, so reopening it shows no stale
        ' values.
        vider_fenetre_offres()
        Panel_Offres.Hide()
    End Sub

    Private Sub ListerLesRelancesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListerLesRelancesToolStripMenuItem.Click
        Try
            ' nombre_relances sets cpt_relances. A count of zero plays a sound, shows an
            ' information box and returns before any form is loaded or sized.
            nombre_relances()
            If cpt_relances = 0 Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MsgBox("INFORMATION:" + vbLf + "- Il n'y a pas de RELANCES à faire actuellement." + vbLf + vbLf + "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")
                Exit Sub
            End If

            ' Settings are read only once there is at least one reminder, so an empty reminder
            ' list skips file access entirely.
            charger_parametres()
            Dim ix As Integer = data(7)
            Dim fx As Integer = data(8)

            ' Reminder list widths are 1320 for data(8) = 1 and 1500 for data(8) = 2; any other
            ' value keeps the form's own size.
            If fx = 1 Then
                My.Forms.Relances_Lister.Width = 1320
                My.Forms.Relances_Lister.StartPosition = FormStartPosition.CenterScreen
            End If
            If fx = 2 Then
                My.Forms.Relances_Lister.Width = 1500
                My.Forms.Relances_Lister.StartPosition = FormStartPosition.CenterScreen
            End If
            My.Forms.Relances_Lister.Show()

        Catch ex As Exception
            Dim erreur As String = "! Erreur dans le code : log_menu_25 !" + vbNewLine _
                                   + vbNewLine + "Description :" _
                                   + vbNewLine + ex.ToString()

            FileOpen(1, "erreurs/log_menu_25.txt", OpenMode.Output)
            Print(1, erreur)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    Private Sub ModifierLesRelancesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModifierLesRelancesToolStripMenuItem.Click
        Try
            nombre_relances()
            If cpt_relances = 0 Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MsgBox("INFORMATION:" + vbLf + "- Il n'y a pas de RELANCES à faire actuellement." + vbLf + vbLf + "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")
                Exit Sub
            End If

            ' charger_parametres fills data before the two values are read a few lines below.
            charger_parametres()

            FileClose(1)

            Dim ix As Integer = data(7)
            Dim fx As Integer = data(8)

            ' Relances_Modifier uses 1254 or 1488, the same pair the reminder button applies.
            If fx = 1 Then
                My.Forms.Relances_Modifier.Width = 1254
                My.Forms.Relances_Modifier.StartPosition = FormStartPosition.CenterScreen
            End If
            If fx = 2 Then
                My.Forms.Relances_Modifier.Width = 1488
                My.Forms.Relances_Modifier.StartPosition = FormStartPosition.CenterScreen
            End If
            My.Forms.Relances_Modifier.Show()

        Catch ex As Exception
            Dim erreur As String = "! Erreur dans le code : log_menu_26 !" + vbNewLine _
                                   + vbNewLine + "Description :" _
                                   + vbNewLine + ex.ToString()

            FileOpen(1, "erreurs/log_menu_26.txt", OpenMode.Output)
            Print(1, erreur)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    Private Sub FermerToolStripMenuItem3_Click(sender As Object, e As EventArgs)
        Panel_Relances.Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles bt_relances.Click
        Try
            ' The count check matches the menu handlers, but its message has one line break fewer
            ' before the closing line.
            nombre_relances()
            If cpt_relances = 0 Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MsgBox("INFORMATION:" + vbLf + "- Il n'y a pas de RELANCES à faire actuellement." + vbLf + "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")
                Exit Sub
            End If

            My.Computer.Audio.Play("sons/button-31.wav")
            ' MsgBox returns the button pressed. Only Yes continues to the sizing and form
            ' display; No closes the box and nothing else happens.
            Dim rep_relances As Integer = (MsgBox("INFORMATION:" + vbLf + vbLf +
                    "PROCÉDURE Pour Mettre à Jour et Relancer:" + vbLf + vbLf +
                    "   1) Vous devez Relancer par Mail la Liste qui va s'afficher." + vbLf +
                    "   2) Puis Modifier les Cases Relances selon les Dates affichées." + vbLf +
                    "       * Sélectionnez : [RELANCE FAITE]." + vbLf + vbLf +
                    "- Veuillez Continuer...", MsgBoxStyle.YesNo, "INFORMATION"))
            If rep_relances = vbYes Then
                charger_parametres()
                Dim ix As Integer = data(7)
                Dim fx As Integer = data(8)

                ' Relances_Modifier is sized here, while Relances_Infos is the form shown below.
                If fx = 1 Then
                    My.Forms.Relances_Modifier.Width = 1254
                    My.Forms.Relances_Modifier.StartPosition = FormStartPosition.CenterScreen
                End If
                If fx = 2 Then
                    My.Forms.Relances_Modifier.Width = 1488
                    My.Forms.Relances_Modifier.StartPosition = FormStartPosition.CenterScreen
                End If
                My.Forms.Relances_Infos.Show()
            End If

        Catch ex As Exception
            Dim erreur As String = "! Erreur dans le code : log_menu_27 !" + vbNewLine _
                                   + vbNewLine + "Description :" _
                                   + vbNewLine + ex.ToString()

            FileOpen(1, "erreurs/log_menu_27.txt", OpenMode.Output)
            Print(1, erreur)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles bt_liens.Click
        ' The order matters: inputs are cleared, then other panels and the menu are hidden, then
        ' the animation runs, and only then does the links panel appear.
        vide_saisies()
        hide_panel()
        hide_menu()
        anim_panel_anim()
        ' A new MenuRendererDark is created on every click and replaces MenuStrip7's current
        ' renderer.
        MenuStrip7.Renderer = New MenuRendererDark
        Panel_Liens.Show()
    End Sub

    Private Sub TextBox17_TextChanged(sender As Object, e As EventArgs) Handles TextBox17.TextChanged

    End Sub

    Private Sub Label11_Click_1(sender As Object, e As EventArgs)

    End Sub

    Private Sub numero_offre_TextChanged_1(sender As Object, e As EventArgs) Handles numero_offre.TextChanged
        ' Any edit to the offer number hides Label7 and restores the white background, so a
        ' marking shown for the field goes away as soon as the user types.
        Me.Label7.Visible = False
        numero_offre.BackColor = Color.White
    End Sub

    Private Sub Button8_Click_3(sender As Object, e As EventArgs) Handles bt_web_pole_emploi.Click
        ' Process.Start hands the address to the system, which opens it in the default browser.
        ' Every link button below works the same way, each with a fixed address.
        Process.Start("http://www.pole-emploi.fr/accueil/")
    End Sub

    Private Sub Button41_Click(sender As Object, e As EventArgs)
        ' This only hides the links panel; nothing entered elsewhere is cleared.
        Panel_Liens.Hide()

    End Sub

    Private Sub Button23_Click_1(sender As Object, e As EventArgs) Handles bt_web_imt.Click
        Process.Start("http://www.pole-emploi.fr/region/grand-est/informations/imt-un-acces-simple-et-rapide-aux-informations-du-marche-du-travail-@/region/grand-est/article.jspz?id=34009")
    End Sub

    Private Sub Button24_Click_1(sender As Object, e As EventArgs) Handles bt_web_store.Click
        Process.Start("https://www.emploi-store.fr/portail/accueil")
    End Sub

    Private Sub Button25_Click_1(sender As Object, e As EventArgs) Handles bt_web_keljob.Click
        Process.Start("https://www.keljob.com/")
    End Sub

    Private Sub Button26_Click_2(sender As Object, e As EventArgs) Handles bt_web_monster.Click
        Process.Start("https://www.monster.fr/")
    End Sub

    Private Sub Button28_Click_1(sender As Object, e As EventArgs) Handles bt_web_lesjeudis.Click
        Process.Start("https://www.lesjeudis.com/")
    End Sub

    Private Sub Button29_Click_1(sender As Object, e As EventArgs) Handles bt_web_meteojob.Click
        Process.Start("https://www.meteojob.com/")
    End Sub

    Private Sub Button30_Click_1(sender As Object, e As EventArgs) Handles bt_web_joboolo.Click
        Process.Start("http://joboolo.com/")
    End Sub

    Private Sub Button31_Click_1(sender As Object, e As EventArgs) Handles bt_web_regionsjob.Click
        Process.Start("https://www.regionsjob.com/")
    End Sub

    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles bt_web_indeed.Click
        Process.Start("https://www.indeed.fr/")
    End Sub

    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles bt_web_jobijoba.Click
        Process.Start("https://www.jobijoba.com/fr/")
    End Sub

    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles bt_web_apec.Click
        Process.Start("https://cadres.apec.fr/")
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click
        ' The button opens a fixed forum address.
        Process.Start("http://forum.example/")
    End Sub

    Private Sub Button12_Click_1(sender As Object, e As EventArgs) Handles Button12.Click
        Process.Start("http://www.actuchomage.org/")
    End Sub

    Private Sub Button11_Click_1(sender As Object, e As EventArgs) Handles Button11.Click
        Process.Start("http://www.actuchomage.org/forum/")
    End Sub

    Private Sub Button10_Click_2(sender As Object, e As EventArgs) Handles Button10.Click
        Process.Start("http://www.chomiste-land.com/")
    End Sub

    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        Process.Start("http://www.chomiste-land.com/forum/")
    End Sub

    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        ' The address points to a page for EMPLOI_Suivi itself.
        Process.Start("http://site.example/sites/EMPLOI_Suivi/")
    End Sub

    Private Sub Button9_Click_1(sender As Object, e As EventArgs) Handles Button9.Click
        Process.Start("https://www.le-forum-emploi.com/")
    End Sub

    Private Sub Button8_Click_4(sender As Object, e As EventArgs) Handles Button8.Click
        ' The last three buttons open pages about financial help for job seekers.
        Process.Start("https://www.aide-sociale.fr/aides-aux-chomeurs-les-aides-a-la-reinsertion-professionelle/")
    End Sub

    Private Sub Button6_Click_1(sender As Object, e As EventArgs) Handles Button6.Click
        Process.Start("https://www.aide-sociale.fr/forum-aides-sociales-financieres/")
    End Sub

    Private Sub Button5_Click_1(sender As Object, e As EventArgs) Handles Button5.Click
        Process.Start("http://chomeur.net/liste-des-aides-pour-chomeurs/")
    End Sub

    Private Sub ImprimerLesOFFRESToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImprimerLesOFFRESToolStripMenuItem.Click
        ' In the print handlers, settings are read before the empty check, and offers are loaded
        ' only after it passes.
        charger_parametres()
        Dim ix As Integer = data(7)
        Dim fx As Integer = data(8)

        flag_choix = 0
        Message_Donnees_Vides()
        ' When there is no offer data, flag_vide is reset and the handler returns before the list
        ' form is sized or its controls are changed.
        If flag_vide = 1 Then
            flag_vide = 0
            Exit Sub
        End If

        chargement_offres()

        If fx = 1 Then
            My.Forms.OFFRES_Lister.Width = 1308
            My.Forms.OFFRES_Lister.StartPosition = FormStartPosition.CenterScreen
        End If
        If fx = 2 Then
            My.Forms.OFFRES_Lister.Width = 1500
            My.Forms.OFFRES_Lister.StartPosition = FormStartPosition.CenterScreen
        End If

        ' The PDF and Excel export buttons and their menu entries are hidden, so the list opened
        ' from here offers printing only. These settings are made on the shared My.Forms instance.
        My.Forms.OFFRES_Lister.bt_lister_offres_export_pdf.Visible = False
        My.Forms.OFFRES_Lister.ExportPdfToolStripMenuItem.Visible = False
        My.Forms.OFFRES_Lister.bt_lister_offres_export_excel.Visible = False
        My.Forms.OFFRES_Lister.ExportExcelToolStripMenuItem.Visible = False
        My.Forms.OFFRES_Lister.Show()
    End Sub

    Private Sub ImprimerOFFRESperiode_Click(sender As Object, e As EventArgs) Handles ImprimerOFFRESperiode.Click
        charger_parametres()
        Dim ix As Integer = data(7)
        Dim fx As Integer = data(8)

        flag_choix = 0

        Message_Donnees_Vides()

        If flag_vide = 1 Then
            flag_vide = 0
            Exit Sub
        End If

        ' Offers are loaded before the period forms are prepared.
        chargement_offres()

        If fx = 1 Then
            My.Forms.OFFRES_Lister_periode.Width = 1308
            My.Forms.OFFRES_Lister_periode.StartPosition = FormStartPosition.CenterScreen
        End If
        If fx = 2 Then
            My.Forms.OFFRES_Lister_periode.Width = 1500
            My.Forms.OFFRES_Lister_periode.StartPosition = FormStartPosition.CenterScreen
        End If
        ' OFFRES_Lister_periode is only prepared here, sized and with its export controls hidden,
        ' while OFFRES_PERIODE is the form actually shown.
        My.Forms.OFFRES_Lister_periode.bt_lister_offres_export_pdf.Visible = False
        My.Forms.OFFRES_Lister_periode.ExportPdfToolStripMenuItem.Visible = False
        My.Forms.OFFRES_Lister_periode.bt_lister_offres_export_excel.Visible = False
        My.Forms.OFFRES_Lister_periode.ExportExcelToolStripMenuItem.Visible = False
        My.Forms.OFFRES_PERIODE.Show()
    End Sub

    Private Sub ImprimerLesSOCIÉTÉSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImprimerLesSOCIÉTÉSToolStripMenuItem.Click
        ' flag_choix = 1 makes Message_Donnees_Vides check société data instead of offers. The
        ' flag_vide handling is the same as in the offer handlers.
        flag_choix = 1
        Message_Donnees_Vides()

        If flag_vide = 1 Then
            flag_vide = 0
            Exit Sub
        End If
        ' SOCIETES_Lister gets no width from data(8); only its export buttons and menu entries are
        ' hidden before it is shown.
        My.Forms.SOCIETES_Lister.bt_lister_offres_export_pdf.Visible = False
        My.Forms.SOCIETES_Lister.ExportPdfToolStripMenuItem.Visible = False
        My.Forms.SOCIETES_Lister.bt_lister_societes_export_excel.Visible = False
        My.Forms.SOCIETES_Lister.ExportExcelToolStripMenuItem.Visible = False
        My.Forms.SOCIETES_Lister.Show()
    End Sub

End Class
