''' <summary>
''' Reads the current code from files/flag_code.fic, then cpt_NBR_INCON from the first line of that
''' code's _INCON.fic file; read errors reach the caller.
''' </summary>
Module Fonction_NBR_INCON_Lire
    Public Function NBR_INCON_Lire()


        'lecture du flag code
        FileOpen(1, "files/flag_code.fic", OpenMode.Input)
        line = LineInput(1)
        FileClose(1)
        numero_code = line

        'lecture du flag compteur
        nom_fichier = "files" & "/" & numero_code & "/" & numero_code & "_INCON.fic"
        FileOpen(1, nom_fichier, OpenMode.Input)
        line = LineInput(1)
        FileClose(1)
        cpt_NBR_INCON = line

        Return True
    End Function
End Module
