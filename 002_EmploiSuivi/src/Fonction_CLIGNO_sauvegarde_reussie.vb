Module Fonction_CLIGNO_sauvegarde_reussie
    Public Function sauve_reussie_clignotement()
        'Fonction qui fait clignoter le message de Label89 (texte et duree définis par l'appelant).
        Menu_Base.Timer3.Interval = 500 ' fréquence de clignotement ms (duree = 8 : 4 secondes)
        Menu_Base.Timer3.Tag = 0 'Définir le nombre de clignotement
        Menu_Base.Timer3.Start()
        Return True
    End Function
End Module
