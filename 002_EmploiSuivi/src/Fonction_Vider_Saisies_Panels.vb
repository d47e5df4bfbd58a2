' Resets the entry panels of the Menu_Base form to a blank state in one call: the job-offer
' fields, the company fields and the user fields, plus the visibility of several related controls.
' The single function writes straight to controls on the form's default instance, so all its state
' is that form's state, and like any Windows Forms control access it must run on the thread that
' owns the form. Its blocks repeat the work of vider_fenetre_offres, vider_fenetre_societes and
' vider_fenetre_parametres, with extra resets of the calendar, check boxes, timer and field
' colors.
Imports System.Data.OleDb
Imports System.Net.Mail
Imports System.Net.Mime
Imports System.Windows

Module Fonction_Vider_Saisies_Panels
    ''' <summary>
    ''' With no declared return type the result is an Object holding True, returned on every path,
    ''' so callers learn nothing about what was reset.
    ''' </summary>
    Public Function vide_saisies()

        'Fenetre_Saisie_offre (OFFRES D'EMPLOI A SAISIR)
        Menu_Base.numero_offre.Text = ""
        Menu_Base.TextBox55.Text = ""
        Menu_Base.ComboBox2.Text = ""
        Menu_Base.ComboBox1.Text = ""
        Menu_Base.nom_contact_offre.Text = ""
        Menu_Base.contact_sur_site.Checked = False
        Menu_Base.contact_par_mail.Checked = False
        Menu_Base.mail_offre.Text = ""
        ' The four date labels get a zeroed placeholder rather than an empty string, the same
        ' placeholder vider_fenetre_offres writes.
        Menu_Base.Label9.Text = "00/00/0000"
        Menu_Base.Label11.Text = "00/00/0000"
        Menu_Base.Label12.Text = "00/00/0000"
        Menu_Base.Label22.Text = "00/00/0000"

        ' Moves the calendar back to today's date with the time part dropped, so the next offer
        ' starts from the current day.
        Menu_Base.MonthCalendar1.SetDate(DateTime.Now.Date)

        Menu_Base.CheckBox1.Checked = False
        Menu_Base.CheckBox2.Checked = False
        ' Timer6 is stopped so it no longer ticks once the offer panel is blank; Label110 and the
        ' two group boxes below are hidden, not cleared.
        Menu_Base.Timer6.Stop()
        Menu_Base.Label110.Visible = False
        Menu_Base.GB_DATE.Visible = False
        Menu_Base.GroupBox2.Visible = False
        '_________________________________
        'Fin RAZ Fenetre_Saisie_offre
        'Fenetre_Saisie_societe
        Menu_Base.nom_societe.Text = ""
        Menu_Base.adresse_societe.Text = ""
        Menu_Base.ville_societe.Text = ""
        Menu_Base.telephone_societe.Text = ""
        Menu_Base.mail_societe.Text = ""
        Menu_Base.contact_societe.Text = ""
        'Fenetre_Saisie_societe
        Menu_Base.TextBox18.Visible = False
        Menu_Base.mdp1.Visible = False
        Menu_Base.mdp2.Visible = False
        Menu_Base.Label49.Visible = False
        Menu_Base.Label50.Visible = False
        Menu_Base.TextBox19.Visible = False
        'Fenetre_Saisie_utilisateur
        Menu_Base.nom_utilisateur_saisie.Text = ""
        Menu_Base.prenom_utilisateur_saisie.Text = ""
        Menu_Base.adresse_utilisateur_saisie.Text = ""
        Menu_Base.code_postal_utilisateur_saisie.Text = ""
        Menu_Base.ville_utilisateur_saisie.Text = ""
        Menu_Base.numero_utilisateur_saisie.Text = ""
        ' The two reminder fields are reset to 1 instead of being emptied, so they still hold a
        ' number after the reset.
        Menu_Base.relance_utilisateur_saisie.Text = "1"
        Menu_Base.nbr_relances_utilisateur_saisie.Text = "1"
        Menu_Base.mdp1.Text = ""
        Menu_Base.mdp2.Text = ""
        Menu_Base.complement_adresse_utilisateur_saisie.Text = ""
        Menu_Base.Mail_Utilisateur_Saisie.Text = ""
        Menu_Base.Telephone_utilisateur_saisie.Text = ""
        ' Puts a white background back on every user field, undoing any color set on them
        ' elsewhere; none of the three smaller reset functions touches colors.
        Menu_Base.nom_utilisateur_saisie.BackColor = System.Drawing.Color.White
        Menu_Base.prenom_utilisateur_saisie.BackColor = System.Drawing.Color.White
        Menu_Base.adresse_utilisateur_saisie.BackColor = System.Drawing.Color.White
        Menu_Base.code_postal_utilisateur_saisie.BackColor = System.Drawing.Color.White
        Menu_Base.ville_utilisateur_saisie.BackColor = System.Drawing.Color.White
        Menu_Base.numero_utilisateur_saisie.BackColor = System.Drawing.Color.White
        Menu_Base.relance_utilisateur_saisie.BackColor = System.Drawing.Color.White
        Menu_Base.nbr_relances_utilisateur_saisie.BackColor = System.Drawing.Color.White
        Menu_Base.mdp1.BackColor = System.Drawing.Color.White
        Menu_Base.mdp2.BackColor = System.Drawing.Color.White
        Menu_Base.complement_adresse_utilisateur_saisie.BackColor = System.Drawing.Color.White
        Menu_Base.Mail_Utilisateur_Saisie.BackColor = System.Drawing.Color.White
        Menu_Base.Telephone_utilisateur_saisie.BackColor = System.Drawing.Color.White
        Menu_Base.Label90.Visible = False
        'Fenetre_Saisie_utilisateur
        Return True
    End Function
End Module
