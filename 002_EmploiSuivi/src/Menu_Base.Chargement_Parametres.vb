' Sets up the main menu form for one account and handles its offers panel, its parameters panel
' and its timers. Load builds every file path from numero_code, creates any missing counter files,
' renumbers SPONTANÉE and INCONNU offers, fills the counters, starts the blinking reminders and
' fades the window in. The offers and parameters buttons read the account files into the shared
' data() array and show their panel, and the validate button checks and saves the parameters. The
' handlers share data(), i, nom_fichier and tout, so each one overwrites what the previous one
' left there. In this file the chemin_* paths are set only in Load, which must run before the
' offers button reads them. Each handler writes its exception to a file under erreurs/, plays a
' sound and calls erreur.
Imports System.IO
Imports System.Text
Imports System.Threading
Imports System.Security.Permissions

Partial Public Class Menu_Base
    Inherits System.Windows.Forms.Form

    Const AW_BLEND As Integer = &H80000
    Dim winHide As Integer = &H10000
    Dim winBlend As Integer = AW_BLEND

    ''' <summary>
    ''' InitializeComponent creates the designer controls, so it has to run before any handler below
    ''' touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Opens the offers panel after resetting its fields and refilling the company list and the
    ''' site and trade combos from the account files.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles bt_offres.Click

        Try

            nom_societe_offre.Height = 225

            Panel11.Visible = False
            Label7.Visible = False

            GB_DATE.Visible = False
            GroupBox2.Visible = False
            Timer6.Stop()
            Button29.Visible = False
            PictureBox2.Visible = False
            TextBox48.Visible = False

            Call vider_fenetre_offres()

            numero_offre.BackColor = Color.White

            ComboBox1.BackColor = Color.White
            ComboBox2.BackColor = Color.White

            CheckBox1.Checked = False
            CheckBox2.Checked = False

            ' data() is filled from index 1 here, so i ends equal to the number of lines read; for
            ' an empty file i stays 0 and the list below gets no names.
            i = 0                                                       'init l'index à <0>

            nom_fichier = chemin_societes
            FileOpen(1, nom_fichier, OpenMode.Input, OpenAccess.Default, OpenShare.Default, -1)
            Do While Not EOF(1)                                         'teste si c'est la fin !
                i = i + 1                                               'incrémente
                data(i) = LineInput(1)                                  'lis et écriture dans data(index) jusqu'à la fin
            Loop
            FileClose(1)

            'ETAPE 2. Chargement des données pour la listbox

            Dim texte As String = ""                                    '
            Dim temp As String = nom_societe.Text                       'init avec la <1ère> société
            ' Companies are stored six lines per record with the name first, so stepping by 6 from
            ' 1 takes data(1), data(7), data(13)…; an 18-line file gives three names.
            For j = 1 To i Step 6                                       'saut de ligne
                temp = data(j)                                          'prochaine société suivante
                texte = texte + temp + vbCrLf                           'le <texte> est aggrandis à chaque passage
            Next

            ' The names take a round trip through a file, so that AddRange gets one item per line.
            ' The file is read back in the default encoding and deleted straight after.
            nom_fichier = "files/listbox.fic"
            ' Print adds no line ending of its own, and since texte already ends with vbCrLf,
            ' ReadAllLines returns exactly one entry per name.
            FileOpen(1, nom_fichier, OpenMode.Output, OpenAccess.Default, OpenShare.Default, -1)
            Print(1, texte)                                             '<texte> à imprimer
            FileClose(1)

            ' Clearing first means opening the panel twice does not list the companies twice.
            nom_societe_offre.Items.Clear()                             'purge

            nom_societe_offre.Items.AddRange(IO.File.ReadAllLines("files/listbox.fic", System.Text.Encoding.Default))

            'Supprimer le fichier temporaire de la listbox
            File.Delete("files/listbox.fic")


            'remplissage de combobox sites

            nom_fichier = chemin_sites

            ' When the sites file exists, the combo is replaced with its lines. Otherwise an empty
            ' file is created so later reads find it, and the combo keeps whatever it held.
            If System.IO.File.Exists(nom_fichier) Then
                ComboBox2.Items.Clear()
                ComboBox2.Items.AddRange(File.ReadAllLines(chemin_sites, System.Text.Encoding.Default))
            Else
                Dim texte_site As String = ""
                FileOpen(1, nom_fichier, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
                Print(1, texte_site)                                    'ecriture du fichier de sauvegarde
                FileClose(1)
            End If


            'remplissage de combobox métiers

            nom_fichier = chemin_metiers

            ' Same rule for trades: the existing file fills ComboBox1; a missing one is created
            ' empty.
            If System.IO.File.Exists(nom_fichier) Then
                ComboBox1.Items.Clear()
                ComboBox1.Items.AddRange(File.ReadAllLines(chemin_metiers, System.Text.Encoding.Default))
            Else
                Dim texte_metier As String = ""
                FileOpen(1, nom_fichier, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
                Print(1, texte_metier)                                  'ecriture du fichier de sauvegarde
                FileClose(1)
            End If


            ' Each opening of the panel puts the calendar back on today's date.
            MonthCalendar1.SelectionStart = DateTime.Today
            'utile pour cibler la date du jour

            'Cache le Panel_Suivis s'il est ouvert
            hide_panel()
            ' The other panels and the menu are hidden before the animation, so Panel_Offres is
            ' the only panel left on screen.
            hide_menu()

            'Affichage du Panel_Offres
            anim_panel_anim()
            Panel_Offres.Show()

        Catch ex As Exception

            ' The log is opened in Output mode, so each error replaces the previous content of the
            ' file instead of adding to it.
            Dim log_menu_1 = "! Erreur dans le code : log_menu_1 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & (ex.ToString)

            FileOpen(2, "erreurs/log_menu_2.txt", OpenMode.Output, OpenAccess.Default, OpenShare.Default)
            Print(2, log_menu_1)
            FileClose(2)

            My.Computer.Audio.Play("sons/679.wav")
            Call erreur()

        End Try

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs)
        'bouton non visible
    End Sub

    ''' <summary>
    ''' Closes the offers panel by hiding it along with three of its labels; nothing typed in the
    ''' panel is saved here.
    ''' </summary>
    Private Sub Button8_Click_1(sender As Object, e As EventArgs)

        Label8.Visible = False
        Label23.Visible = False
        Label22.Visible = False
        Panel_Offres.Visible = False

    End Sub

    ''' <summary>
    ''' Runs once when the form loads. The order matters: account paths first, then offer
    ''' renumbering, parameters, counters, sound setting and save reminder.
    ''' </summary>
    Private Sub Menu_Base_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try

            Me.MenuStrip3.Renderer = New MenuRendererDark()

            Label75.Visible = True

            Label110.Visible = False
            Panel_Impressions.Visible = False

            Titre_para = "VOS PARAMÈTRES"
            line = ""

            Call flag_code_input()

            ' numero_code appears in every path below, so it has to be set by this point. Each
            ' missing account file is created so that later reads of it do not fail.
            nom_fichier = "files/" & (numero_code) & "/" & (numero_code) & "_Offre_Document.fic"
            If (System.IO.File.Exists(nom_fichier)) = False Then

                tout = "" '                                              'init tout pr maj du fichier

                FileOpen(1, nom_fichier, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
                Print(1, tout)                                          'ecriture du fichier de sauvegarde
                FileClose(1)

            End If

            nom_fichier = "files/" & (numero_code) & "/" & (numero_code) & "_OUI.fic"
            If (System.IO.File.Exists(nom_fichier)) = False Then

                tout = "" '                                              'init tout pr maj du fichier

                FileOpen(1, nom_fichier, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
                Print(1, tout)                                          'ecriture du fichier de sauvegarde
                FileClose(1)

            End If

            nom_fichier = "files/" & (numero_code) & "/" & (numero_code) & "_REFUS.fic"
            If (System.IO.File.Exists(nom_fichier)) = False Then

                tout = "" '                                              'init tout pr maj du fichier

                FileOpen(1, nom_fichier, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
                Print(1, tout)                                          'ecriture du fichier de sauvegarde
                FileClose(1)

            End If

            'Création du fichier SPONT.fic à 0 si inexistant

            nom_fichier = "files/" & (numero_code) & "/" & (numero_code) & "_SPONT.fic"
            If (System.IO.File.Exists(nom_fichier)) = False Then

                ' SPONT and INCON start at "0" rather than empty because they hold counters that
                ' are read back as numbers.
                tout = "0" '                                              'init tout pr maj du fichier

                FileOpen(1, nom_fichier, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
                Print(1, tout)                                          'ecriture du fichier de sauvegarde
                FileClose(1)

            End If

            'Création du fichier INCON.fic à 0 si inexistant

            nom_fichier = "files/" & (numero_code) & "/" & (numero_code) & "_INCON.fic"
            If (System.IO.File.Exists(nom_fichier)) = False Then

                tout = "0" '                                              'init tout pr maj du fichier

                FileOpen(1, nom_fichier, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
                Print(1, tout)                                          'ecriture du fichier de sauvegarde
                FileClose(1)

            End If

            'offres
            chemin_offres = "files/" & (numero_code) & "/" & (numero_code) & "_offres.fic"

            'Parametres
            chemin_parametres = "files/" & (numero_code) & "/" & (numero_code) & "_parametres.fic"

            'Societes
            chemin_societes = "files/" & (numero_code) & "/" & (numero_code) & "_societes.fic"

            'Sites
            chemin_sites = "files/" & (numero_code) & "/" & (numero_code) & "_sites.fic"

            'Métiers
            chemin_metiers = "files/" & (numero_code) & "/" & (numero_code) & "_metiers.fic"

            'Flag_Code
            chemin_flag_code = "files/" & (numero_code) & "/" & (numero_code) & "_flag_code.fic"

            Call chargement_offres()

            ' After chargement_offres, offers are taken as 13 lines each, starting at index 0, so
            ' data(0), data(13), data(26)… are the first lines of each offer.
            For i = 0 To cpt Step 13

                If (data(i) = "SPONTANÉE") Then

                    Call NBR_SPONT_Lire()
                    ' The counter is read, incremented and saved before each rename, so numbering
                    ' carries on across runs. If cpt_NBR_SPONT is 2 after the read, the offer
                    ' becomes SPONTANÉE_3. A renamed offer no longer matches, so it is numbered
                    ' only once.
                    cpt_NBR_SPONT = cpt_NBR_SPONT + 1
                    Call NBR_SPONT_Sauver()
                    data(i) = "SPONTANÉE_" & (cpt_NBR_SPONT).ToString
                End If
                If (data(i) = "INCONNU") Then

                    Call NBR_INCON_Lire()
                    cpt_NBR_INCON = cpt_NBR_INCON + 1
                    Call NBR_INCON_Sauver()
                    data(i) = "INCONNU_" & (cpt_NBR_INCON).ToString
                End If
            Next

            ' tout is rebuilt from data(0) to data(cpt), one value per line, with the renamed
            ' entries, before sauver_offres is called.
            tout = ""
            For i = 0 To cpt
                tout = tout & (data(i).ToString)
                tout = tout & vbCrLf
            Next

            Call sauver_offres()

            ' charger_parametres refills data() with the parameters, so the offer lines are gone
            ' after this; data(1) and data(2) are the surname and first name, as in bt_parametres.
            Call charger_parametres()

            nom_menu.Text = data(1).ToUpper
            prenom_menu.Text = data(2)

            ' Removes the parameters file found under the folder named by mdp1.Text, if there is
            ' one.
            If (System.IO.File.Exists("files/" & (mdp1.Text) & "/" & (mdp1.Text & "_parametres.fic"))) = True Then
                File.Delete("files/" & (mdp1.Text) & "/" & (mdp1.Text & "_parametres.fic"))
            End If

            ' The counters are computed only when their source file exists; otherwise they keep
            ' their previous values.
            If (System.IO.File.Exists(chemin_offres)) = True Then
                Call nombre_offres_offres()
                Call nombre_relances()
                Call nombre_suivis()
            End If

            If (System.IO.File.Exists(chemin_societes)) = True Then
                Call nombre_societes()
            End If

            ' Str puts a leading space before a positive number, so a count of 5 shows as " 5".
            TextBox9.Text = Str(cpt_offres) 'variables publiques
            TextBox20.Text = Str(cpt_relances)
            TextBox3.Text = Str(cpt_saisies)

            'Appel d'une SUB 'SUIVIS' Clignotante et plus si besoin.
            If cpt_saisies <> 0 Then
                Call saisies_clignotement()
            Else
                Timer5.Stop()
                TextBox3.ForeColor = Color.White
                Button24.ForeColor = Color.White
                TextBox3.Text = "0"
            End If

            If cpt_relances <> 0 Then
                Call relances_clignotement()
            Else
                Timer1.Stop()
                TextBox20.ForeColor = Color.White
                bt_relances.ForeColor = Color.White
                TextBox20.Text = "0"
            End If

            TextBox22.Text = Str(cpt_societes)

            Call affiche_copyright()

            Timer7.Enabled = True
            ' Starting at 0.1 opacity with Timer7 on makes the window fade in by 0.1 per tick.
            Me.Opacity = 0.1

            'Demander l'état du flag_son

            If (System.IO.File.Exists("files/" & numero_code & "/son.fic")) = False Then
                ' A missing sound setting is created as 1 (sound on) before being read back, so
                ' the read below always finds a file.
                son = 1
                FileOpen(1, "files/" & numero_code & "/son.fic", OpenMode.Output, OpenAccess.Default, OpenShare.Default)
                Print(1, son)
                FileClose(1)
            End If

            FileOpen(1, "files/" & numero_code & "/son.fic", OpenMode.Input, OpenAccess.Default, OpenShare.Default)
            son = LineInput(1)
            FileClose(1)

            'affiche la bonne image 'SON_ON' OU 'SON_OFF'

            If son = 1 Then
                ' Only the values 1 and 0 change the picture; any other stored value leaves
                ' PictureBox3 as it was.
                PictureBox3.Image = Image.FromFile("images/SON_ON.jpg")
            End If
            If son = 0 Then
                PictureBox3.Image = Image.FromFile("images/SON_OFF.jpg")
            End If

            'Demander l'état du flag_sauve

            i = 0                                                       'init l'index à <0>

            nom_fichier = "files/" & (numero_code) & "/" & (numero_code & "_flag_sauve.fic")
            FileOpen(1, nom_fichier, OpenMode.Input, OpenAccess.Default, OpenShare.Default)

            i = LineInput(1)

            FileClose(1)

            ' Val turns the line read into a number; a line that does not start with digits gives
            ' 0.
            flag_sauve = Val(i)   ' CONVERSION de la chaine texte <i> en variable numérique <flag_sauve>

            ' The value is capped at 5 and written back. For example, a stored 7 becomes 5 in the
            ' file and then triggers the save reminder below.
            If flag_sauve > 5 Then

                flag_sauve = 5

                'VIDER FICHIER flag_sauve.fic

                nom_fichier = "files/" & (numero_code) & "/" & (numero_code) & "_flag_sauve.fic"

                FileOpen(1, nom_fichier, OpenMode.Output, OpenAccess.Default, OpenShare.Default)
                Print(1, flag_sauve)                                    'ecriture du fichier de sauvegarde
                FileClose(1)

            End If

            ' At exactly 5 the save reminder sound and blinking message replace the welcome sound.
            If flag_sauve = 5 Then

                If son = 1 Then
                    My.Computer.Audio.Play("sons/Sauvegarde_Generale.wav")
                End If

                Label88.Text = "Pensez à effectuer une Sauvegarde"
                Call message_sauve_clignotement()

            Else

                If son = 1 Then
                    My.Computer.Audio.Play("sons/Bienvenue.wav")
                End If

            End If

        Catch ex As Exception

            Dim log_menu_2 = "! Erreur dans le code : log_menu_2 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & (ex.ToString)

            FileOpen(2, "erreurs/log_menu_2.txt", OpenMode.Output, OpenAccess.Default, OpenShare.Default)
            Print(2, log_menu_2)
            FileClose(2)

            My.Computer.Audio.Play("sons/679.wav")
            Call erreur()

        End Try

    End Sub

    ''' <summary>
    ''' Makes the save reminder blink by toggling the label and the button text on each tick.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick

        Label88.Visible = Not Label88.Visible                           'clignote changement de visible en invisible puis réciproquement

        If bt_sauvegarde.Text = "Sauver vos fichiers" Then
            bt_sauvegarde.Text = ""
        Else
            bt_sauvegarde.Text = "Sauver vos fichiers"
        End If

        Timer2.Tag += 1
        ' Tag counts ticks; at 100 the timer stops and both controls are restored, so they cannot
        ' stay hidden or blank.
        If Timer2.Tag = 100 Then                                        'arrete le timer au bout d'un laps de temps
            Timer2.Stop()
            Label88.Visible = True                                      'remet en visible même si le timer est stoppé
            bt_sauvegarde.Text = "Sauver vos fichiers"
        End If

    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick

        Label89.Visible = Not Label89.Visible                           'clignote changement de visible en invisible puis réciproquement
        Timer3.Tag += 1

        ' duree sets the length of the blink; bt_valider_parametres sets it to 8 before starting.
        ' An even count leaves the label where it started, and the line below hides it anyway.
        If Timer3.Tag = duree Then                                        'arrete le timer au bout d'un laps de temps
            Timer3.Stop()
            Label89.Visible = False                                     'remet en invisible, a ne pas oublier a la fin du timer
        End If

    End Sub   'sous-compte

    ''' <summary>
    ''' Counts ticks in Tag; Convert.ToInt32 turns an unset Tag into 0, so the first tick gives 1.
    ''' </summary>
    Private Sub Timer8_Tick(sender As Object, e As EventArgs) Handles Timer8.Tick
        Timer8.Tag = Convert.ToInt32(Timer8.Tag) + 1
        If (Convert.ToInt32(Timer8.Tag) = 700) Then

            Timer8.Stop()

            ' Every 700 ticks the popup is shown and the count restarts from 0, so it comes back
            ' again and again while the form is open.
            Popup_Dons.Show()

            Timer8.Tag = 0
            Timer8.Start()

        End If

    End Sub

    ''' <summary>
    ''' Raises the opacity by 0.1 each tick and turns itself off once the form reads fully opaque.
    ''' </summary>
    Private Sub Timer7_Tick(sender As Object, e As EventArgs) Handles Timer7.Tick
        Me.Opacity += 0.1

        Dim final As Integer = 1

        If Me.Opacity = final Then
            Timer7.Enabled = False
        End If

    End Sub

    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick


        ' version.txt is read from beside the executable on every tick, so a change to that file
        ' shows up in the title without a restart.
        Dim filename As String = My.Application.Info.DirectoryPath & "/version.txt"

        FileOpen(1, filename, OpenMode.Input, OpenAccess.Default, OpenShare.Default)
        line = LineInput(1)                               '
        FileClose(1)

        Dim ver As String
        ver = line

        ' {0} in the title receives the current time from Now.ToLongTimeString, so the clock in
        ' the title refreshes each tick.
        Dim format As String = "EMPLOI Suivi - Version " & ver & "  -  Compte : " & nom_menu.Text & " " & prenom_menu.Text & "  -  Nous sommes le " & Date.Now.Date & " et il est {0}"
        Dim difference As TimeSpan = heurFin.Subtract(Now)
        Me.Text = String.Format(format, Now.ToLongTimeString, difference.Minutes & ":" & difference.Seconds)

    End Sub

    ''' <summary>
    ''' Makes the reminders counter blink, toggling visibility and the button caption each tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        TextBox20.Visible = Not TextBox20.Visible 'Permet de faire clignoter les Relances
        If bt_relances.Text = "Relances" Then
            bt_relances.Text = ""
        Else
            bt_relances.Text = "Relances"
        End If

        Timer1.Tag = Convert.ToInt32(Timer1.Tag) + 1
        ' After 6000 ticks the blinking stops and both controls are restored to visible with their
        ' caption.
        If Convert.ToInt32(Timer1.Tag) = 6000 Then                       'arrete le timer au bout d'un laps de temps
            Timer1.Stop()
            TextBox20.Visible = True                                      'remet en visible même si le timer est stoppé
            bt_relances.Text = "Relances"
        End If

    End Sub

    ''' <summary>
    ''' Makes the pending-follow-ups counter blink, with the same 6000-tick limit and restoring as
    ''' Timer1.
    ''' </summary>
    Private Sub Timer5_Tick(sender As Object, e As EventArgs) Handles Timer5.Tick

        TextBox3.Visible = Not TextBox3.Visible                           'clignote changement de visible en invisible puis réciproquement
        If Button24.Text = "Suivis" Then
            Button24.Text = ""
        Else
            Button24.Text = "Suivis"
        End If

        Timer5.Tag = Convert.ToInt32(Timer5.Tag) + 1
        If Convert.ToInt32(Timer5.Tag) = 6000 Then                       'arrete le timer au bout d'un laps de temps
            Timer5.Stop()
            TextBox3.Visible = True                                     'remet en visible même si le timer est stoppé
            Button24.Text = "Suivis"
        End If

    End Sub    'suivis

    ''' <summary>
    ''' Makes Label110 blink and leaves it visible once 6000 ticks are reached.
    ''' </summary>
    Private Sub Timer6_Tick(sender As Object, e As EventArgs) Handles Timer6.Tick

        Label110.Visible = Not Label110.Visible                           'clignote changement de visible en invisible puis réciproquement
        Timer6.Tag = Convert.ToInt32(Timer6.Tag) + 1
        If Convert.ToInt32(Timer6.Tag) = 6000 Then                       'arrete le timer au bout d'un laps de temps
            Timer6.Stop()
            Label110.Visible = True
        End If

    End Sub 'impression

    ''' <summary>
    ''' Putting Titre_para back whenever the text changes keeps the title fixed; a second assignment
    ''' of the same text raises no new event.
    ''' </summary>
    Private Sub titre_parametres_TextChanged(sender As Object, e As EventArgs) Handles titre_parametres.TextChanged
        titre_parametres.Text = Titre_para
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles Nom_utilisateur.TextChanged, TextBox1.TextChanged, TextBox7.TextChanged, TextBox8.TextChanged, TextBox15.TextChanged

    End Sub

    ''' <summary>
    ''' TextBox7 mirrors the chosen reminder delay because validation and saving read TextBox7
    ''' rather than the combo; white clears an earlier red mark.
    ''' </summary>
    Private Sub relance_utilisateur_SelectedIndexChanged(sender As Object, e As EventArgs) Handles relance_utilisateur_saisie.SelectedIndexChanged

        relance_utilisateur_saisie.BackColor = Color.White
        TextBox7.Text = relance_utilisateur_saisie.Text

    End Sub

    Private Sub nbr_relances_utilisateur_SelectedIndexChanged(sender As Object, e As EventArgs) Handles nbr_relances_utilisateur_saisie.SelectedIndexChanged

        nbr_relances_utilisateur_saisie.BackColor = Color.White
        ' The chosen number of reminders is copied into TextBox8.
        TextBox8.Text = nbr_relances_utilisateur_saisie.Text

    End Sub

    ''' <summary>
    ''' Typing clears the error label and the red mark left by a failed validation.
    ''' </summary>
    Private Sub nom_utilisateur_saisie_TextChanged(sender As Object, e As EventArgs) Handles nom_utilisateur_saisie.TextChanged
        Label90.Visible = False
        nom_utilisateur_saisie.BackColor = Color.White
    End Sub

    Private Sub Panel_parametres_Paint(sender As Object, e As PaintEventArgs) Handles Panel_parametres.Paint

    End Sub

    Private Sub bt_vider_parametres_Click(sender As Object, e As EventArgs) Handles bt_vider_parametres.Click
        vider_fenetre_parametres()
    End Sub

    ''' <summary>
    ''' Shows the parameters panel filled from the account's parameters, after clearing the inputs
    ''' and hiding the other panels.
    ''' </summary>
    Private Sub bt_parametres_Click(sender As Object, e As EventArgs) Handles bt_parametres.Click

        Try

            vide_saisies()
            hide_panel()
            hide_menu()

            ' The fields show the account's _parametres.fic, one value a line (order of sauver_parametres).
            Call charger_parametres()
            nom_utilisateur_saisie.Text = data(1)
            prenom_utilisateur_saisie.Text = data(2)
            adresse_utilisateur_saisie.Text = data(3)
            code_postal_utilisateur_saisie.Text = data(4)
            ville_utilisateur_saisie.Text = data(5)
            numero_utilisateur_saisie.Text = data(6)
            relance_utilisateur_saisie.Text = data(7)
            nbr_relances_utilisateur_saisie.Text = data(8)
            ' TextBox7 and TextBox8 get the same values as the two combos because
            ' bt_valider_parametres checks and saves those text boxes.
            TextBox7.Text = data(7)
            TextBox8.Text = data(8)
            complement_adresse_utilisateur_saisie.Text = data(9)
            Mail_Utilisateur_Saisie.Text = data(10)
            Telephone_utilisateur_saisie.Text = data(11)

            titre_parametres.Text = Titre_para
            anim_panel_anim()
            MenuStrip6.Renderer = New MenuRendererDark
            Panel_parametres.Show()

        Catch ex As Exception

            Dim log_menu_43 = "! Erreur dans le code : log_menu_43 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & (ex.ToString)

            FileOpen(2, "erreurs/log_menu_43.txt", OpenMode.Output, OpenAccess.Default, OpenShare.Default)
            Print(2, log_menu_43)
            FileClose(2)

            My.Computer.Audio.Play("sons/679.wav")
            Call erreur()

        End Try

    End Sub

    ''' <summary>
    ''' Every check runs before the decision, so all bad fields are marked red at once instead of
    ''' one per click.
    ''' </summary>
    Private Sub bt_valider_parametres_Click(sender As Object, e As EventArgs) Handles bt_valider_parametres.Click

        Try

            Dim saisie_fausse As Boolean = False

            ' Each obligatory field left empty turns red (hover texts of the panel).
            For Each champ As TextBox In {nom_utilisateur_saisie, prenom_utilisateur_saisie, adresse_utilisateur_saisie, code_postal_utilisateur_saisie, ville_utilisateur_saisie, Mail_Utilisateur_Saisie, Telephone_utilisateur_saisie}
                If champ.Text = "" Then
                    champ.BackColor = Color.Red
                    saisie_fausse = True
                End If
            Next

            ' The postal code must be exactly five characters and numeric: "7500" fails on length
            ' and "7A001" fails as not numeric.
            If Len(code_postal_utilisateur_saisie.Text) <> 5 Or IsNumeric(code_postal_utilisateur_saisie.Text) = False Then
                code_postal_utilisateur_saisie.BackColor = Color.Red
                saisie_fausse = True
            End If

            If Not Mail_Utilisateur_Saisie.Text Like "*[a-zA-Z0-9\.\-\_]*[a-zA-Z0-9]@[a-zA-Z]*[\.]*[a-zA-Z]" Then
                Mail_Utilisateur_Saisie.BackColor = Color.Red
                saisie_fausse = True
            End If

            If TextBox7.Text = "" Then
                relance_utilisateur_saisie.BackColor = Color.Red
                saisie_fausse = True
            End If

            If TextBox8.Text = "" Then
                nbr_relances_utilisateur_saisie.BackColor = Color.Red
                saisie_fausse = True
            End If

            ' On any failure a sound plays, Label90 appears and nothing is written; the red marks
            ' stay until the fields are edited.
            If saisie_fausse = True Then
                My.Computer.Audio.Play("sons/button-31.wav")
                Label90.Visible = True
                Exit Sub
            End If

            ' The values are passed in the order data(1) to data(11), which is the order
            ' bt_parametres reads them back.
            Call sauver_parametres(chemin_parametres, nom_utilisateur_saisie.Text, prenom_utilisateur_saisie.Text, adresse_utilisateur_saisie.Text,
                                   code_postal_utilisateur_saisie.Text, ville_utilisateur_saisie.Text, numero_utilisateur_saisie.Text,
                                   TextBox7.Text, TextBox8.Text, complement_adresse_utilisateur_saisie.Text,
                                   Mail_Utilisateur_Saisie.Text, Telephone_utilisateur_saisie.Text)

            ' The menu header is updated from the saved values without reading the file again.
            nom_menu.Text = nom_utilisateur_saisie.Text.ToUpper
            prenom_menu.Text = prenom_utilisateur_saisie.Text

            Panel_parametres.Hide()
            show_menu()

            If son = 1 Then
                My.Computer.Audio.Play("sons/Sauvegarde_Effectuee.wav")
            End If

            Label89.Text = "! SAUVEGARDE RÉUSSIE !"
            ' duree is set before the blinking starts because Timer3 stops when its tick count
            ' equals it.
            duree = 8
            sauve_reussie_clignotement()

        Catch ex As Exception

            Dim log_menu_44 = "! Erreur dans le code : log_menu_44 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & (ex.ToString)

            FileOpen(2, "erreurs/log_menu_44.txt", OpenMode.Output, OpenAccess.Default, OpenShare.Default)
            Print(2, log_menu_44)
            FileClose(2)

            My.Computer.Audio.Play("sons/679.wav")
            Call erreur()

        End Try

    End Sub

End Class
