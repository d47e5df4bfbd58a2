''' <summary>
''' Saves the shared text tout over the file named by chemin_sites; on any exception it logs the
''' details, plays a sound, shows an error message, and still returns True.
''' </summary>
Module Fonction_OFFRES_origine_sauver
    Public Function sauve_origine()
        Try
		    nom_fichier = chemin_sites
            ' Output mode replaces whatever the file held before.
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, tout)
            FileClose(1)

        Catch ex As Exception
            Dim description As String

            description = "! Erreur dans le code : log_Fonction_origine_sauver  !" + vbCrLf + vbCrLf _
                        + "Description :" + vbCrLf + ex.ToString
            FileOpen(1, "erreurs/" + "log_Fonction_origine_sauver.txt", OpenMode.Output)
            Print(1, description)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
        Return True
    End Function
End Module
