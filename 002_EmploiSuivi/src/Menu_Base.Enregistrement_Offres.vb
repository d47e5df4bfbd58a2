Imports System.IO
Imports System.Text

Partial Public Class Menu_Base
    Inherits Form

#Region "Panel OFFRES"

    ''' <summary>
    ''' Checks the offer fields in a fixed order, adds a new origin or job title to its list file,
    ''' appends the offer to the offers file, then reloads the pick-lists and counters. Each failed
    ''' check clears the field, turns it red, shows Label7 and leaves with Exit Sub, so nothing is
    ''' written until every check has passed.
    ''' </summary>
    Private Sub Button16_Click_2(sender As Object, e As EventArgs) Handles bt_valider_les_offres.Click

        Try

            Dim dte_offre1 As String = "/"
            Dim dte_offre2 As String = "/"
            Dim dte_offre3 As String = "/"

            Dim i As Integer
            Dim j As Integer
            Dim s As String
            Dim valeur7 As Integer
            Dim valeur8 As Integer
            Dim ligne As String
            Dim k As Integer

            '---------------------------------------------------------------------------
            '   On vide le fichier temporaire FORMATION_Affichage.fic 

            If flag_TOO = 1 Then
                ' File number 1 is closed first because FileOpen on a number that is already open
                ' raises an error. Output mode truncates the file before tout2 is written.
                FileClose(1)

                FileOpen(1, nom_fichier2, OpenMode.Output)
                Print(1, tout2)
                FileClose(1)

                ' Clearing these and flag_TOO makes the rewrite happen only once per pending
                ' change.
                nom_fichier2 = ""
                tout2 = ""
                flag_TOO = 0

            End If

            line = ""

            '************************************************************************
            '   VERIFICATION ERREURS DE SAISIE AVANT VALIDATION DU SERVICE !
            '************************************************************************

            ' SONT VERIFIES:

            '   - Valeur de la CLÉ PRIMAIRE (numero_offre.Text) 
            '           NON DÉJÀ EXISTANTE

            Call Fonction_offres_charger.chargement_offres()

            ' The loaded offers take 13 lines each, with the offer number at indexes 0, 13, 26 and
            ' so on. This step must match the 13 lines appended further down.
            For i = 0 To cpt Step +13

                Dim n = Mid(numero_offre.Text, 1, 9)

                ' The comparison is exact and case-sensitive. Numbers starting with "SPONTANÉE" (9
                ' characters) or "INCONNU" (7 characters) are never treated as duplicates, so
                ' several offers can share them.
                If data(i).ToString = numero_offre.Text.ToString And Mid(numero_offre.Text, 1, 9) <> "SPONTANÉE" And Mid(numero_offre.Text, 1, 7) <> "INCONNU" Then    ' DEJA PRESENT DE PLUS ON N'ENREGISTRE PLUS LES OFFRES 1.0.4 !
                    My.Computer.Audio.Play("sons/button-31.wav")
                    MessageBox.Show("Erreur:" + vbLf + "- Ce NUMÉRO d'Offre et Cette Offre existe déjà dans EMPLOI Suivi !" & vbLf & vbLf & "- Veuillez recommencer...")
                    numero_offre.Text = ""
                    numero_offre.BackColor = Color.Red
                    Label7.Visible = True
                    numero_offre.Select(Len(numero_offre.Text), 0)
                    numero_offre.Focus()
                    Exit Sub
                End If

            Next

            '   - Vérification NUMÉRO D'OFFRE est correctement renseigné

            If numero_offre.Text = "" Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" + vbLf + "- De Saisie du NUMÉRO D'OFFRE (Vide)." & vbLf & vbLf & "- Veuillez recommencer...")
                numero_offre.Text = ""
                numero_offre.BackColor = Color.Red
                Label7.Visible = True        ' Couleur de la Saisie 1.0.4 : via un Label à clignotement accéléré
                numero_offre.Select(Len(numero_offre.Text), 0)
                numero_offre.Focus()
                Exit Sub
            End If

            '   - Vérification COMBOBOX2 (Origine Offre) est correctement renseignée
            '           et mise à jour du fichier Origine Offre + le met à jour immédiatement dès son ajout 
            '           + vérifie que l'Origine Offre n'existe pas déjà

            ' %%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
            ' %%%%%%%%%%%%% particularité POUR LE TEST de ComboBox1:
            ' %%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
            '     if le flag clic_metier = 1, alors, c'est que j'ai raffraichi (lu) le fichier métiers juste avant
            '     d'appeler la routine de saisie d'un métier, donc, ça va toujours être correct et donc
            '     il est inutile de refaire une vérif de saisie sur ComboBox1.text car déjà faite dans la 
            '     routine correspondante !
            '----------------------------------------------------------------------------------------------

            If clic_origine <> 1 Then

                nom_fichier = chemin_sites
                ' Starting at -1 puts the first line at data1(0), so cpt_origine ends as the last
                ' index, not the count. An empty file leaves it at -1 and the loop below runs zero
                ' times.
                i = -1
                cpt_origine = 0

                FileOpen(1, nom_fichier, OpenMode.Input)

                Do Until EOF(1)
                    i = i + 1
                    data1(i) = LineInput(1)
                Loop

                FileClose(1)

                cpt_origine = i

                ' The comparison ignores case. When the origin was typed rather than picked
                ' (clic_origine <> 1), any match with the list is refused.
                For i = 0 To cpt_origine

                    If ComboBox2.Text.ToUpper = data1(i).ToUpper Then
                        My.Computer.Audio.Play("sons/button-31.wav")
                        MessageBox.Show("Erreur:" + vbLf + "- Cette ORIGINE existe déjà dans la liste." & vbLf & vbLf & "- Veuillez recommencer...")
                        ComboBox2.Text = ""
                        ComboBox2.BackColor = Color.Red
                        Label7.Visible = True
                        ComboBox2.Select(Len(ComboBox2.Text), 0)
                        ComboBox2.Focus()
                        Exit Sub
                    End If
                Next

            End If

            If ComboBox2.Text = "" Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" + vbLf + "- De Saisie de l'ORIGINE de l'OFFRE (Vide)." & vbLf & vbLf & "- Veuillez recommencer...")
                ComboBox2.Text = ""
                ComboBox2.BackColor = Color.Red
                Label7.Visible = True
                ComboBox2.Select(Len(ComboBox2.Text), 0)
                ComboBox2.Focus()
                Exit Sub
            End If
            '-----------------------------------------------------------------------------------------------

            If ComboBox2.Text = "SPONTANÉE" Or ComboBox2.Text = "Spont" Or ComboBox2.Text = "SPONT" Or ComboBox2.Text = "spontanée" Or ComboBox2.Text = "spon" Or ComboBox2.Text = "SPONT" Or ComboBox2.Text = "spont" Then
                ComboBox2.Text = "Spontanée"
            End If

            '   - Vérification COMBOBOX1 (Libellé Offre) est correctement renseignée
            '           et mise à jour du fichier libellés Offre + le met à jour immédiatement dès son ajout
            '           + vérifie que le métier n'existe pas déjà 

            ' %%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
            ' %%%%%%%%%%%%% particularité POUR LE TEST de ComboBox1:
            ' %%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%%
            '     if le flag clic_metier = 1, alors, c'est que j'ai raffraichi (lu) le fichier métiers juste avant
            '     d'appeler la routine de saisie d'un métier, donc, ça va toujours être correct et donc
            '     il est inutile de refaire une vérif de saisie sur ComboBox1.text car déjà faite dans la 
            '     routine correspondante !
            '----------------------------------------------------------------------------------------------

            If ComboBox1.Text = "" Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" + vbLf + "- De Saisie du LIBELLÉ de l'OFFRE (Vide)." & vbLf & vbLf & "- Veuillez recommencer...")
                ComboBox1.Text = ""
                ComboBox1.BackColor = Color.Red
                Label7.Visible = True
                ComboBox1.Select(Len(ComboBox1.Text), 0)
                ComboBox1.Focus()
                Exit Sub
            End If

            If clic_metier <> 1 Then

                nom_fichier = chemin_metiers
                i = -1
                cpt_metier = 0

                FileOpen(1, nom_fichier, OpenMode.Input)

                Do Until EOF(1)
                    i = i + 1
                    data1(i) = LineInput(1)
                Loop

                FileClose(1)

                cpt_metier = i

                For i = 0 To cpt_metier

                    If ComboBox1.Text.ToUpper = data1(i).ToUpper Then   ' 21/06/20 : modifié pour prendre ComboBox1.Text
                        My.Computer.Audio.Play("sons/button-31.wav")
                        MessageBox.Show("Erreur:" + vbLf + "- Ce MÉTIER existe déjà dans la liste." & vbLf & vbLf & "- Veuillez recommencer...")
                        ComboBox1.Text = ""
                        ComboBox1.BackColor = Color.Red
                        Label7.Visible = True
                        ComboBox1.Select(Len(ComboBox2.Text), 0)
                        ComboBox1.Focus()
                        Exit Sub
                    End If
                Next

                ' ON NE QUITTE PAS CAR TOUT EST HONNÊTE (pas déjà existant)

            End If

            ' --- Si nom_contact_offre est vide on force la saisie à "Inconnu"

            If nom_contact_offre.Text = "" Or nom_contact_offre.Text = "/" Then
                ' An empty contact or "/" is stored as "Inconnu", so the contact line of the
                ' record is never empty.
                nom_contact_offre.Text = "Inconnu"
            End If

            '   - Vérification TEXTBOX (Nom Société) est correctement renseignée

            If TextBox55.Text = "" Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" + vbLf + "- Vous n'avez pas Sélectionné de NOM de SOCIÉTÉ." & vbLf & vbLf & "- Veuillez recommencer...")
                TextBox55.Text = ""
                nom_societe_offre.BackColor = Color.Red
                Label7.Visible = True
                TextBox55.Focus()
                Exit Sub
            End If

            ' All these spellings are stored as "Inconnue".
            If TextBox55.Text = "Inconnu" Or TextBox55.Text = "inconnu" Or TextBox55.Text = "inconnue" Or TextBox55.Text = "INCONNU" Or TextBox55.Text = "Inconnue" _
            Then
                TextBox55.Text = "Inconnue"
            End If

            '   - Vérification TEXTBOX (mail offre) est correctement renseignée 

            If contact_sur_site.Checked Then mail_offre.Text = "Site"   ' On prend "Site" comme mail spécial 1.0.3

            If contact_par_mail.Checked And mail_offre.Text = "" Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" + vbLf + "- De Saisie du MAIL CONTACT." & vbLf & vbLf & "- Veuillez recommencer...")
                mail_offre.Text = ""
                mail_offre.BackColor = Color.Red
                Label7.Visible = True
                mail_offre.Select(Len(mail_offre.Text), 0)
                mail_offre.Focus()
                Exit Sub
            End If

            If Not mail_offre.Text Like "*[a-zA-Z0-9\.\-\_]*[a-zA-Z0-9]@[a-zA-Z]*[\.]*[a-zA-Z]" And mail_offre.Text <> "Site" Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" + vbLf + "- De Saisie du MAIL CONTACT (INVALIDE)." & vbLf & vbLf & "- Veuillez recommencer...")
                mail_offre.Text = ""
                mail_offre.BackColor = Color.Red
                Label7.Visible = True
                mail_offre.Select(Len(mail_offre.Text), 0)
                mail_offre.Focus()
                Exit Sub
            End If

            '   - Vérification TEXTBOX (date_offre) est correctement renseignée

            If Label9.Text = "00/00/0000" Or Label9.Text = "" Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" + vbLf + "- Vous n'avez pas Sélectionné de DATE d'OFFRE" & vbLf & vbLf & "- Veuillez recommencer...")   ' VERIFIE AVEC CALENDAR02 !!
                Label9.Text = "00/00/0000"    ' 12/10/20
                Exit Sub
            End If

            '------------------------------------------------------------------------------------------------------
            ' ####   GESTION DES DATES PASSEES / A VENIR (Mois et Année définis ) OFFRES   1.0.0 ####
            '------------------------------------------------------------------------------------------------------
            ' DATES A VENIR (sans problème)

            Dim uneDate As Date
            Dim uneAutreDate As Date

            If Label9.Text <> "00/00/0000" And Label9.Text <> "" Then

                uneAutreDate = Date.Now.Date
                ' The label text is converted to a Date with the current culture. Text that cannot
                ' be converted raises an exception, which the Catch below logs.
                uneDate = Label9.Text

                ' Today's date has no time part, so an offer dated today is not "earlier". Only a
                ' past date asks for confirmation. A future date passes silently.
                If uneAutreDate > uneDate Then

                    My.Computer.Audio.Play("sons/button-31.wav")
                    Dim reponse_date = MsgBox("INFORMATION:" & vbLf & "- La DATE choisie est inférieure à la DATE d'aujourd'hui:" & vbLf & "  Date du jour = " & uneAutreDate & " - Date Choisie = " & uneDate & vbLf & "- Êtes-vous sûr de vouloir continuer avec cette DATE ?", MsgBoxStyle.YesNo, "INFORMATION")
                    If reponse_date = MsgBoxResult.No Then ' NON
                        Label9.Text = "00/00/0000"
                        Exit Sub
                    Else
                        ' On continue après Le clic sur OUI

                    End If
                End If

            End If
            '-----------------------------------------------------------------------------------------------------
            ' FIN DES GESTION DES DATES PASSEES / A VENIR OFFRES

            Call Fonction_Parametres_Charger.charger_parametres()

            '---------------------------------------------
            '  Si un métier a été saisi alors lancer la procédure d'enregistrement
            If ComboBox1.Text <> "" Then
                tout = ""
                ' Here i starts at 0 and is raised before each store, so data is filled from index
                ' 1. The copy loop below therefore runs from 1 to i. This reuses the data array
                ' and overwrites the offers loaded for the duplicate check.
                i = 0
                nom_fichier = chemin_metiers

                FileOpen(1, nom_fichier, OpenMode.Input)

                Do Until EOF(1)

                    i = i + 1
                    data(i) = LineInput(1)

                    ' An exact, case-sensitive match means the title is already listed. In that
                    ' case the list file is not rewritten.
                    If data(i) = ComboBox1.Text Then   ' See if the name exists
                        ' The name exists, exit the procedure
                        FileClose()
                        GoTo suite_metier
                    End If
                Loop

                FileClose(1)

                tout = ""

                For j = 1 To i
                    s = data(j)
                    tout = tout & s & vbNewLine    ' MIS à JOUR DU FICHIER NON AVEC 0 MAIS 1 CAR CORRESPOND AU COMBOBOX1.INDEX !!
                Next

                ' The new entry is put first, so it heads the list reloaded into ComboBox1 further
                ' down.
                tout = ComboBox1.Text & vbNewLine & tout ' GET TEXT FROM YOUR TEXTBOX    '05/05/20
                FileOpen(1, nom_fichier, OpenMode.Output)
                Print(1, tout)
                FileClose(1)
            End If

suite_metier:

            '-----------------------------------
            '  Si une nouvelle Origine offre a été saisie alors lancer la procédure d'enregistrement

            ' On vérifie que l'origine n'existe pas

            If ComboBox2.Text <> "" Then

                tout = ""
                i = 0
                nom_fichier = chemin_sites

                FileOpen(1, nom_fichier, OpenMode.Input)

                Do Until EOF(1)

                    i = i + 1
                    data(i) = LineInput(1)

                    If data(i) = ComboBox2.Text Then   ' See if the name exists
                        ' The name exists, exit the procedure
                        FileClose()
                        GoTo suite_site
                    End If
                Loop

                FileClose(1)

                tout = ""

                For j = 1 To i
                    s = data(j)
                    tout = tout & s & vbNewLine    ' REMISE A JOUR DU FICHIER NON AVEC 0 MAIS 1 CAR CORRESPOND AU COMBOBOX2.INDEX !!
                Next

                ' As with the titles, the new origin goes at the top of the sites file.
                tout = ComboBox2.Text & vbNewLine & tout ' GET TEXT FROM YOUR TEXTBOX     '05/05/20
                FileOpen(1, nom_fichier, OpenMode.Output)
                Print(1, tout)
                FileClose(1)

            End If

suite_site:

            '---------------------------------------------------------------------------------------------------------
            ' FIN Gestion des Contrôles et enregistrements Annexes (Origine Offre + Métier)
            '---------------------------------------------------------------------------------------------------------

            valeur7 = Val(data(7))
            valeur8 = Val(data(8))

            '****************************************************
            ' On charge le fichier dans une variable 
            '****************************************************

            tout = ""
            nom_fichier = chemin_offres

            If File.Exists(nom_fichier) Then

            Else
                ' With no offers file, tout stays empty and the new record is the only content
                ' built.
                GoTo suite
            End If

            ' The whole existing file goes into tout, each line ending with vbNewLine, and the new
            ' record is appended after it.
            FileOpen(1, nom_fichier, OpenMode.Input)

            Do Until EOF(1)

                ' If file exists then read line by line
                tout = tout + LineInput(1) + vbNewLine  ' ON CONSTRUIT LA chaine INITIALE !!!!

            Loop
            FileClose(1)

suite:

            ' Date prise par Form Calendar 1.0.5

            ligne = numero_offre.Text.ToString
            ' Record layout, 13 lines in this order: number, origin, title, company, contact,
            ' mail, date, "/", Label11, "/", Label12, "/", Label22. Adding or removing a line
            ' breaks the Step 13 scan of existing offers.
            tout = tout & ligne & vbNewLine
            ligne = ComboBox2.Text
            tout = tout & ligne & vbNewLine
            ligne = ComboBox1.Text
            tout = tout & ligne & vbNewLine
            ligne = TextBox55.Text  ' nom_societe_offre
            tout = tout & ligne & vbNewLine
            ligne = nom_contact_offre.Text
            tout = tout & ligne & vbNewLine
            ligne = mail_offre.Text
            tout = tout & ligne & vbNewLine
            ligne = Label9.Text
            tout = tout & ligne & vbNewLine
            ligne = dte_offre1
            tout = tout & ligne & vbNewLine
            ligne = Label11.Text
            tout = tout & ligne & vbNewLine
            ligne = dte_offre2
            tout = tout & ligne & vbNewLine
            ligne = Label12.Text
            tout = tout & ligne & vbNewLine
            ligne = dte_offre3
            tout = tout & ligne & vbNewLine
            ligne = Label22.Text
            tout = tout & ligne & vbNewLine


            Call sauver_offres()

            PictureBox2.Image = Image.FromFile("images/Rond_Rouge.png")
            PictureBox2.Visible = False

            TextBox48.Text = "* Voulez-vous Ajouter à cette Offre le Texte Orignal de cette Offre trouvée sur Site par Copier / Coller ?" & vbLf & "(Facultatif)"

            TextBox48.Visible = False
            GroupBox2.Visible = False
            Label111.Visible = False
            PictureBox2.Visible = False
            Timer6.Stop()
            Label110.Visible = False

            ' Mise à jour du flag de sauvegarde (rappel de sauvegarde au bout de 5 enregistrements) 09/11/20

            flag_sauve = flag_sauve + 1

            '********************************
            ' MAJ du fic flag_sauve
            '********************************

            nom_fichier = "files/" & numero_code & "/" & numero_code & "_flag_sauve.fic"

            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, flag_sauve)
            FileClose(1)

            If son = 1 Then
                My.Computer.Audio.Play("sons/Sauvegarde_Effectuee.wav")
                ' Sleep blocks the UI thread, so the form does not respond for these 4 seconds.
                Threading.Thread.Sleep(4000) ' Wait for 4 seconds.
            End If

            Label89.Text = "! SAUVEGARDE RÉUSSIE !"
            duree = 8
            Call sauve_reussie_clignotement()

            If flag_sauve = 5 Then
                If son = 1 Then
                    My.Computer.Audio.Play("sons/Sauvegarde_Generale.wav")      ' Sauvegarde Générale !
                End If

                Label88.Text = "Pensez à effectuer une Sauvegarde"

                Call message_sauve_clignotement()
            End If

            '----------------------------------------------------------------------------------------------------
            '  Nettoyage des Objets utilisés

            i = 0
            ' i is back to 0 because the company reading below increments before storing, which
            ' fills data from index 1.
            j = 0
            k = 0

            '------------------------------------------------------------------------------------------------------
            ' Remise à jour du flag et de son image pour la modif

            FileClose(1)

            Call flag_code_input()

            '-----------------------------------------------------------------
            ' On recharge la liste des noms de Sociétés

            nom_fichier = chemin_societes   '  ON MET A JOUR LA LISTE NOMS SOCIETE !
            FileOpen(1, nom_fichier, OpenMode.Input)

            Do Until EOF(1)
                i = i + 1
                data(i) = LineInput(1)
            Loop

            FileClose(1)

            tout = ""

            For j = 1 To i Step +6
                ligne = data(j)
                tout = tout & ligne & vbNewLine
            Next

            ' The selected lines pass through this temporary file. It is read back in the default encoding
            ' and deleted right away.
            nom_fichier = "export/listbox.fic"

            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, tout)
            FileClose(1)

            nom_societe_offre.Items.Clear()
            nom_societe_offre.Items.AddRange(File.ReadAllLines("export/listbox.fic", System.Text.Encoding.Default))
            System.IO.File.Delete("export/listbox.fic")

            '-----------------------------------------------------------------
            '07/08/20 - Recharge List box des sites avec affichage cyrillique
            ComboBox2.Items.Clear()
            Dim Ville As String
            Ville = chemin_sites
            ' Encoding.Default is the system ANSI code page, which is the same reading used for
            ' the titles below.
            ComboBox2.Items.AddRange(File.ReadAllLines(Ville, Encoding.Default))

            ComboBox1.Items.Clear()
            Dim Metier As String
            Metier = chemin_metiers
            ComboBox1.Items.AddRange(File.ReadAllLines(Metier, Encoding.Default))

            '**********************************************
            '  VIDER LE PANEL DES SAISIES AFIN DE NE PAS TRAINER TOUT LE MONDE AVEC 
            '**********************************************

            Call Fonction_vider_fenetre_offre.vider_fenetre_offres()
            '----------------------------------------------------------------
            ' On met à jour le nombre de lignes de cette nouvelle offre ajoutée par Service1 !

            Call Fonction_NBR_nbr_offres.nombre_offres_offres()     ' 11/10/20
            ' Str adds a leading space before a positive number, so 12 shows as " 12".
            TextBox9.Text = Str(cpt_offres)


            '=========================================================================
            '   GESTION NOMBRES PREMIERE RELANCE    ( et automatisation )    1.0.4
            '=========================================================================
            ' Mise à jour du fichier Premiere_relance 

            Call Fonction_NBR_nbr_relances.nombre_relances()

            TextBox20.Text = Str(cpt_relances)
            If cpt_relances <> 0 Then                  '05/11/20 : modif de la boucle pour test flag Bilan
                Call Fonction_CLIGNO_Relances.relances_clignotement() ' 1.0.6
            Else
                Timer1.Stop()
                TextBox20.ForeColor = Color.White
                ' Here the text is set to "0" without the leading space that Str would add.
                TextBox20.Text = "0"
            End If


            ' FIN GESTION NOMBRES PREMIERE RELANCE et automatisation

            '----------------------------------------------------------------------------------------------------------
            clic_origine = 0
            clic_metier = 0

            numero_offre.BackColor = Color.White   ' On remet le fond en Blanc 
            ComboBox1.BackColor = Color.White
            ComboBox2.BackColor = Color.White

            GB_DATE.Visible = False                ' On repasse le GB_DATE à hide

            GroupBox2.Visible = False    ' BOITE CONTACT  1.0.3
            Call Fonction_vider_fenetre_offre.vider_fenetre_offres()       ' 11/10/20

            nom_societe_offre.Height = 225   ' REMISE A 225 DU COMBOBOX APRES CHANGEMENT SIMPLE>MULTI 41 MAX "No colonne" dans Combobox

            ' REMISE A ZERO DES RADIOBUTTONS ET DES CASES A COCHER

            CheckBox1.Checked = False                   ' On décoche la case qui donnait l'accès aux offres actives moins de 6 mois lors du saisie au clavier 1.0.3
            CheckBox2.Checked = False                   ' On décoche la case qui donnait l'accès aux offres actives moins de 6 mois lors du saisie au clavier 1.0.3

            Panel11.Visible = False             ' 06/02/20 Panel Offres Actives Moins de 6 mois
            MonthCalendar1.SelectionStart = Today

            '------------------------------------------------------------------------------------------------------
            ' ON MASQUE LE LABEL DE SAISIE

            Label7.Visible = False

        Catch ex As Exception

            Dim errDesc7 As String = ex.ToString()
            Dim fichierlog7 As String = "erreurs/log_menu_14.txt"
            Dim out7 As String = "! Erreur dans le code : log_menu_14 !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & errDesc7

            ' Output mode overwrites the log, so only the last error is kept.
            FileOpen(1, fichierlog7, OpenMode.Output)
            Print(1, out7)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")

            Call erreur()

        End Try

    End Sub

    ' Bouton ANNULER / VIDER LE PANEL OFFRES

    Private Sub Button18_Click_2(sender As Object, e As EventArgs)

        Call vider_fenetre_offres()
        Panel_Offres.Hide()

    End Sub

    Private Sub Button26_Click_1(sender As Object, e As EventArgs)

        Panel_Offres.Hide()

    End Sub

    Private Sub Button8_Click_2(sender As Object, e As EventArgs) ' 06/02/20

        Panel_Offres.Show()
        OFFRES_Modifiers.Hide()
        OFFRES_Lister.Hide()

    End Sub

    Private Sub Panel3_Paint(sender As Object, e As PaintEventArgs) Handles Panel_Offres.Paint

        ' A Paint handler runs on every repaint, so all of this, including flag_code_input and the
        ' new renderer, repeats each time the panel is drawn.
        If contact_par_mail.Checked = False Then                                    ' panel offres 1.0.0
            mail_offre.Visible = False
            Label39.Visible = False
        End If

        CheckBox1.Visible = True  ' 10/12/20
        CheckBox2.Visible = True  ' 10/12/20

        '-----------------------------------------------------------------------------------------------------
        'PROTECTION CONTRE L'ACCÈS PAR LA MODIF OU LE LISTER EN CLIQUANT SUR LE PANEL SEMI-TRANSPARENT
        '----------------------------------------------------------------------------------------------------

        i = 0
        Dim j As Integer = 0
        Dim k As Integer = 0

        FileClose(1)

        Call flag_code_input()

        'On applique la methode a notre menu:
        Me.MenuStrip3.Renderer = New MenuRendererDark()  ' 1.0.2

    End Sub

    Private Sub contact_par_mail_CheckedChanged_1(sender As Object, e As EventArgs) Handles contact_par_mail.CheckedChanged

        If contact_par_mail.Checked = True Then
            mail_offre.Visible = True
            Label39.Visible = True
        End If

    End Sub

    ' 11/06/20 : Montre ou ne montre pas les champs de contacts

    Private Sub contact_sur_site_CheckedChanged_1(sender As Object, e As EventArgs) Handles contact_sur_site.CheckedChanged

        ' The mail field is hidden only when this box becomes checked. Unchecking it does not show
        ' the field again.
        If contact_sur_site.Checked = True Then
            mail_offre.Visible = False
            Label39.Visible = False
        End If

    End Sub

    Private Sub societe_saisie_Paint(sender As Object, e As PaintEventArgs) Handles panel_societe_saisie.Paint

    End Sub

    '------------------------------------------------------------------------------------
    ' Listage offres et Modif offres  

    Private Sub Button23_Click(sender As Object, e As EventArgs)

        Panel_Offres.Hide()
        OFFRES_Modifiers.Hide()
        OFFRES_Lister.Show()

    End Sub
    Private Sub Button24_Click(sender As Object, e As EventArgs)

        OFFRES_Lister.Hide()
        Panel_Offres.Hide()
        OFFRES_Modifiers.Show()

    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs)

        Panel_Offres.Hide()
        OFFRES_Lister.Hide()

    End Sub

    '------------------------------------------------------------------------------------

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles bt_a_propos.Click

        a_propos.Show()

    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles bt_nouvelle_societe_offre.Click

        ' OUVRE LA SAISIE SOCIETE PAR LA CREATION FICHE SOCIETE

        Panel_Offres.Hide()
        panel_societe_saisie.Show()

    End Sub

    Private Sub TextBox9_TextChanged(sender As Object, e As EventArgs) Handles TextBox9.TextChanged

    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs)

        panel_societe_saisie.Hide()

    End Sub
    Private Sub Button31_Click(sender As Object, e As EventArgs)

        SOCIETES_Lister.Show()

    End Sub
    Private Sub Button28_Click(sender As Object, e As EventArgs)

    End Sub
    Private Sub Button29_Click(sender As Object, e As EventArgs)

        SOCIETES_modifier.Show()   ' 1.0.4

    End Sub

    '------------------------------------------------------------------------------------

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles bt_editions.Click  ' 17/09/20

        ' 12/10/20

        Call vide_saisies()

        Call hide_panel()
        Call hide_menu()
        Call anim_panel_anim()

        'On applique la methode a notre menu:
        Me.MenuStrip1.Renderer = New MenuRendererDark()

        Panel_Impressions.Show()

    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs)

    End Sub

#End Region

End Class
