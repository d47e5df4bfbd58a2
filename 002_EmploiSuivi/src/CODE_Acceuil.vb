' Runs the login window. On load it clears the erreurs folder, reads the local version from
' version.txt and, when a connection is available, compares it with a version file downloaded from
' the project site, then fades the window in. An eight-character user code, entered by button or
' Enter key, is accepted when files/<code>/<code>.fic exists under the application folder. The
' code is then written to files/flag_code.fic, this form is hidden and Menu_Base is shown. Labels
' share the flagson flag to drive the AIDE hover panel, and closing this form ends the process.
Imports System.IO
Imports System.Net

Public Class CODE_Acceuil

#Region "Variables Private"

    Const AW_BLEND = &H80000

    ''' <summary>
    ''' &amp;H10000 is the AnimateWindow hide flag; combined with winBlend it makes the window fade
    ''' out rather than slide.
    ''' </summary>
    Dim winHide As Integer = &H10000
    Dim winBlend As Integer = AW_BLEND

    ''' <summary>
    ''' Takes the window handle as Int32, so callers pass Me.Handle.ToInt32.
    ''' </summary>
    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Int32, ByVal dwTime As Int32, ByVal dwFlags As Int32) As Boolean
#End Region

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles bt_code_annuler.Click

        Label7.Visible = False
        ' Fades the window out over 1000 ms before the process is ended.
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
        ' Application.Exit would first raise CODE_Acceuil's FormClosing, which calls End: End
        ' itself, as Mono deadlocks on an End raised inside Application.Exit.
        End

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles bt_code_ok.Click
        Try
            Dim erreur As Boolean

            ' Only an exact length of 8 passes, and the empty-text test is already covered because
            ' Len of an empty string is 0. For example, "abc" gives 3 and is rejected, while
            ' "abcd1234" passes.
            erreur = ((Len(code_utilisateur.Text) <> 8) Or (code_utilisateur.Text = ""))

            If erreur = True Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur:" + vbLf + "- Sur la Saisie du CODE UTILISATEUR (Vide ou Trop Court ou Trop Long)." + vbLf + vbLf + "- Veuillez recommencer...")

                code_utilisateur.Text = ""
                ' Set after clearing the text: clearing fires code_utilisateur_TextChanged, which
                ' resets the colour to white and hides Label7, so the reverse order would lose the
                ' red highlight.
                code_utilisateur.BackColor = Color.Red
                Label7.Visible = True
                ' With the text empty, this puts the caret at position 0 before focusing.
                code_utilisateur.Select(code_utilisateur.Text.Length(), 0)
                code_utilisateur.Focus()
                Exit Sub
            Else
                Label7.Visible = False
            End If

            ' Example: code abcd1234 gives <application folder>/files/abcd1234/abcd1234.fic, and
            ' the account counts as existing only if that file does.
            nom_fichier = My.Application.Info.DirectoryPath & "/files/" & code_utilisateur.Text & "/" & code_utilisateur.Text & ".fic"

            erreur = True

            ' Comparing True with FileExists means the branch runs only when the account file
            ' exists; an unknown code falls to the empty Else and only clears the field below,
            ' with no message.
            If erreur = My.Computer.FileSystem.FileExists(nom_fichier) Then  ' Partie pour tester L'EXISTENCE du fichier "nom_fichier".

                Dim cde_Utl As String = code_utilisateur.Text
                ' The relative path resolves against the working directory, not DirectoryPath.
                ' File number 1 must be free, so every FileOpen in this form is closed before the
                ' next one. Code_Load checks for this file to decide whether to show the first-run
                ' message.
                FileOpen(1, "files/flag_code.fic", OpenMode.Output)
                Print(1, cde_Utl)
                FileClose(1)


                ' The form is hidden, not closed, since menu_FormClosing ends the whole process on
                ' any close.
                Me.Hide()
                Menu_Base.Show()
            Else

            End If

            ' Runs after both outcomes, so a wrong code leaves an empty, focused field.
            code_utilisateur.Text = ""
            code_utilisateur.Select(code_utilisateur.Text.Length(), 0)
            code_utilisateur.Focus()

        Catch ex As Exception
            Dim ligne As String = "Erreur dans le code : log_code_0   -   " + ex.ToString

            'Stocke la valeur ligne dans un fichier
            FileOpen(1, "erreurs/log_code_0.txt", OpenMode.Output)
            Print(1, ligne)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            Call Message_Erreur.erreur()

        End Try

    End Sub

    Private Sub Code_Load(sender As Object, e As EventArgs) Handles Me.Load

        Dim fichier As String
        Dim version As String
        Dim version_actuelle As String
        Dim version_derniere As String


        Label3.Text = copyright

        Dim programPath As String = My.Application.Info.DirectoryPath + "/erreurs/"
        If (Directory.Exists(programPath)) Then
            ' This handler is armed only when the erreurs folder exists. Any failure deleting or
            ' writing there, checking the connection or reading version.txt then jumps to
            ' SortirAvecErreur.
            On Error GoTo SortirAvecErreur
            ' suppression de tous les fichiers du dossier "erreurs"
            For Each f As String In Directory.GetFiles(programPath)
                File.Delete(f)
            Next
            ' After the wipe, ATTENTION.txt is recreated holding the value of line, so the folder
            ' keeps one file.
            FileOpen(1, "erreurs/ATTENTION.txt", OpenMode.Output)
            Print(1, line)
            FileClose(1)
        End If
        '
        ' lecture du fichier "version.txt" pour recuperer sa VERSION.
        fichier = "version.txt"
        version = ""

        FileOpen(1, fichier, OpenMode.Input)

        ' Each pass overwrites version, so the last line wins: a file with 1.0 then 1.2 yields
        ' 1.2, and an empty file leaves an empty string.
        While (Not EOF(1))
            version = LineInput(1)
        End While

        FileClose(1)

        Text = "EMPLOI Suivi" + "  -  " + "Version :" + version
        version_actuelle = version


        ' Without a connection, the update check is skipped and the form goes straight to the
        ' common tail at SortirPasDeConnexion.
        If IsConnectionAvailable() Then

        Else
            GoTo SortirPasDeConnexion
        End If

        ' On vérifie si une Mise à Jour EST DISPONIBLE

        If (File.Exists("version_der.txt")) Then
            File.Delete("version_der.txt")
        End If
        ' lecture du fichier "version_der.txt" sur le site de EMPLOI Suivi pour recuperer sa VERSION.
        On Error GoTo SortirAvecErreur2

        Dim sUrl As String = "http://emploi-suivi.example/sites/EMPLOI_Suivi/version_Der.txt"
        Dim i As Integer = FreeFile()
        Dim client As New WebClient
        Dim reponse As String

        client.DownloadFile(sUrl, "version_Der.txt")

        fichier = "version_der.txt"
        version = ""

        FileOpen(1, fichier, OpenMode.Input)

        While (Not EOF(1))
            version = LineInput(1)
        End While

        FileClose(1)
        version_derniere = version
        version = ""
        reponse = ""
        ' Versions are compared as plain strings, so any difference, older or newer, is offered as
        ' an update.
        If version_actuelle = version_derniere Then
            ' Pas de Mise à jour disponible SORTIR
        Else
            If version_actuelle <> version_derniere Then
                My.Computer.Audio.Play("sons/button-31.wav")
                reponse = MsgBox("Une Nouvelle Version est Disponible:" + vbLf + "Votre Version: " + version_actuelle + vbLf + "Nouvelle Version: " + version_derniere, MsgBoxStyle.YesNo, "EMPLOI_Suivi - Nouvelle Version Disponible")
            End If
            ' No jumps to the common tail; any other answer opens the project's web page and
            ' closes this form.
            If reponse = MsgBoxResult.No Then
                GoTo SortirPasDeConnexion
            Else
                System.Diagnostics.Process.Start("http://emploi-suivi.example//sites/EMPLOI_Suivi/")

                Me.Close()
                If (File.Exists("version_der.txt")) Then
                    File.Delete("version_der.txt")
                End If
                Me.Close()
            End If
        End If

' Common tail for every path that keeps the window open: removes the downloaded version file,
' shows the three buttons and starts the fade-in.
SortirPasDeConnexion:
        If (File.Exists("version_der.txt")) Then
            File.Delete("version_der.txt")
        End If
        bt_code_ok.Visible = True
        bt_code_annuler.Visible = True
        bt_code_nouvel_utilisateur.Visible = True

        code_utilisateur.Focus()
        ' Apparition progressive de la fenêtre (Opacity)
        Timer1.Enabled = True
        ' Starts nearly transparent; Timer1_Tick raises it from here.
        Me.Opacity = 0.1


        ' flag_code.fic is written by a successful login in this form, so its absence is treated
        ' as a first run and the user is pointed to the new-user button.
        If File.Exists("files/flag_code.fic") = False Then
            My.Computer.Audio.Play("sons/button-31.wav")
            MsgBox("INFORMATION:" + vbLf + "PREMIÈRE UTILISATION de EMPLOI Suivi :" + vbLf + "  Pour cette première utilisation, vous allez devoir" + vbLf + "  Cliquez sur le Bouton [Nouvel Utilisateur] afin de" + vbLf + "  Créer votre Nouveau Compte." + vbLf + " " + vbLf + "- A tout moment vous pouvez être aidé en cliquant sur le" + vbLf + "  petit bouton [Aide] dans le menu du haut.", MsgBoxStyle.OkOnly, "INFORMATION PREMIÈRE UTILISATION")
        End If

        ' Stops here so the normal path does not fall into the error labels below.
        Exit Sub

' Reached on a failure while cleaning erreurs or reading version.txt; the process ends after the
' message.
SortirAvecErreur:
        My.Computer.Audio.Play("sons/button-31.wav")
        MsgBox("INFORMATION:" + vbLf + "- Sur ce PC, Vous devez :" + vbLf + "    Lancer EMPLOI Suivi en Mode Administration." + vbLf + "    Vous n'avez pas tous les droits d'accès au Dossier: C:\" + vbLf + " " + vbLf + "- Pour lancer EMPLOI Suivi en mode adminitration:" + vbLf + " " + vbLf + "    1] CLic Droit sur l'icone EMPLOI Suivi sur le bureau." + vbLf + "    2] Exécuter en tant qu'Administrateur." + vbLf + "       ou" + vbLf + "    1] CLic Droit sur l'icone EMPLOI Suivi sur le bureau." + vbLf + "    2] Propriétés." + vbLf + "    3] Onglet Compatibilité." + vbLf + "    4] Cochez: Exécutez ce programme en tant qu'Administrateur." + vbLf + "    5] Cliquez sur OK", MsgBoxStyle.OkOnly, "ERREUR: PROBLÈME d'ADMINISTRATION")
        End
' Resume clears the error state and continues at the common tail, so the window still opens after
' a failed update check.
SortirAvecErreur2:
        System.Threading.Thread.Sleep(2000)
        Resume SortirPasDeConnexion
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles bt_code_nouvel_utilisateur.Click

        ' Opened without hiding this form, so the login window stays available behind it.
        Utilisateur_Nouveau.Show()

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub


    Private Sub code_utilisateur_KeyPress(sender As Object, e As KeyPressEventArgs) Handles code_utilisateur.KeyPress

        Try

            ' Only the Enter key (character 13) submits; it repeats the button's checks and logs
            ' to log_code_1 on failure.
            If e.KeyChar = Chr(13) Then

                Dim erreur As Boolean
                erreur = ((Len(code_utilisateur.Text) <> 8) Or (code_utilisateur.Text = ""))

                If erreur = True Then
                    My.Computer.Audio.Play("sons/button-31.wav")
                    MessageBox.Show("Erreur:" + vbLf + "- Sur la Saisie du CODE UTILISATEUR (Vide ou Trop Court ou Trop Long)." + vbLf + vbLf + "- Veuillez recommencer...")

                    code_utilisateur.Text = ""
                    code_utilisateur.Select(code_utilisateur.Text.Length(), 0)
                    code_utilisateur.Focus()

                Else

                End If

                nom_fichier = My.Application.Info.DirectoryPath & "/files/" & code_utilisateur.Text & "/" & code_utilisateur.Text & ".fic"

                erreur = True
                If erreur = My.Computer.FileSystem.FileExists(nom_fichier) Then  ' Partie pour tester L'EXISTENCE du fichier "nom_fichier".

                    Dim cde_Utl As String = code_utilisateur.Text
                    FileOpen(1, "files/flag_code.fic", OpenMode.Output)
                    Print(1, cde_Utl)
                    FileClose(1)


                    Me.Hide()
                    Menu_Base.Show()
                Else

                End If

                code_utilisateur.Text = ""
                code_utilisateur.Select(code_utilisateur.Text.Length(), 0)
                code_utilisateur.Focus()

            End If

        Catch ex As Exception
            Dim ligne As String = "Erreur dans le code : log_code_1   -   " + ex.ToString

            'Stocke la valeur ligne dans un fichier
            FileOpen(1, "erreurs/log_code_1.txt", OpenMode.Output)
            Print(1, ligne)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            Call Message_Erreur.erreur()

        End Try

    End Sub


    Private Sub FermerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FermerToolStripMenuItem.Click

        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
        ' Application.Exit would first raise CODE_Acceuil's FormClosing, which calls End: End
        ' itself, as Mono deadlocks on an End raised inside Application.Exit.
        End

    End Sub

    Private Sub AideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem.Click

        ' Relative path resolved against the working directory; the help opens on the keyword
        ' index at this topic.
        Dim Aide As String = "Aides\Emploi Suivi Aide.chm"
        Dim TexteRubrique As String = "Saisie Code Utilisateur"
        Call Help.ShowHelp(Me, Aide, HelpNavigator.KeywordIndex, TexteRubrique)

    End Sub

    ''' <summary>
    ''' Any close, whether from the window's close box or from code, ends the process here.
    ''' </summary>
    Private Sub menu_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing

        End

    End Sub

    Private Sub Code_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed

        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
        End

    End Sub


    Private Sub label34_MouseMove(sender As Object, e As MouseEventArgs) Handles Label34.MouseMove

        ' flagson is shared by the three hover labels. MouseMove fires repeatedly, so the flag
        ' lets the help sound play once per hover; each MouseLeave resets it to 0 and hides AIDE.
        AIDE.RichTextBox1.Text = "- Cliquez ici, si vous êtes un Nouvel Utilisateur.."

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

    Private Sub label1_MouseMove(sender As Object, e As MouseEventArgs) Handles Label1.MouseMove

        AIDE.RichTextBox1.Text = "- Cliquez ici, Si vous déjà Enregistré" + vbLf + "- Entrez votre CODE UTILISATEUR (8 caractères Alphanumériques - Caractères spéciaux)."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If

        AIDE.Show()

    End Sub

    Private Sub label1_MouseLeave(sender As Object, e As EventArgs) Handles Label1.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0

        AIDE.Hide()

    End Sub


    Private Sub label2_MouseMove(sender As Object, e As MouseEventArgs) Handles Label2.MouseMove

        AIDE.RichTextBox1.Text = "- Pour Voir et Découvrir EMPLOI Suivi, Utilisez le CODE UTILISATEUR suivant : admin123."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If

        AIDE.Show()

    End Sub

    Private Sub label2_MouseLeave(sender As Object, e As EventArgs) Handles Label2.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0

        AIDE.Hide()

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        ' Opens url_emploi_suivi with the system's default handler.
        System.Diagnostics.Process.Start(url_emploi_suivi)

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    ''' <summary>
    ''' Each tick adds 0.1 to the opacity set to 0.1 in Code_Load, so about nine ticks make the
    ''' window fully visible, after which the timer is disabled.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Me.Opacity = Me.Opacity + 0.1
        If Me.Opacity = 1 Then
            Timer1.Enabled = False

        End If

    End Sub



    ''' <summary>
    ''' Removes the error look set by an invalid entry as soon as the text changes, including when
    ''' code clears the field.
    ''' </summary>
    Private Sub code_utilisateur_TextChanged(sender As Object, e As EventArgs) Handles code_utilisateur.TextChanged

        Label7.Visible = False
        code_utilisateur.BackColor = Color.White

    End Sub

    Private Sub Button_Don_Click(sender As Object, e As EventArgs) Handles Button_Don.Click
        ' Opens a fixed web page with the system's default handler.
        System.Diagnostics.Process.Start("https://www.paypal.me/JeanExemple")
    End Sub
End Class
