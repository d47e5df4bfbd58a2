' Empties the six company fields on Menu_Base and returns True; vide_saisies does the same
' clearing as part of its full reset.
Imports System.Data.OleDb

Module Fonction_vider_fenetre_societe
    Public Function vider_fenetre_societes()
        Menu_Base.nom_societe.Text = ""
        Menu_Base.adresse_societe.Text = ""
        Menu_Base.ville_societe.Text = ""
        Menu_Base.telephone_societe.Text = ""
        Menu_Base.mail_societe.Text = ""
        Menu_Base.contact_societe.Text = ""
        Return True
    End Function
End Module
