''' <summary>
''' Resets the Menu_Base form to a blank state by hiding ten panels and seven labels; it changes
''' nothing else and always returns True.
''' </summary>
Module Fonction_Panel_Hide
    Public Function hide_panel()

        Menu_Base.Panel_Offres.Hide()
        Menu_Base.Panel_Impressions.Hide()
        Menu_Base.Panel_Liens.Hide()
        Menu_Base.Panel_recherche.Hide()
        Menu_Base.Panel_Sauvegarde.Hide()
        Menu_Base.Panel_Restauration.Hide()
        Menu_Base.Panel_Relances.Hide()
        Menu_Base.panel_societe_saisie.Hide()
        Menu_Base.Panel_parametres.Hide()
        Menu_Base.Panel_Annuaire.Hide()

        ' Labels are hidden through Visible = False rather than Hide(), which has the same effect
        ' on a control.
        Menu_Base.Label7.Visible = False
        Menu_Base.Label67.Visible = False
        Menu_Base.Label130.Visible = False
        Menu_Base.Label131.Visible = False
        Menu_Base.Label132.Visible = False
        Menu_Base.Label133.Visible = False
        Menu_Base.Label90.Visible = False

        Return True

    End Function


End Module
