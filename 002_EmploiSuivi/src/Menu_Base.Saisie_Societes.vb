' Handles the company entry panel and the job offer panel of the main form. Picking a start date
' works out follow-up dates. Saving an offer checks the form and appends a 14-line record to the
' offers file. Validating a company rejects duplicate names, fills blank fields with / and appends
' a 6-line record to the companies file. The handlers share form-level fields instead of
' parameters: tout builds the text that sauver_offres or sauver_fichier_societe writes, data holds
' lines read from disk, i and cpt index into it, line is cleared before flag_code_input runs, and
' flag_bg decides where a company save returns to.
Imports System.ComponentModel
Imports System.IO
Imports System.Media
Imports System.DateTime
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports Microsoft.VisualBasic.PowerPacks

Partial Public Class Menu_Base
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works out follow-up dates from the day picked in MonthCalendar1. data(7), read just after
    ''' charger_parametres, gives the step in days, and data(8) gives the number of periods. Each
    ''' step adds that many days to the previous date, and the results go into Label11, Label12 and
    ''' Label22.
    ''' </summary>
    Private Sub MonthCalendar1_DateChanged(sender As Object, e As DateRangeEventArgs)
        Try
            Dim ts As TimeSpan
            Dim change As DateTime
            Dim origine As DateTime

            ' The picked start date is kept as text in Label9, and the offer save handler writes
            ' it as the seventh line of each offer record.
            Label9.Text = MonthCalendar1.SelectionRange.Start

            Dim result As Double

            ' The Select Case on this value has only an empty branch for 1, so nothing here
            ' depends on it; only the clearing of line just after has an effect.
            result = Val(line)

            Select Case result
                Case 1

            End Select

            '---VIDER DATA EN SALOPE ------- 
            line = ""

            '---LECTURE DES LIGNES DE SECURITE----
            flag_code_input()

            '---LECTURE DES PARAMETRES (offres)----
            charger_parametres()

            Dim val_periode As Integer
            ' Val reads leading digits and returns 0 for text with none, so an empty or
            ' non-numeric setting gives a zero-day step and every computed date equals the start
            ' date.
            val_periode = CInt(Val(data(7)))     '--JOURS----
            Dim nbr_periodes As Integer
            ' nbr_periodes picks one of the If blocks below; any value outside 1 to 5 matches
            ' none, so the labels keep their previous text and visibility.
            nbr_periodes = CInt(Val(data(8)))

            ' With one period only Label11 and Label22 receive a date, both equal to start plus
            ' val_periode days, and Label12 is hidden.
            If nbr_periodes = 1 Then
                '-----PREMIERE PERIODE----

                Label11.Visible = True
                Label16.Visible = True

                Label12.Visible = False
                Label17.Visible = False

                Label8.Visible = True
                Label23.Visible = True
                Label22.Visible = True
                '---------------------------------------------------------------------------------------------------

                origine = CDate(CStr(MonthCalendar1.SelectionRange.Start))
                ' Only the day part of the TimeSpan is set, so Add keeps the time of day carried
                ' by the calendar selection.
                ts = New TimeSpan(val_periode, 0, 0, 0)
                change = origine.Add(ts)

                Label11.Text = change

                ' This recomputes the same value from the start date, so in the one-period case
                ' Label22 shows the same date as Label11.
                origine = CDate(CStr(MonthCalendar1.SelectionRange.Start))
                ts = New TimeSpan(val_periode, 0, 0, 0)
                change = origine.Add(ts)

                Label22.Text = change

            End If

            ' The 2, 3 and 4 period blocks are identical, with each step chained from the previous
            ' result. With val_periode = 7, Label11 gets start + 7 days, Label12 gets start + 14
            ' and Label22 gets start + 21, whatever the count.
            If nbr_periodes = 2 Then
                '-----DEUXIEME PERIODE----

                Label11.Visible = True
                Label16.Visible = True

                Label12.Visible = True
                Label17.Visible = True

                Label8.Visible = True
                Label23.Visible = True
                Label22.Visible = True

                '---------------------------------------------------------------------------------------------------

                origine = CDate(CStr(MonthCalendar1.SelectionRange.Start))
                ts = New TimeSpan(val_periode, 0, 0, 0)
                change = origine.Add(ts)

                Label11.Text = change

                ' Starting from change instead of the calendar keeps each date one full step after
                ' the previous one.
                origine = change
                ts = New TimeSpan(val_periode, 0, 0, 0)
                change = origine.Add(ts)

                Label12.Text = change

                origine = change
                ts = New TimeSpan(val_periode, 0, 0, 0)
                change = origine.Add(ts)

                Label22.Text = change

            End If

            '------------------------------------------------------------------------------------------------------

            If nbr_periodes = 3 Then
                '-----TROISIEME PERIODE----

                Label11.Visible = True
                Label16.Visible = True

                Label12.Visible = True
                Label17.Visible = True

                Label8.Visible = True
                Label23.Visible = True
                Label22.Visible = True

                '---------------------------------------------------------------------------------------------------

                origine = CDate(CStr(MonthCalendar1.SelectionRange.Start))
                ts = New TimeSpan(val_periode, 0, 0, 0)
                change = origine.Add(ts)

                Label11.Text = change

                origine = change
                ts = New TimeSpan(val_periode, 0, 0, 0)
                change = origine.Add(ts)

                Label12.Text = change

                origine = change
                ts = New TimeSpan(val_periode, 0, 0, 0)
                change = origine.Add(ts)

                Label22.Text = change

            End If
            '------------------------------------------------------------------------------------------------------

            If nbr_periodes = 4 Then
                '-----QUATRIEME PERIODE----

                Label11.Visible = True
                Label16.Visible = True

                Label12.Visible = True
                Label17.Visible = True

                Label8.Visible = True
                Label23.Visible = True
                Label22.Visible = True

                '---------------------------------------------------------------------------------------------------

                origine = CDate(CStr(MonthCalendar1.SelectionRange.Start))
                ts = New TimeSpan(val_periode, 0, 0, 0)
                change = origine.Add(ts)

                Label11.Text = change

                origine = change
                ts = New TimeSpan(val_periode, 0, 0, 0)
                change = origine.Add(ts)

                Label12.Text = change

                origine = change
                ts = New TimeSpan(val_periode, 0, 0, 0)
                change = origine.Add(ts)

                Label22.Text = change

            End If

            '------------------------------------------------------------------------------------------------------

            If nbr_periodes = 5 Then
                '-----CINQUIEME PERIODE----

                Label11.Visible = True
                Label16.Visible = True

                Label12.Visible = True
                Label17.Visible = True

                Label8.Visible = True
                Label23.Visible = True
                Label22.Visible = True

                '---------------------------------------------------------------------------------------------------

                origine = CDate(CStr(MonthCalendar1.SelectionRange.Start))
                ts = New TimeSpan(val_periode, 0, 0, 0)
                change = origine.Add(ts)

                Label11.Text = change

                origine = change
                ts = New TimeSpan(val_periode, 0, 0, 0)
                change = origine.Add(ts)

                Label12.Text = change

                origine = change
                ts = New TimeSpan(val_periode, 0, 0, 0)
                change = origine.Add(ts)

                ' In the five-period case the third step is computed but not shown, and a fourth
                ' step goes into Label22. With val_periode = 7, Label11 = start + 7, Label12 =
                ' start + 14 and Label22 = start + 28.
                origine = change
                ts = New TimeSpan(val_periode, 0, 0, 0)
                change = origine.Add(ts)

                Label22.Text = change

            End If

            '------------------------------------------------------------------------------------------------------

        Catch ex As Exception
            Dim fichier As String
            Dim erreur As String
            ' Every exception ends here. The full exception text goes to erreurs/log_menu_6.txt,
            ' opened in Output mode so each error replaces the previous log; then a sound plays
            ' and Message_Erreur.erreur is called.
            erreur = "! Erreur dans le code : log_menu_6 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            fichier = "erreurs/log_menu_6.txt"
            FileOpen(1, fichier, OpenMode.Output)
            Print(1, erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try

    End Sub

    Private Sub date_choix_offre_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs)

        '------------------FONCTION VIDER FENETRE SAISIE OFFRES---------------

        vider_fenetre_offres()

    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs)

        Panel_Offres.Visible = False

    End Sub

    ''' <summary>
    ''' Saves one job offer. Required fields are checked in a fixed order, and the handler stops at
    ''' the first empty one. Then the offers file is read into tout, the new record is appended, and
    ''' tout is handed to sauver_offres.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)                                      'ENREGISTRER OFFRE---

        Try

            ' periode1 to periode3 and the two relance values are never filled in this handler, so
            ' their lines are written empty. They still take up their positions, so the record
            ' layout stays the same.
            Dim periode1 As String
            Dim periode2 As String
            Dim periode3 As String

            Dim relance_offre_periode_1 As String
            Dim relance_offre_periode_2 As String

            periode1 = ""
            periode2 = ""
            periode3 = ""
            relance_offre_periode_1 = ""
            relance_offre_periode_2 = ""

            Dim result As Double

            ' Any value of line other than 1 hides Panel_Offres, but the save carries on
            ' regardless.
            result = Val(line)

            Select Case result
                Case 1

                Case Else
                    Panel_Offres.Visible = False
            End Select

            '---VIDER DATA EN SALOPE ------- 
            line = ""

            '---LECTURE DES LIGNES DE SECURITE----
            flag_code_input()

            '---ERREUR NUMERO OFFRE----

            If numero_offre.Text = "" Then

                ' Each required-field check has the same shape: a warning sound, a message naming
                ' the field, the caret at the end of the emptied field, focus moved there, then
                ' Exit Sub so nothing is written.
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" & vbLf & "- De Saisie du NUMÉRO D'OFFRE (Vide)." & vbLf & vbLf & "- Veuillez recommencer...")
                numero_offre.Text = ""
                numero_offre.Select(numero_offre.Text.Length, 0)
                numero_offre.Focus()
                Exit Sub
            End If

            '---ERREUR ORIGINE DE L'OFFRE Vide (COMBOBOX)----

            If ComboBox2.Text = "" Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" & vbLf & "- De Saisie sur l'ORIGINE de l'OFFRE (Vide)." & vbLf & vbLf & "- Veuillez recommencer...")
                ComboBox2.Text = ""
                ComboBox2.Select(ComboBox2.Text.Length, 0)
                ComboBox2.Focus()
                Exit Sub
            End If

            '---ERREUR LIBELLE Vide (COMBOBOX)----

            If ComboBox1.Text = "" Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" & vbLf & "- De Saisie sur le LIBELLÉ de l'OFFRE (Vide)." & vbLf & vbLf & "- Veuillez recommencer...")
                ComboBox1.Text = ""
                ComboBox1.Select(ComboBox1.Text.Length, 0)
                ComboBox1.Focus()
                Exit Sub
            End If

            '---ERREUR NOM DE SOCIETE----

            If TextBox55.Text = "" Then
                ' TextBox55 is filled by nom_societe_offre_SelectedIndexChanged from the company
                ' list, so it stays empty until a company has been chosen there.
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" & vbLf & "- Vous n'avez pas Sélectionné de NOM de SOCIÉTÉ" & vbLf & vbLf & "- Veuillez recommencer...")
                TextBox55.Text = ""
                TextBox55.Focus()
                Exit Sub
            End If


            '----ERREUR NOM CONTACT VIDE------

            If nom_contact_offre.Text = "" Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" & vbLf & "- De Saisie du NOM du CONTACT (Vide)." & vbLf & vbLf & "- Veuillez recommencer...")
                nom_contact_offre.Text = ""
                nom_contact_offre.Select(nom_contact_offre.Text.Length, 0)
                nom_contact_offre.Focus()
                Exit Sub
            End If

            '---DEFINITION SUR L'ON CONTACT JOIGNABLE PAR MAIL OU SUR SITE------ 


            If contact_sur_site.Checked = True Then
                ' A contact met on site stores the literal text Site as the mail line and skips
                ' the address pattern check below.
                mail_offre.Text = "Site"
            Else
                ' An empty address gets its own message only when contact_par_mail is checked.
                ' With neither box checked, the pattern test below still runs and rejects an empty
                ' address.
                If contact_par_mail.Checked = True Then
                    If mail_offre.Text = "" Then
                        My.Computer.Audio.Play("sons/button-31.wav")
                        MessageBox.Show("Erreur de Saisie sur le MAIL CONTACT, Veuillez recommencer...")
                        mail_offre.Text = ""
                        mail_offre.Select(mail_offre.Text.Length, 0)
                        mail_offre.Focus()
                        Exit Sub
                    End If
                End If

                If mail_offre.Text Like "*[a-zA-Z0-9\.\-\_]*[a-zA-Z0-9]@[a-zA-Z]*[\.]*[a-zA-Z]" Then

                    ' GoTo 10 lands on the very next statement, so a valid address simply
                    ' continues to the file step.
                    GoTo 10
                Else
                    My.Computer.Audio.Play("sons/button-31.wav")
                    MessageBox.Show("Erreur:" & vbLf & "- de Saisie du MAIL CONTACT (Vide)." & vbLf & vbLf & "- Veuillez recommencer...")
                    mail_offre.Text = ""
                    mail_offre.Select(mail_offre.Text.Length, 0)
                    mail_offre.Focus()
                    Exit Sub
                End If
            End If


10:
            '------LECTURE FICHIER OFFRES-----------------

            tout = ""
            ' The current offers file is copied line by line into tout with vbCrLf after each
            ' line, so the new record lands after the existing ones. If the file is absent, tout
            ' stays empty and this record becomes the first.
            nom_fichier = chemin_offres

            Dim rep As Boolean
            rep = File.Exists(nom_fichier)

            Select Case rep
                Case True
                    FileOpen(1, nom_fichier, OpenMode.Input)
                    ' This local line hides the form-level line only inside this Case block.
                    Dim line As String
                    Do Until EOF(1)
                        line = LineInput(1)
                        tout = tout & line & vbCrLf
                    Loop

                    FileClose(1)

                Case False
                    GoTo 20
            End Select

20:
            '----PREPARATION DU MESSAGE---ENREGISTREMENT---- 


            Dim texte4 As String

            '------NUMERO_OFFRE------

            texte4 = numero_offre.Text
            ' Offer record, one value per line in this order: number, origin (ComboBox2), label
            ' (ComboBox1), company (TextBox55), contact, mail or Site, start date, periode1,
            ' Label11, periode2, Label12, periode3, then the two relance values, for 14 lines in
            ' all. Label22 is not part of the record.
            tout = tout & texte4 & vbCrLf

            texte4 = ComboBox2.Text
            tout = tout & texte4 & vbCrLf

            texte4 = ComboBox1.Text
            tout = tout & texte4 & vbCrLf

            texte4 = TextBox55.Text
            tout = tout & texte4 & vbCrLf

            texte4 = nom_contact_offre.Text
            tout = tout & texte4 & vbCrLf


            texte4 = mail_offre.Text
            tout = tout & texte4 & vbCrLf


            ' Label9, Label11 and Label12 hold what MonthCalendar1_DateChanged last put there. If
            ' no date was picked, they carry whatever text they had before.
            texte4 = Label9.Text
            tout = tout & texte4 & vbCrLf

            texte4 = periode1
            tout = tout & texte4 & vbCrLf

            texte4 = Label11.Text
            tout = tout & texte4 & vbCrLf

            texte4 = periode2
            tout = tout & texte4 & vbCrLf

            texte4 = Label12.Text
            tout = tout & texte4 & vbCrLf

            texte4 = periode3
            tout = tout & texte4 & vbCrLf

            texte4 = relance_offre_periode_1
            tout = tout & texte4 & vbCrLf

            texte4 = relance_offre_periode_2
            tout = tout & texte4 & vbCrLf

            ' sauver_offres takes no argument and works from the shared tout, so tout must hold
            ' the old file text plus the new record when it is called.
            Call sauver_offres()  'Moulinette avec TOUT 


            Label89.Text = "! SAUVEGARDE RÉUSSIE !"

            duree = 8
            sauve_reussie_clignotement()

            Panel_Offres.Visible = False

        Catch ex As Exception
            Dim fichier As String
            Dim erreur As String
            ' Same error path as the date handler, logged to erreurs/log_menu_7.txt, which each
            ' new error overwrites.
            erreur = "! Erreur dans le code : log_menu_7 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            fichier = "erreurs/log_menu_7.txt"
            FileOpen(1, fichier, OpenMode.Output)
            Print(1, erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try

    End Sub

    Private Sub mdp2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mdp2.TextChanged

        ' Each edit turns the background back to white.
        mdp2.BackColor = Color.White
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub Label51_Click(sender As Object, e As EventArgs) Handles Label51.Click


    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs)

        Utilisateur_Nouveau.Show()

    End Sub

    Private Sub Button19_Click_1(sender As Object, e As EventArgs)

        ' Both password boxes are briefly enabled while their PasswordChar is changed, then
        ' disabled again, so they end up unable to take input.
        mdp1.Enabled = True
        mdp2.Enabled = True
        mdp1.PasswordChar = ""
        mdp2.PasswordChar = ""
        mdp1.Enabled = False
        mdp2.Enabled = False

    End Sub

    ''' <summary>
    ''' Opens the company entry panel from its menu button. flag_bg = 1 tells
    ''' bt_valider_societes_Click to return to the menu after a save instead of opening the offers
    ''' panel.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles bt_societes.Click

        '------FLAG BACKGROUND MENU---(0 SI MENU DEVOILE---1 SI BLINDE)------- 

        flag_bg = 1

        '---COULEUR BACKGROUND FOND SOCIETE----

        nom_societe.BackColor = Color.White
        ' These are the only company fields that bt_valider_societes_Click ever turns red, so only
        ' they need resetting here.
        telephone_societe.BackColor = Color.White
        mail_societe.BackColor = Color.White

        '---VIDER LES SAISIE-----
        vide_saisies()

        '----CACHETTE DES PANELS APPELES ---- 
        hide_panel()

        '---CACHETTE DES MENU_STRIP----
        hide_menu()

        '---ANIMATION DU MODULE----
        anim_panel_anim()

        ' The dark renderer is applied and the panel shown only after the other panels and menus
        ' are hidden and the animation has run.
        MenuStrip2.Renderer = New Menu_Base.MenuRendererDark
        panel_societe_saisie.Show()

    End Sub

    ''' <summary>
    ''' Closes the company panel without saving, after emptying its fields through
    ''' vider_fenetre_societes.
    ''' </summary>
    Private Sub Button22_Click(sender As Object, e As EventArgs)

        '----VIDER LA FENETRE DES SOCIETES----- 
        vider_fenetre_societes()
        '----CACHETTE DU PANEL----- 
        panel_societe_saisie.Hide()

    End Sub

    ''' <summary>
    ''' Validates and saves one company in this order: read the file into data, reject a name
    ''' already stored, check the fields and fill blanks with /, rebuild tout and save, then rebuild
    ''' the company list and counter. The last step also runs after a field error, but not after a
    ''' duplicate.
    ''' </summary>
    Private Sub bt_valider_societes_Click(sender As Object, e As EventArgs) Handles bt_valider_societes.Click

        Try

            Dim texte4 As String

            '---VIDER DATA EN SALOPE ------- 

            line = ""

            '---LECTURE DES LIGNES DE SECURITE----
            flag_code_input()

            tout = ""
            nom_fichier = chemin_societes

            '----lecture de la data---- 

            i = -1

            ' The file is opened without an existence check, so a missing companies file raises an
            ' error here that ends in the Catch. data is filled from index 0, and i ends on the
            ' index of the last line, or -1 for an empty file.
            FileOpen(1, nom_fichier, OpenMode.Input)
            Do Until EOF(1)
                i = i + 1
                data(i) = LineInput(1)
            Loop

            FileClose(1)

            '----MOMENT TOTAL LIGNE FICHIER---- 
            '----3 = 1 SOCIETE = 6---- 

            cpt = i               '---!--total lignes

            '----ON RECHERCHE ICI SI LA SOCIETE EXISTE DÉJÀ DANS LA BASE------------------------------------------


            Dim norme_société_saisie As String
            Dim norme_nom_societe_fichier As String

            ' Companies take 6 lines each with the name first, so names sit at data(0), data(6),
            ' data(12) and so on. With a 12-line file, cpt = 11 and the loop checks data(0) and
            ' data(6). Both sides are upper-cased, so abc and ABC count as the same company.
            For i = 0 To cpt Step 6
                norme_nom_societe_fichier = data(i)
                norme_nom_societe_fichier = norme_nom_societe_fichier.ToUpper
                norme_société_saisie = nom_societe.Text
                norme_société_saisie = norme_société_saisie.ToUpper
                If norme_nom_societe_fichier = norme_société_saisie Then
                    My.Computer.Audio.Play("sons/button-31.wav")
                    Dim resultat_question As MsgBoxResult
                    resultat_question = MsgBox("Erreur:" & vbLf & "- Cette SOCIÉTÉ existe déjà dans EMPLOI Suivi !" & vbLf & vbLf & "- Voulez-vous Saisir un autre NOM de SOCIÉTÉ ?", MsgBoxStyle.YesNo, "ERREUR")
                    ' Yes clears every company field and marks the name red for a fresh entry. No
                    ' drops this company and opens the offers panel. Either way nothing is
                    ' written.
                    If resultat_question = MsgBoxResult.Yes Then
                        nom_societe.Text = ""
                        nom_societe.BackColor = Color.Red
                        Label133.Visible = True
                        adresse_societe.Text = ""
                        ville_societe.Text = ""
                        telephone_societe.Text = ""
                        mail_societe.Text = ""
                        contact_societe.Text = ""
                        nom_societe.Select(numero_offre.Text.Length, 0)
                        nom_societe.Focus()
                        Exit Sub
                    Else
                        panel_societe_saisie.Hide()
                        hide_menu()
                        Panel_Offres.Show()
                        Exit Sub
                    End If
                End If
            Next

            '----ERREUR NOM SOCIETE VIDE----

            If nom_societe.Text = "" Then
                ' An empty name is caught only after the duplicate loop. GoTo 30 skips the save
                ' but still rebuilds the company list below.
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" & vbLf & "- De Saisie du NOM de la SOCIÉTÉ (Vide)." & vbLf & vbLf & "- Veuillez recommencer...")
                nom_societe.Text = ""
                nom_societe.BackColor = Color.Red
                Label133.Visible = True
                numero_offre.Select(nom_societe.Text.Length, 0)
                nom_societe.Focus()

                GoTo 30
            End If

            '---ADRESSE SOCIETE VIDE-----

            If adresse_societe.Text = "" Then
                ' Optional fields left blank are stored as /, so no line of the 6-line record is
                ' empty.
                adresse_societe.Text = "/"
            End If

            '---VILLE SOCIETE VIDE-----

            If ville_societe.Text = "" Then
                ville_societe.Text = "/"
            End If

            '---TELEPHONE SOCIETE PAS VIDE----Si Saisi--- Alors Il doit contenir 10 Caractéres---

            If telephone_societe.Text <> "" And Len(telephone_societe.Text) <> 10 Then
                ' A phone number, when given, must be exactly 10 characters long, so 0612345678
                ' passes the length test and the same digits with spaces do not.
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" & vbLf & "- De Saisie du TÉLÉPHONE SOCIÉTÉ (Vide)." & vbLf & vbLf & "- Veuillez recommencer...")
                telephone_societe.Text = ""
                telephone_societe.BackColor = Color.Red
                Label133.Visible = True
                telephone_societe.Select(telephone_societe.Text.Length, 0)
                telephone_societe.Focus()

                GoTo 30

            End If

            '1----VERIFICATION NUMERO TELEPHONE SOCIETE-----

            If telephone_societe.Text <> "" And telephone_societe.Text <> "/" Then
                Dim ISOK5 As Boolean
                ' IsNumeric tests whether the whole 10-character text converts to a number.
                ISOK5 = IsNumeric(telephone_societe.Text)

                If ISOK5 = False Then
                    My.Computer.Audio.Play("sons/button-31.wav")
                    MessageBox.Show("Erreur:" & vbLf & "- Sur le NUMÉRO de TÉLÉPHONE (Tous les Caractères ne sont pas des Chiffres !)" & vbLf & vbLf & "- Veuillez recommencer...")
                    telephone_societe.Text = ""
                    telephone_societe.BackColor = Color.Red
                    Label133.Visible = True
                    telephone_societe.Select(telephone_societe.Text.Length, 0)
                    telephone_societe.Focus()
                    GoTo 30
                End If
            End If

            '---3----VERIFICATION MAIL SOCIETE-----

            If mail_societe.Text <> "" And mail_societe.Text <> "/" Then
                ' Same Like pattern as the offer mail: at least two characters before @, an
                ' alphanumeric before it and a letter after it, a later dot and a final letter.
                If mail_societe.Text Like "*[a-zA-Z0-9\.\-\_]*[a-zA-Z0-9]@[a-zA-Z]*[\.]*[a-zA-Z]" Then
                Else
                    My.Computer.Audio.Play("sons/button-31.wav")
                    MessageBox.Show("Erreur:" & vbLf & "- De Saisie sur le MAIL SOCIÉTÉ (INVALIDE)." & vbLf & vbLf & "- Veuillez recommencer...")
                    mail_societe.Text = ""
                    mail_societe.BackColor = Color.Red
                    Label133.Visible = True
                    mail_societe.Select(mail_societe.Text.Length, 0)
                    mail_societe.Focus()
                    GoTo 30
                End If
            End If

            '---SOCIETE VALIDE----(TOUS LES CHAMPS SONT REMPLIS)----

            '4---VERIFICATION DU MAIL SOCIETE----
            '----qu'il est valide si il est saisi.---

            If mail_societe.Text = "" Then
                ' From here an empty mail becomes /, and the test below accepts either / or a
                ' matching address. A non-empty address has already passed the same pattern above.
                mail_societe.Text = "/"
            End If

            If mail_societe.Text Like "*[a-zA-Z0-9\.\-\_]*[a-zA-Z0-9]@[a-zA-Z]*[\.]*[a-zA-Z]" Or mail_societe.Text = "/" Then
            Else
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" & vbLf & "- De Saisie du MAIL SOCIÉTÉ INVALIDE)." & vbLf & vbLf & "- Veuillez recommencer...")
                mail_societe.Text = ""
                mail_societe.BackColor = Color.Red
                Label133.Visible = True
                mail_societe.Select(mail_societe.Text.Length, 0)
                mail_societe.Focus()
                GoTo 30

            End If

            '----CONTACT_SOCIETE VIDE------ 

            If contact_societe.Text = "" Then
                contact_societe.Text = "/"
            End If

            '5----TELEPHONE_SOCIETE VIDE (MAIL, ADRESSE BLUSH)------ 

            If telephone_societe.Text = "" Then
                ' The phone gets its / only now, after the length and digit checks, which both
                ' skip an empty phone.
                telephone_societe.Text = "/"
            End If

            '------LECTURE FICHIER Societes-----------------

            nom_fichier = chemin_societes

            Dim rep3 As Boolean
            ' When the file exists, lire_fichier_societe is called before the new lines are added
            ' to tout, and the Label133 warning shown by earlier errors is hidden.
            rep3 = File.Exists(nom_fichier)

            Select Case rep3
                Case True

                    lire_fichier_societe()
                    Label133.Visible = False

                Case False
                    GoTo 20

            End Select

20:
            '--------------------------------------------------------------------------------------

            texte4 = nom_societe.Text
            ' Company record, 6 lines in this order: name, address, city, phone, mail, contact.
            ' The name search above and the list rebuild below both step through the file 6 lines
            ' at a time, so this count and the name-first order must stay as they are.
            tout = tout & texte4 & vbCrLf

            texte4 = adresse_societe.Text
            tout = tout & texte4 & vbCrLf

            texte4 = ville_societe.Text
            tout = tout & texte4 & vbCrLf

            texte4 = telephone_societe.Text
            tout = tout & texte4 & vbCrLf

            texte4 = mail_societe.Text
            tout = tout & texte4 & vbCrLf

            texte4 = contact_societe.Text
            tout = tout & texte4 & vbCrLf


            '------SAUVEGARDE DU FICHIER-----

            sauver_fichier_societe()

            ' sauver_fichier_societe works from the shared tout, and the fields are cleared only
            ' after it returns.
            nom_societe.Text = ""
            adresse_societe.Text = ""
            ville_societe.Text = ""
            telephone_societe.Text = ""
            mail_societe.Text = ""
            contact_societe.Text = ""

            '-------------------------------------------------------------------------------------

            Label89.Text = "! SAUVEGARDE RÉUSSIE !"

            duree = 8
            sauve_reussie_clignotement()

            ' flag_bg = 1 (panel opened from its menu button) resets the flag and goes back to the
            ' menu. flag_bg = 0 hides the menu and opens the offers panel.
            If flag_bg = 1 Then
                flag_bg = 0
                panel_societe_saisie.Hide()
                show_menu()
                Label75.Show()
            Else

                If flag_bg = 0 Then
                    panel_societe_saisie.Hide()
                    hide_menu()
                    Panel_Offres.Show()
                End If
            End If

'------REMPLISSAGE DE LA COMBOBOX D'OFFRE COTE NOM SOCIETE DANS LA FENETRE OFFRE 


30:
            '------LECTURE FICHIER Societes-----------------

            i = 0

            ' The file is read again, this time filling data from index 1, so i ends equal to the
            ' line count and names sit at data(1), data(7) and so on. With 12 lines, c8 = 12 and j
            ' takes 1 and 7.
            nom_fichier = chemin_societes

            FileOpen(1, nom_fichier, OpenMode.Input)
            Do Until EOF(1)
                i = i + 1
                data(i) = LineInput(1)
            Loop

            FileClose(1)
            '-------------------------------------------------------------------

            tout = ""
            Dim ligne As String
            Dim texte99 As String

            Dim c8 As Integer
            c8 = i

            For j = 1 To c8 Step 6
                texte99 = data(j)
                ligne = texte99
                tout = tout & ligne & vbCrLf
            Next

            ' The names pass through a temporary file: written with Print, read back with
            ' File.ReadAllLines in the system default encoding, then deleted. Afterwards tout
            ' holds only this name list.
            nom_fichier = "files/listbox.fic"
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, tout)
            FileClose(1)

            '---CHARGEMENT DU FICHIER TEMPO case d'offres societes---- 

            nom_societe_offre.Items.Clear()
            ' Clearing first keeps each name once across repeated saves, and ReadAllLines gives
            ' one item per line, with no empty item for the final vbCrLf.
            nom_societe_offre.Items.AddRange(System.IO.File.ReadAllLines("files/listbox.fic", System.Text.Encoding.Default))

            '----on efface le fichier-------

            File.Delete("files/listbox.fic")


            '--------MAJ DU COMPTEUR DE SOCIETES----

            Dim rep60 As Boolean
            ' nombre_societes is called only when the file exists. TextBox22 then shows
            ' cpt_societes through Str, which puts a space before non-negative numbers, so 5 is
            ' shown as " 5".
            rep60 = File.Exists(chemin_societes)

            Select Case rep60
                Case True
                    nombre_societes()

                Case False

            End Select
            '-------CHARGEMENT COMPTEUR CLIENTS-------------------- 

            TextBox22.Text = Str(cpt_societes)

        Catch ex As Exception
            Dim fichier As String
            Dim erreur As String
            ' Same error path as the other handlers, logged to erreurs/log_menu_9.txt.
            erreur = "! Erreur dans le code : log_menu_9 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            fichier = "erreurs/log_menu_9.txt"
            FileOpen(1, fichier, OpenMode.Output)
            Print(1, erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try

    End Sub

    ''' <summary>
    ''' Empties all six company fields, sets their backgrounds back to white and hides the Label133
    ''' warning.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_vider_societes.Click

        '-------COULEUR FOND DES CASES DE SAISIES SOCIETES AU SUJET DES CHAMPS OK----  

        nom_societe.BackColor = Color.White
        adresse_societe.BackColor = Color.White
        ville_societe.BackColor = Color.White
        telephone_societe.BackColor = Color.White
        mail_societe.BackColor = Color.White
        contact_societe.BackColor = Color.White

        Label133.Visible = False

        nom_societe.Text = ""
        adresse_societe.Text = ""
        ville_societe.Text = ""
        telephone_societe.Text = ""
        mail_societe.Text = ""
        contact_societe.Text = ""

    End Sub


    '----------------ONGLET OFFRES------------------------------

    Private Sub nom_societe_offre_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' The chosen company name is copied into TextBox55, which the offer save handler requires
        ' and writes as the company line.
        TextBox55.Text = nom_societe_offre.Text

        '--------LECTURE FICHIER MEMOIRE---- 

        For i = 0 To cpt Step 6
            nom_societe_offre.Items.Add(tout(i))
        Next

    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label25_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label11_Click(sender As Object, e As EventArgs)

    End Sub


    Private Sub numero_offre_TextChanged(sender As Object, e As EventArgs)
    End Sub


    Private Sub libelle_offre_TextChanged(sender As Object, e As EventArgs)

    End Sub


    Private Sub contact_sur_site_CheckedChanged(sender As Object, e As EventArgs)

    End Sub



    Private Sub contact_par_mail_CheckedChanged(sender As Object, e As EventArgs)

    End Sub
End Class
