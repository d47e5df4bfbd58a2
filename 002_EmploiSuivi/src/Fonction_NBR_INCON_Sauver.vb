''' <summary>
''' Rereads the current code from files/flag_code.fic, then overwrites that code's _INCON.fic file
''' with cpt_NBR_INCON, the value NBR_INCON_Lire reads back.
''' </summary>
Module Fonction_NBR_INCON_Sauver
    Public Function NBR_INCON_Sauver()
        'lecture du flag code
        FileOpen(1, "files/flag_code.fic", OpenMode.Input)
        line = LineInput(1)
        FileClose(1)
        numero_code = line

        'sauvegarde du flag compteur
        nom_fichier = "files" & "/" & numero_code & "/" & numero_code & "_INCON.fic"
        FileOpen(1, nom_fichier, OpenMode.Output)
        Print(1, cpt_NBR_INCON)
        FileClose(1)

        Return True
    End Function

End Module
