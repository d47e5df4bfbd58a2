Partial Class Menu_Base
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Panel_Anim = New System.Windows.Forms.Panel()
        Me.MenuStrip4 = New System.Windows.Forms.MenuStrip()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TextBox29 = New System.Windows.Forms.TextBox()
        Me.nom_menu = New System.Windows.Forms.TextBox()
        Me.TextBox30 = New System.Windows.Forms.TextBox()
        Me.prenom_menu = New System.Windows.Forms.TextBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.TextBox56 = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.bt_offres = New System.Windows.Forms.Button()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.bt_relances = New System.Windows.Forms.Button()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.bt_societes = New System.Windows.Forms.Button()
        Me.TextBox22 = New System.Windows.Forms.TextBox()
        Me.bt_editions = New System.Windows.Forms.Button()
        Me.bt_liens = New System.Windows.Forms.Button()
        Me.bt_statistiques = New System.Windows.Forms.Button()
        Me.bt_sauvegarde = New System.Windows.Forms.Button()
        Me.bt_restauration = New System.Windows.Forms.Button()
        Me.bt_parametres = New System.Windows.Forms.Button()
        Me.bt_a_propos = New System.Windows.Forms.Button()
        Me.bt_raz = New System.Windows.Forms.Button()
        Me.bt_quitter = New System.Windows.Forms.Button()
        Me.Panel_Menu = New System.Windows.Forms.Panel()
        Me.MenuStrip8 = New System.Windows.Forms.MenuStrip()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.TextBox12 = New System.Windows.Forms.TextBox()
        Me.Bt_Lister_Offres = New System.Windows.Forms.Button()
        Me.Bt_Lister_Societes = New System.Windows.Forms.Button()
        Me.Bt_Lister_Relances = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.But_Saisies = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Button_Don = New System.Windows.Forms.Button()
        Me.Panel_Offres = New System.Windows.Forms.Panel()
        Me.MenuStrip3 = New System.Windows.Forms.MenuStrip()
        Me.TextBox17 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numero_offre = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nom_societe_offre = New System.Windows.Forms.ListBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.bt_nouvelle_societe_offre = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TextBox55 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.nom_contact_offre = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.contact_par_mail = New System.Windows.Forms.RadioButton()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.contact_sur_site = New System.Windows.Forms.RadioButton()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.mail_offre = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.GB_DATE = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.MonthCalendar1 = New System.Windows.Forms.MonthCalendar()
        Me.date_offre = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.TextBox54 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox49 = New System.Windows.Forms.TextBox()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.TextBox48 = New System.Windows.Forms.TextBox()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.bt_valider_les_offres = New System.Windows.Forms.Button()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.panel_societe_saisie = New System.Windows.Forms.Panel()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.TextBox23 = New System.Windows.Forms.TextBox()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.nom_societe = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.adresse_societe = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.ville_societe = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.telephone_societe = New System.Windows.Forms.TextBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.mail_societe = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.contact_societe = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.bt_valider_societes = New System.Windows.Forms.Button()
        Me.bt_vider_societes = New System.Windows.Forms.Button()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Panel_Annuaire = New System.Windows.Forms.Panel()
        Me.MenuStrip10 = New System.Windows.Forms.MenuStrip()
        Me.TextBox50 = New System.Windows.Forms.TextBox()
        Me.List_Nom_Societes = New System.Windows.Forms.ListBox()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.TextBox47 = New System.Windows.Forms.TextBox()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.TextBox46 = New System.Windows.Forms.TextBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.TextBox45 = New System.Windows.Forms.TextBox()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.TextBox21 = New System.Windows.Forms.TextBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.TextBox14 = New System.Windows.Forms.TextBox()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.TextBox13 = New System.Windows.Forms.TextBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.TextBox57 = New System.Windows.Forms.TextBox()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Panel_recherche = New System.Windows.Forms.Panel()
        Me.MenuStrip9 = New System.Windows.Forms.MenuStrip()
        Me.TextBox36 = New System.Windows.Forms.TextBox()
        Me.TextBox35 = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.numero_offre_recherche = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ListBox2 = New System.Windows.Forms.ListBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.origine_offre_recherche = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.ListBox3 = New System.Windows.Forms.ListBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.societe_offre_recherche = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.ListBox5 = New System.Windows.Forms.ListBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.date_offre_recherche = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.bt_valider_recherche = New System.Windows.Forms.Button()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Panel_Impressions = New System.Windows.Forms.Panel()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.TextBox16 = New System.Windows.Forms.TextBox()
        Me.TextBox24 = New System.Windows.Forms.TextBox()
        Me.Panel_Sauvegarde = New System.Windows.Forms.Panel()
        Me.Menu_Sauvegarde = New System.Windows.Forms.MenuStrip()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.TextBox26 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.bt_parcourir_sauvegarde = New System.Windows.Forms.Button()
        Me.bt_sauver_sauvegarde = New System.Windows.Forms.Button()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Panel_Restauration = New System.Windows.Forms.Panel()
        Me.MenuStrip5 = New System.Windows.Forms.MenuStrip()
        Me.TextBox28 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox37 = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.bt_parcourir_restauration = New System.Windows.Forms.Button()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.TextBox27 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.ListBox4 = New System.Windows.Forms.ListBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.TextBox32 = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.bt_retaurer_restauration = New System.Windows.Forms.Button()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.TextBox33 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Panel_parametres = New System.Windows.Forms.Panel()
        Me.MenuStrip6 = New System.Windows.Forms.MenuStrip()
        Me.titre_parametres = New System.Windows.Forms.TextBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.Nom_utilisateur = New System.Windows.Forms.TextBox()
        Me.nom_utilisateur_saisie = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Prenom_utilisateur = New System.Windows.Forms.TextBox()
        Me.prenom_utilisateur_saisie = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.adresse_utilisateur = New System.Windows.Forms.TextBox()
        Me.adresse_utilisateur_saisie = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBox39 = New System.Windows.Forms.TextBox()
        Me.complement_adresse_utilisateur_saisie = New System.Windows.Forms.TextBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.TextBox38 = New System.Windows.Forms.TextBox()
        Me.code_postal_utilisateur = New System.Windows.Forms.TextBox()
        Me.code_postal_utilisateur_saisie = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.TextBox42 = New System.Windows.Forms.TextBox()
        Me.ville_utilisateur = New System.Windows.Forms.TextBox()
        Me.ville_utilisateur_saisie = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBox34 = New System.Windows.Forms.TextBox()
        Me.Mail_Utilisateur_Saisie = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.TextBox44 = New System.Windows.Forms.TextBox()
        Me.TextBox40 = New System.Windows.Forms.TextBox()
        Me.Telephone_utilisateur_saisie = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.TextBox41 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.numero_utilisateur_saisie = New System.Windows.Forms.TextBox()
        Me.TextBox43 = New System.Windows.Forms.TextBox()
        Me.TextBox15 = New System.Windows.Forms.TextBox()
        Me.duree_relances_utilisateur = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.relance_utilisateur_saisie = New System.Windows.Forms.ListBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.TextBox11 = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.nbr_relances_utilisateur = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.nbr_relances_utilisateur_saisie = New System.Windows.Forms.ListBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TextBox18 = New System.Windows.Forms.TextBox()
        Me.mdp1 = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.mdp2 = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.bt_valider_parametres = New System.Windows.Forms.Button()
        Me.bt_vider_parametres = New System.Windows.Forms.Button()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Panel_Liens = New System.Windows.Forms.Panel()
        Me.MenuStrip7 = New System.Windows.Forms.MenuStrip()
        Me.TextBox31 = New System.Windows.Forms.TextBox()
        Me.bt_web_pole_emploi = New System.Windows.Forms.Button()
        Me.bt_web_apec = New System.Windows.Forms.Button()
        Me.bt_web_jobijoba = New System.Windows.Forms.Button()
        Me.bt_web_indeed = New System.Windows.Forms.Button()
        Me.bt_web_regionsjob = New System.Windows.Forms.Button()
        Me.bt_web_joboolo = New System.Windows.Forms.Button()
        Me.bt_web_meteojob = New System.Windows.Forms.Button()
        Me.bt_web_lesjeudis = New System.Windows.Forms.Button()
        Me.bt_web_monster = New System.Windows.Forms.Button()
        Me.bt_web_keljob = New System.Windows.Forms.Button()
        Me.bt_web_store = New System.Windows.Forms.Button()
        Me.bt_web_imt = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Panel_Relances = New System.Windows.Forms.Panel()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListerLesRelancesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModifierLesRelancesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AideToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrincipeDeFonctionnementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ProblématiqueOffresEtRelancesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IcôneBarreDesTâchesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PortabilitéToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.RechercherParNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RechercherParOrigineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RechercherParSociétéToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RechercherParDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjoutDuneOffreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListerLesOffresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupprimerDesOffresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecherDesOffressToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OffresParPériodeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AideToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AjoutDuneAdresseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ListerLesAdressesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ModifierDesAdressesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AnnuaireSociétésToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HomeToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GHToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.KLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MNToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.QRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.STToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToutesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimerLesOFFRESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimerOFFRESperiode = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimerLesRELANCESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimerLesSOCIÉTÉSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimerLesSUIVISToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExporterLesOFFRESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExporterOFFRESperiodeexcel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExporterLesRELANCESToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExporterLesSOCIÉTÉSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExporterLesSUIVISVersExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportationOFFRESPDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportationOFFRESperiode = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportationRELANCESPDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportationSOCIÉTÉSPDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportationSUIVISVersPDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImpressionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportationsPDFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PagePrincipaleToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.OuvrirToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MiniToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SiteToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForumToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AideToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FermerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer5 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer6 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer7 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer8 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Panel_Anim.SuspendLayout()
        Me.MenuStrip4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel_Menu.SuspendLayout()
        Me.MenuStrip8.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel_Offres.SuspendLayout()
        Me.MenuStrip3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.GB_DATE.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.panel_societe_saisie.SuspendLayout()
        Me.MenuStrip2.SuspendLayout()
        Me.Panel_Annuaire.SuspendLayout()
        Me.MenuStrip10.SuspendLayout()
        Me.Panel_recherche.SuspendLayout()
        Me.MenuStrip9.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel_Impressions.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel_Sauvegarde.SuspendLayout()
        Me.Menu_Sauvegarde.SuspendLayout()
        Me.Panel_Restauration.SuspendLayout()
        Me.MenuStrip5.SuspendLayout()
        Me.Panel_parametres.SuspendLayout()
        Me.MenuStrip6.SuspendLayout()
        Me.Panel_Liens.SuspendLayout()
        Me.MenuStrip7.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel_Relances.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_Anim
        '
        Me.Panel_Anim.BackColor = System.Drawing.Color.Silver
        Me.Panel_Anim.Location = New System.Drawing.Point(270, 75)
        Me.Panel_Anim.Name = "Panel_Anim"
        Me.Panel_Anim.Size = New System.Drawing.Size(0, 640)
        Me.Panel_Anim.TabIndex = 0
        Me.Panel_Anim.Visible = False
        '
        'MenuStrip4
        '
        Me.MenuStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem20, Me.ListerLesRelancesToolStripMenuItem, Me.ModifierLesRelancesToolStripMenuItem, Me.AideToolStripMenuItem4})
        Me.MenuStrip4.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip4.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip4.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip4.Name = "MenuStrip4"
        Me.MenuStrip4.Size = New System.Drawing.Size(1280, 24)
        Me.MenuStrip4.TabIndex = 1
        Me.MenuStrip4.Text = "MenuStrip4"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Text = "Page Principale"
        '
        'ListerLesRelancesToolStripMenuItem
        '
        Me.ListerLesRelancesToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ListerLesRelancesToolStripMenuItem.Name = "ListerLesRelancesToolStripMenuItem"
        Me.ListerLesRelancesToolStripMenuItem.Text = "Lister les Relances"
        '
        'ModifierLesRelancesToolStripMenuItem
        '
        Me.ModifierLesRelancesToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ModifierLesRelancesToolStripMenuItem.Name = "ModifierLesRelancesToolStripMenuItem"
        Me.ModifierLesRelancesToolStripMenuItem.Text = "Modifier les Relances"
        '
        'AideToolStripMenuItem4
        '
        Me.AideToolStripMenuItem4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.AideToolStripMenuItem4.Name = "AideToolStripMenuItem4"
        Me.AideToolStripMenuItem4.Text = "Aide Relances"
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(10, 30)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 2
        '
        'TextBox29
        '
        Me.TextBox29.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox29.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox29.ForeColor = System.Drawing.Color.White
        Me.TextBox29.Location = New System.Drawing.Point(60, 42)
        Me.TextBox29.Name = "TextBox29"
        Me.TextBox29.ReadOnly = True
        Me.TextBox29.Size = New System.Drawing.Size(60, 15)
        Me.TextBox29.TabIndex = 3
        Me.TextBox29.TabStop = False
        Me.TextBox29.Text = "NOM :"
        '
        'nom_menu
        '
        Me.nom_menu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nom_menu.Location = New System.Drawing.Point(120, 40)
        Me.nom_menu.Name = "nom_menu"
        Me.nom_menu.ReadOnly = True
        Me.nom_menu.Size = New System.Drawing.Size(170, 20)
        Me.nom_menu.TabIndex = 4
        Me.nom_menu.TabStop = False
        '
        'TextBox30
        '
        Me.TextBox30.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox30.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox30.ForeColor = System.Drawing.Color.White
        Me.TextBox30.Location = New System.Drawing.Point(300, 42)
        Me.TextBox30.Name = "TextBox30"
        Me.TextBox30.ReadOnly = True
        Me.TextBox30.Size = New System.Drawing.Size(80, 15)
        Me.TextBox30.TabIndex = 5
        Me.TextBox30.TabStop = False
        Me.TextBox30.Text = "PRÉNOM :"
        '
        'prenom_menu
        '
        Me.prenom_menu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.prenom_menu.Location = New System.Drawing.Point(385, 40)
        Me.prenom_menu.Name = "prenom_menu"
        Me.prenom_menu.ReadOnly = True
        Me.prenom_menu.Size = New System.Drawing.Size(170, 20)
        Me.prenom_menu.TabIndex = 6
        Me.prenom_menu.TabStop = False
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Yellow
        Me.Label88.Location = New System.Drawing.Point(580, 43)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(260, 16)
        Me.Label88.TabIndex = 7
        Me.Label88.Text = ""
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Yellow
        Me.Label89.Location = New System.Drawing.Point(850, 43)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(200, 16)
        Me.Label89.TabIndex = 8
        Me.Label89.Text = "! SAUVEGARDE RÉUSSIE !"
        Me.Label89.Visible = False
        '
        'TextBox56
        '
        Me.TextBox56.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox56.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox56.ForeColor = System.Drawing.Color.White
        Me.TextBox56.Location = New System.Drawing.Point(1080, 44)
        Me.TextBox56.Name = "TextBox56"
        Me.TextBox56.ReadOnly = True
        Me.TextBox56.Size = New System.Drawing.Size(80, 15)
        Me.TextBox56.TabIndex = 9
        Me.TextBox56.TabStop = False
        Me.TextBox56.Text = "Sons Voix :"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.PictureBox3)
        Me.Panel3.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Panel3.Location = New System.Drawing.Point(1165, 30)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(64, 40)
        Me.Panel3.TabIndex = 10
        '
        'PictureBox3
        '
        Me.PictureBox3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox3.Location = New System.Drawing.Point(4, 4)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(56, 32)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox3.TabIndex = 0
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Yellow
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(1238, 42)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(16, 16)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "?"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Location = New System.Drawing.Point(10, 724)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(400, 14)
        Me.Label75.TabIndex = 12
        Me.Label75.Text = ""
        '
        'LinkLabel1
        '
        Me.LinkLabel1.LinkColor = System.Drawing.Color.White
        Me.LinkLabel1.Location = New System.Drawing.Point(1100, 724)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(160, 14)
        Me.LinkLabel1.TabIndex = 13
        Me.LinkLabel1.Text = "Site EMPLOI Suivi"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.bt_offres)
        Me.Panel1.Controls.Add(Me.bt_relances)
        Me.Panel1.Controls.Add(Me.Button24)
        Me.Panel1.Controls.Add(Me.bt_societes)
        Me.Panel1.Controls.Add(Me.bt_editions)
        Me.Panel1.Controls.Add(Me.bt_liens)
        Me.Panel1.Controls.Add(Me.bt_statistiques)
        Me.Panel1.Controls.Add(Me.bt_sauvegarde)
        Me.Panel1.Controls.Add(Me.bt_restauration)
        Me.Panel1.Controls.Add(Me.bt_parametres)
        Me.Panel1.Controls.Add(Me.bt_a_propos)
        Me.Panel1.Controls.Add(Me.bt_raz)
        Me.Panel1.Controls.Add(Me.bt_quitter)
        Me.Panel1.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(10, 75)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(250, 640)
        Me.Panel1.TabIndex = 14
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TextBox9)
        Me.Panel2.Controls.Add(Me.TextBox20)
        Me.Panel2.Controls.Add(Me.TextBox3)
        Me.Panel2.Controls.Add(Me.TextBox22)
        Me.Panel2.BackColor = System.Drawing.Color.DodgerBlue
        Me.Panel2.Location = New System.Drawing.Point(190, 8)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(54, 170)
        Me.Panel2.TabIndex = 0
        '
        'bt_offres
        '
        Me.bt_offres.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_offres.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_offres.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_offres.ForeColor = System.Drawing.Color.White
        Me.bt_offres.Location = New System.Drawing.Point(8, 8)
        Me.bt_offres.Name = "bt_offres"
        Me.bt_offres.Size = New System.Drawing.Size(178, 36)
        Me.bt_offres.TabIndex = 1
        Me.bt_offres.Text = "Offres"
        Me.bt_offres.UseVisualStyleBackColor = False
        '
        'TextBox9
        '
        Me.TextBox9.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.ForeColor = System.Drawing.Color.White
        Me.TextBox9.Location = New System.Drawing.Point(4, 10)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ReadOnly = True
        Me.TextBox9.Size = New System.Drawing.Size(45, 15)
        Me.TextBox9.TabIndex = 0
        Me.TextBox9.TabStop = False
        Me.TextBox9.Text = "0"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bt_relances
        '
        Me.bt_relances.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_relances.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_relances.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_relances.ForeColor = System.Drawing.Color.White
        Me.bt_relances.Location = New System.Drawing.Point(8, 50)
        Me.bt_relances.Name = "bt_relances"
        Me.bt_relances.Size = New System.Drawing.Size(178, 36)
        Me.bt_relances.TabIndex = 2
        Me.bt_relances.Text = "Relances"
        Me.bt_relances.UseVisualStyleBackColor = False
        '
        'TextBox20
        '
        Me.TextBox20.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox20.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox20.ForeColor = System.Drawing.Color.White
        Me.TextBox20.Location = New System.Drawing.Point(4, 52)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.ReadOnly = True
        Me.TextBox20.Size = New System.Drawing.Size(45, 15)
        Me.TextBox20.TabIndex = 1
        Me.TextBox20.TabStop = False
        Me.TextBox20.Text = "0"
        Me.TextBox20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.SteelBlue
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.ForeColor = System.Drawing.Color.White
        Me.Button24.Location = New System.Drawing.Point(8, 92)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(178, 36)
        Me.Button24.TabIndex = 3
        Me.Button24.Text = "Suivis"
        Me.Button24.UseVisualStyleBackColor = False
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.White
        Me.TextBox3.Location = New System.Drawing.Point(4, 94)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(45, 15)
        Me.TextBox3.TabIndex = 2
        Me.TextBox3.TabStop = False
        Me.TextBox3.Text = "0"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bt_societes
        '
        Me.bt_societes.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_societes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_societes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_societes.ForeColor = System.Drawing.Color.White
        Me.bt_societes.Location = New System.Drawing.Point(8, 134)
        Me.bt_societes.Name = "bt_societes"
        Me.bt_societes.Size = New System.Drawing.Size(178, 36)
        Me.bt_societes.TabIndex = 4
        Me.bt_societes.Text = "Sociétés"
        Me.bt_societes.UseVisualStyleBackColor = False
        '
        'TextBox22
        '
        Me.TextBox22.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox22.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox22.ForeColor = System.Drawing.Color.White
        Me.TextBox22.Location = New System.Drawing.Point(4, 136)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.ReadOnly = True
        Me.TextBox22.Size = New System.Drawing.Size(45, 15)
        Me.TextBox22.TabIndex = 3
        Me.TextBox22.TabStop = False
        Me.TextBox22.Text = "0"
        Me.TextBox22.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bt_editions
        '
        Me.bt_editions.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_editions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_editions.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_editions.ForeColor = System.Drawing.Color.White
        Me.bt_editions.Location = New System.Drawing.Point(8, 176)
        Me.bt_editions.Name = "bt_editions"
        Me.bt_editions.Size = New System.Drawing.Size(178, 36)
        Me.bt_editions.TabIndex = 5
        Me.bt_editions.Text = "Éditions"
        Me.bt_editions.UseVisualStyleBackColor = False
        '
        'bt_liens
        '
        Me.bt_liens.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_liens.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_liens.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_liens.ForeColor = System.Drawing.Color.White
        Me.bt_liens.Location = New System.Drawing.Point(8, 218)
        Me.bt_liens.Name = "bt_liens"
        Me.bt_liens.Size = New System.Drawing.Size(178, 36)
        Me.bt_liens.TabIndex = 6
        Me.bt_liens.Text = "Liens"
        Me.bt_liens.UseVisualStyleBackColor = False
        '
        'bt_statistiques
        '
        Me.bt_statistiques.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_statistiques.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_statistiques.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_statistiques.ForeColor = System.Drawing.Color.White
        Me.bt_statistiques.Location = New System.Drawing.Point(8, 260)
        Me.bt_statistiques.Name = "bt_statistiques"
        Me.bt_statistiques.Size = New System.Drawing.Size(178, 36)
        Me.bt_statistiques.TabIndex = 7
        Me.bt_statistiques.Text = "Statistiques"
        Me.bt_statistiques.UseVisualStyleBackColor = False
        '
        'bt_sauvegarde
        '
        Me.bt_sauvegarde.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_sauvegarde.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_sauvegarde.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_sauvegarde.ForeColor = System.Drawing.Color.White
        Me.bt_sauvegarde.Location = New System.Drawing.Point(8, 302)
        Me.bt_sauvegarde.Name = "bt_sauvegarde"
        Me.bt_sauvegarde.Size = New System.Drawing.Size(178, 36)
        Me.bt_sauvegarde.TabIndex = 8
        Me.bt_sauvegarde.Text = "Sauver vos fichiers"
        Me.bt_sauvegarde.UseVisualStyleBackColor = False
        '
        'bt_restauration
        '
        Me.bt_restauration.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_restauration.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_restauration.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_restauration.ForeColor = System.Drawing.Color.White
        Me.bt_restauration.Location = New System.Drawing.Point(8, 344)
        Me.bt_restauration.Name = "bt_restauration"
        Me.bt_restauration.Size = New System.Drawing.Size(178, 36)
        Me.bt_restauration.TabIndex = 9
        Me.bt_restauration.Text = "Restaurer vos fichiers"
        Me.bt_restauration.UseVisualStyleBackColor = False
        '
        'bt_parametres
        '
        Me.bt_parametres.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_parametres.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_parametres.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_parametres.ForeColor = System.Drawing.Color.White
        Me.bt_parametres.Location = New System.Drawing.Point(8, 386)
        Me.bt_parametres.Name = "bt_parametres"
        Me.bt_parametres.Size = New System.Drawing.Size(178, 36)
        Me.bt_parametres.TabIndex = 10
        Me.bt_parametres.Text = "Vos Paramètres"
        Me.bt_parametres.UseVisualStyleBackColor = False
        '
        'bt_a_propos
        '
        Me.bt_a_propos.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_a_propos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_a_propos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_a_propos.ForeColor = System.Drawing.Color.White
        Me.bt_a_propos.Location = New System.Drawing.Point(8, 428)
        Me.bt_a_propos.Name = "bt_a_propos"
        Me.bt_a_propos.Size = New System.Drawing.Size(178, 36)
        Me.bt_a_propos.TabIndex = 11
        Me.bt_a_propos.Text = "À propos"
        Me.bt_a_propos.UseVisualStyleBackColor = False
        '
        'bt_raz
        '
        Me.bt_raz.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_raz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_raz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_raz.ForeColor = System.Drawing.Color.White
        Me.bt_raz.Location = New System.Drawing.Point(8, 470)
        Me.bt_raz.Name = "bt_raz"
        Me.bt_raz.Size = New System.Drawing.Size(178, 36)
        Me.bt_raz.TabIndex = 12
        Me.bt_raz.Text = "RAZ de vos Données"
        Me.bt_raz.UseVisualStyleBackColor = False
        '
        'bt_quitter
        '
        Me.bt_quitter.BackColor = System.Drawing.Color.SteelBlue
        Me.bt_quitter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bt_quitter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.bt_quitter.ForeColor = System.Drawing.Color.White
        Me.bt_quitter.Location = New System.Drawing.Point(8, 512)
        Me.bt_quitter.Name = "bt_quitter"
        Me.bt_quitter.Size = New System.Drawing.Size(178, 36)
        Me.bt_quitter.TabIndex = 13
        Me.bt_quitter.Text = "Quitter"
        Me.bt_quitter.UseVisualStyleBackColor = False
        '
        'Panel_Menu
        '
        Me.Panel_Menu.Controls.Add(Me.MenuStrip8)
        Me.Panel_Menu.Controls.Add(Me.TextBox4)
        Me.Panel_Menu.Controls.Add(Me.Panel10)
        Me.Panel_Menu.Controls.Add(Me.Label97)
        Me.Panel_Menu.Controls.Add(Me.Button16)
        Me.Panel_Menu.Controls.Add(Me.Button20)
        Me.Panel_Menu.Controls.Add(Me.Button19)
        Me.Panel_Menu.Controls.Add(Me.Button17)
        Me.Panel_Menu.Controls.Add(Me.Button7)
        Me.Panel_Menu.Controls.Add(Me.Button18)
        Me.Panel_Menu.Controls.Add(Me.Button14)
        Me.Panel_Menu.Controls.Add(Me.Button15)
        Me.Panel_Menu.Controls.Add(Me.Label5)
        Me.Panel_Menu.Controls.Add(Me.Button23)
        Me.Panel_Menu.Controls.Add(Me.Button22)
        Me.Panel_Menu.Controls.Add(Me.Button21)
        Me.Panel_Menu.Controls.Add(Me.Button34)
        Me.Panel_Menu.Controls.Add(Me.Button1)
        Me.Panel_Menu.Controls.Add(Me.Label96)
        Me.Panel_Menu.Controls.Add(Me.Button_Don)
        Me.Panel_Menu.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel_Menu.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Menu.Location = New System.Drawing.Point(270, 75)
        Me.Panel_Menu.Name = "Panel_Menu"
        Me.Panel_Menu.Size = New System.Drawing.Size(1000, 640)
        Me.Panel_Menu.TabIndex = 15
        '
        'MenuStrip8
        '
        Me.MenuStrip8.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem15})
        Me.MenuStrip8.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip8.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip8.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip8.Name = "MenuStrip8"
        Me.MenuStrip8.Size = New System.Drawing.Size(998, 24)
        Me.MenuStrip8.TabIndex = 0
        Me.MenuStrip8.Text = "MenuStrip8"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrincipeDeFonctionnementToolStripMenuItem, Me.ProblématiqueOffresEtRelancesToolStripMenuItem, Me.IcôneBarreDesTâchesToolStripMenuItem, Me.PortabilitéToolStripMenuItem})
        Me.ToolStripMenuItem2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Text = "Aide"
        '
        'PrincipeDeFonctionnementToolStripMenuItem
        '
        Me.PrincipeDeFonctionnementToolStripMenuItem.Name = "PrincipeDeFonctionnementToolStripMenuItem"
        Me.PrincipeDeFonctionnementToolStripMenuItem.Text = "Principe de Fonctionnement"
        '
        'ProblématiqueOffresEtRelancesToolStripMenuItem
        '
        Me.ProblématiqueOffresEtRelancesToolStripMenuItem.Name = "ProblématiqueOffresEtRelancesToolStripMenuItem"
        Me.ProblématiqueOffresEtRelancesToolStripMenuItem.Text = "Problématique Offres et Relances"
        '
        'IcôneBarreDesTâchesToolStripMenuItem
        '
        Me.IcôneBarreDesTâchesToolStripMenuItem.Name = "IcôneBarreDesTâchesToolStripMenuItem"
        Me.IcôneBarreDesTâchesToolStripMenuItem.Text = "Icône Barre des Tâches"
        '
        'PortabilitéToolStripMenuItem
        '
        Me.PortabilitéToolStripMenuItem.Name = "PortabilitéToolStripMenuItem"
        Me.PortabilitéToolStripMenuItem.Text = "Portabilité"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Text = "Page Principale"
        '
        'TextBox4
        '
        Me.TextBox4.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox4.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.White
        Me.TextBox4.Location = New System.Drawing.Point(10, 34)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ReadOnly = True
        Me.TextBox4.Size = New System.Drawing.Size(980, 19)
        Me.TextBox4.TabIndex = 1
        Me.TextBox4.TabStop = False
        Me.TextBox4.Text = "MENU PRINCIPAL"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.TextBox12)
        Me.Panel10.Controls.Add(Me.Bt_Lister_Offres)
        Me.Panel10.Controls.Add(Me.Bt_Lister_Societes)
        Me.Panel10.Controls.Add(Me.Bt_Lister_Relances)
        Me.Panel10.Controls.Add(Me.Button13)
        Me.Panel10.Controls.Add(Me.But_Saisies)
        Me.Panel10.Controls.Add(Me.Button25)
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Location = New System.Drawing.Point(20, 70)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(320, 250)
        Me.Panel10.TabIndex = 2
        '
        'TextBox12
        '
        Me.TextBox12.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox12.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox12.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.Location = New System.Drawing.Point(10, 10)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.ReadOnly = True
        Me.TextBox12.Size = New System.Drawing.Size(290, 13)
        Me.TextBox12.TabIndex = 0
        Me.TextBox12.TabStop = False
        Me.TextBox12.Text = "LISTES"
        '
        'Bt_Lister_Offres
        '
        Me.Bt_Lister_Offres.Location = New System.Drawing.Point(10, 35)
        Me.Bt_Lister_Offres.Name = "Bt_Lister_Offres"
        Me.Bt_Lister_Offres.Size = New System.Drawing.Size(250, 28)
        Me.Bt_Lister_Offres.TabIndex = 1
        Me.Bt_Lister_Offres.Text = "Lister les Offres"
        Me.Bt_Lister_Offres.UseVisualStyleBackColor = True
        '
        'Bt_Lister_Societes
        '
        Me.Bt_Lister_Societes.Location = New System.Drawing.Point(10, 75)
        Me.Bt_Lister_Societes.Name = "Bt_Lister_Societes"
        Me.Bt_Lister_Societes.Size = New System.Drawing.Size(250, 28)
        Me.Bt_Lister_Societes.TabIndex = 2
        Me.Bt_Lister_Societes.Text = "Lister les Sociétés"
        Me.Bt_Lister_Societes.UseVisualStyleBackColor = True
        '
        'Bt_Lister_Relances
        '
        Me.Bt_Lister_Relances.Location = New System.Drawing.Point(10, 115)
        Me.Bt_Lister_Relances.Name = "Bt_Lister_Relances"
        Me.Bt_Lister_Relances.Size = New System.Drawing.Size(250, 28)
        Me.Bt_Lister_Relances.TabIndex = 3
        Me.Bt_Lister_Relances.Text = "Lister les Relances"
        Me.Bt_Lister_Relances.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Location = New System.Drawing.Point(270, 115)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(30, 28)
        Me.Button13.TabIndex = 4
        Me.Button13.Text = "?"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'But_Saisies
        '
        Me.But_Saisies.Location = New System.Drawing.Point(10, 155)
        Me.But_Saisies.Name = "But_Saisies"
        Me.But_Saisies.Size = New System.Drawing.Size(250, 28)
        Me.But_Saisies.TabIndex = 5
        Me.But_Saisies.Text = "Lister les Suivis"
        Me.But_Saisies.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(270, 155)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(30, 28)
        Me.Button25.TabIndex = 6
        Me.Button25.Text = "?"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(380, 72)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(100, 13)
        Me.Label97.TabIndex = 3
        Me.Label97.Text = "OUTILS pour votre RECHERCHE d'EMPLOI"
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(380, 95)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(280, 28)
        Me.Button16.TabIndex = 4
        Me.Button16.Text = "Téléchargements"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(380, 130)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(280, 28)
        Me.Button20.TabIndex = 5
        Me.Button20.Text = "100 Questions classiques d'Entretien"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(380, 165)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(280, 28)
        Me.Button19.TabIndex = 6
        Me.Button19.Text = "CV Pack Expert"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(380, 200)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(280, 28)
        Me.Button17.TabIndex = 7
        Me.Button17.Text = "Modèles de CV"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(380, 235)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(280, 28)
        Me.Button7.TabIndex = 8
        Me.Button7.Text = "Lettres de Motivation"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(380, 270)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(280, 28)
        Me.Button18.TabIndex = 9
        Me.Button18.Text = "Générateur de Lettres de Motivation"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Location = New System.Drawing.Point(380, 305)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(280, 28)
        Me.Button14.TabIndex = 10
        Me.Button14.Text = "Button14"
        Me.Button14.UseVisualStyleBackColor = True
        Me.Button14.Visible = False
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(380, 305)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(280, 28)
        Me.Button15.TabIndex = 11
        Me.Button15.Text = "Button15"
        Me.Button15.UseVisualStyleBackColor = True
        Me.Button15.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(700, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "EMPLOI Suivi sur le Web"
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(700, 95)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(260, 28)
        Me.Button23.TabIndex = 13
        Me.Button23.Text = "EMPLOI Suivi sur Gratilog"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(700, 130)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(260, 28)
        Me.Button22.TabIndex = 14
        Me.Button22.Text = "EMPLOI Suivi sur CommentÇaMarche"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(700, 165)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(260, 28)
        Me.Button21.TabIndex = 15
        Me.Button21.Text = "EMPLOI Suivi sur ToolsLib"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(700, 200)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(260, 28)
        Me.Button34.TabIndex = 16
        Me.Button34.Text = "Aide en Ligne"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(700, 235)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(260, 28)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "Aide EMPLOI Suivi"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(20, 345)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(100, 13)
        Me.Label96.TabIndex = 18
        Me.Label96.Text = "Soutenir EMPLOI Suivi :"
        '
        'Button_Don
        '
        Me.Button_Don.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Button_Don.Location = New System.Drawing.Point(200, 340)
        Me.Button_Don.Name = "Button_Don"
        Me.Button_Don.Size = New System.Drawing.Size(140, 28)
        Me.Button_Don.TabIndex = 19
        Me.Button_Don.Text = "Faire un Don"
        Me.Button_Don.UseVisualStyleBackColor = False
        '
        'Panel_Offres
        '
        Me.Panel_Offres.Controls.Add(Me.MenuStrip3)
        Me.Panel_Offres.Controls.Add(Me.TextBox17)
        Me.Panel_Offres.Controls.Add(Me.Label1)
        Me.Panel_Offres.Controls.Add(Me.numero_offre)
        Me.Panel_Offres.Controls.Add(Me.Label33)
        Me.Panel_Offres.Controls.Add(Me.GroupBox1)
        Me.Panel_Offres.Controls.Add(Me.Panel8)
        Me.Panel_Offres.Controls.Add(Me.Label4)
        Me.Panel_Offres.Controls.Add(Me.nom_societe_offre)
        Me.Panel_Offres.Controls.Add(Me.Label36)
        Me.Panel_Offres.Controls.Add(Me.bt_nouvelle_societe_offre)
        Me.Panel_Offres.Controls.Add(Me.Label24)
        Me.Panel_Offres.Controls.Add(Me.Panel11)
        Me.Panel_Offres.Controls.Add(Me.GB_DATE)
        Me.Panel_Offres.Controls.Add(Me.GroupBox2)
        Me.Panel_Offres.Controls.Add(Me.bt_valider_les_offres)
        Me.Panel_Offres.Controls.Add(Me.Label110)
        Me.Panel_Offres.Controls.Add(Me.Label7)
        Me.Panel_Offres.Controls.Add(Me.Label29)
        Me.Panel_Offres.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel_Offres.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Offres.Location = New System.Drawing.Point(270, 75)
        Me.Panel_Offres.Name = "Panel_Offres"
        Me.Panel_Offres.Size = New System.Drawing.Size(1000, 640)
        Me.Panel_Offres.TabIndex = 16
        Me.Panel_Offres.Visible = False
        '
        'MenuStrip3
        '
        Me.MenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AjoutDuneOffreToolStripMenuItem, Me.ListerLesOffresToolStripMenuItem, Me.ToolStripMenuItem7, Me.SupprimerDesOffresToolStripMenuItem, Me.RecherDesOffressToolStripMenuItem, Me.OffresParPériodeToolStripMenuItem, Me.AideToolStripMenuItem1, Me.HomeToolStripMenuItem})
        Me.MenuStrip3.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip3.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip3.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip3.Name = "MenuStrip3"
        Me.MenuStrip3.Size = New System.Drawing.Size(998, 24)
        Me.MenuStrip3.TabIndex = 0
        Me.MenuStrip3.Text = "MenuStrip3"
        '
        'AjoutDuneOffreToolStripMenuItem
        '
        Me.AjoutDuneOffreToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.AjoutDuneOffreToolStripMenuItem.Name = "AjoutDuneOffreToolStripMenuItem"
        Me.AjoutDuneOffreToolStripMenuItem.Text = "Ajout d'une Offre"
        '
        'ListerLesOffresToolStripMenuItem
        '
        Me.ListerLesOffresToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ListerLesOffresToolStripMenuItem.Name = "ListerLesOffresToolStripMenuItem"
        Me.ListerLesOffresToolStripMenuItem.Text = "Lister les Offres"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Text = "Suivi des Offres"
        '
        'SupprimerDesOffresToolStripMenuItem
        '
        Me.SupprimerDesOffresToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.SupprimerDesOffresToolStripMenuItem.Name = "SupprimerDesOffresToolStripMenuItem"
        Me.SupprimerDesOffresToolStripMenuItem.Text = "Supprimer des Offres"
        '
        'RecherDesOffressToolStripMenuItem
        '
        Me.RecherDesOffressToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RechercherParNToolStripMenuItem, Me.RechercherParOrigineToolStripMenuItem, Me.RechercherParSociétéToolStripMenuItem, Me.RechercherParDateToolStripMenuItem})
        Me.RecherDesOffressToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.RecherDesOffressToolStripMenuItem.Name = "RecherDesOffressToolStripMenuItem"
        Me.RecherDesOffressToolStripMenuItem.Text = "Rechercher des Offres"
        '
        'RechercherParNToolStripMenuItem
        '
        Me.RechercherParNToolStripMenuItem.Name = "RechercherParNToolStripMenuItem"
        Me.RechercherParNToolStripMenuItem.Text = "Par N° d'Offre"
        '
        'RechercherParOrigineToolStripMenuItem
        '
        Me.RechercherParOrigineToolStripMenuItem.Name = "RechercherParOrigineToolStripMenuItem"
        Me.RechercherParOrigineToolStripMenuItem.Text = "Par Origine"
        '
        'RechercherParSociétéToolStripMenuItem
        '
        Me.RechercherParSociétéToolStripMenuItem.Name = "RechercherParSociétéToolStripMenuItem"
        Me.RechercherParSociétéToolStripMenuItem.Text = "Par Société"
        '
        'RechercherParDateToolStripMenuItem
        '
        Me.RechercherParDateToolStripMenuItem.Name = "RechercherParDateToolStripMenuItem"
        Me.RechercherParDateToolStripMenuItem.Text = "Par Date"
        '
        'OffresParPériodeToolStripMenuItem
        '
        Me.OffresParPériodeToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.OffresParPériodeToolStripMenuItem.Name = "OffresParPériodeToolStripMenuItem"
        Me.OffresParPériodeToolStripMenuItem.Text = "Offres par Période"
        '
        'AideToolStripMenuItem1
        '
        Me.AideToolStripMenuItem1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.AideToolStripMenuItem1.Name = "AideToolStripMenuItem1"
        Me.AideToolStripMenuItem1.Text = "Aide"
        '
        'HomeToolStripMenuItem
        '
        Me.HomeToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.HomeToolStripMenuItem.Name = "HomeToolStripMenuItem"
        Me.HomeToolStripMenuItem.Text = "Page Principale"
        '
        'TextBox17
        '
        Me.TextBox17.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox17.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox17.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox17.ForeColor = System.Drawing.Color.White
        Me.TextBox17.Location = New System.Drawing.Point(10, 34)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.ReadOnly = True
        Me.TextBox17.Size = New System.Drawing.Size(980, 19)
        Me.TextBox17.TabIndex = 1
        Me.TextBox17.TabStop = False
        Me.TextBox17.Text = "SAISIE d'une OFFRE d'EMPLOI"
        Me.TextBox17.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 68)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "N° d'Offre :"
        '
        'numero_offre
        '
        Me.numero_offre.Location = New System.Drawing.Point(150, 65)
        Me.numero_offre.Name = "numero_offre"
        Me.numero_offre.Size = New System.Drawing.Size(200, 20)
        Me.numero_offre.TabIndex = 3
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Yellow
        Me.Label33.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(355, 67)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(16, 16)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "?"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.CheckBox2)
        Me.GroupBox1.Controls.Add(Me.Label87)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(380, 55)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(170, 60)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.Text = "Candidature"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(10, 16)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Spontanée"
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Yellow
        Me.Label30.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(130, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(16, 16)
        Me.Label30.TabIndex = 1
        Me.Label30.Text = "?"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(10, 37)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox2.TabIndex = 2
        Me.CheckBox2.Text = "Inconnu"
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.Color.Yellow
        Me.Label87.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label87.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.Location = New System.Drawing.Point(130, 37)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(16, 16)
        Me.Label87.TabIndex = 3
        Me.Label87.Text = "?"
        Me.Label87.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label2)
        Me.Panel8.Controls.Add(Me.ComboBox2)
        Me.Panel8.Controls.Add(Me.Label34)
        Me.Panel8.Controls.Add(Me.Label3)
        Me.Panel8.Controls.Add(Me.ComboBox1)
        Me.Panel8.Controls.Add(Me.Label35)
        Me.Panel8.Location = New System.Drawing.Point(5, 92)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(370, 60)
        Me.Panel8.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(10, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Origine :"
        '
        'ComboBox2
        '
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(145, 3)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox2.TabIndex = 1
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Yellow
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(350, 6)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(16, 16)
        Me.Label34.TabIndex = 2
        Me.Label34.Text = "?"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(10, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Libellé / Métier :"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(145, 33)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(200, 21)
        Me.ComboBox1.TabIndex = 4
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Yellow
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(350, 36)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(16, 16)
        Me.Label35.TabIndex = 5
        Me.Label35.Text = "?"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Nom Société :"
        '
        'nom_societe_offre
        '
        Me.nom_societe_offre.FormattingEnabled = True
        Me.nom_societe_offre.Location = New System.Drawing.Point(150, 157)
        Me.nom_societe_offre.Name = "nom_societe_offre"
        Me.nom_societe_offre.Size = New System.Drawing.Size(200, 225)
        Me.nom_societe_offre.TabIndex = 8
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Yellow
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(355, 160)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(16, 16)
        Me.Label36.TabIndex = 9
        Me.Label36.Text = "?"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bt_nouvelle_societe_offre
        '
        Me.bt_nouvelle_societe_offre.Location = New System.Drawing.Point(380, 155)
        Me.bt_nouvelle_societe_offre.Name = "bt_nouvelle_societe_offre"
        Me.bt_nouvelle_societe_offre.Size = New System.Drawing.Size(160, 28)
        Me.bt_nouvelle_societe_offre.TabIndex = 10
        Me.bt_nouvelle_societe_offre.Text = "Nouvelle Société"
        Me.bt_nouvelle_societe_offre.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(15, 590)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(100, 13)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = "* Remplissez les champs de haut en bas puis Validez l'Offre."
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.Label6)
        Me.Panel11.Controls.Add(Me.Label26)
        Me.Panel11.Controls.Add(Me.TextBox55)
        Me.Panel11.Controls.Add(Me.Label21)
        Me.Panel11.Controls.Add(Me.Label27)
        Me.Panel11.Controls.Add(Me.nom_contact_offre)
        Me.Panel11.Controls.Add(Me.Label41)
        Me.Panel11.Controls.Add(Me.contact_par_mail)
        Me.Panel11.Controls.Add(Me.Label38)
        Me.Panel11.Controls.Add(Me.contact_sur_site)
        Me.Panel11.Controls.Add(Me.Label37)
        Me.Panel11.Controls.Add(Me.Label28)
        Me.Panel11.Controls.Add(Me.mail_offre)
        Me.Panel11.Controls.Add(Me.Label39)
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.Location = New System.Drawing.Point(5, 192)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(550, 190)
        Me.Panel11.TabIndex = 12
        Me.Panel11.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "CONTACT de la SOCIÉTÉ"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(8, 32)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(100, 13)
        Me.Label26.TabIndex = 1
        Me.Label26.Text = "Société choisie :"
        '
        'TextBox55
        '
        Me.TextBox55.Location = New System.Drawing.Point(140, 29)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.ReadOnly = True
        Me.TextBox55.Size = New System.Drawing.Size(200, 20)
        Me.TextBox55.TabIndex = 2
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Yellow
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(345, 32)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(16, 16)
        Me.Label21.TabIndex = 3
        Me.Label21.Text = "?"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(8, 62)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(100, 13)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "Nom du Contact :"
        '
        'nom_contact_offre
        '
        Me.nom_contact_offre.Location = New System.Drawing.Point(140, 59)
        Me.nom_contact_offre.Name = "nom_contact_offre"
        Me.nom_contact_offre.Size = New System.Drawing.Size(200, 20)
        Me.nom_contact_offre.TabIndex = 5
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Yellow
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(345, 62)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(16, 16)
        Me.Label41.TabIndex = 6
        Me.Label41.Text = "?"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contact_par_mail
        '
        Me.contact_par_mail.AutoSize = True
        Me.contact_par_mail.Location = New System.Drawing.Point(8, 90)
        Me.contact_par_mail.Name = "contact_par_mail"
        Me.contact_par_mail.Size = New System.Drawing.Size(300, 17)
        Me.contact_par_mail.TabIndex = 7
        Me.contact_par_mail.Text = "Mail Connu donc RELANCE possible"
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Yellow
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(345, 90)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(16, 16)
        Me.Label38.TabIndex = 8
        Me.Label38.Text = "?"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'contact_sur_site
        '
        Me.contact_sur_site.AutoSize = True
        Me.contact_sur_site.Location = New System.Drawing.Point(8, 113)
        Me.contact_sur_site.Name = "contact_sur_site"
        Me.contact_sur_site.Size = New System.Drawing.Size(430, 17)
        Me.contact_sur_site.TabIndex = 9
        Me.contact_sur_site.Text = "Directement sur Site mais Mail Inconnu donc RELANCE Impossible."
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Yellow
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(440, 113)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(16, 16)
        Me.Label37.TabIndex = 10
        Me.Label37.Text = "?"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(8, 145)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(100, 13)
        Me.Label28.TabIndex = 11
        Me.Label28.Text = "Mail du Contact :"
        '
        'mail_offre
        '
        Me.mail_offre.Location = New System.Drawing.Point(140, 142)
        Me.mail_offre.Name = "mail_offre"
        Me.mail_offre.Size = New System.Drawing.Size(200, 20)
        Me.mail_offre.TabIndex = 12
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Yellow
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(345, 145)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(16, 16)
        Me.Label39.TabIndex = 13
        Me.Label39.Text = "?"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GB_DATE
        '
        Me.GB_DATE.Controls.Add(Me.Label32)
        Me.GB_DATE.Controls.Add(Me.Label40)
        Me.GB_DATE.Controls.Add(Me.MonthCalendar1)
        Me.GB_DATE.Controls.Add(Me.date_offre)
        Me.GB_DATE.Controls.Add(Me.Label9)
        Me.GB_DATE.Controls.Add(Me.Label66)
        Me.GB_DATE.Controls.Add(Me.Label8)
        Me.GB_DATE.Controls.Add(Me.Label16)
        Me.GB_DATE.Controls.Add(Me.Label11)
        Me.GB_DATE.Controls.Add(Me.Label127)
        Me.GB_DATE.Controls.Add(Me.Label17)
        Me.GB_DATE.Controls.Add(Me.Label12)
        Me.GB_DATE.Controls.Add(Me.Label128)
        Me.GB_DATE.Controls.Add(Me.Label23)
        Me.GB_DATE.Controls.Add(Me.Label22)
        Me.GB_DATE.Controls.Add(Me.Label129)
        Me.GB_DATE.Controls.Add(Me.Label92)
        Me.GB_DATE.Controls.Add(Me.TextBox54)
        Me.GB_DATE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GB_DATE.Location = New System.Drawing.Point(565, 55)
        Me.GB_DATE.Name = "GB_DATE"
        Me.GB_DATE.Size = New System.Drawing.Size(420, 330)
        Me.GB_DATE.TabIndex = 13
        Me.GB_DATE.Text = "DATE de l'OFFRE et RELANCES"
        Me.GB_DATE.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(10, 20)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(100, 13)
        Me.Label32.TabIndex = 0
        Me.Label32.Text = "Choisissez la DATE de l'Offre :"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Yellow
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(250, 20)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(16, 16)
        Me.Label40.TabIndex = 1
        Me.Label40.Text = "?"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'MonthCalendar1
        '
        Me.MonthCalendar1.Location = New System.Drawing.Point(10, 42)
        Me.MonthCalendar1.MaxSelectionCount = 1
        Me.MonthCalendar1.Name = "MonthCalendar1"
        Me.MonthCalendar1.TabIndex = 2
        '
        'date_offre
        '
        Me.date_offre.AutoSize = True
        Me.date_offre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.date_offre.Location = New System.Drawing.Point(10, 215)
        Me.date_offre.Name = "date_offre"
        Me.date_offre.Size = New System.Drawing.Size(100, 13)
        Me.date_offre.TabIndex = 3
        Me.date_offre.Text = "Date de l'Offre :"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(160, 215)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "00/00/0000"
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Yellow
        Me.Label66.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label66.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(260, 215)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(16, 16)
        Me.Label66.TabIndex = 5
        Me.Label66.Text = "?"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(10, 238)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "DATES de RELANCE :"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(10, 258)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 13)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "1ère Relance :"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(160, 258)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 13)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "00/00/0000"
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.Color.Yellow
        Me.Label127.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label127.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(260, 258)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(16, 16)
        Me.Label127.TabIndex = 9
        Me.Label127.Text = "?"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(10, 280)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 13)
        Me.Label17.TabIndex = 10
        Me.Label17.Text = "2ème Relance :"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(160, 280)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 13)
        Me.Label12.TabIndex = 11
        Me.Label12.Text = "00/00/0000"
        '
        'Label128
        '
        Me.Label128.BackColor = System.Drawing.Color.Yellow
        Me.Label128.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label128.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(260, 280)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(16, 16)
        Me.Label128.TabIndex = 12
        Me.Label128.Text = "?"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(10, 302)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 13)
        Me.Label23.TabIndex = 13
        Me.Label23.Text = "Date Butoir :"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(160, 302)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 13)
        Me.Label22.TabIndex = 14
        Me.Label22.Text = "00/00/0000"
        '
        'Label129
        '
        Me.Label129.BackColor = System.Drawing.Color.Yellow
        Me.Label129.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label129.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(260, 302)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(16, 16)
        Me.Label129.TabIndex = 15
        Me.Label129.Text = "?"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(300, 215)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(100, 13)
        Me.Label92.TabIndex = 16
        Me.Label92.Text = "(jour de l'Offre)"
        '
        'TextBox54
        '
        Me.TextBox54.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox54.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox54.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox54.Location = New System.Drawing.Point(300, 258)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.ReadOnly = True
        Me.TextBox54.Size = New System.Drawing.Size(100, 13)
        Me.TextBox54.TabIndex = 17
        Me.TextBox54.TabStop = False
        Me.TextBox54.Text = "(Relances)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox49)
        Me.GroupBox2.Controls.Add(Me.Label111)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.TextBox48)
        Me.GroupBox2.Controls.Add(Me.Button29)
        Me.GroupBox2.Controls.Add(Me.Label53)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(5, 392)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(550, 190)
        Me.GroupBox2.TabIndex = 14
        Me.GroupBox2.Text = "TEXTE ORIGINAL de l'OFFRE"
        Me.GroupBox2.Visible = False
        '
        'TextBox49
        '
        Me.TextBox49.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox49.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox49.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox49.Location = New System.Drawing.Point(10, 20)
        Me.TextBox49.Name = "TextBox49"
        Me.TextBox49.ReadOnly = True
        Me.TextBox49.Size = New System.Drawing.Size(200, 13)
        Me.TextBox49.TabIndex = 0
        Me.TextBox49.TabStop = False
        Me.TextBox49.Text = "(Facultatif)"
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.Yellow
        Me.Label111.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label111.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(520, 20)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(16, 16)
        Me.Label111.TabIndex = 1
        Me.Label111.Text = "?"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(10, 45)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(32, 32)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.Visible = False
        '
        'TextBox48
        '
        Me.TextBox48.Location = New System.Drawing.Point(50, 45)
        Me.TextBox48.Multiline = True
        Me.TextBox48.Name = "TextBox48"
        Me.TextBox48.ReadOnly = True
        Me.TextBox48.Size = New System.Drawing.Size(490, 90)
        Me.TextBox48.TabIndex = 3
        Me.TextBox48.Visible = False
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(50, 145)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(120, 28)
        Me.Button29.TabIndex = 4
        Me.Button29.Text = "Ajouter"
        Me.Button29.UseVisualStyleBackColor = True
        Me.Button29.Visible = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label53.Location = New System.Drawing.Point(190, 152)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(100, 13)
        Me.Label53.TabIndex = 5
        Me.Label53.Text = "Texte Original Mémorisé"
        Me.Label53.Visible = False
        '
        'bt_valider_les_offres
        '
        Me.bt_valider_les_offres.Location = New System.Drawing.Point(565, 400)
        Me.bt_valider_les_offres.Name = "bt_valider_les_offres"
        Me.bt_valider_les_offres.Size = New System.Drawing.Size(200, 36)
        Me.bt_valider_les_offres.TabIndex = 15
        Me.bt_valider_les_offres.Text = "Valider l'Offre"
        Me.bt_valider_les_offres.UseVisualStyleBackColor = True
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.Firebrick
        Me.Label110.Location = New System.Drawing.Point(565, 445)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(100, 13)
        Me.Label110.TabIndex = 16
        Me.Label110.Text = "! N'oubliez pas de VALIDER l'OFFRE !"
        Me.Label110.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(565, 470)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(250, 15)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "! Veuillez Saisir la Zone en Rouge !"
        Me.Label7.Visible = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(565, 500)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(100, 13)
        Me.Label29.TabIndex = 18
        Me.Label29.Text = "Les Dates de Relance sont calculées selon vos Paramètres."
        '
        'panel_societe_saisie
        '
        Me.panel_societe_saisie.Controls.Add(Me.MenuStrip2)
        Me.panel_societe_saisie.Controls.Add(Me.TextBox23)
        Me.panel_societe_saisie.Controls.Add(Me.Label54)
        Me.panel_societe_saisie.Controls.Add(Me.nom_societe)
        Me.panel_societe_saisie.Controls.Add(Me.Label60)
        Me.panel_societe_saisie.Controls.Add(Me.Label55)
        Me.panel_societe_saisie.Controls.Add(Me.adresse_societe)
        Me.panel_societe_saisie.Controls.Add(Me.Label61)
        Me.panel_societe_saisie.Controls.Add(Me.Label56)
        Me.panel_societe_saisie.Controls.Add(Me.ville_societe)
        Me.panel_societe_saisie.Controls.Add(Me.Label62)
        Me.panel_societe_saisie.Controls.Add(Me.Label57)
        Me.panel_societe_saisie.Controls.Add(Me.telephone_societe)
        Me.panel_societe_saisie.Controls.Add(Me.Label63)
        Me.panel_societe_saisie.Controls.Add(Me.Label58)
        Me.panel_societe_saisie.Controls.Add(Me.mail_societe)
        Me.panel_societe_saisie.Controls.Add(Me.Label64)
        Me.panel_societe_saisie.Controls.Add(Me.Label59)
        Me.panel_societe_saisie.Controls.Add(Me.contact_societe)
        Me.panel_societe_saisie.Controls.Add(Me.Label65)
        Me.panel_societe_saisie.Controls.Add(Me.bt_valider_societes)
        Me.panel_societe_saisie.Controls.Add(Me.bt_vider_societes)
        Me.panel_societe_saisie.Controls.Add(Me.Label133)
        Me.panel_societe_saisie.BackColor = System.Drawing.Color.LightSteelBlue
        Me.panel_societe_saisie.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panel_societe_saisie.Location = New System.Drawing.Point(270, 75)
        Me.panel_societe_saisie.Name = "panel_societe_saisie"
        Me.panel_societe_saisie.Size = New System.Drawing.Size(1000, 640)
        Me.panel_societe_saisie.TabIndex = 17
        Me.panel_societe_saisie.Visible = False
        '
        'MenuStrip2
        '
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AjoutDuneAdresseToolStripMenuItem, Me.ListerLesAdressesToolStripMenuItem, Me.ModifierDesAdressesToolStripMenuItem, Me.AnnuaireSociétésToolStripMenuItem, Me.ToolStripMenuItem3, Me.HomeToolStripMenuItem5})
        Me.MenuStrip2.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip2.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(998, 24)
        Me.MenuStrip2.TabIndex = 0
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'AjoutDuneAdresseToolStripMenuItem
        '
        Me.AjoutDuneAdresseToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.AjoutDuneAdresseToolStripMenuItem.Name = "AjoutDuneAdresseToolStripMenuItem"
        Me.AjoutDuneAdresseToolStripMenuItem.Text = "Ajout d'une Adresse"
        '
        'ListerLesAdressesToolStripMenuItem
        '
        Me.ListerLesAdressesToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ListerLesAdressesToolStripMenuItem.Name = "ListerLesAdressesToolStripMenuItem"
        Me.ListerLesAdressesToolStripMenuItem.Text = "Lister les Adresses"
        '
        'ModifierDesAdressesToolStripMenuItem
        '
        Me.ModifierDesAdressesToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ModifierDesAdressesToolStripMenuItem.Name = "ModifierDesAdressesToolStripMenuItem"
        Me.ModifierDesAdressesToolStripMenuItem.Text = "Modifier des Adresses"
        '
        'AnnuaireSociétésToolStripMenuItem
        '
        Me.AnnuaireSociétésToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.AnnuaireSociétésToolStripMenuItem.Name = "AnnuaireSociétésToolStripMenuItem"
        Me.AnnuaireSociétésToolStripMenuItem.Text = "Annuaire Sociétés"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Text = "Aide"
        '
        'HomeToolStripMenuItem5
        '
        Me.HomeToolStripMenuItem5.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.HomeToolStripMenuItem5.Name = "HomeToolStripMenuItem5"
        Me.HomeToolStripMenuItem5.Text = "Page Principale"
        '
        'TextBox23
        '
        Me.TextBox23.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox23.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox23.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox23.ForeColor = System.Drawing.Color.White
        Me.TextBox23.Location = New System.Drawing.Point(10, 34)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.ReadOnly = True
        Me.TextBox23.Size = New System.Drawing.Size(980, 19)
        Me.TextBox23.TabIndex = 1
        Me.TextBox23.TabStop = False
        Me.TextBox23.Text = "SAISIE d'une SOCIÉTÉ"
        Me.TextBox23.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(30, 78)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(100, 13)
        Me.Label54.TabIndex = 2
        Me.Label54.Text = "Nom Société :"
        '
        'nom_societe
        '
        Me.nom_societe.Location = New System.Drawing.Point(170, 75)
        Me.nom_societe.Name = "nom_societe"
        Me.nom_societe.Size = New System.Drawing.Size(300, 20)
        Me.nom_societe.TabIndex = 3
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Yellow
        Me.Label60.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(480, 78)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(16, 16)
        Me.Label60.TabIndex = 4
        Me.Label60.Text = "?"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(30, 113)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(100, 13)
        Me.Label55.TabIndex = 5
        Me.Label55.Text = "Adresse :"
        '
        'adresse_societe
        '
        Me.adresse_societe.Location = New System.Drawing.Point(170, 110)
        Me.adresse_societe.Name = "adresse_societe"
        Me.adresse_societe.Size = New System.Drawing.Size(300, 20)
        Me.adresse_societe.TabIndex = 6
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Yellow
        Me.Label61.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(480, 113)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(16, 16)
        Me.Label61.TabIndex = 7
        Me.Label61.Text = "?"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(30, 148)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(100, 13)
        Me.Label56.TabIndex = 8
        Me.Label56.Text = "Ville :"
        '
        'ville_societe
        '
        Me.ville_societe.Location = New System.Drawing.Point(170, 145)
        Me.ville_societe.Name = "ville_societe"
        Me.ville_societe.Size = New System.Drawing.Size(300, 20)
        Me.ville_societe.TabIndex = 9
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Yellow
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(480, 148)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(16, 16)
        Me.Label62.TabIndex = 10
        Me.Label62.Text = "?"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(30, 183)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(100, 13)
        Me.Label57.TabIndex = 11
        Me.Label57.Text = "Téléphone :"
        '
        'telephone_societe
        '
        Me.telephone_societe.Location = New System.Drawing.Point(170, 180)
        Me.telephone_societe.Name = "telephone_societe"
        Me.telephone_societe.Size = New System.Drawing.Size(300, 20)
        Me.telephone_societe.TabIndex = 12
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Yellow
        Me.Label63.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label63.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(480, 183)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(16, 16)
        Me.Label63.TabIndex = 13
        Me.Label63.Text = "?"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(30, 218)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(100, 13)
        Me.Label58.TabIndex = 14
        Me.Label58.Text = "Mail :"
        '
        'mail_societe
        '
        Me.mail_societe.Location = New System.Drawing.Point(170, 215)
        Me.mail_societe.Name = "mail_societe"
        Me.mail_societe.Size = New System.Drawing.Size(300, 20)
        Me.mail_societe.TabIndex = 15
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Yellow
        Me.Label64.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label64.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(480, 218)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(16, 16)
        Me.Label64.TabIndex = 16
        Me.Label64.Text = "?"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(30, 253)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(100, 13)
        Me.Label59.TabIndex = 17
        Me.Label59.Text = "Contact :"
        '
        'contact_societe
        '
        Me.contact_societe.Location = New System.Drawing.Point(170, 250)
        Me.contact_societe.Name = "contact_societe"
        Me.contact_societe.Size = New System.Drawing.Size(300, 20)
        Me.contact_societe.TabIndex = 18
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Yellow
        Me.Label65.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label65.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.Location = New System.Drawing.Point(480, 253)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(16, 16)
        Me.Label65.TabIndex = 19
        Me.Label65.Text = "?"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bt_valider_societes
        '
        Me.bt_valider_societes.Location = New System.Drawing.Point(170, 300)
        Me.bt_valider_societes.Name = "bt_valider_societes"
        Me.bt_valider_societes.Size = New System.Drawing.Size(140, 28)
        Me.bt_valider_societes.TabIndex = 20
        Me.bt_valider_societes.Text = "Valider"
        Me.bt_valider_societes.UseVisualStyleBackColor = True
        '
        'bt_vider_societes
        '
        Me.bt_vider_societes.Location = New System.Drawing.Point(330, 300)
        Me.bt_vider_societes.Name = "bt_vider_societes"
        Me.bt_vider_societes.Size = New System.Drawing.Size(140, 28)
        Me.bt_vider_societes.TabIndex = 21
        Me.bt_vider_societes.Text = "Vider"
        Me.bt_vider_societes.UseVisualStyleBackColor = True
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.Red
        Me.Label133.Location = New System.Drawing.Point(170, 345)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(250, 15)
        Me.Label133.TabIndex = 22
        Me.Label133.Text = "! Veuillez Saisir la Zone en Rouge !"
        Me.Label133.Visible = False
        '
        'Panel_Annuaire
        '
        Me.Panel_Annuaire.Controls.Add(Me.MenuStrip10)
        Me.Panel_Annuaire.Controls.Add(Me.TextBox50)
        Me.Panel_Annuaire.Controls.Add(Me.List_Nom_Societes)
        Me.Panel_Annuaire.Controls.Add(Me.Label104)
        Me.Panel_Annuaire.Controls.Add(Me.TextBox47)
        Me.Panel_Annuaire.Controls.Add(Me.Label103)
        Me.Panel_Annuaire.Controls.Add(Me.Label105)
        Me.Panel_Annuaire.Controls.Add(Me.TextBox46)
        Me.Panel_Annuaire.Controls.Add(Me.Label102)
        Me.Panel_Annuaire.Controls.Add(Me.Label106)
        Me.Panel_Annuaire.Controls.Add(Me.TextBox45)
        Me.Panel_Annuaire.Controls.Add(Me.Label101)
        Me.Panel_Annuaire.Controls.Add(Me.Label107)
        Me.Panel_Annuaire.Controls.Add(Me.TextBox21)
        Me.Panel_Annuaire.Controls.Add(Me.Label100)
        Me.Panel_Annuaire.Controls.Add(Me.Label108)
        Me.Panel_Annuaire.Controls.Add(Me.TextBox14)
        Me.Panel_Annuaire.Controls.Add(Me.Label99)
        Me.Panel_Annuaire.Controls.Add(Me.Label109)
        Me.Panel_Annuaire.Controls.Add(Me.TextBox13)
        Me.Panel_Annuaire.Controls.Add(Me.Label98)
        Me.Panel_Annuaire.Controls.Add(Me.TextBox57)
        Me.Panel_Annuaire.Controls.Add(Me.Button27)
        Me.Panel_Annuaire.Controls.Add(Me.Button26)
        Me.Panel_Annuaire.Controls.Add(Me.Label67)
        Me.Panel_Annuaire.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel_Annuaire.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Annuaire.Location = New System.Drawing.Point(270, 75)
        Me.Panel_Annuaire.Name = "Panel_Annuaire"
        Me.Panel_Annuaire.Size = New System.Drawing.Size(1000, 640)
        Me.Panel_Annuaire.TabIndex = 18
        Me.Panel_Annuaire.Visible = False
        '
        'MenuStrip10
        '
        Me.MenuStrip10.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.ToolStripMenuItem9, Me.ToolStripMenuItem11, Me.EFToolStripMenuItem, Me.GHToolStripMenuItem, Me.ToolStripMenuItem14, Me.KLToolStripMenuItem, Me.MNToolStripMenuItem, Me.OPToolStripMenuItem, Me.QRToolStripMenuItem, Me.STToolStripMenuItem, Me.UVToolStripMenuItem, Me.WXToolStripMenuItem, Me.ToolStripMenuItem21, Me.ToutesToolStripMenuItem, Me.ToolStripMenuItem12, Me.ToolStripMenuItem13})
        Me.MenuStrip10.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip10.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip10.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip10.Name = "MenuStrip10"
        Me.MenuStrip10.Size = New System.Drawing.Size(998, 24)
        Me.MenuStrip10.TabIndex = 0
        Me.MenuStrip10.Text = "MenuStrip10"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Text = "0-9"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Text = "A-B"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Text = "C-D"
        '
        'EFToolStripMenuItem
        '
        Me.EFToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.EFToolStripMenuItem.Name = "EFToolStripMenuItem"
        Me.EFToolStripMenuItem.Text = "E-F"
        '
        'GHToolStripMenuItem
        '
        Me.GHToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.GHToolStripMenuItem.Name = "GHToolStripMenuItem"
        Me.GHToolStripMenuItem.Text = "G-H"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Text = "I-J"
        '
        'KLToolStripMenuItem
        '
        Me.KLToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.KLToolStripMenuItem.Name = "KLToolStripMenuItem"
        Me.KLToolStripMenuItem.Text = "K-L"
        '
        'MNToolStripMenuItem
        '
        Me.MNToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.MNToolStripMenuItem.Name = "MNToolStripMenuItem"
        Me.MNToolStripMenuItem.Text = "M-N"
        '
        'OPToolStripMenuItem
        '
        Me.OPToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.OPToolStripMenuItem.Name = "OPToolStripMenuItem"
        Me.OPToolStripMenuItem.Text = "O-P"
        '
        'QRToolStripMenuItem
        '
        Me.QRToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.QRToolStripMenuItem.Name = "QRToolStripMenuItem"
        Me.QRToolStripMenuItem.Text = "Q-R"
        '
        'STToolStripMenuItem
        '
        Me.STToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.STToolStripMenuItem.Name = "STToolStripMenuItem"
        Me.STToolStripMenuItem.Text = "S-T"
        '
        'UVToolStripMenuItem
        '
        Me.UVToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.UVToolStripMenuItem.Name = "UVToolStripMenuItem"
        Me.UVToolStripMenuItem.Text = "U-V"
        '
        'WXToolStripMenuItem
        '
        Me.WXToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.WXToolStripMenuItem.Name = "WXToolStripMenuItem"
        Me.WXToolStripMenuItem.Text = "W-X"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Text = "Y-Z"
        '
        'ToutesToolStripMenuItem
        '
        Me.ToutesToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToutesToolStripMenuItem.Name = "ToutesToolStripMenuItem"
        Me.ToutesToolStripMenuItem.Text = "Toutes"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Text = "Aide"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Text = "Page Principale"
        '
        'TextBox50
        '
        Me.TextBox50.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox50.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox50.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox50.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox50.ForeColor = System.Drawing.Color.White
        Me.TextBox50.Location = New System.Drawing.Point(10, 34)
        Me.TextBox50.Name = "TextBox50"
        Me.TextBox50.ReadOnly = True
        Me.TextBox50.Size = New System.Drawing.Size(980, 19)
        Me.TextBox50.TabIndex = 1
        Me.TextBox50.TabStop = False
        Me.TextBox50.Text = "ANNUAIRE des SOCIÉTÉS"
        Me.TextBox50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'List_Nom_Societes
        '
        Me.List_Nom_Societes.FormattingEnabled = True
        Me.List_Nom_Societes.Location = New System.Drawing.Point(20, 70)
        Me.List_Nom_Societes.Name = "List_Nom_Societes"
        Me.List_Nom_Societes.Size = New System.Drawing.Size(300, 420)
        Me.List_Nom_Societes.TabIndex = 2
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.Location = New System.Drawing.Point(345, 78)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(100, 13)
        Me.Label104.TabIndex = 3
        Me.Label104.Text = "Nom :"
        '
        'TextBox47
        '
        Me.TextBox47.BackColor = System.Drawing.Color.LightGreen
        Me.TextBox47.Location = New System.Drawing.Point(450, 75)
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(330, 20)
        Me.TextBox47.TabIndex = 4
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.Color.Yellow
        Me.Label103.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label103.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.Location = New System.Drawing.Point(790, 78)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(16, 16)
        Me.Label103.TabIndex = 5
        Me.Label103.Text = "?"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.Location = New System.Drawing.Point(345, 113)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(100, 13)
        Me.Label105.TabIndex = 6
        Me.Label105.Text = "Adresse :"
        '
        'TextBox46
        '
        Me.TextBox46.Location = New System.Drawing.Point(450, 110)
        Me.TextBox46.Name = "TextBox46"
        Me.TextBox46.Size = New System.Drawing.Size(330, 20)
        Me.TextBox46.TabIndex = 7
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.Yellow
        Me.Label102.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label102.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(790, 113)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(16, 16)
        Me.Label102.TabIndex = 8
        Me.Label102.Text = "?"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.Location = New System.Drawing.Point(345, 148)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(100, 13)
        Me.Label106.TabIndex = 9
        Me.Label106.Text = "Ville :"
        '
        'TextBox45
        '
        Me.TextBox45.Location = New System.Drawing.Point(450, 145)
        Me.TextBox45.Name = "TextBox45"
        Me.TextBox45.Size = New System.Drawing.Size(330, 20)
        Me.TextBox45.TabIndex = 10
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.Yellow
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label101.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(790, 148)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(16, 16)
        Me.Label101.TabIndex = 11
        Me.Label101.Text = "?"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.Location = New System.Drawing.Point(345, 183)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(100, 13)
        Me.Label107.TabIndex = 12
        Me.Label107.Text = "Téléphone :"
        '
        'TextBox21
        '
        Me.TextBox21.Location = New System.Drawing.Point(450, 180)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(330, 20)
        Me.TextBox21.TabIndex = 13
        '
        'Label100
        '
        Me.Label100.BackColor = System.Drawing.Color.Yellow
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label100.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(790, 183)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(16, 16)
        Me.Label100.TabIndex = 14
        Me.Label100.Text = "?"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(345, 218)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(100, 13)
        Me.Label108.TabIndex = 15
        Me.Label108.Text = "Mail :"
        '
        'TextBox14
        '
        Me.TextBox14.Location = New System.Drawing.Point(450, 215)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(330, 20)
        Me.TextBox14.TabIndex = 16
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.Yellow
        Me.Label99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label99.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(790, 218)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(16, 16)
        Me.Label99.TabIndex = 17
        Me.Label99.Text = "?"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(345, 253)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(100, 13)
        Me.Label109.TabIndex = 18
        Me.Label109.Text = "Contact :"
        '
        'TextBox13
        '
        Me.TextBox13.Location = New System.Drawing.Point(450, 250)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(330, 20)
        Me.TextBox13.TabIndex = 19
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.Yellow
        Me.Label98.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label98.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(790, 253)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(16, 16)
        Me.Label98.TabIndex = 20
        Me.Label98.Text = "?"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox57
        '
        Me.TextBox57.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox57.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox57.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox57.Location = New System.Drawing.Point(450, 290)
        Me.TextBox57.Name = "TextBox57"
        Me.TextBox57.ReadOnly = True
        Me.TextBox57.Size = New System.Drawing.Size(400, 13)
        Me.TextBox57.TabIndex = 21
        Me.TextBox57.TabStop = False
        Me.TextBox57.Text = "Vous pouvez Modifier les champs puis Enregistrer."
        Me.TextBox57.Visible = False
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(450, 315)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(220, 28)
        Me.Button27.TabIndex = 22
        Me.Button27.Text = "Enregistrer les Modifications"
        Me.Button27.UseVisualStyleBackColor = True
        Me.Button27.Visible = False
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(20, 500)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(180, 28)
        Me.Button26.TabIndex = 23
        Me.Button26.Text = "Nouvelle Société"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Red
        Me.Label67.Location = New System.Drawing.Point(450, 360)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(250, 15)
        Me.Label67.TabIndex = 24
        Me.Label67.Text = "! Veuillez Sélectionner une SOCIÉTÉ dans la Liste !"
        Me.Label67.Visible = False
        '
        'Panel_recherche
        '
        Me.Panel_recherche.Controls.Add(Me.MenuStrip9)
        Me.Panel_recherche.Controls.Add(Me.TextBox36)
        Me.Panel_recherche.Controls.Add(Me.TextBox35)
        Me.Panel_recherche.Controls.Add(Me.Panel4)
        Me.Panel_recherche.Controls.Add(Me.Panel5)
        Me.Panel_recherche.Controls.Add(Me.Panel6)
        Me.Panel_recherche.Controls.Add(Me.Panel7)
        Me.Panel_recherche.Controls.Add(Me.bt_valider_recherche)
        Me.Panel_recherche.Controls.Add(Me.Label130)
        Me.Panel_recherche.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel_recherche.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_recherche.Location = New System.Drawing.Point(270, 75)
        Me.Panel_recherche.Name = "Panel_recherche"
        Me.Panel_recherche.Size = New System.Drawing.Size(1000, 640)
        Me.Panel_recherche.TabIndex = 19
        Me.Panel_recherche.Visible = False
        '
        'MenuStrip9
        '
        Me.MenuStrip9.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FermerToolStripMenuItem, Me.ToolStripMenuItem10, Me.ToolStripMenuItem19})
        Me.MenuStrip9.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip9.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip9.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip9.Name = "MenuStrip9"
        Me.MenuStrip9.Size = New System.Drawing.Size(998, 24)
        Me.MenuStrip9.TabIndex = 0
        Me.MenuStrip9.Text = "MenuStrip9"
        '
        'FermerToolStripMenuItem
        '
        Me.FermerToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.FermerToolStripMenuItem.Name = "FermerToolStripMenuItem"
        Me.FermerToolStripMenuItem.Text = "Fermer"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Text = "Aide"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Text = "Page Principale"
        '
        'TextBox36
        '
        Me.TextBox36.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox36.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox36.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox36.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox36.ForeColor = System.Drawing.Color.White
        Me.TextBox36.Location = New System.Drawing.Point(10, 34)
        Me.TextBox36.Name = "TextBox36"
        Me.TextBox36.ReadOnly = True
        Me.TextBox36.Size = New System.Drawing.Size(980, 19)
        Me.TextBox36.TabIndex = 1
        Me.TextBox36.TabStop = False
        Me.TextBox36.Text = "RECHERCHE des OFFRES"
        Me.TextBox36.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox35
        '
        Me.TextBox35.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox35.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox35.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox35.Location = New System.Drawing.Point(20, 62)
        Me.TextBox35.Name = "TextBox35"
        Me.TextBox35.ReadOnly = True
        Me.TextBox35.Size = New System.Drawing.Size(300, 13)
        Me.TextBox35.TabIndex = 2
        Me.TextBox35.TabStop = False
        Me.TextBox35.Text = "Sélectionnez dans la Liste :"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.ListBox1)
        Me.Panel4.Controls.Add(Me.Label68)
        Me.Panel4.Controls.Add(Me.Label76)
        Me.Panel4.Controls.Add(Me.numero_offre_recherche)
        Me.Panel4.Controls.Add(Me.Label74)
        Me.Panel4.Location = New System.Drawing.Point(10, 80)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(700, 450)
        Me.Panel4.TabIndex = 3
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(10, 10)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(300, 420)
        Me.ListBox1.TabIndex = 0
        '
        'Label68
        '
        Me.Label68.BackColor = System.Drawing.Color.Yellow
        Me.Label68.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label68.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(315, 10)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(16, 16)
        Me.Label68.TabIndex = 1
        Me.Label68.Text = "?"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.Location = New System.Drawing.Point(345, 13)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(100, 13)
        Me.Label76.TabIndex = 2
        Me.Label76.Text = "N° d'Offre :"
        '
        'numero_offre_recherche
        '
        Me.numero_offre_recherche.Location = New System.Drawing.Point(450, 10)
        Me.numero_offre_recherche.Name = "numero_offre_recherche"
        Me.numero_offre_recherche.Size = New System.Drawing.Size(220, 20)
        Me.numero_offre_recherche.TabIndex = 3
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Yellow
        Me.Label74.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label74.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.Location = New System.Drawing.Point(675, 13)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(16, 16)
        Me.Label74.TabIndex = 4
        Me.Label74.Text = "?"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.ListBox2)
        Me.Panel5.Controls.Add(Me.Label85)
        Me.Panel5.Controls.Add(Me.Label77)
        Me.Panel5.Controls.Add(Me.origine_offre_recherche)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Location = New System.Drawing.Point(10, 80)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(700, 450)
        Me.Panel5.TabIndex = 4
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(10, 10)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(300, 420)
        Me.ListBox2.TabIndex = 0
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.Color.Yellow
        Me.Label85.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label85.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.Location = New System.Drawing.Point(315, 10)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(16, 16)
        Me.Label85.TabIndex = 1
        Me.Label85.Text = "?"
        Me.Label85.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.Location = New System.Drawing.Point(345, 13)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(100, 13)
        Me.Label77.TabIndex = 2
        Me.Label77.Text = "Origine :"
        '
        'origine_offre_recherche
        '
        Me.origine_offre_recherche.Location = New System.Drawing.Point(450, 10)
        Me.origine_offre_recherche.Name = "origine_offre_recherche"
        Me.origine_offre_recherche.Size = New System.Drawing.Size(220, 20)
        Me.origine_offre_recherche.TabIndex = 3
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Yellow
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(675, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(16, 16)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "?"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.ListBox3)
        Me.Panel6.Controls.Add(Me.Label86)
        Me.Panel6.Controls.Add(Me.Label78)
        Me.Panel6.Controls.Add(Me.societe_offre_recherche)
        Me.Panel6.Controls.Add(Me.Label19)
        Me.Panel6.Location = New System.Drawing.Point(10, 80)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(700, 450)
        Me.Panel6.TabIndex = 5
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Location = New System.Drawing.Point(10, 10)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(300, 420)
        Me.ListBox3.TabIndex = 0
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.Yellow
        Me.Label86.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label86.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(315, 10)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(16, 16)
        Me.Label86.TabIndex = 1
        Me.Label86.Text = "?"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.Location = New System.Drawing.Point(345, 13)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(100, 13)
        Me.Label78.TabIndex = 2
        Me.Label78.Text = "Société :"
        '
        'societe_offre_recherche
        '
        Me.societe_offre_recherche.Location = New System.Drawing.Point(450, 10)
        Me.societe_offre_recherche.Name = "societe_offre_recherche"
        Me.societe_offre_recherche.Size = New System.Drawing.Size(220, 20)
        Me.societe_offre_recherche.TabIndex = 3
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Yellow
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(675, 13)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(16, 16)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "?"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.ListBox5)
        Me.Panel7.Controls.Add(Me.Label15)
        Me.Panel7.Controls.Add(Me.Label79)
        Me.Panel7.Controls.Add(Me.date_offre_recherche)
        Me.Panel7.Controls.Add(Me.Label18)
        Me.Panel7.Location = New System.Drawing.Point(10, 80)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(700, 450)
        Me.Panel7.TabIndex = 6
        '
        'ListBox5
        '
        Me.ListBox5.FormattingEnabled = True
        Me.ListBox5.Location = New System.Drawing.Point(10, 10)
        Me.ListBox5.Name = "ListBox5"
        Me.ListBox5.Size = New System.Drawing.Size(300, 420)
        Me.ListBox5.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Yellow
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(315, 10)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(16, 16)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "?"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.Location = New System.Drawing.Point(345, 13)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(100, 13)
        Me.Label79.TabIndex = 2
        Me.Label79.Text = "Date :"
        '
        'date_offre_recherche
        '
        Me.date_offre_recherche.Location = New System.Drawing.Point(450, 10)
        Me.date_offre_recherche.Name = "date_offre_recherche"
        Me.date_offre_recherche.Size = New System.Drawing.Size(220, 20)
        Me.date_offre_recherche.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Yellow
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(675, 13)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(16, 16)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "?"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bt_valider_recherche
        '
        Me.bt_valider_recherche.Location = New System.Drawing.Point(460, 540)
        Me.bt_valider_recherche.Name = "bt_valider_recherche"
        Me.bt_valider_recherche.Size = New System.Drawing.Size(200, 32)
        Me.bt_valider_recherche.TabIndex = 7
        Me.bt_valider_recherche.Text = "Rechercher"
        Me.bt_valider_recherche.UseVisualStyleBackColor = True
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.Red
        Me.Label130.Location = New System.Drawing.Point(20, 545)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(250, 15)
        Me.Label130.TabIndex = 8
        Me.Label130.Text = "! Veuillez Saisir la Zone en Rouge !"
        Me.Label130.Visible = False
        '
        'Panel_Impressions
        '
        Me.Panel_Impressions.Controls.Add(Me.MenuStrip1)
        Me.Panel_Impressions.Controls.Add(Me.TextBox16)
        Me.Panel_Impressions.Controls.Add(Me.TextBox24)
        Me.Panel_Impressions.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel_Impressions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Impressions.Location = New System.Drawing.Point(270, 75)
        Me.Panel_Impressions.Name = "Panel_Impressions"
        Me.Panel_Impressions.Size = New System.Drawing.Size(1000, 640)
        Me.Panel_Impressions.TabIndex = 20
        Me.Panel_Impressions.Visible = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImpressionsToolStripMenuItem, Me.ExportationsToolStripMenuItem, Me.ExportationsPDFToolStripMenuItem, Me.MenuToolStripMenuItem4, Me.PagePrincipaleToolStripMenuItem5})
        Me.MenuStrip1.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip1.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(998, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ImpressionsToolStripMenuItem
        '
        Me.ImpressionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ImprimerLesOFFRESToolStripMenuItem, Me.ImprimerOFFRESperiode, Me.ImprimerLesRELANCESToolStripMenuItem, Me.ImprimerLesSOCIÉTÉSToolStripMenuItem, Me.ImprimerLesSUIVISToolStripMenuItem})
        Me.ImpressionsToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ImpressionsToolStripMenuItem.Name = "ImpressionsToolStripMenuItem"
        Me.ImpressionsToolStripMenuItem.Text = "Impressions"
        '
        'ImprimerLesOFFRESToolStripMenuItem
        '
        Me.ImprimerLesOFFRESToolStripMenuItem.Name = "ImprimerLesOFFRESToolStripMenuItem"
        Me.ImprimerLesOFFRESToolStripMenuItem.Text = "Imprimer les OFFRES"
        '
        'ImprimerOFFRESperiode
        '
        Me.ImprimerOFFRESperiode.Name = "ImprimerOFFRESperiode"
        Me.ImprimerOFFRESperiode.Text = "Imprimer les OFFRES par Période"
        '
        'ImprimerLesRELANCESToolStripMenuItem
        '
        Me.ImprimerLesRELANCESToolStripMenuItem.Name = "ImprimerLesRELANCESToolStripMenuItem"
        Me.ImprimerLesRELANCESToolStripMenuItem.Text = "Imprimer les RELANCES"
        '
        'ImprimerLesSOCIÉTÉSToolStripMenuItem
        '
        Me.ImprimerLesSOCIÉTÉSToolStripMenuItem.Name = "ImprimerLesSOCIÉTÉSToolStripMenuItem"
        Me.ImprimerLesSOCIÉTÉSToolStripMenuItem.Text = "Imprimer les SOCIÉTÉS"
        '
        'ImprimerLesSUIVISToolStripMenuItem
        '
        Me.ImprimerLesSUIVISToolStripMenuItem.Name = "ImprimerLesSUIVISToolStripMenuItem"
        Me.ImprimerLesSUIVISToolStripMenuItem.Text = "Imprimer les SUIVIS"
        '
        'ExportationsToolStripMenuItem
        '
        Me.ExportationsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExporterLesOFFRESToolStripMenuItem, Me.ExporterOFFRESperiodeexcel, Me.ExporterLesRELANCESToolStripMenuItem, Me.ExporterLesSOCIÉTÉSToolStripMenuItem, Me.ExporterLesSUIVISVersExcelToolStripMenuItem})
        Me.ExportationsToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ExportationsToolStripMenuItem.Name = "ExportationsToolStripMenuItem"
        Me.ExportationsToolStripMenuItem.Text = "Exportations Excel"
        '
        'ExporterLesOFFRESToolStripMenuItem
        '
        Me.ExporterLesOFFRESToolStripMenuItem.Name = "ExporterLesOFFRESToolStripMenuItem"
        Me.ExporterLesOFFRESToolStripMenuItem.Text = "Exporter les OFFRES vers Excel"
        '
        'ExporterOFFRESperiodeexcel
        '
        Me.ExporterOFFRESperiodeexcel.Name = "ExporterOFFRESperiodeexcel"
        Me.ExporterOFFRESperiodeexcel.Text = "Exporter les OFFRES par Période vers Excel"
        '
        'ExporterLesRELANCESToolStripMenuItem
        '
        Me.ExporterLesRELANCESToolStripMenuItem.Name = "ExporterLesRELANCESToolStripMenuItem"
        Me.ExporterLesRELANCESToolStripMenuItem.Text = "Exporter les RELANCES vers Excel"
        '
        'ExporterLesSOCIÉTÉSToolStripMenuItem
        '
        Me.ExporterLesSOCIÉTÉSToolStripMenuItem.Name = "ExporterLesSOCIÉTÉSToolStripMenuItem"
        Me.ExporterLesSOCIÉTÉSToolStripMenuItem.Text = "Exporter les SOCIÉTÉS vers Excel"
        '
        'ExporterLesSUIVISVersExcelToolStripMenuItem
        '
        Me.ExporterLesSUIVISVersExcelToolStripMenuItem.Name = "ExporterLesSUIVISVersExcelToolStripMenuItem"
        Me.ExporterLesSUIVISVersExcelToolStripMenuItem.Text = "Exporter les SUIVIS vers Excel"
        '
        'ExportationsPDFToolStripMenuItem
        '
        Me.ExportationsPDFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportationOFFRESPDFToolStripMenuItem, Me.ExportationOFFRESperiode, Me.ExportationRELANCESPDFToolStripMenuItem, Me.ExportationSOCIÉTÉSPDFToolStripMenuItem, Me.ExportationSUIVISVersPDFToolStripMenuItem})
        Me.ExportationsPDFToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ExportationsPDFToolStripMenuItem.Name = "ExportationsPDFToolStripMenuItem"
        Me.ExportationsPDFToolStripMenuItem.Text = "Exportations PDF"
        '
        'ExportationOFFRESPDFToolStripMenuItem
        '
        Me.ExportationOFFRESPDFToolStripMenuItem.Name = "ExportationOFFRESPDFToolStripMenuItem"
        Me.ExportationOFFRESPDFToolStripMenuItem.Text = "Exporter les OFFRES vers PDF"
        '
        'ExportationOFFRESperiode
        '
        Me.ExportationOFFRESperiode.Name = "ExportationOFFRESperiode"
        Me.ExportationOFFRESperiode.Text = "Exporter les OFFRES par Période vers PDF"
        '
        'ExportationRELANCESPDFToolStripMenuItem
        '
        Me.ExportationRELANCESPDFToolStripMenuItem.Name = "ExportationRELANCESPDFToolStripMenuItem"
        Me.ExportationRELANCESPDFToolStripMenuItem.Text = "Exporter les RELANCES vers PDF"
        '
        'ExportationSOCIÉTÉSPDFToolStripMenuItem
        '
        Me.ExportationSOCIÉTÉSPDFToolStripMenuItem.Name = "ExportationSOCIÉTÉSPDFToolStripMenuItem"
        Me.ExportationSOCIÉTÉSPDFToolStripMenuItem.Text = "Exporter les SOCIÉTÉS vers PDF"
        '
        'ExportationSUIVISVersPDFToolStripMenuItem
        '
        Me.ExportationSUIVISVersPDFToolStripMenuItem.Name = "ExportationSUIVISVersPDFToolStripMenuItem"
        Me.ExportationSUIVISVersPDFToolStripMenuItem.Text = "Exporter les SUIVIS vers PDF"
        '
        'MenuToolStripMenuItem4
        '
        Me.MenuToolStripMenuItem4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.MenuToolStripMenuItem4.Name = "MenuToolStripMenuItem4"
        Me.MenuToolStripMenuItem4.Text = "Aide"
        '
        'PagePrincipaleToolStripMenuItem5
        '
        Me.PagePrincipaleToolStripMenuItem5.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.PagePrincipaleToolStripMenuItem5.Name = "PagePrincipaleToolStripMenuItem5"
        Me.PagePrincipaleToolStripMenuItem5.Text = "Page Principale"
        '
        'TextBox16
        '
        Me.TextBox16.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox16.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox16.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.ForeColor = System.Drawing.Color.White
        Me.TextBox16.Location = New System.Drawing.Point(10, 34)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.ReadOnly = True
        Me.TextBox16.Size = New System.Drawing.Size(980, 19)
        Me.TextBox16.TabIndex = 1
        Me.TextBox16.TabStop = False
        Me.TextBox16.Text = "ÉDITIONS : IMPRESSIONS et EXPORTATIONS"
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox24
        '
        Me.TextBox24.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox24.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox24.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox24.Location = New System.Drawing.Point(20, 70)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.ReadOnly = True
        Me.TextBox24.Size = New System.Drawing.Size(900, 13)
        Me.TextBox24.TabIndex = 2
        Me.TextBox24.TabStop = False
        Me.TextBox24.Text = "Choisissez dans le Menu ci-dessus l'Impression ou l'Exportation (Excel ou PDF) à réaliser."
        '
        'Panel_Sauvegarde
        '
        Me.Panel_Sauvegarde.Controls.Add(Me.Menu_Sauvegarde)
        Me.Panel_Sauvegarde.Controls.Add(Me.TextBox25)
        Me.Panel_Sauvegarde.Controls.Add(Me.Label69)
        Me.Panel_Sauvegarde.Controls.Add(Me.TextBox26)
        Me.Panel_Sauvegarde.Controls.Add(Me.Label31)
        Me.Panel_Sauvegarde.Controls.Add(Me.bt_parcourir_sauvegarde)
        Me.Panel_Sauvegarde.Controls.Add(Me.bt_sauver_sauvegarde)
        Me.Panel_Sauvegarde.Controls.Add(Me.Label132)
        Me.Panel_Sauvegarde.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel_Sauvegarde.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Sauvegarde.Location = New System.Drawing.Point(270, 75)
        Me.Panel_Sauvegarde.Name = "Panel_Sauvegarde"
        Me.Panel_Sauvegarde.Size = New System.Drawing.Size(1000, 640)
        Me.Panel_Sauvegarde.TabIndex = 21
        Me.Panel_Sauvegarde.Visible = False
        '
        'Menu_Sauvegarde
        '
        Me.Menu_Sauvegarde.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AideToolStripMenuItem, Me.ToolStripMenuItem16})
        Me.Menu_Sauvegarde.BackColor = System.Drawing.Color.DodgerBlue
        Me.Menu_Sauvegarde.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Menu_Sauvegarde.Location = New System.Drawing.Point(0, 0)
        Me.Menu_Sauvegarde.Name = "Menu_Sauvegarde"
        Me.Menu_Sauvegarde.Size = New System.Drawing.Size(998, 24)
        Me.Menu_Sauvegarde.TabIndex = 0
        Me.Menu_Sauvegarde.Text = "Menu_Sauvegarde"
        '
        'AideToolStripMenuItem
        '
        Me.AideToolStripMenuItem.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.AideToolStripMenuItem.Name = "AideToolStripMenuItem"
        Me.AideToolStripMenuItem.Text = "Aide"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Text = "Page Principale"
        '
        'TextBox25
        '
        Me.TextBox25.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox25.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox25.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox25.ForeColor = System.Drawing.Color.White
        Me.TextBox25.Location = New System.Drawing.Point(10, 34)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.Size = New System.Drawing.Size(980, 19)
        Me.TextBox25.TabIndex = 1
        Me.TextBox25.TabStop = False
        Me.TextBox25.Text = "SAUVEGARDE de vos FICHIERS"
        Me.TextBox25.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(20, 83)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(100, 13)
        Me.Label69.TabIndex = 2
        Me.Label69.Text = "Dossier Destination :"
        '
        'TextBox26
        '
        Me.TextBox26.Location = New System.Drawing.Point(180, 80)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(560, 20)
        Me.TextBox26.TabIndex = 3
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Yellow
        Me.Label31.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(745, 83)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(16, 16)
        Me.Label31.TabIndex = 4
        Me.Label31.Text = "?"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bt_parcourir_sauvegarde
        '
        Me.bt_parcourir_sauvegarde.Location = New System.Drawing.Point(770, 76)
        Me.bt_parcourir_sauvegarde.Name = "bt_parcourir_sauvegarde"
        Me.bt_parcourir_sauvegarde.Size = New System.Drawing.Size(120, 28)
        Me.bt_parcourir_sauvegarde.TabIndex = 5
        Me.bt_parcourir_sauvegarde.Text = "Parcourir..."
        Me.bt_parcourir_sauvegarde.UseVisualStyleBackColor = True
        '
        'bt_sauver_sauvegarde
        '
        Me.bt_sauver_sauvegarde.Location = New System.Drawing.Point(180, 120)
        Me.bt_sauver_sauvegarde.Name = "bt_sauver_sauvegarde"
        Me.bt_sauver_sauvegarde.Size = New System.Drawing.Size(160, 32)
        Me.bt_sauver_sauvegarde.TabIndex = 6
        Me.bt_sauver_sauvegarde.Text = "Sauver"
        Me.bt_sauver_sauvegarde.UseVisualStyleBackColor = True
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.Red
        Me.Label132.Location = New System.Drawing.Point(180, 165)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(250, 15)
        Me.Label132.TabIndex = 7
        Me.Label132.Text = "! Veuillez Saisir la Zone en Rouge !"
        Me.Label132.Visible = False
        '
        'Panel_Restauration
        '
        Me.Panel_Restauration.Controls.Add(Me.MenuStrip5)
        Me.Panel_Restauration.Controls.Add(Me.TextBox28)
        Me.Panel_Restauration.Controls.Add(Me.Label13)
        Me.Panel_Restauration.Controls.Add(Me.TextBox37)
        Me.Panel_Restauration.Controls.Add(Me.Label71)
        Me.Panel_Restauration.Controls.Add(Me.bt_parcourir_restauration)
        Me.Panel_Restauration.Controls.Add(Me.Label70)
        Me.Panel_Restauration.Controls.Add(Me.TextBox27)
        Me.Panel_Restauration.Controls.Add(Me.Label10)
        Me.Panel_Restauration.Controls.Add(Me.Label72)
        Me.Panel_Restauration.Controls.Add(Me.ListBox4)
        Me.Panel_Restauration.Controls.Add(Me.Label73)
        Me.Panel_Restauration.Controls.Add(Me.Label93)
        Me.Panel_Restauration.Controls.Add(Me.TextBox32)
        Me.Panel_Restauration.Controls.Add(Me.Label91)
        Me.Panel_Restauration.Controls.Add(Me.bt_retaurer_restauration)
        Me.Panel_Restauration.Controls.Add(Me.Label131)
        Me.Panel_Restauration.Controls.Add(Me.TextBox33)
        Me.Panel_Restauration.Controls.Add(Me.Label14)
        Me.Panel_Restauration.Controls.Add(Me.Button49)
        Me.Panel_Restauration.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel_Restauration.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Restauration.Location = New System.Drawing.Point(270, 75)
        Me.Panel_Restauration.Name = "Panel_Restauration"
        Me.Panel_Restauration.Size = New System.Drawing.Size(1000, 640)
        Me.Panel_Restauration.TabIndex = 22
        Me.Panel_Restauration.Visible = False
        '
        'MenuStrip5
        '
        Me.MenuStrip5.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem17})
        Me.MenuStrip5.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip5.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip5.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip5.Name = "MenuStrip5"
        Me.MenuStrip5.Size = New System.Drawing.Size(998, 24)
        Me.MenuStrip5.TabIndex = 0
        Me.MenuStrip5.Text = "MenuStrip5"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Text = "Aide"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Text = "Page Principale"
        '
        'TextBox28
        '
        Me.TextBox28.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox28.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox28.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox28.ForeColor = System.Drawing.Color.White
        Me.TextBox28.Location = New System.Drawing.Point(10, 34)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.ReadOnly = True
        Me.TextBox28.Size = New System.Drawing.Size(980, 19)
        Me.TextBox28.TabIndex = 1
        Me.TextBox28.TabStop = False
        Me.TextBox28.Text = "RESTAURATION de vos FICHIERS"
        Me.TextBox28.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(20, 83)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Dossier Source :"
        '
        'TextBox37
        '
        Me.TextBox37.Location = New System.Drawing.Point(180, 80)
        Me.TextBox37.Name = "TextBox37"
        Me.TextBox37.Size = New System.Drawing.Size(560, 20)
        Me.TextBox37.TabIndex = 3
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.Yellow
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label71.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(745, 83)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(16, 16)
        Me.Label71.TabIndex = 4
        Me.Label71.Text = "?"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bt_parcourir_restauration
        '
        Me.bt_parcourir_restauration.Location = New System.Drawing.Point(770, 76)
        Me.bt_parcourir_restauration.Name = "bt_parcourir_restauration"
        Me.bt_parcourir_restauration.Size = New System.Drawing.Size(120, 28)
        Me.bt_parcourir_restauration.TabIndex = 5
        Me.bt_parcourir_restauration.Text = "Parcourir..."
        Me.bt_parcourir_restauration.UseVisualStyleBackColor = True
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(20, 118)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(100, 13)
        Me.Label70.TabIndex = 6
        Me.Label70.Text = "Dossier Destination :"
        '
        'TextBox27
        '
        Me.TextBox27.Location = New System.Drawing.Point(180, 115)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.ReadOnly = True
        Me.TextBox27.Size = New System.Drawing.Size(560, 20)
        Me.TextBox27.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Yellow
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(745, 118)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 16)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "?"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(20, 153)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(100, 13)
        Me.Label72.TabIndex = 9
        Me.Label72.Text = "Sauvegardes Disponibles :"
        '
        'ListBox4
        '
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Location = New System.Drawing.Point(180, 150)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(300, 160)
        Me.ListBox4.TabIndex = 10
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Yellow
        Me.Label73.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label73.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(485, 153)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(16, 16)
        Me.Label73.TabIndex = 11
        Me.Label73.Text = "?"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(20, 323)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(100, 13)
        Me.Label93.TabIndex = 12
        Me.Label93.Text = "Jour Sélectionné :"
        '
        'TextBox32
        '
        Me.TextBox32.Location = New System.Drawing.Point(180, 320)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.ReadOnly = True
        Me.TextBox32.Size = New System.Drawing.Size(300, 20)
        Me.TextBox32.TabIndex = 13
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Yellow
        Me.Label91.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label91.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(485, 323)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(16, 16)
        Me.Label91.TabIndex = 14
        Me.Label91.Text = "?"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'bt_retaurer_restauration
        '
        Me.bt_retaurer_restauration.Location = New System.Drawing.Point(180, 360)
        Me.bt_retaurer_restauration.Name = "bt_retaurer_restauration"
        Me.bt_retaurer_restauration.Size = New System.Drawing.Size(160, 32)
        Me.bt_retaurer_restauration.TabIndex = 15
        Me.bt_retaurer_restauration.Text = "Restaurer"
        Me.bt_retaurer_restauration.UseVisualStyleBackColor = True
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.Red
        Me.Label131.Location = New System.Drawing.Point(180, 405)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(250, 15)
        Me.Label131.TabIndex = 16
        Me.Label131.Text = "! Veuillez Saisir la Zone en Rouge !"
        Me.Label131.Visible = False
        '
        'TextBox33
        '
        Me.TextBox33.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox33.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox33.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox33.Location = New System.Drawing.Point(20, 450)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.ReadOnly = True
        Me.TextBox33.Size = New System.Drawing.Size(600, 13)
        Me.TextBox33.TabIndex = 17
        Me.TextBox33.TabStop = False
        Me.TextBox33.Text = "Pour Effacer toutes vos Données, utilisez [RAZ de vos Données] dans le Menu."
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(20, 478)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 13)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "Aide sur le RAZ :"
        '
        'Button49
        '
        Me.Button49.Location = New System.Drawing.Point(180, 473)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(30, 28)
        Me.Button49.TabIndex = 19
        Me.Button49.Text = "?"
        Me.Button49.UseVisualStyleBackColor = True
        '
        'Panel_parametres
        '
        Me.Panel_parametres.Controls.Add(Me.MenuStrip6)
        Me.Panel_parametres.Controls.Add(Me.titre_parametres)
        Me.Panel_parametres.Controls.Add(Me.TextBox10)
        Me.Panel_parametres.Controls.Add(Me.Nom_utilisateur)
        Me.Panel_parametres.Controls.Add(Me.nom_utilisateur_saisie)
        Me.Panel_parametres.Controls.Add(Me.Label42)
        Me.Panel_parametres.Controls.Add(Me.Prenom_utilisateur)
        Me.Panel_parametres.Controls.Add(Me.prenom_utilisateur_saisie)
        Me.Panel_parametres.Controls.Add(Me.Label43)
        Me.Panel_parametres.Controls.Add(Me.adresse_utilisateur)
        Me.Panel_parametres.Controls.Add(Me.adresse_utilisateur_saisie)
        Me.Panel_parametres.Controls.Add(Me.Label44)
        Me.Panel_parametres.Controls.Add(Me.TextBox39)
        Me.Panel_parametres.Controls.Add(Me.complement_adresse_utilisateur_saisie)
        Me.Panel_parametres.Controls.Add(Me.Label95)
        Me.Panel_parametres.Controls.Add(Me.TextBox38)
        Me.Panel_parametres.Controls.Add(Me.code_postal_utilisateur)
        Me.Panel_parametres.Controls.Add(Me.code_postal_utilisateur_saisie)
        Me.Panel_parametres.Controls.Add(Me.Label45)
        Me.Panel_parametres.Controls.Add(Me.TextBox42)
        Me.Panel_parametres.Controls.Add(Me.ville_utilisateur)
        Me.Panel_parametres.Controls.Add(Me.ville_utilisateur_saisie)
        Me.Panel_parametres.Controls.Add(Me.Label46)
        Me.Panel_parametres.Controls.Add(Me.TextBox34)
        Me.Panel_parametres.Controls.Add(Me.Mail_Utilisateur_Saisie)
        Me.Panel_parametres.Controls.Add(Me.Label84)
        Me.Panel_parametres.Controls.Add(Me.TextBox44)
        Me.Panel_parametres.Controls.Add(Me.TextBox40)
        Me.Panel_parametres.Controls.Add(Me.Telephone_utilisateur_saisie)
        Me.Panel_parametres.Controls.Add(Me.Label94)
        Me.Panel_parametres.Controls.Add(Me.TextBox41)
        Me.Panel_parametres.Controls.Add(Me.TextBox2)
        Me.Panel_parametres.Controls.Add(Me.numero_utilisateur_saisie)
        Me.Panel_parametres.Controls.Add(Me.TextBox43)
        Me.Panel_parametres.Controls.Add(Me.TextBox15)
        Me.Panel_parametres.Controls.Add(Me.duree_relances_utilisateur)
        Me.Panel_parametres.Controls.Add(Me.Label48)
        Me.Panel_parametres.Controls.Add(Me.relance_utilisateur_saisie)
        Me.Panel_parametres.Controls.Add(Me.TextBox5)
        Me.Panel_parametres.Controls.Add(Me.TextBox7)
        Me.Panel_parametres.Controls.Add(Me.TextBox11)
        Me.Panel_parametres.Controls.Add(Me.Label51)
        Me.Panel_parametres.Controls.Add(Me.nbr_relances_utilisateur)
        Me.Panel_parametres.Controls.Add(Me.Label47)
        Me.Panel_parametres.Controls.Add(Me.nbr_relances_utilisateur_saisie)
        Me.Panel_parametres.Controls.Add(Me.TextBox6)
        Me.Panel_parametres.Controls.Add(Me.TextBox8)
        Me.Panel_parametres.Controls.Add(Me.Label52)
        Me.Panel_parametres.Controls.Add(Me.TextBox18)
        Me.Panel_parametres.Controls.Add(Me.mdp1)
        Me.Panel_parametres.Controls.Add(Me.Label49)
        Me.Panel_parametres.Controls.Add(Me.mdp2)
        Me.Panel_parametres.Controls.Add(Me.Label50)
        Me.Panel_parametres.Controls.Add(Me.TextBox19)
        Me.Panel_parametres.Controls.Add(Me.TextBox1)
        Me.Panel_parametres.Controls.Add(Me.bt_valider_parametres)
        Me.Panel_parametres.Controls.Add(Me.bt_vider_parametres)
        Me.Panel_parametres.Controls.Add(Me.Label90)
        Me.Panel_parametres.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel_parametres.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_parametres.Location = New System.Drawing.Point(270, 75)
        Me.Panel_parametres.Name = "Panel_parametres"
        Me.Panel_parametres.Size = New System.Drawing.Size(1000, 640)
        Me.Panel_parametres.TabIndex = 23
        Me.Panel_parametres.Visible = False
        '
        'MenuStrip6
        '
        Me.MenuStrip6.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripMenuItem5})
        Me.MenuStrip6.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip6.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip6.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip6.Name = "MenuStrip6"
        Me.MenuStrip6.Size = New System.Drawing.Size(998, 24)
        Me.MenuStrip6.TabIndex = 0
        Me.MenuStrip6.Text = "MenuStrip6"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Text = "Aide"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Text = "Page Principale"
        '
        'titre_parametres
        '
        Me.titre_parametres.BackColor = System.Drawing.Color.DodgerBlue
        Me.titre_parametres.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.titre_parametres.Cursor = System.Windows.Forms.Cursors.Default
        Me.titre_parametres.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titre_parametres.ForeColor = System.Drawing.Color.White
        Me.titre_parametres.Location = New System.Drawing.Point(10, 34)
        Me.titre_parametres.Name = "titre_parametres"
        Me.titre_parametres.ReadOnly = True
        Me.titre_parametres.Size = New System.Drawing.Size(980, 19)
        Me.titre_parametres.TabIndex = 1
        Me.titre_parametres.TabStop = False
        Me.titre_parametres.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox10
        '
        Me.TextBox10.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox10.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(20, 62)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(300, 13)
        Me.TextBox10.TabIndex = 2
        Me.TextBox10.TabStop = False
        Me.TextBox10.Text = "VOS COORDONNÉES"
        '
        'Nom_utilisateur
        '
        Me.Nom_utilisateur.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Nom_utilisateur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Nom_utilisateur.Cursor = System.Windows.Forms.Cursors.Default
        Me.Nom_utilisateur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nom_utilisateur.Location = New System.Drawing.Point(20, 88)
        Me.Nom_utilisateur.Name = "Nom_utilisateur"
        Me.Nom_utilisateur.ReadOnly = True
        Me.Nom_utilisateur.Size = New System.Drawing.Size(180, 13)
        Me.Nom_utilisateur.TabIndex = 3
        Me.Nom_utilisateur.TabStop = False
        Me.Nom_utilisateur.Text = "NOM :"
        '
        'nom_utilisateur_saisie
        '
        Me.nom_utilisateur_saisie.Location = New System.Drawing.Point(210, 85)
        Me.nom_utilisateur_saisie.Name = "nom_utilisateur_saisie"
        Me.nom_utilisateur_saisie.Size = New System.Drawing.Size(300, 20)
        Me.nom_utilisateur_saisie.TabIndex = 4
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Yellow
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(515, 88)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(16, 16)
        Me.Label42.TabIndex = 5
        Me.Label42.Text = "?"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Prenom_utilisateur
        '
        Me.Prenom_utilisateur.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Prenom_utilisateur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Prenom_utilisateur.Cursor = System.Windows.Forms.Cursors.Default
        Me.Prenom_utilisateur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Prenom_utilisateur.Location = New System.Drawing.Point(20, 118)
        Me.Prenom_utilisateur.Name = "Prenom_utilisateur"
        Me.Prenom_utilisateur.ReadOnly = True
        Me.Prenom_utilisateur.Size = New System.Drawing.Size(180, 13)
        Me.Prenom_utilisateur.TabIndex = 6
        Me.Prenom_utilisateur.TabStop = False
        Me.Prenom_utilisateur.Text = "PRÉNOM :"
        '
        'prenom_utilisateur_saisie
        '
        Me.prenom_utilisateur_saisie.Location = New System.Drawing.Point(210, 115)
        Me.prenom_utilisateur_saisie.Name = "prenom_utilisateur_saisie"
        Me.prenom_utilisateur_saisie.Size = New System.Drawing.Size(300, 20)
        Me.prenom_utilisateur_saisie.TabIndex = 7
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Yellow
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(515, 118)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(16, 16)
        Me.Label43.TabIndex = 8
        Me.Label43.Text = "?"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'adresse_utilisateur
        '
        Me.adresse_utilisateur.BackColor = System.Drawing.Color.LightSteelBlue
        Me.adresse_utilisateur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.adresse_utilisateur.Cursor = System.Windows.Forms.Cursors.Default
        Me.adresse_utilisateur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.adresse_utilisateur.Location = New System.Drawing.Point(20, 148)
        Me.adresse_utilisateur.Name = "adresse_utilisateur"
        Me.adresse_utilisateur.ReadOnly = True
        Me.adresse_utilisateur.Size = New System.Drawing.Size(180, 13)
        Me.adresse_utilisateur.TabIndex = 9
        Me.adresse_utilisateur.TabStop = False
        Me.adresse_utilisateur.Text = "ADRESSE :"
        '
        'adresse_utilisateur_saisie
        '
        Me.adresse_utilisateur_saisie.Location = New System.Drawing.Point(210, 145)
        Me.adresse_utilisateur_saisie.Name = "adresse_utilisateur_saisie"
        Me.adresse_utilisateur_saisie.Size = New System.Drawing.Size(300, 20)
        Me.adresse_utilisateur_saisie.TabIndex = 10
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Yellow
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(515, 148)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(16, 16)
        Me.Label44.TabIndex = 11
        Me.Label44.Text = "?"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox39
        '
        Me.TextBox39.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox39.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox39.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox39.Location = New System.Drawing.Point(20, 178)
        Me.TextBox39.Name = "TextBox39"
        Me.TextBox39.ReadOnly = True
        Me.TextBox39.Size = New System.Drawing.Size(180, 13)
        Me.TextBox39.TabIndex = 12
        Me.TextBox39.TabStop = False
        Me.TextBox39.Text = "COMPLÉMENT d'ADRESSE :"
        '
        'complement_adresse_utilisateur_saisie
        '
        Me.complement_adresse_utilisateur_saisie.Location = New System.Drawing.Point(210, 175)
        Me.complement_adresse_utilisateur_saisie.Name = "complement_adresse_utilisateur_saisie"
        Me.complement_adresse_utilisateur_saisie.Size = New System.Drawing.Size(300, 20)
        Me.complement_adresse_utilisateur_saisie.TabIndex = 13
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.Yellow
        Me.Label95.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label95.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(515, 178)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(16, 16)
        Me.Label95.TabIndex = 14
        Me.Label95.Text = "?"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox38
        '
        Me.TextBox38.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox38.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox38.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox38.Location = New System.Drawing.Point(540, 178)
        Me.TextBox38.Name = "TextBox38"
        Me.TextBox38.ReadOnly = True
        Me.TextBox38.Size = New System.Drawing.Size(150, 13)
        Me.TextBox38.TabIndex = 15
        Me.TextBox38.TabStop = False
        Me.TextBox38.Text = "(Facultatif)"
        '
        'code_postal_utilisateur
        '
        Me.code_postal_utilisateur.BackColor = System.Drawing.Color.LightSteelBlue
        Me.code_postal_utilisateur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.code_postal_utilisateur.Cursor = System.Windows.Forms.Cursors.Default
        Me.code_postal_utilisateur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.code_postal_utilisateur.Location = New System.Drawing.Point(20, 208)
        Me.code_postal_utilisateur.Name = "code_postal_utilisateur"
        Me.code_postal_utilisateur.ReadOnly = True
        Me.code_postal_utilisateur.Size = New System.Drawing.Size(180, 13)
        Me.code_postal_utilisateur.TabIndex = 16
        Me.code_postal_utilisateur.TabStop = False
        Me.code_postal_utilisateur.Text = "CODE POSTAL :"
        '
        'code_postal_utilisateur_saisie
        '
        Me.code_postal_utilisateur_saisie.Location = New System.Drawing.Point(210, 205)
        Me.code_postal_utilisateur_saisie.Name = "code_postal_utilisateur_saisie"
        Me.code_postal_utilisateur_saisie.Size = New System.Drawing.Size(300, 20)
        Me.code_postal_utilisateur_saisie.TabIndex = 17
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Yellow
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(515, 208)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(16, 16)
        Me.Label45.TabIndex = 18
        Me.Label45.Text = "?"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox42
        '
        Me.TextBox42.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox42.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox42.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox42.Location = New System.Drawing.Point(540, 208)
        Me.TextBox42.Name = "TextBox42"
        Me.TextBox42.ReadOnly = True
        Me.TextBox42.Size = New System.Drawing.Size(150, 13)
        Me.TextBox42.TabIndex = 19
        Me.TextBox42.TabStop = False
        Me.TextBox42.Text = "(5 chiffres)"
        '
        'ville_utilisateur
        '
        Me.ville_utilisateur.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ville_utilisateur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ville_utilisateur.Cursor = System.Windows.Forms.Cursors.Default
        Me.ville_utilisateur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ville_utilisateur.Location = New System.Drawing.Point(20, 238)
        Me.ville_utilisateur.Name = "ville_utilisateur"
        Me.ville_utilisateur.ReadOnly = True
        Me.ville_utilisateur.Size = New System.Drawing.Size(180, 13)
        Me.ville_utilisateur.TabIndex = 20
        Me.ville_utilisateur.TabStop = False
        Me.ville_utilisateur.Text = "VILLE :"
        '
        'ville_utilisateur_saisie
        '
        Me.ville_utilisateur_saisie.Location = New System.Drawing.Point(210, 235)
        Me.ville_utilisateur_saisie.Name = "ville_utilisateur_saisie"
        Me.ville_utilisateur_saisie.Size = New System.Drawing.Size(300, 20)
        Me.ville_utilisateur_saisie.TabIndex = 21
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Yellow
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(515, 238)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(16, 16)
        Me.Label46.TabIndex = 22
        Me.Label46.Text = "?"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox34
        '
        Me.TextBox34.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox34.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox34.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox34.Location = New System.Drawing.Point(20, 268)
        Me.TextBox34.Name = "TextBox34"
        Me.TextBox34.ReadOnly = True
        Me.TextBox34.Size = New System.Drawing.Size(180, 13)
        Me.TextBox34.TabIndex = 23
        Me.TextBox34.TabStop = False
        Me.TextBox34.Text = "MAIL :"
        '
        'Mail_Utilisateur_Saisie
        '
        Me.Mail_Utilisateur_Saisie.Location = New System.Drawing.Point(210, 265)
        Me.Mail_Utilisateur_Saisie.Name = "Mail_Utilisateur_Saisie"
        Me.Mail_Utilisateur_Saisie.Size = New System.Drawing.Size(300, 20)
        Me.Mail_Utilisateur_Saisie.TabIndex = 24
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Yellow
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label84.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.Location = New System.Drawing.Point(515, 268)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(16, 16)
        Me.Label84.TabIndex = 25
        Me.Label84.Text = "?"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox44
        '
        Me.TextBox44.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox44.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox44.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox44.Location = New System.Drawing.Point(540, 268)
        Me.TextBox44.Name = "TextBox44"
        Me.TextBox44.ReadOnly = True
        Me.TextBox44.Size = New System.Drawing.Size(150, 13)
        Me.TextBox44.TabIndex = 26
        Me.TextBox44.TabStop = False
        Me.TextBox44.Text = "(nom@domaine.fr)"
        '
        'TextBox40
        '
        Me.TextBox40.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox40.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox40.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox40.Location = New System.Drawing.Point(20, 298)
        Me.TextBox40.Name = "TextBox40"
        Me.TextBox40.ReadOnly = True
        Me.TextBox40.Size = New System.Drawing.Size(180, 13)
        Me.TextBox40.TabIndex = 27
        Me.TextBox40.TabStop = False
        Me.TextBox40.Text = "TÉLÉPHONE :"
        '
        'Telephone_utilisateur_saisie
        '
        Me.Telephone_utilisateur_saisie.Location = New System.Drawing.Point(210, 295)
        Me.Telephone_utilisateur_saisie.Name = "Telephone_utilisateur_saisie"
        Me.Telephone_utilisateur_saisie.Size = New System.Drawing.Size(300, 20)
        Me.Telephone_utilisateur_saisie.TabIndex = 28
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Yellow
        Me.Label94.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label94.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(515, 298)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(16, 16)
        Me.Label94.TabIndex = 29
        Me.Label94.Text = "?"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox41
        '
        Me.TextBox41.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox41.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox41.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox41.Location = New System.Drawing.Point(540, 298)
        Me.TextBox41.Name = "TextBox41"
        Me.TextBox41.ReadOnly = True
        Me.TextBox41.Size = New System.Drawing.Size(150, 13)
        Me.TextBox41.TabIndex = 30
        Me.TextBox41.TabStop = False
        Me.TextBox41.Text = "(10 chiffres)"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(20, 328)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(180, 13)
        Me.TextBox2.TabIndex = 31
        Me.TextBox2.TabStop = False
        Me.TextBox2.Text = "N° RÉFÉRENT :"
        '
        'numero_utilisateur_saisie
        '
        Me.numero_utilisateur_saisie.Location = New System.Drawing.Point(210, 325)
        Me.numero_utilisateur_saisie.Name = "numero_utilisateur_saisie"
        Me.numero_utilisateur_saisie.Size = New System.Drawing.Size(300, 20)
        Me.numero_utilisateur_saisie.TabIndex = 32
        '
        'TextBox43
        '
        Me.TextBox43.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox43.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox43.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox43.Location = New System.Drawing.Point(540, 328)
        Me.TextBox43.Name = "TextBox43"
        Me.TextBox43.ReadOnly = True
        Me.TextBox43.Size = New System.Drawing.Size(150, 13)
        Me.TextBox43.TabIndex = 33
        Me.TextBox43.TabStop = False
        Me.TextBox43.Text = "(8 caractères)"
        '
        'TextBox15
        '
        Me.TextBox15.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox15.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox15.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.Location = New System.Drawing.Point(20, 362)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.ReadOnly = True
        Me.TextBox15.Size = New System.Drawing.Size(300, 13)
        Me.TextBox15.TabIndex = 34
        Me.TextBox15.TabStop = False
        Me.TextBox15.Text = "VOS RELANCES"
        '
        'duree_relances_utilisateur
        '
        Me.duree_relances_utilisateur.BackColor = System.Drawing.Color.LightSteelBlue
        Me.duree_relances_utilisateur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.duree_relances_utilisateur.Cursor = System.Windows.Forms.Cursors.Default
        Me.duree_relances_utilisateur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.duree_relances_utilisateur.Location = New System.Drawing.Point(20, 388)
        Me.duree_relances_utilisateur.Name = "duree_relances_utilisateur"
        Me.duree_relances_utilisateur.ReadOnly = True
        Me.duree_relances_utilisateur.Size = New System.Drawing.Size(180, 13)
        Me.duree_relances_utilisateur.TabIndex = 35
        Me.duree_relances_utilisateur.TabStop = False
        Me.duree_relances_utilisateur.Text = "JOURS entre RELANCES :"
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Yellow
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(205, 388)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(16, 16)
        Me.Label48.TabIndex = 36
        Me.Label48.Text = "?"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'relance_utilisateur_saisie
        '
        Me.relance_utilisateur_saisie.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30"})
        Me.relance_utilisateur_saisie.FormattingEnabled = True
        Me.relance_utilisateur_saisie.Location = New System.Drawing.Point(230, 385)
        Me.relance_utilisateur_saisie.Name = "relance_utilisateur_saisie"
        Me.relance_utilisateur_saisie.Size = New System.Drawing.Size(60, 95)
        Me.relance_utilisateur_saisie.TabIndex = 37
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox5.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(300, 388)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(60, 13)
        Me.TextBox5.TabIndex = 38
        Me.TextBox5.TabStop = False
        Me.TextBox5.Text = "Choix :"
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(360, 385)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ReadOnly = True
        Me.TextBox7.Size = New System.Drawing.Size(50, 20)
        Me.TextBox7.TabIndex = 39
        '
        'TextBox11
        '
        Me.TextBox11.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox11.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox11.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.Location = New System.Drawing.Point(415, 388)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ReadOnly = True
        Me.TextBox11.Size = New System.Drawing.Size(40, 13)
        Me.TextBox11.TabIndex = 40
        Me.TextBox11.TabStop = False
        Me.TextBox11.Text = "jours"
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Yellow
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label51.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(460, 388)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(16, 16)
        Me.Label51.TabIndex = 41
        Me.Label51.Text = "?"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nbr_relances_utilisateur
        '
        Me.nbr_relances_utilisateur.BackColor = System.Drawing.Color.LightSteelBlue
        Me.nbr_relances_utilisateur.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.nbr_relances_utilisateur.Cursor = System.Windows.Forms.Cursors.Default
        Me.nbr_relances_utilisateur.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nbr_relances_utilisateur.Location = New System.Drawing.Point(520, 388)
        Me.nbr_relances_utilisateur.Name = "nbr_relances_utilisateur"
        Me.nbr_relances_utilisateur.ReadOnly = True
        Me.nbr_relances_utilisateur.Size = New System.Drawing.Size(180, 13)
        Me.nbr_relances_utilisateur.TabIndex = 42
        Me.nbr_relances_utilisateur.TabStop = False
        Me.nbr_relances_utilisateur.Text = "NOMBRE de RELANCES :"
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Yellow
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(705, 388)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(16, 16)
        Me.Label47.TabIndex = 43
        Me.Label47.Text = "?"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nbr_relances_utilisateur_saisie
        '
        Me.nbr_relances_utilisateur_saisie.Items.AddRange(New Object() {"1", "2"})
        Me.nbr_relances_utilisateur_saisie.FormattingEnabled = True
        Me.nbr_relances_utilisateur_saisie.Location = New System.Drawing.Point(730, 385)
        Me.nbr_relances_utilisateur_saisie.Name = "nbr_relances_utilisateur_saisie"
        Me.nbr_relances_utilisateur_saisie.Size = New System.Drawing.Size(60, 30)
        Me.nbr_relances_utilisateur_saisie.TabIndex = 44
        '
        'TextBox6
        '
        Me.TextBox6.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox6.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(800, 388)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ReadOnly = True
        Me.TextBox6.Size = New System.Drawing.Size(60, 13)
        Me.TextBox6.TabIndex = 45
        Me.TextBox6.TabStop = False
        Me.TextBox6.Text = "Choix :"
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(860, 385)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ReadOnly = True
        Me.TextBox8.Size = New System.Drawing.Size(50, 20)
        Me.TextBox8.TabIndex = 46
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Yellow
        Me.Label52.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(915, 388)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(16, 16)
        Me.Label52.TabIndex = 47
        Me.Label52.Text = "?"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox18
        '
        Me.TextBox18.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox18.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox18.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox18.Location = New System.Drawing.Point(520, 440)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.ReadOnly = True
        Me.TextBox18.Size = New System.Drawing.Size(180, 13)
        Me.TextBox18.TabIndex = 48
        Me.TextBox18.TabStop = False
        Me.TextBox18.Text = "CODE UTILISATEUR :"
        Me.TextBox18.Visible = False
        '
        'mdp1
        '
        Me.mdp1.Enabled = False
        Me.mdp1.Location = New System.Drawing.Point(710, 437)
        Me.mdp1.Name = "mdp1"
        Me.mdp1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.mdp1.Size = New System.Drawing.Size(120, 20)
        Me.mdp1.TabIndex = 49
        Me.mdp1.Visible = False
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Yellow
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(835, 440)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(16, 16)
        Me.Label49.TabIndex = 50
        Me.Label49.Text = "?"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mdp2
        '
        Me.mdp2.Enabled = False
        Me.mdp2.Location = New System.Drawing.Point(710, 467)
        Me.mdp2.Name = "mdp2"
        Me.mdp2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.mdp2.Size = New System.Drawing.Size(120, 20)
        Me.mdp2.TabIndex = 51
        Me.mdp2.Visible = False
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Yellow
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label50.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(835, 470)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(16, 16)
        Me.Label50.TabIndex = 52
        Me.Label50.Text = "?"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TextBox19
        '
        Me.TextBox19.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox19.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox19.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox19.Location = New System.Drawing.Point(520, 470)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.ReadOnly = True
        Me.TextBox19.Size = New System.Drawing.Size(180, 13)
        Me.TextBox19.TabIndex = 53
        Me.TextBox19.TabStop = False
        Me.TextBox19.Text = "(ne peut être Changé)"
        Me.TextBox19.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(20, 495)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(700, 13)
        Me.TextBox1.TabIndex = 54
        Me.TextBox1.TabStop = False
        Me.TextBox1.Text = "* Tous les Champs sont Obligatoires sauf le Complément d'Adresse et le N° Référent."
        '
        'bt_valider_parametres
        '
        Me.bt_valider_parametres.Location = New System.Drawing.Point(210, 525)
        Me.bt_valider_parametres.Name = "bt_valider_parametres"
        Me.bt_valider_parametres.Size = New System.Drawing.Size(140, 32)
        Me.bt_valider_parametres.TabIndex = 55
        Me.bt_valider_parametres.Text = "Valider"
        Me.bt_valider_parametres.UseVisualStyleBackColor = True
        '
        'bt_vider_parametres
        '
        Me.bt_vider_parametres.Location = New System.Drawing.Point(370, 525)
        Me.bt_vider_parametres.Name = "bt_vider_parametres"
        Me.bt_vider_parametres.Size = New System.Drawing.Size(140, 32)
        Me.bt_vider_parametres.TabIndex = 56
        Me.bt_vider_parametres.Text = "Vider"
        Me.bt_vider_parametres.UseVisualStyleBackColor = True
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Red
        Me.Label90.Location = New System.Drawing.Point(210, 570)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(250, 15)
        Me.Label90.TabIndex = 57
        Me.Label90.Text = "! Veuillez Saisir la Zone en Rouge !"
        Me.Label90.Visible = False
        '
        'Panel_Liens
        '
        Me.Panel_Liens.Controls.Add(Me.MenuStrip7)
        Me.Panel_Liens.Controls.Add(Me.TextBox31)
        Me.Panel_Liens.Controls.Add(Me.bt_web_pole_emploi)
        Me.Panel_Liens.Controls.Add(Me.bt_web_apec)
        Me.Panel_Liens.Controls.Add(Me.bt_web_jobijoba)
        Me.Panel_Liens.Controls.Add(Me.bt_web_indeed)
        Me.Panel_Liens.Controls.Add(Me.bt_web_regionsjob)
        Me.Panel_Liens.Controls.Add(Me.bt_web_joboolo)
        Me.Panel_Liens.Controls.Add(Me.bt_web_meteojob)
        Me.Panel_Liens.Controls.Add(Me.bt_web_lesjeudis)
        Me.Panel_Liens.Controls.Add(Me.bt_web_monster)
        Me.Panel_Liens.Controls.Add(Me.bt_web_keljob)
        Me.Panel_Liens.Controls.Add(Me.bt_web_store)
        Me.Panel_Liens.Controls.Add(Me.bt_web_imt)
        Me.Panel_Liens.Controls.Add(Me.Button33)
        Me.Panel_Liens.Controls.Add(Me.Button32)
        Me.Panel_Liens.Controls.Add(Me.Button31)
        Me.Panel_Liens.Controls.Add(Me.Button30)
        Me.Panel_Liens.Controls.Add(Me.Panel9)
        Me.Panel_Liens.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel_Liens.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Liens.Location = New System.Drawing.Point(270, 75)
        Me.Panel_Liens.Name = "Panel_Liens"
        Me.Panel_Liens.Size = New System.Drawing.Size(1000, 640)
        Me.Panel_Liens.TabIndex = 24
        Me.Panel_Liens.Visible = False
        '
        'MenuStrip7
        '
        Me.MenuStrip7.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.ToolStripMenuItem18})
        Me.MenuStrip7.BackColor = System.Drawing.Color.DodgerBlue
        Me.MenuStrip7.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip7.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip7.Name = "MenuStrip7"
        Me.MenuStrip7.Size = New System.Drawing.Size(998, 24)
        Me.MenuStrip7.TabIndex = 0
        Me.MenuStrip7.Text = "MenuStrip7"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Text = "Aide"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Text = "Page Principale"
        '
        'TextBox31
        '
        Me.TextBox31.BackColor = System.Drawing.Color.DodgerBlue
        Me.TextBox31.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox31.Cursor = System.Windows.Forms.Cursors.Default
        Me.TextBox31.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox31.ForeColor = System.Drawing.Color.White
        Me.TextBox31.Location = New System.Drawing.Point(10, 34)
        Me.TextBox31.Name = "TextBox31"
        Me.TextBox31.ReadOnly = True
        Me.TextBox31.Size = New System.Drawing.Size(980, 19)
        Me.TextBox31.TabIndex = 1
        Me.TextBox31.TabStop = False
        Me.TextBox31.Text = "LIENS UTILES"
        Me.TextBox31.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'bt_web_pole_emploi
        '
        Me.bt_web_pole_emploi.Location = New System.Drawing.Point(20, 70)
        Me.bt_web_pole_emploi.Name = "bt_web_pole_emploi"
        Me.bt_web_pole_emploi.Size = New System.Drawing.Size(210, 28)
        Me.bt_web_pole_emploi.TabIndex = 2
        Me.bt_web_pole_emploi.Text = "Pôle Emploi"
        Me.bt_web_pole_emploi.UseVisualStyleBackColor = True
        '
        'bt_web_apec
        '
        Me.bt_web_apec.Location = New System.Drawing.Point(240, 70)
        Me.bt_web_apec.Name = "bt_web_apec"
        Me.bt_web_apec.Size = New System.Drawing.Size(210, 28)
        Me.bt_web_apec.TabIndex = 3
        Me.bt_web_apec.Text = "APEC"
        Me.bt_web_apec.UseVisualStyleBackColor = True
        '
        'bt_web_jobijoba
        '
        Me.bt_web_jobijoba.Location = New System.Drawing.Point(20, 104)
        Me.bt_web_jobijoba.Name = "bt_web_jobijoba"
        Me.bt_web_jobijoba.Size = New System.Drawing.Size(210, 28)
        Me.bt_web_jobijoba.TabIndex = 4
        Me.bt_web_jobijoba.Text = "Jobijoba"
        Me.bt_web_jobijoba.UseVisualStyleBackColor = True
        '
        'bt_web_indeed
        '
        Me.bt_web_indeed.Location = New System.Drawing.Point(240, 104)
        Me.bt_web_indeed.Name = "bt_web_indeed"
        Me.bt_web_indeed.Size = New System.Drawing.Size(210, 28)
        Me.bt_web_indeed.TabIndex = 5
        Me.bt_web_indeed.Text = "Indeed"
        Me.bt_web_indeed.UseVisualStyleBackColor = True
        '
        'bt_web_regionsjob
        '
        Me.bt_web_regionsjob.Location = New System.Drawing.Point(20, 138)
        Me.bt_web_regionsjob.Name = "bt_web_regionsjob"
        Me.bt_web_regionsjob.Size = New System.Drawing.Size(210, 28)
        Me.bt_web_regionsjob.TabIndex = 6
        Me.bt_web_regionsjob.Text = "RegionsJob"
        Me.bt_web_regionsjob.UseVisualStyleBackColor = True
        '
        'bt_web_joboolo
        '
        Me.bt_web_joboolo.Location = New System.Drawing.Point(240, 138)
        Me.bt_web_joboolo.Name = "bt_web_joboolo"
        Me.bt_web_joboolo.Size = New System.Drawing.Size(210, 28)
        Me.bt_web_joboolo.TabIndex = 7
        Me.bt_web_joboolo.Text = "Joboolo"
        Me.bt_web_joboolo.UseVisualStyleBackColor = True
        '
        'bt_web_meteojob
        '
        Me.bt_web_meteojob.Location = New System.Drawing.Point(20, 172)
        Me.bt_web_meteojob.Name = "bt_web_meteojob"
        Me.bt_web_meteojob.Size = New System.Drawing.Size(210, 28)
        Me.bt_web_meteojob.TabIndex = 8
        Me.bt_web_meteojob.Text = "Meteojob"
        Me.bt_web_meteojob.UseVisualStyleBackColor = True
        '
        'bt_web_lesjeudis
        '
        Me.bt_web_lesjeudis.Location = New System.Drawing.Point(240, 172)
        Me.bt_web_lesjeudis.Name = "bt_web_lesjeudis"
        Me.bt_web_lesjeudis.Size = New System.Drawing.Size(210, 28)
        Me.bt_web_lesjeudis.TabIndex = 9
        Me.bt_web_lesjeudis.Text = "LesJeudis"
        Me.bt_web_lesjeudis.UseVisualStyleBackColor = True
        '
        'bt_web_monster
        '
        Me.bt_web_monster.Location = New System.Drawing.Point(20, 206)
        Me.bt_web_monster.Name = "bt_web_monster"
        Me.bt_web_monster.Size = New System.Drawing.Size(210, 28)
        Me.bt_web_monster.TabIndex = 10
        Me.bt_web_monster.Text = "Monster"
        Me.bt_web_monster.UseVisualStyleBackColor = True
        '
        'bt_web_keljob
        '
        Me.bt_web_keljob.Location = New System.Drawing.Point(240, 206)
        Me.bt_web_keljob.Name = "bt_web_keljob"
        Me.bt_web_keljob.Size = New System.Drawing.Size(210, 28)
        Me.bt_web_keljob.TabIndex = 11
        Me.bt_web_keljob.Text = "Keljob"
        Me.bt_web_keljob.UseVisualStyleBackColor = True
        '
        'bt_web_store
        '
        Me.bt_web_store.Location = New System.Drawing.Point(20, 240)
        Me.bt_web_store.Name = "bt_web_store"
        Me.bt_web_store.Size = New System.Drawing.Size(210, 28)
        Me.bt_web_store.TabIndex = 12
        Me.bt_web_store.Text = "Emploi Store"
        Me.bt_web_store.UseVisualStyleBackColor = True
        '
        'bt_web_imt
        '
        Me.bt_web_imt.Location = New System.Drawing.Point(240, 240)
        Me.bt_web_imt.Name = "bt_web_imt"
        Me.bt_web_imt.Size = New System.Drawing.Size(210, 28)
        Me.bt_web_imt.TabIndex = 13
        Me.bt_web_imt.Text = "IMT Marché du Travail"
        Me.bt_web_imt.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(20, 274)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(210, 28)
        Me.Button33.TabIndex = 14
        Me.Button33.Text = "La Bonne Boîte"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(240, 274)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(210, 28)
        Me.Button32.TabIndex = 15
        Me.Button32.Text = "LesJeudis (Informatique)"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(20, 308)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(210, 28)
        Me.Button31.TabIndex = 16
        Me.Button31.Text = "MOOC Pôle Emploi"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(240, 308)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(210, 28)
        Me.Button30.TabIndex = 17
        Me.Button30.Text = "Formations (Intercariforef)"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Button2)
        Me.Panel9.Controls.Add(Me.Button3)
        Me.Panel9.Controls.Add(Me.Button12)
        Me.Panel9.Controls.Add(Me.Button11)
        Me.Panel9.Controls.Add(Me.Button10)
        Me.Panel9.Controls.Add(Me.Button4)
        Me.Panel9.Controls.Add(Me.Button9)
        Me.Panel9.Controls.Add(Me.Button8)
        Me.Panel9.Controls.Add(Me.Button6)
        Me.Panel9.Controls.Add(Me.Button5)
        Me.Panel9.Controls.Add(Me.Button28)
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Location = New System.Drawing.Point(470, 65)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(500, 330)
        Me.Panel9.TabIndex = 18
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(10, 10)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(230, 28)
        Me.Button2.TabIndex = 0
        Me.Button2.Text = "Forum EMPLOI Suivi"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(250, 10)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(230, 28)
        Me.Button3.TabIndex = 1
        Me.Button3.Text = "Site EMPLOI Suivi"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Location = New System.Drawing.Point(10, 44)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(230, 28)
        Me.Button12.TabIndex = 2
        Me.Button12.Text = "ActuChomage"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(250, 44)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(230, 28)
        Me.Button11.TabIndex = 3
        Me.Button11.Text = "Forum ActuChomage"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Location = New System.Drawing.Point(10, 78)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(230, 28)
        Me.Button10.TabIndex = 4
        Me.Button10.Text = "Chomiste-Land"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(250, 78)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(230, 28)
        Me.Button4.TabIndex = 5
        Me.Button4.Text = "Forum Chomiste-Land"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(10, 112)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(230, 28)
        Me.Button9.TabIndex = 6
        Me.Button9.Text = "Le Forum Emploi"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(250, 112)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(230, 28)
        Me.Button8.TabIndex = 7
        Me.Button8.Text = "Aides Sociales aux Chômeurs"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(10, 146)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(230, 28)
        Me.Button6.TabIndex = 8
        Me.Button6.Text = "Forum Aides Sociales"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(250, 146)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(230, 28)
        Me.Button5.TabIndex = 9
        Me.Button5.Text = "Liste des Aides pour Chômeurs"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(10, 180)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(230, 28)
        Me.Button28.TabIndex = 10
        Me.Button28.Text = "Assistance Informatique"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Panel_Relances
        '
        Me.Panel_Relances.BackColor = System.Drawing.Color.LightSteelBlue
        Me.Panel_Relances.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_Relances.Location = New System.Drawing.Point(270, 75)
        Me.Panel_Relances.Name = "Panel_Relances"
        Me.Panel_Relances.Size = New System.Drawing.Size(1000, 640)
        Me.Panel_Relances.TabIndex = 25
        Me.Panel_Relances.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 300
        '
        'Timer2
        '
        Me.Timer2.Interval = 200
        '
        'Timer3
        '
        Me.Timer3.Interval = 500
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'Timer5
        '
        Me.Timer5.Interval = 300
        '
        'Timer6
        '
        Me.Timer6.Interval = 300
        '
        'Timer7
        '
        Me.Timer7.Interval = 50
        '
        'Timer8
        '
        Me.Timer8.Interval = 1000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = Me.Icon
        Me.NotifyIcon1.Text = "EMPLOI Suivi"
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OuvrirToolStripMenuItem, Me.MiniToolStripMenuItem2, Me.SiteToolStripMenuItem2, Me.ForumToolStripMenuItem2, Me.AideToolStripMenuItem2, Me.FermerToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(181, 136)
        '
        'OuvrirToolStripMenuItem
        '
        Me.OuvrirToolStripMenuItem.Name = "OuvrirToolStripMenuItem"
        Me.OuvrirToolStripMenuItem.Text = "Ouvrir"
        '
        'MiniToolStripMenuItem2
        '
        Me.MiniToolStripMenuItem2.Name = "MiniToolStripMenuItem2"
        Me.MiniToolStripMenuItem2.Text = "Réduire"
        '
        'SiteToolStripMenuItem2
        '
        Me.SiteToolStripMenuItem2.Name = "SiteToolStripMenuItem2"
        Me.SiteToolStripMenuItem2.Text = "Site EMPLOI Suivi"
        '
        'ForumToolStripMenuItem2
        '
        Me.ForumToolStripMenuItem2.Name = "ForumToolStripMenuItem2"
        Me.ForumToolStripMenuItem2.Text = "Forum EMPLOI Suivi"
        '
        'AideToolStripMenuItem2
        '
        Me.AideToolStripMenuItem2.Name = "AideToolStripMenuItem2"
        Me.AideToolStripMenuItem2.Text = "Aide"
        '
        'FermerToolStripMenuItem1
        '
        Me.FermerToolStripMenuItem1.Name = "FermerToolStripMenuItem1"
        Me.FermerToolStripMenuItem1.Text = "Fermer"
        '
        'Menu_Base
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DodgerBlue
        Me.ClientSize = New System.Drawing.Size(1280, 745)
        Me.Controls.Add(Me.Panel_Anim)
        Me.Controls.Add(Me.MenuStrip4)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TextBox29)
        Me.Controls.Add(Me.nom_menu)
        Me.Controls.Add(Me.TextBox30)
        Me.Controls.Add(Me.prenom_menu)
        Me.Controls.Add(Me.Label88)
        Me.Controls.Add(Me.Label89)
        Me.Controls.Add(Me.TextBox56)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label75)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel_Menu)
        Me.Controls.Add(Me.Panel_Offres)
        Me.Controls.Add(Me.panel_societe_saisie)
        Me.Controls.Add(Me.Panel_Annuaire)
        Me.Controls.Add(Me.Panel_recherche)
        Me.Controls.Add(Me.Panel_Impressions)
        Me.Controls.Add(Me.Panel_Sauvegarde)
        Me.Controls.Add(Me.Panel_Restauration)
        Me.Controls.Add(Me.Panel_parametres)
        Me.Controls.Add(Me.Panel_Liens)
        Me.Controls.Add(Me.Panel_Relances)
        Me.MainMenuStrip = Me.MenuStrip4
        Me.Name = "Menu_Base"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EMPLOI Suivi"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.Panel_Relances.ResumeLayout(False)
        Me.Panel_Relances.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.MenuStrip7.ResumeLayout(False)
        Me.MenuStrip7.PerformLayout()
        Me.Panel_Liens.ResumeLayout(False)
        Me.Panel_Liens.PerformLayout()
        Me.MenuStrip6.ResumeLayout(False)
        Me.MenuStrip6.PerformLayout()
        Me.Panel_parametres.ResumeLayout(False)
        Me.Panel_parametres.PerformLayout()
        Me.MenuStrip5.ResumeLayout(False)
        Me.MenuStrip5.PerformLayout()
        Me.Panel_Restauration.ResumeLayout(False)
        Me.Panel_Restauration.PerformLayout()
        Me.Menu_Sauvegarde.ResumeLayout(False)
        Me.Menu_Sauvegarde.PerformLayout()
        Me.Panel_Sauvegarde.ResumeLayout(False)
        Me.Panel_Sauvegarde.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel_Impressions.ResumeLayout(False)
        Me.Panel_Impressions.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.MenuStrip9.ResumeLayout(False)
        Me.MenuStrip9.PerformLayout()
        Me.Panel_recherche.ResumeLayout(False)
        Me.Panel_recherche.PerformLayout()
        Me.MenuStrip10.ResumeLayout(False)
        Me.MenuStrip10.PerformLayout()
        Me.Panel_Annuaire.ResumeLayout(False)
        Me.Panel_Annuaire.PerformLayout()
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.panel_societe_saisie.ResumeLayout(False)
        Me.panel_societe_saisie.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GB_DATE.ResumeLayout(False)
        Me.GB_DATE.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip3.ResumeLayout(False)
        Me.MenuStrip3.PerformLayout()
        Me.Panel_Offres.ResumeLayout(False)
        Me.Panel_Offres.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.MenuStrip8.ResumeLayout(False)
        Me.MenuStrip8.PerformLayout()
        Me.Panel_Menu.ResumeLayout(False)
        Me.Panel_Menu.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.MenuStrip4.ResumeLayout(False)
        Me.MenuStrip4.PerformLayout()
        Me.Panel_Anim.ResumeLayout(False)
        Me.Panel_Anim.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents bt_a_propos As System.Windows.Forms.Button
    Friend WithEvents bt_liens As System.Windows.Forms.Button
    Friend WithEvents bt_editions As System.Windows.Forms.Button
    Friend WithEvents bt_societes As System.Windows.Forms.Button
    Friend WithEvents bt_relances As System.Windows.Forms.Button
    Friend WithEvents bt_offres As System.Windows.Forms.Button
    Friend WithEvents Panel_parametres As System.Windows.Forms.Panel
    Friend WithEvents titre_parametres As System.Windows.Forms.TextBox
    Friend WithEvents Nom_utilisateur As System.Windows.Forms.TextBox
    Friend WithEvents code_postal_utilisateur As System.Windows.Forms.TextBox
    Friend WithEvents adresse_utilisateur As System.Windows.Forms.TextBox
    Friend WithEvents Prenom_utilisateur As System.Windows.Forms.TextBox
    Friend WithEvents numero_utilisateur_saisie As System.Windows.Forms.TextBox
    Friend WithEvents ville_utilisateur_saisie As System.Windows.Forms.TextBox
    Friend WithEvents code_postal_utilisateur_saisie As System.Windows.Forms.TextBox
    Friend WithEvents adresse_utilisateur_saisie As System.Windows.Forms.TextBox
    Friend WithEvents prenom_utilisateur_saisie As System.Windows.Forms.TextBox
    Friend WithEvents nom_utilisateur_saisie As System.Windows.Forms.TextBox
    Friend WithEvents ville_utilisateur As System.Windows.Forms.TextBox
    Friend WithEvents relance_utilisateur_saisie As System.Windows.Forms.ListBox
    Friend WithEvents duree_relances_utilisateur As System.Windows.Forms.TextBox
    Friend WithEvents bt_valider_parametres As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents nbr_relances_utilisateur_saisie As System.Windows.Forms.ListBox
    Friend WithEvents nbr_relances_utilisateur As System.Windows.Forms.TextBox
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents bt_quitter As System.Windows.Forms.Button
    Friend WithEvents bt_sauvegarde As System.Windows.Forms.Button
    Friend WithEvents bt_restauration As System.Windows.Forms.Button
    Friend WithEvents bt_parametres As System.Windows.Forms.Button
    Friend WithEvents bt_vider_parametres As System.Windows.Forms.Button
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents mdp2 As System.Windows.Forms.TextBox
    Friend WithEvents mdp1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label46 As System.Windows.Forms.Label
End Class
