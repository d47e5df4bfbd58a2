''' <summary>
''' Writes the shared tout text to the file at chemin_societes, replacing its contents; it is the
''' saving side of lire_fichier_societe, which fills tout from the same path. Errors are logged to
''' erreurs/log_Fonction_societe_enregistrer.txt.
''' </summary>
Module Fonction_SOCIETES_enregistrer
    Public Function sauver_fichier_societe()
        Try
            nom_fichier = chemin_societes
                FileOpen(1, nom_fichier, OpenMode.Output)
                Print(1, tout)
                FileClose(1)
        Catch ex As Exception
            Dim aa As String
            aa = "! Erreur dans le code : log_Fonction_societe_enregistrer !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            FileOpen(1, "erreurs/log_Fonction_societe_enregistrer.txt", OpenMode.Output)
            Print(1, aa)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try
        Return (True)
    End Function

End Module
