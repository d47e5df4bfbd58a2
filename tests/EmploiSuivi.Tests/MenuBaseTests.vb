Imports System.Drawing

''' <summary>La fenêtre principale : ses panneaux, les paramètres du compte, la sauvegarde et la restauration.</summary>
<Collection("Ui")>
Public Class MenuBaseTests

    ''' <summary>
    ''' Account code used by every test here. It names the account folder and is the password used
    ''' to log in.
    ''' </summary>
    Private Const Code As String = "ABCD1234"

    <Fact>
    Public Sub Chaque_panneau_s_ouvre_de_son_bouton()
        Ui.Run(Sub()
                   Installer()
                   CreerCompte(Code)
                   ' Une offre déjà saisie : la recherche par numéro en demande une.
                   File.WriteAllLines(Fichier(Code, "_offres.fic"), {"OF-1", "Indeed", "Développeur", "Acme", "M. Martin", "rh@acme.fr",
                                      "16/12/2026", "/", "23/12/2026", "/", "30/12/2026", "/", "06/01/2027"})
                   Dim menu = SeConnecter(Code)
                   ' Item1 is typed Object because both buttons and menu items appear here.
                   ' PerformClick is therefore resolved late, at run time.
                   Dim panneaux As New List(Of Tuple(Of Object, Panel)) From {
                       Tuple.Create(Of Object, Panel)(menu.bt_offres, menu.Panel_Offres),
                       Tuple.Create(Of Object, Panel)(menu.bt_societes, menu.panel_societe_saisie),
                       Tuple.Create(Of Object, Panel)(menu.AnnuaireSociétésToolStripMenuItem, menu.Panel_Annuaire),
                       Tuple.Create(Of Object, Panel)(menu.RechercherParNToolStripMenuItem, menu.Panel_recherche),
                       Tuple.Create(Of Object, Panel)(menu.bt_editions, menu.Panel_Impressions),
                       Tuple.Create(Of Object, Panel)(menu.bt_liens, menu.Panel_Liens),
                       Tuple.Create(Of Object, Panel)(menu.bt_sauvegarde, menu.Panel_Sauvegarde),
                       Tuple.Create(Of Object, Panel)(menu.bt_parametres, menu.Panel_parametres)}
                   ' Every panel is opened from the main menu and closed back to it. The check
                   ' proves both that the panel shows and that the menu hides, then the reverse.
                   For Each p In panneaux
                       p.Item1.PerformClick()
                       Ui.Attendre(50)
                       Assert.True(p.Item2.Visible, p.Item2.Name)
                       Assert.False(menu.Panel_Menu.Visible, p.Item2.Name)
                       ' « Page Principale » ramène le menu.
                       menu.ToolStripMenuItem5.PerformClick()
                       Assert.True(menu.Panel_Menu.Visible, p.Item2.Name)
                       Assert.False(p.Item2.Visible, p.Item2.Name)
                   Next
                   ' After the loop, ListBox1 holds the one number written to the file above. This
                   ' shows that opening the search by number read the offers file.
                   Assert.Equal({"OF-1"}, menu.ListBox1.Items.Cast(Of Object).Select(Function(x) x.ToString()).ToArray())
                   ' Sans sauvegarde, la restauration le dit et son panneau reste fermé.
                   menu.bt_restauration.PerformClick()
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("pas de SAUVEGARDES à RESTAURER"))
                   Assert.False(menu.Panel_Restauration.Visible)
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    <Fact>
    Public Sub Les_parametres_sont_affiches_modifies_sauves_et_relus()
        Ui.Run(Sub()
                   Dim menu = Connecte(Code)
                   menu.bt_parametres.PerformClick()
                   ' The values checked here are the ones Connecte gives the account. TextBox7 and
                   ' TextBox8 show the reminder interval and the number of reminders.
                   Assert.Equal("Durand", menu.nom_utilisateur_saisie.Text)
                   Assert.Equal("75001", menu.code_postal_utilisateur_saisie.Text)
                   Assert.Equal("paul.durand@exemple.fr", menu.Mail_Utilisateur_Saisie.Text)
                   Assert.Equal("7", menu.TextBox7.Text)
                   Assert.Equal("2", menu.TextBox8.Text)

                   menu.nom_utilisateur_saisie.Text = "Martin"
                   menu.ville_utilisateur_saisie.Text = "Lyon"
                   menu.numero_utilisateur_saisie.Text = "123456A"
                   ' Both lists are selected by their string items, "14" and "1", not by index.
                   menu.relance_utilisateur_saisie.SelectedItem = "14"
                   menu.nbr_relances_utilisateur_saisie.SelectedItem = "1"
                   menu.bt_valider_parametres.PerformClick()

                   ' All 11 lines are checked in file order. Fields not touched (first name,
                   ' address, postcode, mail, phone, and the empty ninth line) keep their earlier
                   ' values.
                   Assert.Equal({"Martin", "Paul", "1 rue de la Paix", "75001", "Lyon", "123456A", "14", "1", "", "paul.durand@exemple.fr", "0102030405"},
                                File.ReadAllLines(Fichier(Code, "_parametres.fic")))
                   ' The menu shows the saved name in capitals, so it must read MARTIN right after
                   ' validation.
                   Assert.Equal("MARTIN", menu.nom_menu.Text)
                   Assert.True(menu.Panel_Menu.Visible)

                   ' Reopening the panel shows the values read back from the saved file.
                   menu.bt_parametres.PerformClick()
                   Assert.Equal("Martin", menu.nom_utilisateur_saisie.Text)
                   Assert.Equal("Lyon", menu.ville_utilisateur_saisie.Text)
                   Assert.Equal("14", menu.relance_utilisateur_saisie.Text)
                   Assert.Equal("1", menu.TextBox8.Text)
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    <Fact>
    Public Sub Un_parametre_vide_rougit_et_rien_n_est_ecrit()
        Ui.Run(Sub()
                   Dim menu = Connecte(Code)
                   ' The raw file text is kept, so the later comparison catches any change at all,
                   ' even whitespace.
                   Dim avant = File.ReadAllText(Fichier(Code, "_parametres.fic"))
                   menu.bt_parametres.PerformClick()
                   menu.prenom_utilisateur_saisie.Text = ""
                   menu.bt_valider_parametres.PerformClick()
                   Assert.Equal(Color.Red, menu.prenom_utilisateur_saisie.BackColor)
                   Assert.True(menu.Label90.Visible)
                   Assert.True(menu.Panel_parametres.Visible)
                   Assert.Equal(avant, File.ReadAllText(Fichier(Code, "_parametres.fic")))
                   ' The menu still shows the old name in capitals, so nothing from the refused
                   ' form was applied.
                   Assert.Equal("DURAND", menu.nom_menu.Text)
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    <Fact>
    Public Sub Une_sauvegarde_restauree_efface_un_changement()
        Ui.Run(Sub()
                   Dim menu = Connecte(Code)
                   ' The expected backup folder is Backup/code/name of today's weekday, formatted
                   ' with "dddd" in the current culture.
                   Dim sauvegarde = Path.Combine(Dossier, "Backup", Code, Date.Today.ToString("dddd"))
                   menu.bt_sauvegarde.PerformClick()
                   Ui.Attendre(50)
                   Assert.Equal(sauvegarde, menu.TextBox26.Text)
                   menu.bt_sauver_sauvegarde.PerformClick()
                   ' The parameters file is copied with the account code prefixed to its name, and
                   ' its content is identical to the live file.
                   Assert.Equal(File.ReadAllText(Fichier(Code, "_parametres.fic")), File.ReadAllText(Path.Combine(sauvegarde, Code & "_parametres.fic")))
                   Assert.True(File.Exists(Path.Combine(sauvegarde, "date_sauvegarde.fic")))

                   ' Le changement : une société saisie après la sauvegarde.
                   menu.bt_societes.PerformClick()
                   menu.nom_societe.Text = "Acme"
                   menu.bt_valider_societes.PerformClick()
                   Assert.StartsWith("Acme", File.ReadAllText(Fichier(Code, "_societes.fic")))

                   menu.bt_restauration.PerformClick()
                   Assert.True(menu.Panel_Restauration.Visible)
                   ' Selecting the first listed backup fills TextBox37 with its folder path plus a
                   ' trailing "/".
                   menu.ListBox4.SelectedIndex = 0
                   Assert.Equal(sauvegarde & "/", menu.TextBox37.Text)
                   menu.bt_retaurer_restauration.PerformClick()
                   ' At backup time the companies file was empty. After restoring, it is empty
                   ' again, so Acme is gone.
                   Assert.Equal("", File.ReadAllText(Fichier(Code, "_societes.fic")))
                   Assert.True(menu.Panel_Menu.Visible)
                   Assert.Empty(Logs())
               End Sub)
    End Sub

End Class
