''' <summary>
''' Moves data from an older installation folder into the installation folder named in the settings.
''' The user picks the old folder, which defaults to a fixed path set on load. Saving checks that
''' the path ends in the expected 12-character folder name, and that it exists and is not the
''' configured folder. It then replaces the configured folder's files and Backup subfolders with the
''' old folder's copies and deletes the old folder.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' Lets the user choose the old folder and puts the chosen path into TextBox26, which the save
    ''' handler reads.
    ''' </summary>
    Private Sub bt_parcourir_sauvegarde_Click(sender As Object, e As EventArgs) Handles bt_parcourir_sauvegarde.Click

        Dim FolderBrowserDialog1 As New System.Windows.Forms.FolderBrowserDialog()

        With FolderBrowserDialog1
            .RootFolder = Environment.SpecialFolder.Desktop
            .Description = "Sélectionnez un répertoire SVP"
            .ShowDialog()
            Me.TextBox26.Text = .SelectedPath
            .Dispose()
        End With

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.TextBox26.Text = "C:\Program Files (x86)\EMPLOI Suivi"

        ' Chr(10) line feeds split the notice into separate lines in the text box.
        Me.TextBox1.Text = "ATTENTION :" & Chr(10) &
                           "  * Si vous avez installé EMPLOI Suivi dans un autre Répertoire" & Chr(10) &
                           "    que celui par défaut,  veuillez  cliquer  sur  Parcouri  et" & Chr(10) &
                           "    choisir le Répertoire [EMPLOI Suivi] de votre installation."

    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub bt_sauver_sauvegarde_Click(sender As Object, e As EventArgs) Handles bt_sauver_sauvegarde.Click

        Dim Dossier_Migrer As String = ""
        Dim Dossier_destinaire As String
        Dim Nom_Dossier As String = ""

        Dossier_destinaire = My.Settings.Dossier_Installation & "/"

        Dossier_Migrer = Me.TextBox26.Text

        If Dossier_Migrer.Length < 12 Then
            MsgBox("ATTENTION:       " & Chr(10) &
                   "- ERREUR sur le Dossier Choisi:" & Chr(10) &
                   "    * Vous n'avez pas choisi le bon Dossier d'EMPLOI Suivi !!!" & Chr(10) &
                   "    * Veuillez bien choisir le Dossier d'installation..." & Chr(10) &
                   Chr(10) &
                   "- Recommencer...")

            Exit Sub
        End If

        ' Takes the last 12 characters. A path that ends with a separator fails the next test,
        ' because its last character is that separator.
        Nom_Dossier = Dossier_Migrer.Substring(Dossier_Migrer.Length - 12, 12)

        If Nom_Dossier <> "EMPLOI Suivi" Then
            MsgBox("ATTENTION:       " & Chr(10) &
                   "- ERREUR sur le Dossier Choisi:" & Chr(10) &
                   "    * Vous n'avez pas choisi le bon Dossier d'EMPLOI Suivi !!!" & Chr(10) &
                   "    * Veuillez bien choisir le Dossier d'installation..." & Chr(10) &
                   Chr(10) &
                   "- Recommencer...")

            Exit Sub
        End If

        Dim path2 As String = Dossier_Migrer
        If System.IO.Directory.Exists(path2) AndAlso Not String.Equals(System.IO.Path.GetFullPath(path2), System.IO.Path.GetFullPath(My.Settings.Dossier_Installation).TrimEnd("\"c, "/"c), StringComparison.OrdinalIgnoreCase) Then

            Dossier_Migrer = My.Settings.Dossier_Installation & "/files"

            ' <Dossier_Installation>/files must already exist, or DeleteDirectory throws before anything
            ' is copied. Clearing it first means the copy leaves no stale files behind.
            My.Computer.FileSystem.DeleteDirectory(Dossier_Migrer, Microsoft.VisualBasic.FileIO.DeleteDirectoryOption.DeleteAllContents)

            Dossier_destinaire = My.Settings.Dossier_Installation & "/files"
            ' Source and destination are now the files subfolders of the old and new folders. With
            ' overwrite set to True, existing target files are replaced.
            Dossier_Migrer = Me.TextBox26.Text + "/files/"

            My.Computer.FileSystem.CopyDirectory(Dossier_Migrer, Dossier_destinaire, True)


            Dossier_Migrer = My.Settings.Dossier_Installation & "/Backup"

            ' The Backup subfolder is cleared the same way, so it must also exist already.
            My.Computer.FileSystem.DeleteDirectory(Dossier_Migrer, Microsoft.VisualBasic.FileIO.DeleteDirectoryOption.DeleteAllContents)

            Dossier_destinaire = My.Settings.Dossier_Installation & "/Backup"
            Dossier_Migrer = Me.TextBox26.Text + "/Backup/"

            My.Computer.FileSystem.CopyDirectory(Dossier_Migrer, Dossier_destinaire, True)

            Dossier_Migrer = Me.TextBox26.Text

            ' The old folder is deleted only after both copies. An exception from any earlier step
            ' stops the handler before this, so the old folder is left in place.
            My.Computer.FileSystem.DeleteDirectory(Dossier_Migrer, Microsoft.VisualBasic.FileIO.DeleteDirectoryOption.DeleteAllContents)
        Else
            MsgBox("ATTENTION:       " & Chr(10) &
                   "- ERREUR sur le Dossier Choisi:" & Chr(10) &
                   "    * Vous n'avez pas choisi le bon Dossier d'EMPLOI Suivi !!!" & Chr(10) &
                   "    * Veuillez bien choisir le Dossier d'installation..." & Chr(10) &
                   Chr(10) &
                   "- Recommencer...")

            Exit Sub
        End If


        ' Reached only when every delete and copy has finished without throwing.
        MsgBox("INFORMATION:       " & Chr(10) &
               "- LA MIGRATION S'EST BIEN DÉROULÉE:" & Chr(10) &
               "    * Vous pouvez maintenant lancer EMPLOI Suivi" & Chr(10) &
               "    avec l'icône du bureau." & Chr(10) &
               "    * Vous pouvez maintenant effacer le fichier [Migration]" & Chr(10) &
               "      présent sur votre Bureau." & Chr(10) &
               Chr(10) &
               " Merci de votre patience..." & Chr(10) &
               Chr(10) &
               "    * EMPLOI Suivi se trouve maintenant ici : " & My.Settings.Dossier_Installation & Chr(10) &
               "      Dans le Menu Principal d'EMPLOI Suivi, Lire [Portabilité]." & Chr(10) &
               Chr(10) &
               "- Quitter...")

        Me.Close()

    End Sub

End Class
