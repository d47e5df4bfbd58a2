Imports System.Reflection

''' <summary>
''' Le programme tel qu'il est installé dans le dossier des tests (tests/run.sh en fait une copie
''' dans un dossier temporaire) : il lit et écrit files, erreurs, export, Backup à côté de son exe.
''' </summary>
Public Module Programme

    Public ReadOnly Dossier As String = Path.GetDirectoryName(GetType(CODE_Acceuil).Assembly.Location)

    ''' <summary>Une installation neuve : dossiers de données vides, fenêtres neuves.</summary>
    Public Sub Installer()
        Directory.SetCurrentDirectory(Dossier)
        NouvellesFenetres()
        For Each d In {"files", "erreurs", "export", "Backup"}
            If Directory.Exists(d) Then Directory.Delete(d, True)
            Directory.CreateDirectory(d)
        Next
    End Sub

    ''' <summary>
    ''' Cache les fenêtres ouvertes et jette les instances par défaut (My.Forms), sans les fermer :
    ''' CODE_Acceuil et Menu_Base arrêtent le processus quand on les ferme.
    ''' </summary>
    Public Sub NouvellesFenetres()
        For Each f In Application.OpenForms.Cast(Of Form)().ToList()
            f.Hide()
        Next
        Dim formes = Emploi_Suivi.My.MyProject.Forms
        For Each champ In formes.GetType().GetFields(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            If GetType(Form).IsAssignableFrom(champ.FieldType) Then champ.SetValue(formes, Nothing)
        Next
    End Sub

    ''' <summary>Crée un compte par le bouton Nouvel Utilisateur de la fenêtre de connexion.</summary>
    Public Sub CreerCompte(code As String, Optional relance As String = "7", Optional nbr_relances As String = "2")
        Dim acceuil = Emploi_Suivi.My.MyProject.Forms.CODE_Acceuil
        acceuil.Show()
        acceuil.bt_code_nouvel_utilisateur.PerformClick()
        With Emploi_Suivi.My.MyProject.Forms.Utilisateur_Nouveau
            .mdp1.Text = code
            .mdp2.Text = code
            .nom_utilisateur_saisie.Text = "Durand"
            .prenom_utilisateur_saisie.Text = "Paul"
            .adresse_utilisateur_saisie.Text = "1 rue de la Paix"
            .code_postal_utilisateur_saisie.Text = "75001"
            .ville_utilisateur_saisie.Text = "Paris"
            .mail_utilisateur_saisie.Text = "paul.durand@exemple.fr"
            .telephone_utilisateur_saisie.Text = "0102030405"
            .relance_utilisateur_saisie.Text = relance
            .nbr_relances_utilisateur_saisie.Text = nbr_relances
            .bt_valider.PerformClick()
        End With
    End Sub

    ''' <summary>Se connecte avec le code, comme l'utilisateur : la fenêtre principale s'ouvre.</summary>
    Public Function SeConnecter(code As String) As Menu_Base
        Dim acceuil = Emploi_Suivi.My.MyProject.Forms.CODE_Acceuil
        acceuil.Show()
        acceuil.code_utilisateur.Text = code
        acceuil.bt_code_ok.PerformClick()
        Ui.Attendre(100)
        Return Emploi_Suivi.My.MyProject.Forms.Menu_Base
    End Function

    ''' <summary>Installation neuve, un compte créé et connecté.</summary>
    Public Function Connecte(Optional code As String = "ABCD1234") As Menu_Base
        Installer()
        CreerCompte(code)
        Return SeConnecter(code)
    End Function

    Public Function Fichier(code As String, suffixe As String) As String
        Return Path.Combine(Dossier, "files", code, code & suffixe)
    End Function

    ''' <summary>Enregistre une société par le panneau Sociétés de la fenêtre principale.</summary>
    Public Sub SaisirSociete(menu As Menu_Base, nom As String)
        menu.bt_societes.PerformClick()
        menu.nom_societe.Text = nom
        menu.adresse_societe.Text = "2 rue Haute"
        menu.ville_societe.Text = "Lyon"
        menu.telephone_societe.Text = "0401020304"
        menu.mail_societe.Text = "rh@exemple.fr"
        menu.contact_societe.Text = "M. Martin"
        menu.bt_valider_societes.PerformClick()
    End Sub

    ''' <summary>
    ''' Enregistre une offre par le panneau Offres : société choisie dans sa liste, date au
    ''' calendrier (pas celle du jour, déjà choisie : le calendrier ne signale rien). surSite : le
    ''' contact se fait sur le site de l'offre, pas par le mail de la société.
    ''' </summary>
    Public Sub SaisirOffre(menu As Menu_Base, numero As String, origine As String, libelle As String, societe As String, jour As Date, Optional surSite As Boolean = False)
        menu.bt_offres.PerformClick()
        menu.numero_offre.Text = numero
        menu.ComboBox2.Text = origine
        menu.ComboBox1.Text = libelle
        menu.nom_societe_offre.SelectedItem = societe
        If surSite Then menu.contact_sur_site.Checked = True
        menu.MonthCalendar1.SetDate(jour)
        menu.bt_valider_les_offres.PerformClick()
    End Sub

    Friend Function Formes() As Emploi_Suivi.My.MyProject.MyForms
        Return Emploi_Suivi.My.MyProject.Forms
    End Function

    ''' <summary>Le jour d'aujourd'hui décalé de n jours, comme le programme l'écrit.</summary>
    Public Function J(n As Integer) As String
        Return Date.Today.AddDays(n).ToString("dd/MM/yyyy")
    End Function

    ''' <summary>Les journaux d'erreur qu'un Catch du programme a écrits.</summary>
    Public Function Logs() As String()
        Return Directory.GetFiles(Path.Combine(Dossier, "erreurs"), "log_*")
    End Function

    ''' <summary>Les 13 lignes de l'offre numero dans le fichier des offres du compte ABCD1234.</summary>
    Public Function Offre(numero As String) As String()
        Dim lignes = File.ReadAllLines(Fichier("ABCD1234", "_offres.fic"))
        Return lignes.Skip(Array.IndexOf(lignes, numero)).Take(13).ToArray()
    End Function

    ''' <summary>Un clic de l'utilisateur dans une case de la grille.</summary>
    Public Sub Cliquer(grille As DataGridView, colonne As Integer, ligne As Integer)
        grille.CurrentCell = grille.Rows(ligne).Cells(colonne)
        grille.GetType().GetMethod("OnCellClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grille, {New DataGridViewCellEventArgs(colonne, ligne)})
    End Sub

    ''' <summary>Offres par Période du menu Offres : choisit le début et la fin, puis Valider ; rend la fenêtre de la période.</summary>
    Public Function ChoisirPeriode(menu As Menu_Base, debut As Date, fin As Date) As OFFRES_PERIODE
        menu.OffresParPériodeToolStripMenuItem.PerformClick()
        Dim periode = Emploi_Suivi.My.MyProject.Forms.OFFRES_PERIODE
        periode.MonthCalendar1.SetDate(debut)
        periode.MonthCalendar2.SetDate(fin)
        periode.valider.PerformClick()
        Return periode
    End Function

End Module
