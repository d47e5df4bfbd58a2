Imports System.Drawing

''' <summary>
''' Cinq fenêtres annexes, ouvertes par leurs appelants : Nouvel Utilisateur (refus),
''' Recherche des offres, Offres d'une période, Statistiques, rappel des Dons.
''' </summary>
<Collection("Ui")>
Public Class FenetresAnnexesTests

    ''' <summary>
    ''' Account code shared by every test in this class. The account's folder is files/ABCD1234
    ''' under Dossier, and the same code is typed as the password when logging in.
    ''' </summary>
    Private Const Code As String = "ABCD1234"

    ''' <summary>Compte neuf connecté, son coupé (sinon chaque offre enregistrée attend 4 s).</summary>
    Private Function Ouvrir() As Menu_Base
        ' The steps must run in this order. son.fic can only be written once CreerCompte has made
        ' the account folder, and it must exist before SeConnecter so the menu starts with that
        ' setting.
        Installer()
        CreerCompte(Code)
        File.WriteAllText(Path.Combine(Dossier, "files", Code, "son.fic"), "0")
        Return SeConnecter(Code)
    End Function

    ''' <summary>
    ''' Each test ends with this check. It passes only if the erreurs folder holds no file whose
    ''' name starts with log_, meaning the scenario wrote no error log.
    ''' </summary>
    Private Sub AucunLog()
        Assert.Empty(Directory.GetFiles(Path.Combine(Dossier, "erreurs"), "log_*"))
    End Sub

    ''' <summary>
    ''' Snapshot of every file under files, each written as path=content and joined with "|".
    ''' Sorting by path makes two snapshots of the same disk compare equal, so any created, deleted
    ''' or edited file changes the string.
    ''' </summary>
    Private Function Etat() As String
        Return String.Join("|", Directory.GetFiles(Path.Combine(Dossier, "files"), "*", SearchOption.AllDirectories).OrderBy(Function(f) f).Select(Function(f) f & "=" & File.ReadAllText(f)))
    End Function

    <Fact>
    Public Sub Nouvel_utilisateur_refuse_un_code_pris_et_un_champ_vide()
        Ui.Run(Sub()
                   Installer()
                   CreerCompte(Code)
                   ' The baseline is taken after the first, accepted account creation. The later
                   ' comparisons therefore show that the refused attempts left the disk exactly as
                   ' it was.
                   Dim avant = Etat()
                   Ui.Messages.Clear()

                   ' Le même code une seconde fois : refusé, rien ne change sur le disque.
                   CreerCompte(Code)
                   ' The refused second creation leaves the default Utilisateur_Nouveau instance
                   ' open. The rest of the test works on that same form instead of opening a new
                   ' one.
                   Dim fiche = Emploi_Suivi.My.MyProject.Forms.Utilisateur_Nouveau
                   Assert.True(fiche.Visible)
                   Assert.Equal(Color.Red, fiche.mdp1.BackColor)
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("existe déjà"))
                   Assert.Equal(avant, Etat())

                   ' Un autre code, la ville vide : refusé, aucun dossier créé.
                   Ui.Messages.Clear()
                   ' Both password boxes get the same new code, so the code check passes. That
                   ' leaves the emptied city as the only reason left for a refusal.
                   fiche.mdp1.Text = "WXYZ9876"
                   fiche.mdp2.Text = "WXYZ9876"
                   fiche.ville_utilisateur_saisie.Text = ""
                   fiche.bt_valider.PerformClick()
                   Assert.Equal(Color.Red, fiche.ville_utilisateur_saisie.BackColor)
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("VILLE"))
                   ' If no folder exists for WXYZ9876, the city check ran before anything was
                   ' written for the new account.
                   Assert.False(Directory.Exists(Path.Combine(Dossier, "files", "WXYZ9876")))
                   Assert.Equal(avant, Etat())
                   AucunLog()
               End Sub)
    End Sub

    ''' <summary>Choisit valeur dans la liste de la recherche et valide ; rend les N° d'offre listés.</summary>
    Private Function Rechercher(menu As Menu_Base, entree As ToolStripMenuItem, liste As ListBox, valeur As String) As String()
        ' The order matters. The menu entry shows Panel_recherche and fills the list, and the
        ' value must already be in that list before it can be selected. Validating then opens
        ' Recherche_Offres_par_numero.
        entree.PerformClick()
        Assert.True(menu.Panel_recherche.Visible)
        Assert.Contains(valeur, liste.Items.Cast(Of String)())
        liste.SelectedItem = valeur
        menu.bt_valider_recherche.PerformClick()
        Dim resultat = Emploi_Suivi.My.MyProject.Forms.Recherche_Offres_par_numero
        Assert.True(resultat.Visible)
        ' Column 0 of each result row is read as the offer number, in grid order. This array is
        ' what the caller compares.
        Dim numeros = resultat.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray()
        ' The result form is closed before returning, so the next search opens it again and fills
        ' it afresh.
        resultat.bt_lister_offres_fermer.PerformClick()
        Return numeros
    End Function

    <Fact>
    Public Sub Recherche_par_numero_origine_societe_et_date()
        Ui.Run(Sub()
                   Dim menu = Ouvrir()
                   ' Both dates are in the future. A1 is on j1, and B2 and C3 are on j2, so each
                   ' search below can be told apart by its result.
                   Dim j1 = Date.Today.AddDays(3)
                   Dim j2 = Date.Today.AddDays(5)
                   SaisirSociete(menu, "Acme")
                   SaisirSociete(menu, "Durand SA")
                   SaisirOffre(menu, "A1", "Indeed", "Comptable", "Acme", j1)
                   SaisirOffre(menu, "B2", "Pôle Emploi", "Comptable", "Durand SA", j2)
                   SaisirOffre(menu, "C3", "Indeed", "Comptable", "Acme", j2)
                   ' Candidature spontanée : la case donne le N° SPONTANÉE_1 et l'origine Spontanée.
                   menu.bt_offres.PerformClick()
                   ' No number is typed for this offer. The checked box makes the program produce
                   ' one itself.
                   menu.CheckBox1.Checked = True
                   menu.ComboBox1.Text = "Comptable"
                   menu.nom_societe_offre.SelectedItem = "Durand SA"
                   menu.MonthCalendar1.SetDate(j1)
                   menu.bt_valider_les_offres.PerformClick()
                   ' 52 lines is 4 offers of 13 lines each (A1, B2, C3 and the spontaneous one),
                   ' so the spontaneous offer was written like the others.
                   Assert.Equal(52, File.ReadAllLines(Fichier(Code, "_offres.fic")).Length)

                   ' Les listes de la recherche gardent les accents (N° SPONTANÉE, origine Pôle Emploi).
                   Assert.Equal({"SPONTANÉE_1"}, Rechercher(menu, menu.RechercherParNToolStripMenuItem, menu.ListBox1, "SPONTANÉE"))
                   Assert.Equal({"B2"}, Rechercher(menu, menu.RechercherParOrigineToolStripMenuItem, menu.ListBox2, "Pôle Emploi"))
                   ' Durand SA was chosen for B2 and for the spontaneous offer. A1 and C3 belong
                   ' to Acme and must not appear.
                   Assert.Equal({"B2", "SPONTANÉE_1"}, Rechercher(menu, menu.RechercherParSociétéToolStripMenuItem, menu.ListBox3, "Durand SA"))
                   ' The date list holds dates as dd/MM/yyyy text. On j1 it finds A1 and the
                   ' spontaneous offer, whose calendar date was also set to j1.
                   Assert.Equal({"A1", "SPONTANÉE_1"}, Rechercher(menu, menu.RechercherParDateToolStripMenuItem, menu.ListBox5, j1.ToString("dd/MM/yyyy")))
                   AucunLog()
               End Sub)
    End Sub

    <Fact>
    Public Sub Offres_d_une_periode()
        Ui.Run(Sub()
                   Dim menu = Ouvrir()
                   Dim aujourdhui = Date.Today
                   ' Un compte sans offre : le message, pas une liste vide.
                   ChoisirPeriode(menu, aujourdhui.AddDays(-60), aujourdhui.AddDays(-20))
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("pas d'OFFRES pour cette PÉRIODE"))
                   SaisirSociete(menu, "Acme")
                   ' Of the dates -90, -40, -10 and -30 days, only -40 and -30 fall inside the
                   ' period from -60 to -20. So DEDANS1 and DEDANS2 are the only rows expected.
                   SaisirOffre(menu, "AVANT", "Indeed", "Comptable", "Acme", aujourdhui.AddDays(-90))
                   SaisirOffre(menu, "DEDANS1", "Indeed", "Comptable", "Acme", aujourdhui.AddDays(-40))
                   SaisirOffre(menu, "APRES", "Indeed", "Comptable", "Acme", aujourdhui.AddDays(-10))
                   SaisirOffre(menu, "DEDANS2", "Indeed", "Comptable", "Acme", aujourdhui.AddDays(-30))

                   ChoisirPeriode(menu, aujourdhui.AddDays(-60), aujourdhui.AddDays(-20))
                   Dim liste = Emploi_Suivi.My.MyProject.Forms.OFFRES_Lister_periode
                   Assert.True(liste.Visible)
                   Dim grille = liste.DataGridView1
                   Assert.Equal({"DEDANS1", "DEDANS2"}, grille.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray())
                   ' Première relance passée, sans réponse : jaune (Lister_periode).
                   Assert.Equal(Color.Yellow, grille.Rows(0).Cells(7).Style.BackColor)
                   liste.bt_lister_offres_fermer.PerformClick()

                   ' Une période sans offre : refusée par un message, la liste ne s'ouvre pas.
                   Ui.Messages.Clear()
                   ' ChoisirPeriode returns the period form. After a refusal that form stays on
                   ' screen, so the user can pick other dates.
                   Dim periode = ChoisirPeriode(menu, aujourdhui.AddDays(100), aujourdhui.AddDays(120))
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("pas d'OFFRES pour cette PÉRIODE"))
                   Assert.True(periode.Visible)
                   ' Any earlier OFFRES_Lister_periode was closed above. This check only requires
                   ' that none of the open instances is visible.
                   Assert.DoesNotContain(Application.OpenForms.OfType(Of OFFRES_Lister_periode)(), Function(f) f.Visible)
                   AucunLog()
               End Sub)
    End Sub

    <Fact>
    Public Sub Statistiques_d_un_compte()
        Ui.Run(Sub()
                   Dim menu = Ouvrir()
                   SaisirSociete(menu, "Acme")
                   ' Five offers S1 to S5, dated 1 to 5 days from today, all for Acme.
                   For n = 1 To 5
                       SaisirOffre(menu, "S" & n, "Indeed", "Comptable", "Acme", Date.Today.AddDays(n))
                   Next
                   ' Réponses comme OFFRES_Modifiers les écrit (lignes 7, 9 et 11 de chaque offre) :
                   ' S1 OUI ; S2 NON puis OUI ; S3 REFUS à la 2e relance ; S4 NON ; S5 sans réponse.
                   Dim lignes = File.ReadAllLines(Fichier(Code, "_offres.fic"))
                   lignes(0 * 13 + 7) = "OUI"
                   lignes(1 * 13 + 7) = "NON" : lignes(1 * 13 + 9) = "OUI"
                   ' S3's first answer is reset to "/" and its third answer line is left empty.
                   ' REFUS at the second reminder is then the only answer it carries.
                   lignes(2 * 13 + 7) = "/" : lignes(2 * 13 + 9) = "REFUS" : lignes(2 * 13 + 11) = ""
                   lignes(3 * 13 + 7) = "NON"
                   File.WriteAllLines(Fichier(Code, "_offres.fic"), lignes)

                   menu.bt_statistiques.PerformClick()
                   Dim stats = Emploi_Suivi.My.MyProject.Forms.Statistiques
                   Assert.True(stats.Visible)
                   ' Expected counts: 5 offers, 2 yes (S1, and S2 whose later answer is OUI), 1
                   ' refusal (S3), 1 no (S4), and 1 waiting (S5, which has no answer at all).
                   Assert.Equal({"5", "2", "1", "1", "1"}, {stats.T_Offres.Text, stats.T_Oui.Text, stats.T_Refus.Text, stats.T_Non.Text, stats.T_Attente.Text})
                   AucunLog()
               End Sub)
    End Sub

    <Fact>
    Public Sub Rappel_des_dons()
        Ui.Run(Sub()
                   Dim menu = Connecte(Code)
                   ' Timer8 (1 s) ouvre le rappel à son 700e battement : on le prend au 699e.
                   menu.Timer8.Tag = 699
                   menu.Timer8.Start()
                   ' 1600 ms leaves room for at least one 1-second tick before the popup is looked
                   ' for.
                   Ui.Attendre(1600)
                   ' Single fails the test if there is no popup or more than one, so the timer
                   ' must have opened exactly one.
                   Dim popup = Application.OpenForms.OfType(Of Popup_Dons)().Single()
                   Assert.True(popup.Visible)
                   popup.quitter_choix.PerformClick()
                   Assert.True(popup.IsDisposed)
                   ' The timer is stopped after the popup is closed, so it does not keep ticking
                   ' once the test has ended.
                   menu.Timer8.Stop()
                   AucunLog()
               End Sub)
    End Sub

End Class
