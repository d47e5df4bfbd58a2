' Event handlers for the main menu form. They react to list, combo box, menu and button actions by
' filling text boxes, checking offer numbers against loaded data, opening list windows, help
' topics and web pages, and closing the application. Most handlers work through shared module
' state rather than calling each other: loader routines such as chargement_offres and
' charger_parametres fill the shared data array and counters like cpt, cpt_relances and
' cpt_saisies, and the handlers then read those values. Flags such as flag_choix, flag_vide,
' clic_origine, clic_metier and flag_modif_societe carry choices between this form and the
' routines it calls, so each loader must run before its results are read. Handlers wrapped in Try
' write the exception text to a named log file under erreurs, play an error sound and show the
' shared error message.
Imports System.Runtime.InteropServices
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Timers
Imports System.Timers.Timer
Imports System.Data.OleDb
Imports Emploi_Suivi.Variables_Public
Partial Public Class Menu_Base
    Inherits System.Windows.Forms.Form

    ' -----------------------------------------------------------------------------------------------

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub ListBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox4.SelectedIndexChanged

        ' Any exception while building the path below is caught and logged under the code
        ' log_menu_37, so it does not reach the user unhandled.
        Try

            ' The selected entry is copied into TextBox32 first because the day tests below read
            ' that text box, not the list itself.
            TextBox32.Text = ListBox4.Text

            ' Chemin physique
            If Mid(TextBox32.Text, 1, 5) = "Lundi" Then
                TextBox37.Text = My.Application.Info.DirectoryPath & "/" & "Backup" & "/" & numero_code & "/" & "lundi" & "/"
            End If
            If Mid(TextBox32.Text, 1, 5) = "Mardi" Then
                TextBox37.Text = My.Application.Info.DirectoryPath & "/" & "Backup" & "/" & numero_code & "/" & "mardi" & "/"
            End If
            ' Mercredi and Vendredi are matched by their five-letter stems, while the folder name
            ' uses the full lower-case day.
            If Mid(TextBox32.Text, 1, 5) = "Mercr" Then
                TextBox37.Text = My.Application.Info.DirectoryPath & "/" & "Backup" & "/" & numero_code & "/" & "mercredi" & "/"
            End If
            If Mid(TextBox32.Text, 1, 5) = "Jeudi" Then
                TextBox37.Text = My.Application.Info.DirectoryPath & "/" & "Backup" & "/" & numero_code & "/" & "jeudi" & "/"
            End If
            If Mid(TextBox32.Text, 1, 5) = "Vendr" Then
                TextBox37.Text = My.Application.Info.DirectoryPath & "/" & "Backup" & "/" & numero_code & "/" & "vendredi" & "/"
            End If
            If Mid(TextBox32.Text, 1, 5) = "Samed" Then
                TextBox37.Text = My.Application.Info.DirectoryPath & "/" & "Backup" & "/" & numero_code & "/" & "samedi" & "/"
            End If
            If Mid(TextBox32.Text, 1, 5) = "Diman" Then
                TextBox37.Text = My.Application.Info.DirectoryPath & "/" & "Backup" & "/" & numero_code & "/" & "dimanche" & "/"
            End If

        Catch ex As Exception

            ' The message joins the fixed code log_menu_37 with the full exception text, including
            ' its stack trace, so the log shows which handler failed and where.
            Dim erreur As String
            erreur = "! Erreur dans le code : " & "log_menu_37" & " !" & vbNewLine & vbNewLine
            erreur &= "Description :" & vbNewLine & ex.ToString

            ' File number 1 is opened in Output mode, which recreates the file, so each new
            ' failure replaces the previous log for this code. The path is relative to the current
            ' working directory.
            FileOpen(1, "erreurs/" & "log_menu_37" & ".txt", OpenMode.Output)
            Print(1, erreur)
            FileClose(1)

            ' The error sound starts before the shared error dialog is shown.
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()

        End Try

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub Menu_Base_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' Audio.Play returns at once and plays in the background. The four-second sleep keeps the
        ' process alive long enough for the exit sound to be heard when the sound option is 1.
        If son = 1 Then
            My.Computer.Audio.Play("sons/Quitter.wav")
            System.Threading.Thread.Sleep(4000)
        End If
        ' The window is animated out over 1000 ms with the hide and blend flags. End then stops
        ' the whole application at once, so other forms are not closed through their normal
        ' events.
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
        End

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub ListBox5_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox5.SelectedIndexChanged

        ' Selecting a date hides the warning label and restores the white background, then the
        ' chosen text becomes the search date.
        Label130.Visible = False
        ListBox5.BackColor = Color.White
        date_offre_recherche.Text = ListBox5.Text

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click

        ' The help file path is relative, so it resolves against the current working directory.
        ' Process.Start lets the shell open the .chm with its associated viewer.
        Dim myProcess As Process = New Process()
        myProcess.StartInfo.FileName = "Aides\Emploi Suivi Aide.chm"
        myProcess.Start()

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub ComboBox2_click(sender As Object, e As EventArgs) Handles ComboBox2.Click

        ' Offers are reloaded into the shared data array and cpt before each check, so the
        ' comparison uses the offers currently stored.
        Call Fonction_offres_charger.chargement_offres()
        Dim compteur As Integer
        compteur = cpt
        ' i is not declared in this method, so the loop uses a shared counter. Each offer takes 13
        ' consecutive slots of data, with its number in the first slot. With cpt = 38 the loop
        ' tests indexes 0, 13 and 26, then stops when i reaches 39.
        i = 0
        Do While i <= compteur
            Dim zozo As String = Mid(numero_offre.Text, 1, 9)
            ' A match counts as a duplicate only when the typed number does not start with
            ' SPONTANÉE or INCONNU, so those generic numbers can be entered many times. The And
            ' operator evaluates all three tests on every pass.
            If data(i).ToString = numero_offre.Text.ToString And Mid(numero_offre.Text, 1, 9) <> "SPONTANÉE" And Mid(numero_offre.Text, 1, 7) <> "INCONNU" Then

                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" & vbLf & "- Ce NUMÉRO d'Offre et Cette Offre existe déjà dans EMPLOI Suivi !" & vbLf & vbLf &
                        "- Veuillez recommencer...")
                ' On a duplicate the number is cleared, painted red and Label7 is shown. Selecting
                ' at position 0 with length 0 puts the caret in the now empty box before focus
                ' returns to it, and Exit Sub ends the scan at the first match.
                numero_offre.Text = ""
                numero_offre.BackColor = Color.Red
                Label7.Visible = True
                numero_offre.Select(numero_offre.Text.Length, 0)
                numero_offre.Focus()
                Exit Sub
            End If
            i = i + 13
        Loop

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged

        ' Choosing a value hides the duplicate warning, resets the colour and sets clic_origine to
        ' 1 to record that a selection was made. It then repeats the same 13-slot duplicate scan
        ' as the click handler.
        Label7.Visible = False
        ComboBox2.BackColor = Color.White
        clic_origine = 1
        Call Fonction_offres_charger.chargement_offres()
        Dim compteur As Integer
        compteur = cpt
        i = 0
        Do While i <= compteur
            Dim zozo As String = Mid(numero_offre.Text, 1, 9)
            If data(i).ToString = numero_offre.Text.ToString And Mid(numero_offre.Text, 1, 9) <> "SPONTANÉE" And Mid(numero_offre.Text, 1, 7) <> "INCONNU" Then

                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" & vbLf & "- Ce NUMÉRO d'Offre et Cette Offre existe déjà dans EMPLOI Suivi !" & vbLf & vbLf &
                        "- Veuillez recommencer...")
                numero_offre.Text = ""
                numero_offre.BackColor = Color.Red
                Label7.Visible = True
                numero_offre.Select(numero_offre.Text.Length, 0)
                numero_offre.Focus()
                Exit Sub
            End If
            i = i + 13
        Loop

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub ComboBox1_click(sender As Object, e As EventArgs) Handles ComboBox1.Click

        ' The same duplicate scan as the ComboBox2 handlers, run when ComboBox1 is clicked.
        Call Fonction_offres_charger.chargement_offres()
        Dim compteur As Integer
        compteur = cpt
        i = 0
        Do While i <= compteur
            Dim zozo As String = Mid(numero_offre.Text, 1, 9)
            If data(i).ToString = numero_offre.Text.ToString And Mid(numero_offre.Text, 1, 9) <> "SPONTANÉE" And Mid(numero_offre.Text, 1, 7) <> "INCONNU" Then

                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" & vbLf & "- Ce NUMÉRO d'Offre et Cette Offre existe déjà dans EMPLOI Suivi !" & vbLf & vbLf &
                        "- Veuillez recommencer...")
                numero_offre.Text = ""
                numero_offre.BackColor = Color.Red
                Label7.Visible = True
                numero_offre.Select(numero_offre.Text.Length, 0)
                numero_offre.Focus()
                Exit Sub
            End If
            i = i + 13
        Loop

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

        Label7.Visible = False
        ComboBox1.BackColor = Color.White
        ' clic_metier is set to 1 to record the selection. The scan that follows uses the same
        ' data layout and exclusions as the other three handlers.
        clic_metier = 1
        Call Fonction_offres_charger.chargement_offres()
        Dim compteur As Integer
        compteur = cpt
        i = 0
        Do While i <= compteur
            Dim zozo As String = Mid(numero_offre.Text, 1, 9)
            If data(i).ToString = numero_offre.Text.ToString And Mid(numero_offre.Text, 1, 9) <> "SPONTANÉE" And Mid(numero_offre.Text, 1, 7) <> "INCONNU" Then

                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" & vbLf & "- Ce NUMÉRO d'Offre et Cette Offre existe déjà dans EMPLOI Suivi !" & vbLf & vbLf &
                        "- Veuillez recommencer...")
                numero_offre.Text = ""
                numero_offre.BackColor = Color.Red
                Label7.Visible = True
                numero_offre.Select(numero_offre.Text.Length, 0)
                numero_offre.Focus()
                Exit Sub
            End If
            i = i + 13
        Loop

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub MenuStrip3_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip3.ItemClicked

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub ExportationsPDFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportationsPDFToolStripMenuItem.Click

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub OuvrirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OuvrirToolStripMenuItem.Click

        ' The window is restored only when it is minimised, so a maximised window is left
        ' unchanged.
        If WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Normal
        End If

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub MiniToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles MiniToolStripMenuItem2.Click

        ' The window is minimised only from the Normal state, so a maximised window is not
        ' changed.
        If WindowState = FormWindowState.Normal Then
            Me.WindowState = FormWindowState.Minimized
        End If

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub SiteToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles SiteToolStripMenuItem2.Click

        'Site et forum de EMPLOI Suivi
        Process.Start(url_emploi_suivi)

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub ForumToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ForumToolStripMenuItem2.Click

        'Site et forum de EMPLOI Suivi
        Process.Start(url_emploi_suivi)

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub AideToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem2.Click

        ' Opens the same relative help file through the shell as Button1 does.
        Dim myProcess As Process = New Process()
        myProcess.StartInfo.FileName = "Aides\Emploi Suivi Aide.chm"
        myProcess.Start()

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub FermerToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FermerToolStripMenuItem1.Click

        ' The same exit sequence as FormClosed: an optional sound with a four-second wait, then
        ' the fade-out animation.
        If son = 1 Then
            My.Computer.Audio.Play("sons/Quitter.wav")
            System.Threading.Thread.Sleep(4000)
        End If
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
        Dim leProc As System.Diagnostics.Process
        ' Every running process is listed, and any whose ProcessName equals the literal
        ' Emploi_Suivi.exe is killed before End stops this one.
        For Each leProc In Process.GetProcesses()
            If leProc.ProcessName = "Emploi_Suivi.exe" Then
                leProc.Kill()
            End If
        Next
        End

    End Sub

    ' -----------------------------------------------------------------------------------------------

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' heurFin is set two minutes after the form loads, before Timer4 starts, so the value is
        ' in place before any tick of that timer.
        heurFin = Now.AddMinutes(2)
        Timer4.Start()

    End Sub

    ' -----------------------------------------------------------------------------------------------

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click

        ' ShowHelp with KeywordIndex opens the help file's index at the given keyword. The path is
        ' relative, like the other help calls.
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, ("Les Liens"))

    End Sub

    ' -----------------------------------------------------------------------------------------------

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click

        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, ("Vos Paramètres"))

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub Bt_Lister_Offres_Click(sender As Object, e As EventArgs) Handles Bt_Lister_Offres.Click

        ' Offers are loaded first so that the empty-data check below can see them.
        Try
            'Lister les Offres en cours d'EMPLOI Suivi
            Call Fonction_offres_charger.chargement_offres()

            ' flag_choix is set to 0 before the shared empty-data check, whereas the societies
            ' button sets 1. When the check sets flag_vide to 1, the handler resets it to 0 and
            ' leaves without opening the list, so the next click starts clean.
            flag_choix = 0
            Call Fonction_Message_Compte_vide.Message_Donnees_Vides()
            If flag_vide = 1 Then
                flag_vide = 0
                Exit Sub
            End If

            Dim a As Integer
            Dim b As Integer

            ' After this call, data(8) chooses the list window width: 1 gives 1308 pixels, 2 gives
            ' 1500, and any other value keeps the designer width. Both recognised values also
            ' centre the window on screen.
            Call Fonction_Parametres_Charger.charger_parametres()
            a = data(7)
            b = data(8)

            If b = 1 Then
                OFFRES_Lister.Width = 1308
                OFFRES_Lister.StartPosition = FormStartPosition.CenterScreen
            End If

            If b = 2 Then
                OFFRES_Lister.Width = 1500
                OFFRES_Lister.StartPosition = FormStartPosition.CenterScreen
            End If

            ' Show uses the default form instance, so a repeated click while the list is open
            ' brings up the same window.
            OFFRES_Lister.Show()

        Catch ex As Exception

            ' The same logging scheme as above, under the code log_menu_38.
            Dim erreur As String
            erreur = "! Erreur dans le code : " & "log_menu_38" & " !" & vbNewLine & vbNewLine
            erreur &= "Description :" & vbNewLine & ex.ToString

            FileOpen(1, "erreurs/" & "log_menu_38" & ".txt", OpenMode.Output)
            Print(1, erreur)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()

        End Try


    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub Bt_Lister_Societes_Click(sender As Object, e As EventArgs) Handles Bt_Lister_Societes.Click

        'Lister les Sociétés en cours d'EMPLOI Suivi
        flag_choix = 1
        ' flag_choix = 1 selects the societies case of the shared empty-data check. Unlike the
        ' other list buttons, this handler has no Try block, so an exception here is not written
        ' to a log.
        Call Fonction_Message_Compte_vide.Message_Donnees_Vides()

        If flag_vide = 1 Then
            flag_vide = 0
            Exit Sub
        End If

        SOCIETES_Lister.Show()

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub Bt_Lister_Relances_Click(sender As Object, e As EventArgs) Handles Bt_Lister_Relances.Click

        Try
            ' nombre_relances fills cpt_relances. When it is 0, the user is told there are no
            ' follow-ups and no window opens.
            Call Fonction_NBR_nbr_relances.nombre_relances()
            If cpt_relances = 0 Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MsgBox("INFORMATION:" & vbLf & "- Il n'y a pas de RELANCES à faire actuellement." & vbLf & "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")
                Exit Sub
            End If

            'Lister les Relances à faire, en cours d'EMPLOI Suivi

            Dim a As Integer
            Dim b As Integer

            ' The same width rule as the offer list, except that option 1 gives 1320 pixels.
            Call Fonction_Parametres_Charger.charger_parametres()
            a = data(7)
            b = data(8)

            If b = 1 Then
                Relances_Lister.Width = 1320
                Relances_Lister.StartPosition = FormStartPosition.CenterScreen
            End If

            If b = 2 Then
                Relances_Lister.Width = 1500
                Relances_Lister.StartPosition = FormStartPosition.CenterScreen
            End If

            Relances_Lister.Show()

        Catch ex As Exception

            ' The same logging scheme, under the code log_menu_39.
            Dim erreur As String
            erreur = "! Erreur dans le code : " & "log_menu_39" & " !" & vbNewLine & vbNewLine
            erreur &= "Description :" & vbNewLine & ex.ToString

            FileOpen(1, "erreurs/" & "log_menu_39" & ".txt", OpenMode.Output)
            Print(1, erreur)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()

        End Try

    End Sub

    ' -----------------------------------------------------------------------------------------------

    Private Sub Button13_Click_1(sender As Object, e As EventArgs) Handles Button13.Click

        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, ("Aide Menu Relances"))

    End Sub

    ' -----------------------------------------------------------------------------------------------

    Private Sub ToolStripMenuItem2_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click

        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, ("Menu Principal"))

    End Sub

    ' -----------------------------------------------------------------------------------------------

    Private Sub Button7_Click_2(sender As Object, e As EventArgs) Handles Button_Don.Click

        Process.Start("https://www.paypal.me/GalneVia")

    End Sub

    Private Sub ImpressionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImpressionsToolStripMenuItem.Click

    End Sub

    Private Sub Button16_Click_3(sender As Object, e As EventArgs) Handles Button16.Click

    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click

        ' The address is built by appending a relative path to url_emploi_suivi, so that base must
        ' end with a slash. The shell opens it with the default handler.
        Process.Start(url_emploi_suivi & "DL/100_Questions_classiques_entretien_embauche.doc")

    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click

        Process.Start(url_emploi_suivi & "DL/CV_Pack_Expert.rar")

    End Sub

    Private Sub Button18_Click_4(sender As Object, e As EventArgs) Handles Button18.Click

        Process.Start("http://downloads.example//sites/EMPLOI_Suivi/DL/Generateur_de_lettre_motivation.zip")

    End Sub

    Private Sub Button7_Click_3(sender As Object, e As EventArgs) Handles Button7.Click

        Process.Start(url_emploi_suivi & "DL/lettres_motivation.zip")

    End Sub

    Private Sub Button17_Click_3(sender As Object, e As EventArgs) Handles Button17.Click

        Process.Start(url_emploi_suivi & "DL/modeles_cv.zip")

    End Sub

    Private Sub Button23_Click_2(sender As Object, e As EventArgs) Handles Button23.Click

        Process.Start("http://www.gratilog.net/xoops/modules/mydownloads/singlefile.php?cid=258&lid=3156")

    End Sub

    Private Sub Button22_Click_2(sender As Object, e As EventArgs) Handles Button22.Click

        Process.Start("http://www.commentcamarche.net/download/telecharger-34105403-emploi-suivi")

    End Sub

    Private Sub Button21_Click_1(sender As Object, e As EventArgs) Handles Button21.Click

        Process.Start("https://toolslib.net/downloads/viewdownload/547-emploi-suivi/")

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub But_Saisies_Click(sender As Object, e As EventArgs) Handles But_Saisies.Click

        Try
            ' nombre_suivis fills cpt_saisies. A count of 0 shows an information box and stops
            ' before any window is opened.
            Call Fonction_NBR_nbr_suivis.nombre_suivis()
            If cpt_saisies = 0 Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MsgBox("INFORMATION:" & vbLf & "- Il n'y a pas de SUIVIS à faire actuellement." & vbLf & "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")
                Exit Sub
            End If

            'Lister les Suivis d'Offres en cours dans EMPLOI Suivi

            Dim a As Integer
            Dim b As Integer

            ' The same width rule as the follow-up list: 1320 pixels for option 1, 1500 for option
            ' 2.
            Call Fonction_Parametres_Charger.charger_parametres()
            a = data(7)
            b = data(8)

            If b = 1 Then
                SUIVIS_Lister.Width = 1320
                SUIVIS_Lister.StartPosition = FormStartPosition.CenterScreen
            End If

            If b = 2 Then
                SUIVIS_Lister.Width = 1500
                SUIVIS_Lister.StartPosition = FormStartPosition.CenterScreen
            End If

            SUIVIS_Lister.Show()

        Catch ex As Exception

            ' The same logging scheme, under the code log_menu_40.
            Dim erreur As String
            erreur = "! Erreur dans le code : " & "log_menu_40" & " !" & vbNewLine & vbNewLine
            erreur &= "Description :" & vbNewLine & ex.ToString

            FileOpen(1, "erreurs/" & "log_menu_40" & ".txt", OpenMode.Output)
            Print(1, erreur)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()

        End Try


    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub Button25_Click_2(sender As Object, e As EventArgs) Handles Button25.Click

        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, ("aide Menu Suivis"))

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub Button24_Click_2(sender As Object, e As EventArgs) Handles Button24.Click

        Try
            ' The same pre-check as But_Saisies: nothing opens when cpt_saisies is 0.
            Call Fonction_NBR_nbr_suivis.nombre_suivis()
            If cpt_saisies = 0 Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MsgBox("INFORMATION:" & vbLf & "- Il n'y a pas de SUIVIS à faire actuellement." & vbLf & "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")
                Exit Sub
            End If

            'Lister les Suivis d'Offres en cours dans EMPLOI Suivi


            Dim a As Integer
            Dim b As Integer

            Call Fonction_Parametres_Charger.charger_parametres()
            a = data(7)
            b = data(8)

            If b = 1 Then
                SUIVIS_Lister.Width = 1320
                SUIVIS_Lister.StartPosition = FormStartPosition.CenterScreen
            End If

            If b = 2 Then
                SUIVIS_Lister.Width = 1500
                SUIVIS_Lister.StartPosition = FormStartPosition.CenterScreen
            End If

            SUIVIS_Modifier.Show()

        Catch ex As Exception

            ' The same logging scheme, under the code log_menu_41.
            Dim erreur As String
            erreur = "! Erreur dans le code : " & "log_menu_41" & " !" & vbNewLine & vbNewLine
            erreur &= "Description :" & vbNewLine & ex.ToString

            FileOpen(1, "erreurs/" & "log_menu_41" & ".txt", OpenMode.Output)
            Print(1, erreur)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()

        End Try


    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub PrincipeDeFonctionnementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PrincipeDeFonctionnementToolStripMenuItem.Click

        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, ("Principe"))

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub Label25_Click_1(sender As Object, e As EventArgs)

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub AnnuaireSociétésToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AnnuaireSociétésToolStripMenuItem.Click

        ' Other panels and menus are hidden first, so only the directory panel is visible. The
        ' society list and six input boxes are then cleared so no earlier entry carries over.
        Call Fonction_Panel_Hide.hide_panel()
        Call Fonction_Menu_Hide.hide_menu()

        List_Nom_Societes.Items.Clear()
        TextBox47.Text = ""
        TextBox46.Text = ""
        TextBox45.Text = ""
        TextBox21.Text = ""
        TextBox14.Text = ""
        TextBox13.Text = ""

        Button27.Visible = False

        ' flag_modif_societe is reset to 0 before the panel is shown, so a value set earlier on
        ' this form does not carry into the new directory session.
        flag_modif_societe = 0

        Panel_Annuaire.Show()

    End Sub

    ' ----------------------------------------------------------------------------------------------- 

    Private Sub MenuStrip10_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip10.ItemClicked

    End Sub

End Class
