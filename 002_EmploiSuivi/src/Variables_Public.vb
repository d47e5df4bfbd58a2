''' <summary>
''' Holds the program-wide state shared by the modules and forms: the user code and file paths, text
''' buffers, counters, flags and large string arrays. The file functions read and write these fields
''' instead of taking parameters, so a caller sets fields such as chemin_societes or tout before a
''' call and reads results such as cpt_offres afterwards.
''' </summary>
Module Variables_Public

    Public copyright As String = "© Copyright - 2017/2020 - EMPLOI Suivi -Paul DURAND® -"
    Public url_emploi_suivi As String = "http://emploi-suivi.example//sites/EMPLOI_Suivi/"
     Public Titre_para As String
    Public flag_nouvel_utilisateur As Integer

    ''' <summary>
    ''' offres holds the full offers file text, and cpt_offres the number of complete 13-line blocks
    ''' in it.
    ''' </summary>
    Public offres As String
    Public cpt_offres As Integer
    Public cpt_societes As Integer
    Public cpt_relances As Integer
    Public cpt_saisies As Integer
    Public numero_code As String
    Public flag_modif As Integer

    ''' <summary>
    ''' A function with its own local cpt must write Variables_Public.cpt to reach this shared
    ''' counter.
    ''' </summary>
    Public cpt As Integer
    ''' <summary>
    ''' An upper bound of 100000 gives 100001 slots, indices 0 to 100000; data receives the
    ''' parameter lines at indices 1 to 9.
    ''' </summary>
    Public data(100000) As String
    Public data1(100000) As String
    Public data2(100000) As String
    ''' <summary>
    ''' tout holds the companies file text, loaded by lire_fichier_societe and written back by
    ''' sauver_fichier_societe.
    ''' </summary>
    Public tout As String
    ''' <summary>
    ''' Each file function overwrites nom_fichier with the path it is about to open.
    ''' </summary>
    Public nom_fichier As String
    Public numero_offre_pour_info(100000) As String
    Public origine_offre_pour_info(100000) As String
    Public libelle_offre_pour_info(100000) As String
    Public societe_offre_pour_info(100000) As String
    Public contact_offre_pour_info(100000) As String
    Public mail_offre_pour_info(100000) As String
    Public date_depart_pour_info(100000) As String
    Public date_relance_pour_info(100000) As String

    Public numero_offre_choisie As String
    Public ppcol As Short
    Public pplig As Short
    Public line As String
    Public flag As Integer
    Public recherche As Integer
    Public recherche_choix As String
    Public cptrel As Integer
    Public aide_rtf As String
    Public ppligne As Integer
    Public flag_bg As Integer
    Public flag_sauve As Integer
    Public duree As Integer
    ''' <summary>
    ''' i counts the lines read from the companies file; a count of 1 makes the loader empty tout.
    ''' </summary>
    Public i As Integer
    Public numero_doc_offre As String = ""
    Public flag_doc As Integer = 0
    Public flag_fenetre As Integer = 0
    Public Ligne_doc As Integer = 0
    Public nom_fichier2 As String = ""
    Public tout2 As String = ""
    Public chemin_offres As String
    Public chemin_parametres As String
    Public chemin_societes As String
    Public chemin_sites As String
    Public chemin_metiers As String
    Public chemin_flag_code As String

    Public flag_modif_societe As Integer

    Public sppcol As Short
    Public spplig As Short

    Public flag_TOO As Integer = 0
    Public der_ligne As Integer
    Public nbr_relance As Integer
    Public relance As Integer
    Public nom As String
    Public prenom As String
    Public date_debut As String = ""
    Public date_fin As String = ""
    ''' <summary>
    ''' The year is computed from Now when the module is initialised and stored as text.
    ''' </summary>
    Public annee_en_cours As String = Year(Now)
    Public numero As String
    Public depart_i As Integer
    Public j_ligne As Integer

    Public bipass As Integer
    Public j As Integer
    Public flag_choix As Integer
    Public flag_vide As Integer
    Public cpt_info As Integer
    Public ligne_info As String
    Public flagson As Integer
    Public jj As Integer
    Public cpt_data1 As Integer
    Public test_societe As String
    Public clic_origine As Integer
    Public cpt_origine As Integer

    Public clic_metier As Integer
    Public cpt_metier As Integer
    ''' <summary>
    ''' This is the total line count of the offers file, not the offer count.
    ''' </summary>
    Public cpt_modif_offres As Integer
    Public ligne_a_modifier As Integer
    Public modif_nom_societe As String
    Public modif_nom_contact As String
    Public modif_mail_contact As String

    Public fichier_erreur As String
    Public data_doc(100000) As String
    Public cpt_doc As Integer
    Public modif_ok As Integer = 0
    ''' <summary>
    ''' Two-dimensional table of 100001 rows with column indices 0 to 12.
    ''' </summary>
    Public data5(100000, 12) As String

    Public tout1(100000) As String
    Public cpt_doc_oui As Integer
    Public cpt_doc_refus As Integer
    ''' <summary>
    ''' loop1 is the module's only constant.
    ''' </summary>
    Public Const loop1 As Integer = 10
    Public vertical As Integer
    Public loop2 As Integer

    Public son As Integer

    ''' <summary>
    ''' These two counters are declared as String, not Integer.
    ''' </summary>
    Public cpt_NBR_SPONT As String
    Public cpt_NBR_INCON As String

End Module
