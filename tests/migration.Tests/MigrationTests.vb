
''' <summary>
''' Tests the migration form. Each test points the Dossier_Installation setting at a fresh temporary
''' installation, types a folder into Form1's TextBox26, clicks bt_sauver_sauvegarde, and then
''' checks the disk and the message boxes Ui recorded. A valid old folder has its files and Backup
''' copied over the new installation, replacing what was there, and is then deleted. A wrong folder
''' changes no folder and produces one error message. Both tests run inside Ui.Run, so the boxes are
''' answered and captured.
''' </summary>
<Collection("Ui")>
Public Class MigrationTests

    Private Shared Sub Ecrire(chemin As String, texte As String)
        ' Parent folders are created first, because WriteAllText does not create them.
        Directory.CreateDirectory(Path.GetDirectoryName(chemin))
        File.WriteAllText(chemin, texte)
    End Sub

    ''' <summary>Une nouvelle installation (setting Dossier_Installation) avec ses files et Backup.</summary>
    Private Shared Function NouvelleInstallation() As String
        ' DossierTemporaire returns a new unique folder on each call, so tests never share an
        ' installation.
        Dim nouvelle = Path.Combine(DossierTemporaire(), "nouvelle")
        ' vide.fic is a marker: if it is gone after a migration, files was replaced; if it is
        ' still there after a refusal, nothing changed.
        Ecrire(Path.Combine(nouvelle, "files", "vide.fic"), "")
        Directory.CreateDirectory(Path.Combine(nouvelle, "Backup"))
        ' Set in memory for Form1 to read as the target installation.
        Global.migration.My.MySettings.Default("Dossier_Installation") = nouvelle
        Return nouvelle
    End Function

    Private Shared Sub Migrer(dossier As String)
        ' A new form for every call, disposed at the end, so repeated migrations in one test each
        ' start fresh.
        Dim f As New Form1()
        f.Show()
        f.TextBox26.Text = dossier
        f.bt_sauver_sauvegarde.PerformClick()
        f.Dispose()
    End Sub

    <Fact>
    Public Sub Migrer_remplace_files_et_Backup_puis_efface_l_ancienne()
        Ui.Run(Sub()
                   Dim nouvelle = NouvelleInstallation()
                   ' The old installation is named EMPLOI Suivi; the refusal test shows that a
                   ' folder with another name is rejected.
                   Dim ancienne = Path.Combine(DossierTemporaire(), "EMPLOI Suivi")
                   Ecrire(Path.Combine(ancienne, "files", "ABCD1234", "ABCD1234.fic"), "ABCD1234")
                   Ecrire(Path.Combine(ancienne, "files", "flag_code.fic"), "ABCD1234")
                   Ecrire(Path.Combine(ancienne, "Backup", "ABCD1234", "lundi", "ABCD1234_offres.fic"), "1")

                   Migrer(ancienne)

                   Assert.Equal("ABCD1234", File.ReadAllText(Path.Combine(nouvelle, "files", "ABCD1234", "ABCD1234.fic")))
                   Assert.True(File.Exists(Path.Combine(nouvelle, "Backup", "ABCD1234", "lundi", "ABCD1234_offres.fic")))
                   Assert.False(File.Exists(Path.Combine(nouvelle, "files", "vide.fic")))
                   Assert.False(Directory.Exists(ancienne))
                   ' The message must contain the new installation's path followed by a line feed.
                   Assert.Contains(Messages, Function(m) m.Contains("LA MIGRATION S'EST BIEN DÉROULÉE") AndAlso m.Contains("ici : " & nouvelle & Chr(10)))
               End Sub)
    End Sub

    <Fact>
    Public Sub Un_mauvais_dossier_est_refuse_sans_rien_changer()
        Ui.Run(Sub()
                   Dim nouvelle = NouvelleInstallation()
                   Dim autre = Path.Combine(DossierTemporaire(), "Autre Dossier")
                   Ecrire(Path.Combine(autre, "files", "x.fic"), "x")
                   ' Three folders that must all be refused: a fixed path, a folder with files but
                   ' the wrong name, and an EMPLOI Suivi path that does not exist.
                   For Each dossier In {"C:\EMPLOI", autre, Path.Combine(DossierTemporaire(), "absent", "EMPLOI Suivi")}
                       Migrer(dossier)
                   Next
                   ' Le dossier d'installation lui-même ne se migre pas sur lui-même.
                   Dim installation = Path.Combine(DossierTemporaire(), "EMPLOI Suivi")
                   Ecrire(Path.Combine(installation, "files", "y.fic"), "y")
                   Global.migration.My.MySettings.Default("Dossier_Installation") = installation
                   Migrer(installation)
                   Assert.True(File.Exists(Path.Combine(installation, "files", "y.fic")))
                   ' Four messages, one for each refused folder including the self-migration, and
                   ' every one is the error message.
                   Assert.Equal(4, Messages.Count)
                   Assert.All(Messages, Sub(m) Assert.Contains("ERREUR sur le Dossier Choisi", m))
                   Assert.True(File.Exists(Path.Combine(nouvelle, "files", "vide.fic")))
                   Assert.True(File.Exists(Path.Combine(autre, "files", "x.fic")))
               End Sub)
    End Sub

End Class
