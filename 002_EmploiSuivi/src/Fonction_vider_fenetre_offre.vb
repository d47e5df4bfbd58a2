' Clears the offer entry fields on Menu_Base, puts the zeroed placeholder back in the four date
' labels and returns True. Unlike vide_saisies, it leaves the calendar, check boxes, timer and
' group box visibility as they are.
Imports System.Data.OleDb

Module Fonction_vider_fenetre_offre
    Public Function vider_fenetre_offres()
        Menu_Base.numero_offre.Text = ""
        Menu_Base.TextBox55.Text = ""
        Menu_Base.ComboBox2.Text = ""
        Menu_Base.ComboBox1.Text = ""
        Menu_Base.nom_contact_offre.Text = ""
        Menu_Base.contact_sur_site.Checked = False
        Menu_Base.contact_par_mail.Checked = False
        Menu_Base.mail_offre.Text = ""
        Menu_Base.Label9.Text = "00/00/0000"
        Menu_Base.Label11.Text = "00/00/0000"
        Menu_Base.Label12.Text = "00/00/0000"
        Menu_Base.Label22.Text = "00/00/0000"
        Return True
    End Function
End Module
