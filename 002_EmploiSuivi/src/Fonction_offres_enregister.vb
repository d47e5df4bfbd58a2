''' <summary>
''' Saves the text of tout to the chemin_offres file, replacing its contents, and logs any failure.
''' </summary>
Module Fonction_offres_enregister

    Public Function sauver_offres()
        Try
            nom_fichier = chemin_offres
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, tout.ToString)
            FileClose(1)

        Catch ex As Exception
            Dim log_erreurs As String = "! Erreur dans le code : " & "log_Fonction_offres_enregistrer" & " !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            ' Output mode overwrites the log, so only the latest error is kept.
            FileOpen(1, "erreurs" & "/" & "log_Fonction_offres_enregistrer.txt", OpenMode.Output)
            Print(1, log_erreurs)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try
        ' Reached both on success and after a caught failure.
        Return True
    End Function

End Module
