''' <summary>
''' Finds the current code in files/flag_code.fic and replaces the content of that code's _SPONT.fic
''' file with cpt_NBR_SPONT, which NBR_SPONT_Lire loads.
''' </summary>
Module Fonction_NBR_SPONT_Sauver
    Public Function NBR_SPONT_Sauver()
        'lecture du flag code
        FileOpen(1, "files/flag_code.fic", OpenMode.Input)
        line = LineInput(1)
        FileClose(1)
        numero_code = line

        'sauvegarde du flag compteur
        nom_fichier = "files" & "/" & numero_code & "/" & numero_code & "_SPONT.fic"
        FileOpen(1, nom_fichier, OpenMode.Output)
        Print(1, cpt_NBR_SPONT)
        FileClose(1)

        Return True
    End Function

End Module
