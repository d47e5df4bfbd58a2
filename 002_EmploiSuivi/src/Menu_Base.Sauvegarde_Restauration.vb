' Drives the backup and restore panels of the main menu, plus two address menu entries. A backup
' copies the account folder files/numero_code into a destination that defaults to
' Backup/numero_code/<weekday>, so one rolling copy is kept per day name, and stamps that copy
' with a date_sauvegarde.fic file. The restore path lists the weekday folders that hold a
' numero_code.fic file and reads each stamp for display. It then copies the chosen folder back
' over the account folder. Each handler catches any exception, overwrites its own numbered log
' under erreurs, plays an error sound and calls erreur().
Imports System.IO
Imports System.Drawing.Printing
Imports System.Threading
Imports System.Security.Permissions
Imports Microsoft.VisualBasic.FileIO

Partial Public Class Menu_Base
    Inherits System.Windows.Forms.Form

    'Fonctions des boutons du menu SAUVEGARDE / Restauration
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles bt_sauvegarde.Click
        Try

            ' Clears the red colour that a rejected save with an empty destination leaves on this
            ' box.
            TextBox26.BackColor = Color.White

            Dim day As Date = Now()
            ' The day name comes from the current culture, so the seven comparisons below only
            ' match under a French culture; otherwise none matches and TextBox26 keeps its
            ' previous text. Example: on a Tuesday under a French culture dayname is "mardi" and
            ' the default destination becomes <application folder>/Backup/<numero_code>/mardi.
            Dim dayname As String = day.ToString("dddd")

            If dayname = "lundi" Then
                TextBox26.Text = My.Application.Info.DirectoryPath + "/Backup/" + numero_code + "/lundi"
            End If
            If dayname = "mardi" Then
                TextBox26.Text = My.Application.Info.DirectoryPath + "/Backup/" + numero_code + "/mardi"
            End If
            If dayname = "mercredi" Then
                TextBox26.Text = My.Application.Info.DirectoryPath + "/Backup/" + numero_code + "/mercredi"
            End If
            If dayname = "jeudi" Then
                TextBox26.Text = My.Application.Info.DirectoryPath + "/Backup/" + numero_code + "/jeudi"
            End If
            If dayname = "vendredi" Then
                TextBox26.Text = My.Application.Info.DirectoryPath + "/Backup/" + numero_code + "/vendredi"
            End If
            If dayname = "samedi" Then
                TextBox26.Text = My.Application.Info.DirectoryPath + "/Backup/" + numero_code + "/samedi"
            End If
            If dayname = "dimanche" Then
                TextBox26.Text = My.Application.Info.DirectoryPath + "/Backup/" + numero_code + "/dimanche"
            End If

            ' The other panels and the menu are cleared and hidden before the backup panel
            ' appears; showing it raises its Paint event, where Panel5_Paint checks that the
            ' account has data.
            vide_saisies()
            hide_panel()
            hide_menu()
            anim_panel_anim()

            Menu_Sauvegarde.Renderer = New MenuRendererDark
            Panel_Sauvegarde.Show()
        Catch ex As Exception
            Dim messageErreur As String = "! Erreur dans le code : log_menu_15 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            ' Output mode truncates the file, so each failure replaces the previous
            ' log_menu_15.txt rather than appending; the path is relative to the working
            ' directory, as in every catch block here.
            FileOpen(1, "erreurs/log_menu_15.txt", OpenMode.Output)
            Print(1, messageErreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try
    End Sub

    Private Sub Button32_Click(sender As Object, e As EventArgs)
        Panel_Sauvegarde.Hide()
    End Sub
    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles bt_parcourir_sauvegarde.Click
        Try

            Dim FBD As New FolderBrowserDialog()
            FBD.RootFolder = System.Environment.SpecialFolder.Desktop
            FBD.Description = "Sélectionnez un répertoire SVP"

            FBD.ShowDialog()

            ' A dialog created on this click starts with an empty SelectedPath, so cancelling
            ' leaves it empty; the current destination text is then kept and only Label1 reports
            ' the missing choice.
            If FBD.SelectedPath = String.Empty Then
                Label1.Text = "Pas de sélection"
            Else
                TextBox26.Text = ""
                TextBox26.Text = FBD.SelectedPath
            End If

            FBD.Dispose()
        Catch ex As Exception
            Dim messageErreur As String = "! Erreur dans le code : log_menu_16 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            FileOpen(1, "erreurs/log_menu_16.txt", OpenMode.Output)
            Print(1, messageErreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try
    End Sub
    ''' <summary>
    ''' Runs on every repaint of the backup panel, not just once; this check builds the flag path
    ''' from the application folder.
    ''' </summary>
    Private Sub Panel5_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel_Sauvegarde.Paint
        Try
            Dim directory As String = My.Application.Info.DirectoryPath + "/files/"

            'Verif si code actif
            Dim fichier_code As String = directory + "flag_code.fic"
            ' When flag_code.fic is absent the panel is hidden and the menu restored, so the
            ' message is not raised again by further repaints of a hidden panel.
            If File.Exists(fichier_code) Then
            Else
                My.Computer.Audio.Play("sons/button-31.wav")
                MsgBox("INFORMATION:       " & vbLf & "- Il n'y a pas d'OFFRES de Saisies sur ce Compte !" & vbLf & "Soit: " & vbLf & "    1) Vous avez fait une RAZ de vos fichiers et rien saisi de nouveau !" & vbLf & "ou" & vbLf & "    2) Vous n'avez pas encore saisi d'OFFRES sur votre Compte !" & vbLf & "- Veuillez SAISIR des OFFRES avant de faire une SAUVEGARDE...")
                Panel_Sauvegarde.Hide()
                show_menu()

                Exit Sub
            End If

        Catch ex As Exception
            Dim messageErreur As String = "! Erreur dans le code : log_menu_17 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            FileOpen(1, "erreurs/log_menu_17.txt", OpenMode.Output)
            Print(1, messageErreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try
    End Sub

    ''' <summary>
    ''' Performs the backup into the folder typed or chosen in TextBox26.
    ''' </summary>
    Private Sub Button34_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bt_sauver_sauvegarde.Click
        Try
            Dim myString As String

            Dim destination As String = ""

            myString = ""

            'sauegarde du dossier destination choisi par utilisateur
            If TextBox26.Text = "" Then
                ' son = 1 selects the warning sound; any other value still plays the shorter
                ' click, so some sound is always heard on this error.
                If son = 1 Then
                    My.Computer.Audio.Play("sons/Attention.wav")
                Else
                    My.Computer.Audio.Play("sons/button-31.wav")
                End If
                MsgBox("ATTENTION:" & vbLf & "- Vous n'avez pas Choisi votre Dossier Destination correctement" & vbLf & vbLf & "- Veuillez recommencer ...", vbCritical, "ATTENTION: Erreur")
                ' The box turns red and Label132 appears; Label132 is hidden again on the next
                ' attempt that has a destination.
                TextBox26.BackColor = Color.Red
                Label132.Visible = True

                Exit Sub
            Else
                Label132.Visible = False

                ' The source is the account folder under the application folder; the destination
                ' gets a trailing slash so the date file name can be appended to it directly
                ' below.
                myString = My.Application.Info.DirectoryPath + "/files/" + numero_code + "/"
                destination = TextBox26.Text + "/"
            End If

            ' This relative path is resolved against the process working directory; if the flag
            ' file is missing there the save ends silently, with no message and nothing copied.
            If File.Exists("files/flag_code.fic") Then
            Else
                Exit Sub
            End If

            Dim targetDir As String = destination

            ' Only top-level files of the destination are deleted, subfolders are kept.
            ' CopyDirectory without the overwrite argument throws when a target file already
            ' exists, so without this step a second save to the same weekday folder would fail on
            ' the first repeated file name.
            If Directory.Exists(targetDir) Then
                Dim fileName As String
                For Each fileName In Directory.GetFiles(targetDir)
                    File.Delete(fileName)
                Next
            End If
            ' Copies the whole tree including subfolders and creates the destination folder when
            ' it does not exist yet.
            My.Computer.FileSystem.CopyDirectory("" & myString & "", "" & destination & "")

            'sauvegarde de la date
            Dim today As Date
            today = Now()
            ' Converting back from the "dd/MM/yyyy" text drops the time of day, so only the date
            ' is stored; the restore handler reads this file with LineInput back into a Date to
            ' label each weekday backup.
            today = today.ToString("dd/MM/yyyy")
            ' The stamp is written inside the backup folder itself, so it travels with that copy.
            nom_fichier = destination + "date_sauvegarde.fic" 'sauvegarde de la date de la sossier backup
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, today)
            FileClose(1)

            Panel_Sauvegarde.Hide()
            show_menu()

            'si pas d'ajout de fichier --> efface flag maj pour clignotement bouton
            flag_sauve = 0
            ' This path is relative to the working directory and points into the live account
            ' folder, not into the backup.
            nom_fichier = "files/" + numero_code + "/" + numero_code + "_flag_sauve.fic"
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, flag_sauve)
            FileClose(1)

            ' flag_sauve was set to 0 just above, so this block runs on every successful save:
            ' Timer2 is stopped, Label88 is emptied and the save button text and colour are reset.
            If flag_sauve = 0 Then
                Timer2.Stop()
                Label88.Text = ""
                bt_sauvegarde.ForeColor = Color.White
                bt_sauvegarde.Text = "Sauver vos fichiers"
            End If
            If son = 1 Then
                My.Computer.Audio.Play("sons/Sauvegarde_Effectuee.wav")
            End If
            Label89.Text = "! SAUVEGARDE RÉUSSIE !"

            'clignotement
            duree = 8
            ' duree is assigned just before sauve_reussie_clignotement(); the restore handler uses
            ' the same pair, so both success messages get the same value.
            sauve_reussie_clignotement()

        Catch ex As Exception
            Dim messageErreur As String = "! Erreur dans le code : log_menu_18 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            FileOpen(1, "erreurs/log_menu_18.txt", OpenMode.Output)
            Print(1, messageErreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try
    End Sub

    'Fonctions menu RESTAURATION SAUVEGARDE
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles bt_restauration.Click

        ' Prepares the restore panel. The destination is fixed to the account folder in TextBox27,
        ' and the source defaults to today's weekday folder in TextBox37, with a trailing slash.
        Try

            TextBox37.BackColor = Color.White

            TextBox27.Text = My.Application.Info.DirectoryPath + "/files/" + numero_code + "/"

            MenuStrip5.Renderer = New MenuRendererDark

            Dim day As Date = Now()
            Dim dayname As String = day.ToString("dddd")

            ' Emptied first so that opening the panel again does not accumulate duplicate entries.
            ListBox4.Items.Clear()

            If dayname = "lundi" Then
                TextBox37.Text = My.Application.Info.DirectoryPath + "/Backup/" + numero_code + "/lundi/"
            End If
            If dayname = "mardi" Then
                TextBox37.Text = My.Application.Info.DirectoryPath + "/Backup/" + numero_code + "/mardi/"
            End If
            If dayname = "mercredi" Then
                TextBox37.Text = My.Application.Info.DirectoryPath + "/Backup/" + numero_code + "/mercredi/"
            End If
            If dayname = "jeudi" Then
                TextBox37.Text = My.Application.Info.DirectoryPath + "/Backup/" + numero_code + "/jeudi/"
            End If
            If dayname = "vendredi" Then
                TextBox37.Text = My.Application.Info.DirectoryPath + "/Backup/" + numero_code + "/vendredi/"
            End If
            If dayname = "samedi" Then
                TextBox37.Text = My.Application.Info.DirectoryPath + "/Backup/" + numero_code + "/samedi/"
            End If
            If dayname = "dimanche" Then
                TextBox37.Text = My.Application.Info.DirectoryPath + "/Backup/" + numero_code + "/dimanche/"
            End If

            Dim lundi As String
            Dim mardi As String
            Dim mercredi As String
            Dim jeudi As String
            Dim vendredi As String
            Dim samedi As String
            Dim dimanche As String


            Dim verifDossier As Integer = 0

            ' A weekday counts as a backup only if it holds numero_code.fic; its
            ' date_sauvegarde.fic must then exist too, or FileOpen throws and the handler falls
            ' into the log_menu_19 branch without showing the panel. Example: backups on lundi and
            ' jeudi give verifDossier = 2 and two list lines, one starting "Lundi" and one
            ' starting "Jeudi", each followed by its stored date.
            If System.IO.File.Exists("Backup/" & numero_code & "/lundi/" + numero_code + ".fic") Then
                verifDossier += 1

                'lecture de la date
                Dim today As Date
                ' The Now() value is overwritten by the line read from the file; LineInput returns
                ' text that is converted to Date, so the stamp must be a date the current culture
                ' can parse.
                today = Now()
                today = today.ToString("dd/MM/yyyy")
                nom_fichier = "Backup/" + numero_code + "/lundi/" + "date_sauvegarde.fic"

                FileOpen(1, nom_fichier, OpenMode.Input)
                today = LineInput(1)
                FileClose(1)

                ' The spaces after each day name pad the labels toward a common width so the dates
                ' line up in the list.
                lundi = "Lundi       - " & today.ToString("dd/MM/yyyy")

                ListBox4.Items.Add(lundi.ToString())
            End If

            If System.IO.File.Exists("Backup/" & numero_code & "/mardi/" + numero_code + ".fic") Then
                verifDossier += 1

                'lecture de la date
                Dim today As Date
                today = Now()
                today = today.ToString("dd/MM/yyyy")
                nom_fichier = "Backup/" + numero_code + "/mardi/" + "date_sauvegarde.fic"

                FileOpen(1, nom_fichier, OpenMode.Input)
                today = LineInput(1)
                FileClose(1)

                mardi = "Mardi    - " & today.ToString("dd/MM/yyyy")
                ListBox4.Items.Add(mardi.ToString())
            End If

            If System.IO.File.Exists("Backup/" & numero_code & "/mercredi/" + numero_code + ".fic") Then
                verifDossier += 1

                'lecture de la date
                Dim today As Date
                today = Now()
                today = today.ToString("dd/MM/yyyy")
                nom_fichier = "Backup/" + numero_code + "/mercredi/" + "date_sauvegarde.fic"

                FileOpen(1, nom_fichier, OpenMode.Input)
                today = LineInput(1)
                FileClose(1)

                mercredi = "Mercredi - " & today.ToString("dd/MM/yyyy")
                ListBox4.Items.Add(mercredi.ToString())
            End If

            If System.IO.File.Exists("Backup/" & numero_code & "/jeudi/" + numero_code + ".fic") Then
                verifDossier += 1

                'lecture de la date
                Dim today As Date
                today = Now()
                today = today.ToString("dd/MM/yyyy")
                nom_fichier = "Backup/" + numero_code + "/jeudi/" + "date_sauvegarde.fic"

                FileOpen(1, nom_fichier, OpenMode.Input)
                today = LineInput(1)
                FileClose(1)

                jeudi = "Jeudi    - " & today.ToString("dd/MM/yyyy")
                ListBox4.Items.Add(jeudi.ToString())
            End If

            If System.IO.File.Exists("Backup/" & numero_code & "/vendredi/" + numero_code + ".fic") Then
                verifDossier += 1

                'lecture de la date
                Dim today As Date
                today = Now()
                today = today.ToString("dd/MM/yyyy")
                nom_fichier = "Backup/" + numero_code + "/vendredi/" + "date_sauvegarde.fic"

                FileOpen(1, nom_fichier, OpenMode.Input)
                today = LineInput(1)
                FileClose(1)

                vendredi = "Vendredi - " & today.ToString("dd/MM/yyyy")
                ListBox4.Items.Add(vendredi.ToString())
            End If

            If System.IO.File.Exists("Backup/" & numero_code & "/samedi/" + numero_code + ".fic") Then
                verifDossier += 1

                'lecture de la date
                Dim today As Date
                today = Now()
                today = today.ToString("dd/MM/yyyy")
                nom_fichier = "Backup/" + numero_code + "/samedi/" + "date_sauvegarde.fic"

                FileOpen(1, nom_fichier, OpenMode.Input)
                today = LineInput(1)
                FileClose(1)

                samedi = "Samedi   - " & today.ToString("dd/MM/yyyy")
                ListBox4.Items.Add(samedi.ToString())
            End If

            If System.IO.File.Exists("Backup/" & numero_code & "/dimanche/" + numero_code + ".fic") Then
                verifDossier += 1

                'lecture de la date
                Dim today As Date
                today = Now()
                today = today.ToString("dd/MM/yyyy")
                nom_fichier = "Backup/" + numero_code + "/dimanche/" + "date_sauvegarde.fic"

                FileOpen(1, nom_fichier, OpenMode.Input)
                today = LineInput(1)
                FileClose(1)

                dimanche = "Dimanche - " & today.ToString("dd/MM/yyyy")
                ListBox4.Items.Add(dimanche.ToString())
            End If


            ' With no qualifying weekday folder only the message is shown; the panel stays hidden
            ' and the other panels and menu are left as they were.
            If verifDossier = 0 Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("INFORMATION:   " & vbLf & "- Il n'y a pas de SAUVEGARDES à RESTAURER...")
                Exit Sub
            End If

            ' Same sequence as when opening the backup panel, so only the restore panel remains
            ' visible.
            vide_saisies()
            hide_panel()
            hide_menu()
            anim_panel_anim()
            Panel_Restauration.Show()

        Catch ex As Exception
            Dim messageErreur As String = "! Erreur dans le code : log_menu_19 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            FileOpen(1, "erreurs/log_menu_19.txt", OpenMode.Output)
            Print(1, messageErreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try
    End Sub
    Private Sub Button36_Click(sender As Object, e As EventArgs)
        Try

            ' Lets the user replace the restore destination in TextBox27, not the source.
            Dim FBD As New FolderBrowserDialog()
            FBD.RootFolder = System.Environment.SpecialFolder.Desktop
            FBD.Description = "Sélectionnez un répertoire SVP"

            FBD.ShowDialog()

            If FBD.SelectedPath = String.Empty Then
                Label1.Text = "Pas de sélection"
            Else
                TextBox27.Text = ""
                TextBox27.Text = FBD.SelectedPath
            End If

            FBD.Dispose()
        Catch ex As Exception
            Dim messageErreur As String = "! Erreur dans le code : log_menu_20 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            FileOpen(1, "erreurs/log_menu_20.txt", OpenMode.Output)
            Print(1, messageErreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try
    End Sub
    ''' <summary>
    ''' Copies the chosen backup folder back into the account folder.
    ''' </summary>
    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles bt_retaurer_restauration.Click

        Try

            Dim source As String
            Dim destination As String = ""

            source = ""

            'Sauvegarde du dossier source choisi par utilisateur
            If TextBox37.Text = "" Then
                If son = 1 Then
                    My.Computer.Audio.Play("sons/Attention.wav")
                Else
                    My.Computer.Audio.Play("sons/button-31.wav")
                End If
                MsgBox("ATTENTION:" & vbLf & "- Vous n'avez pas Choisi votre Dossier Source correctement" & vbLf & vbLf & "- Veuillez recommencer ...", vbCritical, "ATTENTION: Erreur")
                TextBox37.BackColor = Color.Red
                Label131.Visible = True

                Exit Sub
            Else

                ' Both paths come straight from the text boxes, so an edited TextBox27 changes
                ' where the files are restored.
                source = TextBox37.Text
                destination = TextBox27.Text

            End If

            'verif si dossier contient le flag code
            If System.IO.File.Exists("files/flag_code.fic") Then
            Else
                If son = 1 Then
                    My.Computer.Audio.Play("sons/Attention.wav")
                Else
                    My.Computer.Audio.Play("sons/button-31.wav")
                End If
                MsgBox("ATTENTION:" & vbLf & "- Le Dossier Choisi ne contient pas vos fichiers Compte !" & vbLf & vbLf & "- Veuillez recommencer ...", vbCritical, "ATTENTION: Erreur")
                ' Reached when files/flag_code.fic is missing relative to the working directory;
                ' the restore stops with the source box in red and Label131 shown.
                TextBox37.BackColor = Color.Red
                Label131.Visible = True

                Exit Sub
            End If

            ' Mirror of the backup: the chosen backup folder is copied back into the account folder.
            My.Computer.FileSystem.CopyDirectory(source, destination, True)

            ' The copy above ran with overwrite on, so same-named files in the account folder were
            ' replaced and files only present there were kept; the backup's date_sauvegarde.fic
            ' comes along too. The panel is hidden only after the copy, so a failed copy leaves it
            ' open.
            Panel_Restauration.Hide()
            show_menu()

            If son = 1 Then
                My.Computer.Audio.Play("sons/Sauvegarde_Effectuee.wav")
            End If

            ' Same success display as a save, through Label89 and the same blinking call.
            Label89.Text = "! RESTAURATION RÉUSSIE !"
            duree = 8
            sauve_reussie_clignotement()

        Catch ex As Exception
            Dim messageErreur As String = "! Erreur dans le code : log_menu_21 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            FileOpen(1, "erreurs/log_menu_21.txt", OpenMode.Output)
            Print(1, messageErreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try

    End Sub
    Private Sub Button37_Click(sender As Object, e As EventArgs)

        ' Closes the restore panel without copying anything.
        Panel_Restauration.Hide()
    End Sub

    Private Sub AjoutDuneAdresseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AjoutDuneAdresseToolStripMenuItem.Click
        panel_societe_saisie.Show()
    End Sub

    Private Sub ListerLesAdressesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ListerLesAdressesToolStripMenuItem.Click
        'chargement des donnees dans societes_liste_compte --> appeler par "make_societe_liste_societe()"
        flag_choix = 1
        ' flag_choix is set before Message_Donnees_Vides is called and flag_vide is read right
        ' after it; when flag_vide is 1 it is reset to 0 so the next click starts from a clear
        ' flag, and the list form is not shown.
        Message_Donnees_Vides()
        If flag_vide = 1 Then
            flag_vide = 0
        Else
            SOCIETES_Lister.Show()
        End If
    End Sub

    Private Sub ModifierDesAdressesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ModifierDesAdressesToolStripMenuItem.Click
        'charge ttes les societes sasies dns form modif
        flag_choix = 1
        ' Same data check as the list entry; flag_modif_societe is set to 3 only on the path that
        ' opens the modification form.
        Message_Donnees_Vides()
        If flag_vide = 1 Then
            flag_vide = 0
        Else
            'doit etre avant loadderniersocierecord --> car fait bug form modif societe
            flag_modif_societe = 3 'sert a voir les affichage des modif des societes
            SOCIETES_modifier.Show()
        End If
    End Sub
End Class
