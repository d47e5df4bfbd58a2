' Menu handlers for three jobs: opening the list of follow-ups (relances), wiping the current
' account (RAZ), and searching offers by number, origin, company or date. They share module state:
' the flat array data, which holds 13 fields per offer, its last index cpt, the search mode
' recherche and the chosen value recherche_choix. A search menu item sets recherche and fills the
' pick list. The validate button then checks the typed value against data and passes it through
' recherche_choix to Recherche_Offres_par_numero. Each handler writes any exception to a log file
' under erreurs/, plays a sound and calls erreur.
Imports System.Drawing.Drawing2D
Imports System.ComponentModel
Imports System.IO
Partial Public Class Menu_Base
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens Relances_Lister only when there is at least one follow-up to do, sizing the form from
    ''' the page setting in data(8); otherwise it shows an information box and opens nothing.
    ''' </summary>
    Private Sub ImprimerLesRELANCESToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImprimerLesRELANCESToolStripMenuItem.Click
        Dim nbr_item As Integer

        Dim pages As Integer
        Try


            ' charger_parametres runs first because data(7) and data(8) are read straight after
            ' it; the later calls may refill data.
            Call charger_parametres()
            nbr_item = data(7)
            pages = data(8)
            ' nombre_relances runs just before cpt_relances is tested, and a count of zero stops
            ' here with no form shown.
            Call nombre_relances()
            If cpt_relances = 0 Then
                My.Computer.Audio.Play("sons/button-31.wav", AudioPlayMode.Background)
                MsgBox("INFORMATION:" & Chr(10) & "- Il n'y a pas de RELANCES à faire actuellement." & Chr(10) & "- Veuillez Continuer...", MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, "INFORMATION")
            Else
                Call nombre_societes()
                ' Only the values 1 and 2 change the width, to 1320 or 1500 pixels; any other page
                ' setting leaves the form's width and start position as they are.
                If pages = 1 Then
                    Relances_Lister.Width = 1320
                    Relances_Lister.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
                End If
                If pages = 2 Then
                    Relances_Lister.Width = 1500
                    Relances_Lister.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
                End If


                ' The PDF and Excel export button and menu entry are hidden before Show, so this
                ' path opens the list without export.
                Relances_Lister.bt_relances_offres_export_pdf.Visible = False
                Relances_Lister.ExportPdfToolStripMenuItem.Visible = False
                Relances_Lister.bt_relances_offres_export_excel.Visible = False
                Relances_Lister.ExportExcelToolStripMenuItem.Visible = False
                Relances_Lister.Show()
            End If

        Catch ex As System.Exception
            ' The log is opened with OpenMode.Output under file number 1, so each error replaces
            ' the previous contents of log_menu_29.txt instead of appending.
            Dim texte_erreur As String = "! Erreur dans le code : log_menu_29 !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString()
            FileOpen(1, "erreurs/log_menu_29.txt", OpenMode.Output)
            Print(1, texte_erreur)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav", AudioPlayMode.Background)
            Call erreur()

        End Try
    End Sub

    ''' <summary>
    ''' Full reset of the current account after two Yes answers: it deletes
    ''' files/&lt;numero_code&gt;/, each weekday backup folder and then Backup/&lt;numero_code&gt;,
    ''' and then ends the program.
    ''' </summary>
    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles bt_raz.Click
        Try

            ' When son is 1 the warning sound plays; any other value plays the plain button sound.
            If son = 1 Then
                My.Computer.Audio.Play("sons/Attention.wav", AudioPlayMode.Background)
            Else
                My.Computer.Audio.Play("sons/button-31.wav", AudioPlayMode.Background)
            End If


            ' MsgBoxStyle.OkOnly is zero, so the buttons come from YesNo alone, shown with the
            ' Critical icon. Any answer but Yes goes to the Else branch, which calls show_menu.
            If MsgBox("ATTENTION:" & Chr(10) & "(Avant de répondre 'OUI', Pensez à Sauver vos DONNÉES)" & Chr(10) & "- Cette Procédure va SUPPRIMER TOUTES VOS DONNÉES !" & Chr(10) & "  et TOUTES LES DONNÉES SAUVEGARDÉES !" & Chr(10) & Chr(10) & "- Avez-vous fait une Sauvegarde sur un autre support" & Chr(10) & "  ou un autre Dossier ?" & Chr(10) & "- Voulez-vous continuer ?", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "SUPPRESSION de vos DONNÉES et COMPTE") = vbYes Then
                If son = 1 Then
                    My.Computer.Audio.Play("sons/Attention.wav", AudioPlayMode.Background)
                Else
                    My.Computer.Audio.Play("sons/button-31.wav", AudioPlayMode.Background)
                End If

                ' A No here leaves with Exit Sub before anything is deleted, and unlike the first
                ' refusal it does not call show_menu.
                If MsgBox("ATTENTION:" & Chr(10) & "CONFIRMATION de RAZ" & Chr(10) & Chr(10) & "- Voulez-vous continuer ?", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "SUPPRESSION de vos DONNÉES et COMPTE") = vbYes Then

                Else
                    Exit Sub
                End If

                ' flag_code_input runs before numero_code is first read in the paths below.
                Call flag_code_input()


                Dim Folder_del As String
                ' Only the files directly inside the folder are deleted before the non-recursive
                ' Directory.Delete, so the folder must hold no subfolder for the delete to
                ' succeed.
                Folder_del = My.Application.Info.DirectoryPath & "/files/" & numero_code & "/"
                If Directory.Exists(Folder_del) Then

                    For Each neD As String In Directory.GetFiles(Folder_del)
                        File.Delete(neD)
                    Next
                    Directory.Delete(Folder_del)
                End If

                ' Each weekday backup is removed only if its <numero_code>.fic file is found. That
                ' test uses a path relative to the current directory, while the folder that is
                ' deleted is built from the application directory. The same block repeats for all
                ' seven days, lundi to dimanche.
                If File.Exists("Backup/" & numero_code & "/lundi/" & numero_code & ".fic") Then
                    Folder_del = My.Application.Info.DirectoryPath & "/Backup/" & numero_code & "/lundi/"
                    If Directory.Exists(Folder_del) Then

                        For Each neD As String In Directory.GetFiles(Folder_del)
                            File.Delete(neD)
                        Next
                        Directory.Delete(Folder_del)
                    End If
                End If

                If File.Exists("Backup/" & numero_code & "/mardi/" & numero_code & ".fic") Then
                    Folder_del = My.Application.Info.DirectoryPath & "/Backup/" & numero_code & "/mardi/"
                    If Directory.Exists(Folder_del) Then

                        For Each neD As String In Directory.GetFiles(Folder_del)
                            File.Delete(neD)
                        Next
                        Directory.Delete(Folder_del)
                    End If
                End If

                If File.Exists("Backup/" & numero_code & "/mercredi/" & numero_code & ".fic") Then
                    Folder_del = My.Application.Info.DirectoryPath & "/Backup/" & numero_code & "/mercredi/"
                    If Directory.Exists(Folder_del) Then

                        For Each neD As String In Directory.GetFiles(Folder_del)
                            File.Delete(neD)
                        Next
                        Directory.Delete(Folder_del)
                    End If
                End If

                If File.Exists("Backup/" & numero_code & "/jeudi/" & numero_code & ".fic") Then
                    Folder_del = My.Application.Info.DirectoryPath & "/Backup/" & numero_code & "/jeudi/"
                    If Directory.Exists(Folder_del) Then

                        For Each neD As String In Directory.GetFiles(Folder_del)
                            File.Delete(neD)
                        Next
                        Directory.Delete(Folder_del)
                    End If
                End If
                If File.Exists("Backup/" & numero_code & "/vendredi/" & numero_code & ".fic") Then
                    Folder_del = My.Application.Info.DirectoryPath & "/Backup/" & numero_code & "/vendredi/"
                    If Directory.Exists(Folder_del) Then

                        For Each neD As String In Directory.GetFiles(Folder_del)
                            File.Delete(neD)
                        Next
                        Directory.Delete(Folder_del)
                    End If
                End If
                If File.Exists("Backup/" & numero_code & "/samedi/" & numero_code & ".fic") Then
                    Folder_del = My.Application.Info.DirectoryPath & "/Backup/" & numero_code & "/samedi/"
                    If Directory.Exists(Folder_del) Then

                        For Each neD As String In Directory.GetFiles(Folder_del)
                            File.Delete(neD)
                        Next
                        Directory.Delete(Folder_del)
                    End If
                End If
                If File.Exists("Backup/" & numero_code & "/dimanche/" & numero_code & ".fic") Then
                    Folder_del = My.Application.Info.DirectoryPath & "/Backup/" & numero_code & "/dimanche/"
                    If Directory.Exists(Folder_del) Then

                        For Each neD As String In Directory.GetFiles(Folder_del)
                            File.Delete(neD)
                        Next
                        Directory.Delete(Folder_del)
                    End If
                End If

                Folder_del = My.Application.Info.DirectoryPath & "/Backup/" & numero_code
                ' This Delete is not recursive, so any weekday folder still present makes it
                ' throw. A weekday folder stays when its .fic file was not found above. An account
                ' never saved has no Backup/numero_code folder.
                If Directory.Exists(Folder_del) Then Directory.Delete(Folder_del)
                ' End stops the whole process right after this box is closed, so no form stays
                ' open on the erased account and the user must restart and log in again.
                My.Computer.Audio.Play("sons/button-31.wav", AudioPlayMode.Background)
                MsgBox("INFORMATION: " & Chr(10) & "- Le Programme va s'arrêter et vous devrez relancer EMPLOI Suivi." & Chr(10) & "- Saisir alors un [Nouvel Utilisateur]" & Chr(10) & "  ou" & Chr(10) & "- Connectez-vous avec un autre Compte.", MsgBoxStyle.OkOnly, "INFORMATION")

                End

            Else

                ' Reached when the first confirmation is refused; the menu is shown again and
                ' nothing is deleted.
                Call show_menu()
                Exit Sub
            End If

        Catch ex As System.Exception
            Dim texte_erreur As String = "! Erreur dans le code : log_menu_30 !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString()
            FileOpen(1, "erreurs/log_menu_30.txt", OpenMode.Output)
            Print(1, texte_erreur)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav", AudioPlayMode.Background)
            Call erreur()

        End Try
    End Sub

    Private Sub TextBox33_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Empties the four search inputs: number, origin, company and date.
    ''' </summary>
    Private Sub Button18_Click_3(sender As Object, e As EventArgs)
        numero_offre_recherche.Text = ""
        origine_offre_recherche.Text = ""
        societe_offre_recherche.Text = ""
        date_offre_recherche.Text = ""
    End Sub

    ''' <summary>
    ''' Checks the value for the active search mode against data and, when at least one offer
    ''' matches, stores it in recherche_choix and opens Recherche_Offres_par_numero. An empty or
    ''' unmatched value shows an error, clears the field, shows Label130 and leaves.
    ''' </summary>
    Private Sub Button10_Click_1(sender As Object, e As EventArgs) Handles bt_valider_recherche.Click
        Dim flag As Integer
        Dim text As String
        Try
            flag = 0
            ' Mode 1 checks offer numbers, field 0 of each 13-field record. An empty field also
            ' turns ListBox1 red to point the user at the list.
            If recherche = 1 Then
                If numero_offre_recherche.Text = "" Then
                    My.Computer.Audio.Play("sons/button-31.wav", AudioPlayMode.Background)
                    MsgBox("ERREUR:" & Chr(10) & "- Vous n'avez pas Sélectionné de NUMÉRO d'Offre (Vide)" & Chr(10) & Chr(10) & "- Veuillez recommencer...")
                    numero_offre_recherche.Text = ""
                    ListBox1.BackColor = Color.Red
                    Label130.Visible = True
                    Exit Sub
                End If
                text = ""
                ' The loop steps 13 fields at a time to reach field 0 of each offer; with cpt = 25
                ' it reads data(0) and data(13) only. i is not declared in this method, so the
                ' loop uses the shared counter i.
                For i = 0 To cpt Step 13
                    text = data(i)
                    ' Numbers that begin with INCONNU or SPONTANÉE are cut to that prefix,
                    ' matching the single INCONNU and SPONTANÉE entries that the list offers.
                    ' Picking INCONNU therefore matches both INCONNU1 and INCONNU2.
                    If Mid(data(i), 1, 7) = "INCONNU" Then text = Mid(data(i), 1, 7)
                    If Mid(data(i), 1, 9) = "SPONTANÉE" Then text = Mid(data(i), 1, 9)
                    If text.ToString = numero_offre_recherche.Text.ToString Then flag = 1
                Next

                If flag = 1 Then

                Else
                    My.Computer.Audio.Play("sons/button-31.wav", AudioPlayMode.Background)
                    MsgBox("ERREUR:" & Chr(10) & "- Ce NUMÉRO d'Offre n'existe pas !" & Chr(10) & "  * Vérifiez que ce NUMÉRO existe bien dans vos Données" & Chr(10) & "    ou qu'il est bien Orthographié (Majuscules/minuscules)." & Chr(10) & Chr(10) & "- Veuillez recommencer...")
                    numero_offre_recherche.Text = ""
                    Label130.Visible = True
                    Exit Sub
                End If
                ' flag is reset after a match and the typed text, not the matched record, is
                ' passed on in recherche_choix.
                flag = 0
                recherche_choix = numero_offre_recherche.Text
                Call Recherche_Offres_par_numero.Show()

            End If
            '===================================================================
            If recherche = 2 Then
                If origine_offre_recherche.Text = "" Then
                    My.Computer.Audio.Play("sons/button-31.wav", AudioPlayMode.Background)
                    MsgBox("ERREUR:" & Chr(10) & "- Vous n'avez pas Sélectionné d'ORIGINE (Vide)" & Chr(10) & Chr(10) & "- Veuillez recommencer...")
                    origine_offre_recherche.Text = ""
                    ListBox2.BackColor = Color.Red
                    Label130.Visible = True
                    Exit Sub
                End If
                ' Mode 2 compares field 1 of each record, the origin, with exact string equality
                ' and no prefix handling.
                For i = 1 To cpt Step 13
                    If data(i) = origine_offre_recherche.Text Then flag = 1
                Next

                If flag = 1 Then

                Else
                    My.Computer.Audio.Play("sons/button-31.wav", AudioPlayMode.Background)
                    MsgBox("ERREUR:" & Chr(10) & "- Cette ORIGINE n'existe pas !" & Chr(10) & "  * Vérifiez que cette ORIGINE existe bien dans vos Données" & Chr(10) & "    ou qu'elle est bien Orthographiée (Majuscules/minuscules)." & Chr(10) & Chr(10) & "- Veuillez recommencer...")
                    origine_offre_recherche.Text = ""
                    Label130.Visible = True
                    Exit Sub
                End If
                flag = 0
                recherche_choix = origine_offre_recherche.Text
                Call Recherche_Offres_par_numero.Show()

            End If
            '===================================================================
            If recherche = 3 Then
                If societe_offre_recherche.Text = "" Then
                    My.Computer.Audio.Play("sons/button-31.wav", AudioPlayMode.Background)
                    MsgBox("ERREUR:" & Chr(10) & "- Vous n'avez pas Sélectionné de SOCIÉTÉ (Vide)" & Chr(10) & Chr(10) & "- Veuillez recommencer...")
                    societe_offre_recherche.Text = ""
                    ListBox3.BackColor = Color.Red
                    Label130.Visible = True
                    Exit Sub
                End If
                ' Mode 3 compares field 3 of each record, the company.
                For i = 3 To cpt Step 13
                    If data(i) = societe_offre_recherche.Text Then flag = 1
                Next

                If flag = 1 Then

                Else
                    My.Computer.Audio.Play("sons/button-31.wav", AudioPlayMode.Background)
                    MsgBox("ERREUR:" & Chr(10) & "- Cette SOCIÉTÉ n'existe pas !" & Chr(10) & "  * Vérifiez que cette SOCIÉTÉ existe bien dans vos Données" & Chr(10) & "    ou qu'elle est bien Orthographiée (Majuscules/minuscules)." & Chr(10) & Chr(10) & "- Veuillez recommencer...")
                    societe_offre_recherche.Text = ""
                    Label130.Visible = True
                    Exit Sub
                End If
                flag = 0
                recherche_choix = societe_offre_recherche.Text
                Call Recherche_Offres_par_numero.Show()

            End If
            '===================================================================
            If recherche = 4 Then
                If date_offre_recherche.Text = "" Then
                    My.Computer.Audio.Play("sons/button-31.wav", AudioPlayMode.Background)
                    MsgBox("ERREUR:" & Chr(10) & "- Vous n'avez pas Sélectionné de DATE d'Offre (Vide)" & Chr(10) & Chr(10) & "- Veuillez recommencer...")
                    date_offre_recherche.Text = ""
                    ListBox5.BackColor = Color.Red
                    Label130.Visible = True
                    Exit Sub
                End If

                ' Mode 4 compares field 6 of each record, the date. The typed text must equal the
                ' stored text exactly, so another date format will not match.
                For i = 6 To cpt Step 13
                    If data(i) = date_offre_recherche.Text Then flag = 1
                Next

                If flag = 1 Then

                Else
                    My.Computer.Audio.Play("sons/button-31.wav", AudioPlayMode.Background)
                    MsgBox("ERREUR:" & Chr(10) & "- Cette DATE n'existe pas !" & Chr(10) & "  * Vérifiez que cette DATE existe bien dans vos Données" & Chr(10) & Chr(10) & "- Veuillez recommencer...")
                    date_offre_recherche.Text = ""
                    Exit Sub
                End If
                flag = 0
                recherche_choix = date_offre_recherche.Text
                Call Recherche_Offres_par_numero.Show()

            End If
            '===================================================================
            numero_offre_recherche.Text = ""
            ' Reached after a successful search or when recherche is outside 1 to 4. Every failure
            ' above leaves through Exit Sub first, so the red list and Label130 it set stay in
            ' place.
            origine_offre_recherche.Text = ""
            date_offre_recherche.Text = ""
            CheckBox1.Checked = False
            CheckBox2.Checked = False
            CheckBox1.Visible = False
            CheckBox2.Visible = False
            ' The four lists go back to their common height of 420 pixels.
            ListBox1.Height = 420
            ListBox2.Height = 420
            ListBox3.Height = 420
            ListBox5.Height = 420
            Label130.Visible = False
        Catch ex As System.Exception
            Dim texte_erreur As String = "! Erreur dans le code : log_menu_31 !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString()
            FileOpen(1, "erreurs/log_cmenu_31.txt", OpenMode.Output)
            Print(1, texte_erreur)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav", AudioPlayMode.Background)
            Call erreur()

        End Try
    End Sub

    ''' <summary>
    ''' Leaves the search panel for the offers panel, clearing the number, origin and date fields
    ''' and both check boxes and showing Panel4 to Panel7 again.
    ''' </summary>
    Private Sub Button22_Click_1(sender As Object, e As EventArgs)
        numero_offre_recherche.Text = ""
        origine_offre_recherche.Text = ""
        date_offre_recherche.Text = ""
        CheckBox1.Checked = False
        CheckBox2.Checked = False
        CheckBox1.Visible = False
        CheckBox2.Visible = False
        Panel_recherche.Hide()
        Panel_Offres.Show()

        Panel4.Visible = True
        Panel5.Visible = True
        Panel6.Visible = True
        Panel7.Visible = True

    End Sub

    Private Sub Panel_recherche_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel_recherche.Paint

    End Sub

    ''' <summary>
    ''' Starts a search by offer number. It loads the offers and fills ListBox1 with every number,
    ''' except that all numbers beginning with INCONNU or SPONTANÉE are merged into one entry each.
    ''' It then swaps the offers panel for the search panel.
    ''' </summary>
    Private Sub RechercherParNToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RechercherParNToolStripMenuItem.Click
        Try

            ' recherche = 1 tells the validate button to check offer numbers, and only Panel4 of
            ' the four search panels stays visible.
            recherche = 1
            ListBox1.Height = 420
            MenuStrip9.Renderer = New MenuRendererDark
            Panel4.Visible = True
            Panel5.Visible = False
            Panel6.Visible = False
            Panel7.Visible = False

            i = 0
            Dim y As Integer = 0
            Dim z As Integer = 0

            ' File number 1 is closed first so the FileOpen(1, ...) below can take it even if it
            ' was left open.
            FileClose(1)

            Call flag_code_input()

            ' Message_Donnees_Vides sets flag_vide to 1 when there are no offers to search. The
            ' flag is put back to 0 here before leaving, so the next call starts clear.
            flag_choix = 0
            Call Message_Donnees_Vides()

            If flag_vide = 1 Then
                flag_vide = 0
                Exit Sub
            Else

                ' chargement_offres is called before the loops below read data and cpt.
                Call chargement_offres()

                tout = ""
                Dim flag_inco As Integer = 0
                Dim flag_spon As Integer = 0
                Dim compar As String
                compar = nom_societe.Text


                y = 0

                ' The first pass adds at most one INCONNU and one SPONTANÉE, in the order first
                ' seen. For the numbers INCONNU1, A12, SPONTANÉE3, INCONNU2 it adds INCONNU, then
                ' SPONTANÉE.
                For y = 0 To cpt Step 13
                    compar = data(y)
                    If Mid(compar, 1, 7) = "INCONNU" And flag_inco <> 1 Then
                        compar = "INCONNU"
                        flag_inco = 1
                        tout = tout & compar & Chr(13) & Chr(10)

                    End If
                    If Mid(compar, 1, 9) = "SPONTANÉE" And flag_spon <> 1 Then
                        compar = "SPONTANÉE"
                        flag_spon = 1
                        tout = tout & compar & Chr(13) & Chr(10)

                    End If

                Next

                ' The second pass adds every other number in data order without removing
                ' duplicates, so the example above ends with A12 after the two merged entries.
                For y = 0 To cpt Step 13
                    compar = data(y)
                    If Mid(compar, 1, 7) <> "INCONNU" And Mid(compar, 1, 9) <> "SPONTANÉE" Then
                        tout = tout & compar & Chr(13) & Chr(10)
                    End If
                Next

                ' The list is written to a temporary file and read back with ReadAllLines, so each
                ' CR LF appended above becomes one list entry. The file is read in the default
                ' encoding, the one Print wrote it in, and deleted right after loading.
                nom_fichier = "files/listbox.fic"
                FileOpen(1, nom_fichier, OpenMode.Output)
                Print(1, tout)
                FileClose(1)

                ListBox1.Items.Clear()
                ListBox1.Items.AddRange(IO.File.ReadAllLines("files/listbox.fic", System.Text.Encoding.Default))
                IO.File.Delete("files/listbox.fic")

                ' The menus and other panels are hidden and the animation runs before
                ' Panel_recherche is shown, so the search panel appears alone.
                Call hide_panel()
                Call hide_menu()

                Panel_Offres.Hide()
                Call anim_panel_anim()
                Panel_recherche.Show()

            End If
        Catch ex As System.Exception
            Dim texte_erreur As String = "! Erreur dans le code : log_menu_32 !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString()
            FileOpen(1, "erreurs/log_menu_32.txt", OpenMode.Output)
            Print(1, texte_erreur)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav", AudioPlayMode.Background)
            Call erreur()

        End Try
    End Sub

End Class
