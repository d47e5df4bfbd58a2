Module Fonction_Parametres_Sauver
    ''' <summary>
    ''' Écrit le fichier _parametres.fic d'un compte, une valeur par ligne, dans l'ordre que lisent
    ''' charger_parametres et ses appelants : 1 nom, 2 prénom, 3 adresse, 4 code postal, 5 ville,
    ''' 6 numéro, 7 jours entre relances, 8 nombre de relances (1 ou 2), 9 complément d'adresse,
    ''' 10 mail, 11 téléphone. Partagé par le panneau Paramètres de Menu_Base et Utilisateur_Nouveau.
    ''' </summary>
    Public Function sauver_parametres(fichier As String, nom As String, prenom As String, adresse As String,
                                      code_postal As String, ville As String, numero As String,
                                      relance As String, nbr_relances As String, complement_adresse As String,
                                      mail As String, telephone As String)
        FileOpen(1, fichier, OpenMode.Output)
        For Each valeur As String In {nom, prenom, adresse, code_postal, ville, numero, relance,
                                      nbr_relances, complement_adresse, mail, telephone}
            PrintLine(1, valeur)
        Next
        FileClose(1)
        Return True
    End Function
End Module
