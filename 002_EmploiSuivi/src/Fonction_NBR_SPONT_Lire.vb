''' <summary>
''' Reads the current code from files/flag_code.fic, then sets cpt_NBR_SPONT from the first line of
''' that code's _SPONT.fic file; errors are not caught here.
''' </summary>
Module Fonction_NBR_SPONT_Lire
    Public Function NBR_SPONT_Lire()
        'lecture du flag code
        FileOpen(1, "files/flag_code.fic", OpenMode.Input)
        line = LineInput(1)
        FileClose(1)
        numero_code = line

        'lecture du flag compteur
        nom_fichier = "files" & "/" & numero_code & "/" & numero_code & "_SPONT.fic"
        FileOpen(1, nom_fichier, OpenMode.Input)
        line = LineInput(1)
        FileClose(1)
        cpt_NBR_SPONT = line

        Return True
    End Function
End Module
