' Hides the password controls and their labels on Menu_Base, then blanks the user fields and
' returns True. It empties TextBox7 and TextBox8 where vide_saisies empties mdp1 and mdp2, and it
' leaves field background colors unchanged.
Imports System.Data.OleDb

Module Fonction_vider_fenetre_parametre
    Public Function vider_fenetre_parametres()
        Menu_Base.TextBox18.Visible = False
        Menu_Base.mdp1.Visible = False
        Menu_Base.mdp2.Visible = False
        Menu_Base.Label49.Visible = False
        Menu_Base.Label50.Visible = False
        Menu_Base.TextBox19.Visible = False

        Menu_Base.nom_utilisateur_saisie.Text = ""
        Menu_Base.prenom_utilisateur_saisie.Text = ""
        Menu_Base.adresse_utilisateur_saisie.Text = ""
        Menu_Base.code_postal_utilisateur_saisie.Text = ""
        Menu_Base.ville_utilisateur_saisie.Text = ""
        Menu_Base.numero_utilisateur_saisie.Text = ""
        ' Both reminder fields go back to 1 rather than empty, matching vide_saisies.
        Menu_Base.relance_utilisateur_saisie.Text = "1"
        Menu_Base.nbr_relances_utilisateur_saisie.Text = "1"
        Menu_Base.TextBox7.Text = ""
        Menu_Base.TextBox8.Text = ""
        Menu_Base.complement_adresse_utilisateur_saisie.Text = ""
        Menu_Base.Mail_Utilisateur_Saisie.Text = ""
        Menu_Base.Telephone_utilisateur_saisie.Text = ""

        Return True
    End Function
End Module
