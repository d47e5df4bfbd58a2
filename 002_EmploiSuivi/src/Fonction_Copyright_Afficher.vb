Module Fonction_Copyright_Afficher
    Public Function affiche_copyright()
        Menu_Base.Label75.Text = copyright
        a_propos.Label4.Text = copyright
        Doc_Affichage.Label12.Text = copyright
        Doc_Saisie.Label12.Text = copyright
        OFFRES_Lister.Label12.Text = copyright
        SUIVIS_Lister.Label12.Text = copyright
        OFFRES_Modifiers.Label12.Text = copyright
        Relances_Lister.Label12.Text = copyright
        Relances_Modifier.Label12.Text = copyright
        Recherche_Offres_par_numero.Label12.Text = copyright
        Relances_Infos.Label12.Text = copyright
        ' Returns True unconditionally, so callers receive no failure result from this function.
        Return True
    End Function
End Module
