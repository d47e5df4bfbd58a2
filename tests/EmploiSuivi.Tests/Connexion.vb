''' <summary>
''' Checks that logging in to a newly created account shows the main window with the surname, writes
''' the account's files and its code flag, and creates no entry whose name holds a backslash.
''' </summary>
<Collection("Ui")>
Public Class Connexion

    <Fact>
    Public Sub Un_compte_cree_ouvre_la_fenetre_principale()
        Ui.Run(Sub()
                   Dim menu = Connecte()
                   Assert.True(menu.Visible)
                   Assert.True(File.Exists(Fichier("ABCD1234", ".fic")))
                   Assert.Equal("DURAND", menu.nom_menu.Text)
                   ' flag_code.fic holds the account's code; Trim drops any line end written after
                   ' it.
                   Assert.Equal("ABCD1234", File.ReadAllText(Path.Combine(Dossier, "files", "flag_code.fic")).Trim())
                   Assert.True(File.Exists(Fichier("ABCD1234", "_offres.fic")))
                   Assert.Empty(Directory.GetFileSystemEntries(Dossier, "*\*", SearchOption.AllDirectories))
               End Sub)
    End Sub

End Class
