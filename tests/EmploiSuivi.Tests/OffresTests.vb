Imports System.Drawing
Imports System.Reflection

''' <summary>
''' Les offres saisies par le panneau Offres, puis listées (OFFRES_Lister), suivies
''' (OFFRES_Modifiers) et supprimées (OFFRES_Supprimer) par le menu du panneau Offres.
''' </summary>
<Collection("Ui")>
Public Class OffresTests

    ''' <summary>
    ''' Account code used by every test here, for paths through Fichier and for Compte's login.
    ''' </summary>
    Private Const Code As String = "ABCD1234"

    ''' <summary>
    ''' Un compte à 7 jours entre relances et deux relances, son coupé, deux sociétés et trois
    ''' offres : A1 il y a 14 jours (ses deux relances sont dues), B2 et C3 à venir.
    ''' </summary>
    Private Shared Function Compte() As Menu_Base
        ' Each step depends on the one before it. The account needs the installation, son.fic
        ' needs the account folder, and the companies must exist before offers can pick them.
        Installer()
        ' Le programme vient de démarrer : aucun texte de document n'a encore été lu.
        Array.Clear(data_doc, 0, data_doc.Length)
        CreerCompte(Code)
        File.WriteAllText(Path.Combine(Dossier, "files", Code, "son.fic"), "0")
        Dim menu = SeConnecter(Code)
        SaisirSociete(menu, "Acme")
        SaisirSociete(menu, "Bolt")
        ' A1 is dated 14 days ago with a 7-day interval. Its reminders fall at -7 and 0 days, both
        ' due, while the next date, +7, is not.
        SaisirOffre(menu, "A1", "Indeed", "Comptable", "Acme", Date.Today.AddDays(-14))
        SaisirOffre(menu, "B2", "Apec", "Vendeur", "Bolt", Date.Today.AddDays(1))
        SaisirOffre(menu, "C3", "Monster", "Caissier", "Acme", Date.Today.AddDays(2))
        Return menu
    End Function

    ''' <summary>Ce que le compte contient déjà : une réponse notée dans une offre.</summary>
    Private Shared Sub Reponse(numero As String, valeur As String)
        Dim lignes = File.ReadAllLines(Fichier(Code, "_offres.fic"))
        lignes(Array.IndexOf(lignes, numero) + 7) = valeur
        File.WriteAllLines(Fichier(Code, "_offres.fic"), lignes)
    End Sub

    ''' <summary>Ce que le compte contient déjà : un texte rangé sous le numéro de son offre.</summary>
    Private Shared Sub Texte(suffixe As String, numero As String, contenu As String)
        ' Texts are stored as three-line groups (NUMERO, the number, the text), the same layout
        ' the program writes after a save.
        File.AppendAllLines(Fichier(Code, suffixe), {"NUMERO", numero, contenu})
    End Sub

    Private Shared Function Ligne(grille As DataGridView, numero As String) As Integer
        ' Returns the index of the first row whose column 0 equals the number. First throws when
        ' no such row exists, so a missing offer fails the test here.
        Return grille.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = numero).Index
    End Function

#Region "OFFRES_Lister"

    <Fact>
    Public Sub Offres_listees_en_couleurs_avec_leurs_textes()
        Ui.Run(Sub()
                   Dim menu = Compte()
                   Reponse("B2", "OUI")
                   Reponse("C3", "REFUS")
                   Texte("_OUI.fic", "B2", "Oui de Bolt")
                   Texte("_REFUS.fic", "C3", "Refus de Acme")
                   menu.ListerLesOffresToolStripMenuItem.PerformClick()
                   Dim liste = Formes.OFFRES_Lister
                   Dim grille = liste.DataGridView1
                   ' Label10 shows the offer count with a leading space.
                   Assert.Equal(" 3", liste.Label10.Text)
                   Assert.Equal({"A1", "B2", "C3"}, grille.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)))

                   ' A1 : relances dues en jaune, pas la date butoir ; B2 acceptée en vert ; C3 refusée en rouge.
                   Dim a1 = grille.Rows(Ligne(grille, "A1"))
                   ' Columns 7 to 12 hold A1's reminder and answer cells. The first four cover the
                   ' two due reminders. The last two, for the +7 date that is not yet due, keep no
                   ' colour.
                   Assert.Equal({Color.Yellow, Color.Yellow, Color.Yellow, Color.Yellow, Color.Empty, Color.Empty},
                                Enumerable.Range(7, 6).Select(Function(c) a1.Cells(c).Style.BackColor))
                   ' Range(6, 7) covers columns 6 to 12, so the date and every reminder and answer
                   ' cell of an accepted offer is green.
                   Assert.All(Enumerable.Range(6, 7), Sub(c) Assert.Equal(Color.LightGreen, grille.Rows(Ligne(grille, "B2")).Cells(c).Style.BackColor))
                   Assert.All(Enumerable.Range(6, 7), Sub(c) Assert.Equal(Color.Red, grille.Rows(Ligne(grille, "C3")).Cells(c).Style.BackColor))

                   ' O.Doc : pas encore de texte original pour B2, on l'ajoute (Doc_Ajout), puis on l'affiche.
                   Cliquer(grille, 13, Ligne(grille, "B2"))
                   Formes.Doc_Ajout.TextBox1.Text = "Vendeur en magasin"
                   Formes.Doc_Ajout.bt_sauver.PerformClick()
                   Assert.Equal({"NUMERO", "B2", "Vendeur en magasin"}, File.ReadAllLines(Fichier(Code, "_Offre_Document.fic")))
                   Cliquer(grille, 13, Ligne(grille, "B2"))
                   Assert.Contains("Vendeur en magasin", Formes.Doc_Affichage.TextBox1.Text)
                   ' Sans texte pour C3, quitté par Fermer (Oui) : le rond rouge va sur la ligne de C3.
                   Dim c3 = grille.Rows(Ligne(grille, "C3")).Cells(13), rond = c3.Value
                   Cliquer(grille, 13, c3.RowIndex)
                   Formes.Doc_Ajout.FermerToolStripMenuItem1.PerformClick()
                   Assert.NotSame(rond, c3.Value)

                   ' R.Doc : les textes des réponses OUI et REFUS.
                   Cliquer(grille, 14, Ligne(grille, "B2"))
                   Assert.Contains("Oui de Bolt", Formes.DOC_OUI_Affichage.TextBox1.Text)
                   Cliquer(grille, 14, Ligne(grille, "C3"))
                   Assert.Contains("Refus de Acme", Formes.DOC_REFUS_Affichage.TextBox1.Text)
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    ''' <summary>Le texte d'une réponse saisi depuis la liste : il marque la liste, pas le suivi des offres.</summary>
    <Fact>
    Public Sub Texte_de_reponse_saisi_depuis_la_liste()
        Ui.Run(Sub()
                   Dim menu = Compte()
                   Reponse("B2", "OUI")
                   menu.ListerLesOffresToolStripMenuItem.PerformClick()
                   Dim grille = Formes.OFFRES_Lister.DataGridView1
                   ' B2 is marked OUI but has no text in _OUI.fic. The click therefore opens the
                   ' OUI entry form, titled with the offer number.
                   Cliquer(grille, 14, Ligne(grille, "B2"))
                   Dim saisie = Formes.DOC_OUI_Saisie
                   Assert.Equal("N° d'Offre : B2", saisie.Label2.Text)
                   saisie.TextBox1.Text = "Oui de Bolt"
                   saisie.bt_sauver.PerformClick()
                   ' Only the new three-line group is in _OUI.fic. Saving from the list wrote this
                   ' text and nothing else.
                   Assert.Equal({"NUMERO", "B2", "Oui de Bolt"}, File.ReadAllLines(Fichier(Code, "_OUI.fic")))
                   Assert.Empty(Logs())
               End Sub)
    End Sub

#End Region

#Region "OFFRES_Modifiers"

    <Fact>
    Public Sub Reponses_notees_et_sauvees()
        Ui.Run(Sub()
                   Dim menu = Compte()
                   ' A fourth offer, D4, is added only to receive the RF answer.
                   SaisirOffre(menu, "D4", "Apec", "Vendeur", "Bolt", Date.Today.AddDays(3))
                   menu.ToolStripMenuItem7.PerformClick()
                   Dim suivi = Formes.OFFRES_Modifiers
                   Dim grille = suivi.DataGridView1
                   ' The save button stays hidden until a change has been made.
                   Assert.False(suivi.bt_modifier_offres_sauver.Visible)

                   ' Les relances dues d'A1 ne se notent pas ici.
                   Cliquer(grille, 7, Ligne(grille, "A1"))
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("mode Relance"))
                   Assert.False(suivi.Box_Choix.Visible)

                   ' OUI et REFUS sans texte de réponse, NON puis Vider, RF.
                   Ui.Reponses.Enqueue(DialogResult.No)
                   Cliquer(grille, 7, Ligne(grille, "B2"))
                   suivi.RadioButton_oui.Checked = True
                   Ui.Reponses.Enqueue(DialogResult.No)
                   ' Column 9 is the second answer column. C3 gets REFUS there, then NON in column
                   ' 7, which Vider resets to "/", leaving REFUS only in the second column.
                   Cliquer(grille, 9, Ligne(grille, "C3"))
                   suivi.RadioButton_refus.Checked = True
                   Cliquer(grille, 7, Ligne(grille, "C3"))
                   suivi.RadioButton_non.Checked = True
                   Cliquer(grille, 7, Ligne(grille, "C3"))
                   suivi.RadioButton_vider.Checked = True
                   Cliquer(grille, 7, Ligne(grille, "D4"))
                   suivi.RadioButton_RF.Checked = True
                   Assert.True(suivi.bt_modifier_offres_sauver.Visible)
                   suivi.bt_modifier_offres_sauver.PerformClick()

                   ' Offre returns the 13 lines of one offer. Indexes 7, 9 and 11 are its three
                   ' answer lines.
                   Assert.Equal({"OUI", "/", "/"}, {7, 9, 11}.Select(Function(c) Offre("B2")(c)))
                   Assert.Equal({"/", "REFUS", "/"}, {7, 9, 11}.Select(Function(c) Offre("C3")(c)))
                   Assert.Equal({"RF", "/", "/"}, {7, 9, 11}.Select(Function(c) Offre("D4")(c)))
                   ' A1 is entirely unchanged: its dates step by 7 days (-14, -7, 0, 7) and each
                   ' answer line still holds "/".
                   Assert.Equal({"A1", "Indeed", "Comptable", "Acme", "M. Martin", "rh@exemple.fr", J(-14), "/", J(-7), "/", J(0), "/", J(7)}, Offre("A1"))
                   ' Saving also closes the form.
                   Assert.False(suivi.Visible)
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    ''' <summary>
    ''' Origine, libellé puis société d'une offre changés par leurs fenêtres : chaque changement
    ''' montre le bouton Sauver du suivi, qui l'écrit dans l'offre.
    ''' </summary>
    <Fact>
    Public Sub Origine_libelle_et_societe_changes_et_sauves()
        Ui.Run(Sub()
                   Dim menu = Compte()
                   menu.ToolStripMenuItem7.PerformClick()
                   Dim grille = Formes.OFFRES_Modifiers.DataGridView1
                   ' Column 1 opens the origin form filled with the current origin. Validating a
                   ' new one also makes it the first line of _sites.fic.
                   Cliquer(grille, 1, Ligne(grille, "B2"))
                   Dim origine = Formes.SOCIETES_Origine_modifier
                   Assert.Equal("Apec", origine.TextBox1.Text)
                   origine.ComboBox2.Text = "LinkedIn"
                   origine.bt_valider_modif_origine.PerformClick()
                   Assert.True(Formes.OFFRES_Modifiers.bt_modifier_offres_sauver.Visible)
                   Formes.OFFRES_Modifiers.bt_modifier_offres_sauver.PerformClick()
                   Assert.Equal("LinkedIn", Offre("B2")(1))
                   Assert.Equal("LinkedIn", File.ReadAllLines(Fichier(Code, "_sites.fic"))(0))

                   ' The follow-up form is reopened and its grid looked up again after each save,
                   ' because saving closes the form.
                   menu.ToolStripMenuItem7.PerformClick()
                   grille = Formes.OFFRES_Modifiers.DataGridView1
                   Cliquer(grille, 2, Ligne(grille, "B2"))
                   Dim libelle = Formes.SOCIETES_Libelle_modifier
                   libelle.ComboBox1.Text = "Commercial"
                   libelle.bt_valider_modif_libelle.PerformClick()
                   Assert.True(Formes.OFFRES_Modifiers.bt_modifier_offres_sauver.Visible)
                   Formes.OFFRES_Modifiers.bt_modifier_offres_sauver.PerformClick()
                   Assert.Equal("Commercial", Offre("B2")(2))
                   Assert.Equal("Commercial", File.ReadAllLines(Fichier(Code, "_metiers.fic"))(0))

                   ' La société de l'offre : son contact changé dans la ligne de la société, puis un clic
                   ' refusé sur une autre ligne ; le fichier a aussi une société sans nom.
                   File.AppendAllLines(Fichier(Code, "_societes.fic"), {"/", "3 rue Basse", "Nice", "/", "/", "/"})
                   menu.ToolStripMenuItem7.PerformClick()
                   grille = Formes.OFFRES_Modifiers.DataGridView1
                   Cliquer(grille, 4, Ligne(grille, "B2"))
                   Dim societes = Formes.SOCIETES_modifier.DataGridView1
                   Dim bolt = Ligne(societes, "Bolt")
                   ' The company of the clicked offer is highlighted in tomato.
                   Assert.Equal(Color.Tomato, societes.Rows(bolt).DefaultCellStyle.BackColor)
                   societes.Rows(bolt).Cells(5).Value = "Mme Perrin"
                   ' Editing the value and then clicking the same cell is accepted. A click on
                   ' another company's row is refused with a message.
                   Cliquer(societes, 5, bolt)
                   Cliquer(societes, 5, Ligne(societes, "Acme"))
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("Vous ne pouvez pas Modifier cette Cellule"))
                   Formes.SOCIETES_modifier.bt_modifier_societes_sauver.PerformClick()
                   ' Bolt's contact is changed and the nameless company is kept unchanged after
                   ' the save.
                   Assert.Equal({"Bolt", "2 rue Haute", "Lyon", "0401020304", "rh@exemple.fr", "Mme Perrin", "/", "3 rue Basse", "Nice", "/", "/", "/"}, File.ReadAllLines(Fichier(Code, "_societes.fic")).Skip(6))
                   Assert.True(Formes.OFFRES_Modifiers.bt_modifier_offres_sauver.Visible)
                   Formes.OFFRES_Modifiers.bt_modifier_offres_sauver.PerformClick()

                   ' The offer takes its company, contact and mail from the company's row, besides
                   ' the origin and title saved earlier.
                   Assert.Equal({"B2", "LinkedIn", "Commercial", "Bolt", "Mme Perrin", "rh@exemple.fr"}, Offre("B2").Take(6))
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    <Fact>
    Public Sub Textes_de_reponse_saisis_et_sauves()
        Ui.Run(Sub()
                   Dim menu = Compte()
                   menu.ToolStripMenuItem7.PerformClick()
                   Dim suivi = Formes.OFFRES_Modifiers
                   Dim grille = suivi.DataGridView1
                   ' No No is queued this time, so choosing OUI opens DOC_OUI_Saisie, whose save
                   ' writes the text.
                   Cliquer(grille, 7, Ligne(grille, "B2"))
                   suivi.RadioButton_oui.Checked = True
                   Formes.DOC_OUI_Saisie.TextBox1.Text = "Oui de Bolt"
                   Formes.DOC_OUI_Saisie.bt_sauver.PerformClick()
                   Cliquer(grille, 7, Ligne(grille, "C3"))
                   suivi.RadioButton_refus.Checked = True
                   Formes.DOC_REFUS_Saisie.TextBox1.Text = "Refus de Acme"
                   Formes.DOC_REFUS_Saisie.bt_sauver.PerformClick()
                   suivi.bt_modifier_offres_sauver.PerformClick()

                   Assert.Equal("OUI", Offre("B2")(7))
                   Assert.Equal("REFUS", Offre("C3")(7))
                   ' SkipWhile drops every line before the number. The check then only needs the
                   ' number to be followed by its text, whatever comes before.
                   Assert.Equal({"B2", "Oui de Bolt"}, File.ReadAllLines(Fichier(Code, "_OUI.fic")).SkipWhile(Function(l) l <> "B2"))
                   Assert.Equal({"C3", "Refus de Acme"}, File.ReadAllLines(Fichier(Code, "_REFUS.fic")).SkipWhile(Function(l) l <> "C3"))
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    ''' <summary>
    ''' Le texte OUI de B2 affiché, puis une réponse notée pour C3 : elle efface les textes de C3,
    ''' pas ceux de B2.
    ''' </summary>
    <Fact>
    Public Sub Une_reponse_n_efface_que_les_textes_de_son_offre()
        Ui.Run(Sub()
                   Dim menu = Compte()
                   Reponse("B2", "OUI")
                   Texte("_OUI.fic", "B2", "Oui de Bolt")
                   Texte("_REFUS.fic", "C3", "Refus de Acme")
                   menu.ToolStripMenuItem7.PerformClick()
                   Dim suivi = Formes.OFFRES_Modifiers
                   Dim grille = suivi.DataGridView1
                   Cliquer(grille, 14, Ligne(grille, "B2"))
                   Assert.Contains("Oui de Bolt", Formes.DOC_OUI_Affichage.TextBox1.Text)
                   ' NON for C3 removes C3's group from _REFUS.fic at once, before any save. B2's
                   ' OUI text, shown just before, stays untouched.
                   Cliquer(grille, 7, Ligne(grille, "C3"))
                   suivi.RadioButton_non.Checked = True
                   Assert.Equal({"NUMERO", "B2", "Oui de Bolt"}, File.ReadAllLines(Fichier(Code, "_OUI.fic")))
                   Assert.DoesNotContain("C3", File.ReadAllLines(Fichier(Code, "_REFUS.fic")))
                   Assert.Empty(Logs())
               End Sub)
    End Sub

#End Region

#Region "OFFRES_Supprimer"

    <Fact>
    Public Sub Offre_supprimee_avec_ses_textes()
        Ui.Run(Sub()
                   Dim menu = Compte()
                   Texte("_Offre_Document.fic", "A1", "Comptable junior")
                   Texte("_Offre_Document.fic", "B2", "Vendeur en magasin")
                   Texte("_OUI.fic", "B2", "Oui de Bolt")
                   Texte("_REFUS.fic", "C3", "Refus de Acme")
                   menu.SupprimerDesOffresToolStripMenuItem.PerformClick()
                   Dim grille = Formes.OFFRES_Supprimer.DataGridView1
                   ' Clicking column 2 on B2 asks for confirmation. The message shows that
                   ' question was asked before the deletion went ahead.
                   Cliquer(grille, 2, Ligne(grille, "B2"))
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("Voulez-vous vraiment supprimer cette Offre ?"))

                   Dim lignes = File.ReadAllLines(Fichier(Code, "_offres.fic"))
                   Assert.Equal(26, lignes.Length)
                   Assert.Equal({"A1", "C3"}, {lignes(0), lignes(13)})
                   Assert.Equal({"C3", "Monster", "Caissier", "Acme", "M. Martin", "rh@exemple.fr", J(2), "/", J(9), "/", J(16), "/", J(23)}, Offre("C3"))
                   ' Only B2's groups are removed. A1's document text and C3's refusal text
                   ' remain.
                   Assert.Equal({"NUMERO", "A1", "Comptable junior"}, File.ReadAllLines(Fichier(Code, "_Offre_Document.fic")))
                   Assert.Empty(File.ReadAllLines(Fichier(Code, "_OUI.fic")))
                   Assert.Equal({"NUMERO", "C3", "Refus de Acme"}, File.ReadAllLines(Fichier(Code, "_REFUS.fic")))
                   ' TextBox9 on the menu shows the new offer count, with a leading space.
                   Assert.Equal(" 2", menu.TextBox9.Text)
                   Assert.False(Formes.OFFRES_Supprimer.Visible)
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    ''' <summary>Au premier lancement, sans aucun texte enregistré : la suppression va à son terme.</summary>
    <Fact>
    Public Sub Offre_sans_texte_supprimee()
        Ui.Run(Sub()
                   Dim menu = Compte()
                   menu.SupprimerDesOffresToolStripMenuItem.PerformClick()
                   Dim grille = Formes.OFFRES_Supprimer.DataGridView1
                   ' Here a click on column 0 deletes C3. No text file holds anything and data_doc
                   ' was cleared in Compte.
                   Cliquer(grille, 0, Ligne(grille, "C3"))
                   ' Keeping only lines whose index is a multiple of 13 gives the first line, the
                   ' number, of each remaining offer.
                   Assert.Equal({"A1", "B2"}, File.ReadAllLines(Fichier(Code, "_offres.fic")).Where(Function(l, n) n Mod 13 = 0))
                   Assert.Equal(" 2", menu.TextBox9.Text)
                   Assert.False(Formes.OFFRES_Supprimer.Visible)
                   Assert.Empty(Logs())
               End Sub)
    End Sub

#End Region

End Class
