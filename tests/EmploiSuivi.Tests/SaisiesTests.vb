Imports System.Drawing

''' <summary>
''' Les saisies de la fenêtre principale : une offre (et son texte original), une société,
''' l'annuaire des sociétés ; puis les contrôles qui refusent une saisie.
''' </summary>
<Collection("Ui")>
Public Class SaisiesTests

    ''' <summary>
    ''' Account code handed to CreerCompte, SeConnecter and Fichier; Ouvrir also writes son.fic in a
    ''' folder with this name under files.
    ''' </summary>
    Private Const Code As String = "ABCD1234"
    ''' <summary>
    ''' Thirteen lines make one stored offer: number, origin, label, company, contact, mail, then
    ''' four dates a week apart with "/" between them. The refusal test starts from it: OF-1 gives
    ''' the duplicate number, and the file must still equal it after each refused case.
    ''' </summary>
    Private Shared ReadOnly Offre As String() = {"OF-1", "Indeed", "Comptable", "Acme", "M. Martin", "rh@acme.fr",
                                                  "16/12/2026", "/", "23/12/2026", "/", "30/12/2026", "/", "06/01/2027"}
    ''' <summary>
    ''' Six lines make one company: name, address, city, phone, mail, contact, which is the order
    ''' Une_societe_est_enregistree expects on disk. Typing its name as ACME must trigger the
    ''' duplicate check.
    ''' </summary>
    Private Shared ReadOnly Acme As String() = {"Acme", "2 rue Haute", "Lyon", "0401020304", "rh@acme.fr", "M. Martin"}

    ''' <summary>
    ''' Un compte neuf, les sons coupés comme par l'icône du son (son.fic à 0 : pas d'attente de 4 s
    ''' après un enregistrement), avec ce que le compte contient déjà, puis la connexion.
    ''' </summary>
    Private Shared Function Ouvrir(Optional offres As String() = Nothing, Optional societes As String() = Nothing) As Menu_Base
        ' File.WriteAllText does not create folders, so the account must be created before son.fic
        ' is written into its folder.
        Installer()
        CreerCompte(Code)
        File.WriteAllText(Path.Combine(Dossier, "files", Code, "son.fic"), "0")
        ' Data is written after the account exists and before SeConnecter, so the opened menu
        ' starts with it; a Nothing argument leaves that file as CreerCompte made it.
        If offres IsNot Nothing Then File.WriteAllLines(Fichier(Code, "_offres.fic"), offres)
        If societes IsNot Nothing Then File.WriteAllLines(Fichier(Code, "_societes.fic"), societes)
        Return SeConnecter(Code)
    End Function

    ''' <summary>Le panneau des offres rempli de haut en bas : numéro, origine, libellé, société, date.</summary>
    Private Shared Sub RemplirOffre(menu As Menu_Base, numero As String, origine As String, libelle As String, jour As Date?,
                                    Optional societe As Boolean = True)
        ' The offers panel is clicked open on every call, so the refusal loop can reuse one menu
        ' without reconnecting.
        menu.bt_offres.PerformClick()
        menu.numero_offre.Text = numero
        menu.ComboBox2.Text = origine
        menu.ComboBox1.Text = libelle
        ' Index 0 picks the first company loaded at login. With societe False nothing is chosen
        ' here, and the case expecting the NOM de SOCIÉTÉ message depends on that.
        If societe Then menu.nom_societe_offre.SelectedIndex = 0
        If jour.HasValue Then menu.MonthCalendar1.SetDate(jour.Value)
    End Sub

    ''' <summary>
    ''' Fills only name, phone and mail, which are the fields the refusal cases vary; callers set
    ''' address and city themselves when they need them.
    ''' </summary>
    Private Shared Sub RemplirSociete(menu As Menu_Base, nom As String, telephone As String, mail As String)
        menu.bt_societes.PerformClick()
        menu.nom_societe.Text = nom
        menu.telephone_societe.Text = telephone
        menu.mail_societe.Text = mail
    End Sub

    <Fact>
    Public Sub Une_offre_est_enregistree_avec_son_texte_original()
        Ui.Run(Sub()
                   ' Choosing this company in the offer form fills the contact (and the mail later
                   ' written) from its record, as the asserts below show.
                   Dim menu = Ouvrir(societes:={"Société Générale", "3 rue Haute", "Lyon", "0401020304", "rh@sg.fr", "Mme Petit"})
                   Dim jour = Date.Today.AddDays(1)
                   RemplirOffre(menu, "OF-2024-01", "Pôle Emploi", "Développeur", jour)
                   Assert.Equal("Mme Petit", menu.nom_contact_offre.Text)
                   ' Button29 must be visible once the offer is filled, because it opens the
                   ' original-text window used next.
                   Assert.True(menu.Button29.Visible)

                   ' « Ajouter » : le texte original collé puis sauvé, écrit avec l'offre.
                   menu.Button29.PerformClick()
                   ' This is the same default instance Button29 opened, because the whole body
                   ' runs on the single Ui thread.
                   Dim texte = Emploi_Suivi.My.MyProject.Forms.Doc_Saisie
                   Assert.Equal("N° d'Offre : OF-2024-01", texte.Label2.Text)
                   texte.TextBox1.Text = "Poste de développeur VB.NET, CDI à Lyon."
                   ' The text is saved before the offer is validated. The document file checked
                   ' below then holds NUMERO, the offer number and this text.
                   texte.bt_sauver.PerformClick()
                   menu.bt_valider_les_offres.PerformClick()

                   ' d(n) formats the day n days after jour as dd/MM/yyyy. The expected file holds
                   ' d(0), d(7), d(14) and d(21), four dates one week apart, each followed by "/"
                   ' except the last.
                   Dim d = Function(n As Integer) jour.AddDays(n).ToString("dd/MM/yyyy")
                   Assert.Equal({"OF-2024-01", "Pôle Emploi", "Développeur", "Société Générale", "Mme Petit", "rh@sg.fr",
                                 d(0), "/", d(7), "/", d(14), "/", d(21)}, File.ReadAllLines(Fichier(Code, "_offres.fic")))
                   ' The typed origin and label are each recorded once in their list files. The
                   ' account started with none.
                   Assert.Equal({"Pôle Emploi"}, File.ReadAllLines(Fichier(Code, "_sites.fic")))
                   Assert.Equal({"Développeur"}, File.ReadAllLines(Fichier(Code, "_metiers.fic")))
                   Assert.Equal({"NUMERO", "OF-2024-01", "Poste de développeur VB.NET, CDI à Lyon."}, File.ReadAllLines(Fichier(Code, "_Offre_Document.fic")))
                   ' TextBox9 reads 1 after the account's first offer is stored.
                   Assert.Equal("1", menu.TextBox9.Text.Trim())
                   Assert.Contains("Pôle Emploi", menu.ComboBox2.Items.Cast(Of String))
                   ' On success the number field is emptied, ready for the next entry.
                   Assert.Equal("", menu.numero_offre.Text)
                   ' No error was logged during the run.
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    <Fact>
    Public Sub Une_offre_incomplete_ou_en_double_est_refusee_sans_rien_ecrire()
        Ui.Run(Sub()
                   ' Seeded with OF-1 and Acme, so a duplicate number exists and company index 0
                   ' can be selected.
                   Dim menu = Ouvrir(Offre, Acme)
                   Dim demain As Date? = Date.Today.AddDays(1)
                   ' La date d'abord : sur un calendrier encore jamais touché, aucune date n'est choisie.
                   Dim cas As New List(Of Tuple(Of Action, String, Control)) From {
                       Tuple.Create(Of Action, String, Control)(Sub() RemplirOffre(menu, "OF-2", "Site2", "Metier2", Nothing), "pas Sélectionné de DATE d'OFFRE", Nothing),
                       Tuple.Create(Of Action, String, Control)(Sub() RemplirOffre(menu, "", "Site3", "Metier3", demain), "NUMÉRO D'OFFRE (Vide)", menu.numero_offre),
                       Tuple.Create(Of Action, String, Control)(Sub() RemplirOffre(menu, "OF-1", "Site4", "Metier4", demain), "existe déjà dans EMPLOI Suivi", menu.numero_offre),
                       Tuple.Create(Of Action, String, Control)(Sub() RemplirOffre(menu, "OF-5", "", "Metier5", demain), "ORIGINE de l'OFFRE (Vide)", menu.ComboBox2),
                       Tuple.Create(Of Action, String, Control)(Sub() RemplirOffre(menu, "OF-6", "Site6", "", demain), "LIBELLÉ de l'OFFRE (Vide)", menu.ComboBox1),
                       Tuple.Create(Of Action, String, Control)(Sub() RemplirOffre(menu, "OF-7", "Site7", "Metier7", Nothing, societe:=False), "NOM de SOCIÉTÉ", menu.nom_societe_offre),
                       Tuple.Create(Of Action, String, Control)(Sub()
                                                                    ' First a valid offer is filled, then only the mail
                                                                    ' is broken (no "@"), so the mail check is the one
                                                                    ' being tested.
                                                                    RemplirOffre(menu, "OF-8", "Site8", "Metier8", demain)
                                                                    menu.mail_offre.Text = "rh.acme.fr"
                                                                End Sub, "MAIL CONTACT (INVALIDE)", menu.mail_offre)}
                   ' Each case fills the form, clears the captured messages, validates, and then
                   ' checks the message text, the red field and Label7. Finally it checks that
                   ' none of the three files changed.
                   For Each c In cas
                       c.Item1.Invoke()
                       ' Cleared after filling, so only the boxes raised by validation are
                       ' matched.
                       Ui.Messages.Clear()
                       menu.bt_valider_les_offres.PerformClick()
                       Assert.Contains(Ui.Messages, Function(m) m.Contains(c.Item2))
                       ' The date case has no field to turn red.
                       If c.Item3 IsNot Nothing Then
                           Assert.Equal(Color.Red, c.Item3.BackColor)
                           Assert.True(menu.Label7.Visible, c.Item2)
                       End If
                       ' The offers file still equals the seed, and the sites and labels files
                       ' stay empty, so a refused offer records neither its origin nor its label.
                       Assert.Equal(Offre, File.ReadAllLines(Fichier(Code, "_offres.fic")))
                       Assert.Empty(File.ReadAllLines(Fichier(Code, "_sites.fic")))
                       Assert.Empty(File.ReadAllLines(Fichier(Code, "_metiers.fic")))
                   Next
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    <Fact>
    Public Sub Une_societe_est_enregistree()
        Ui.Run(Sub()
                   ' A blank account with no company.
                   Dim menu = Ouvrir()
                   RemplirSociete(menu, "Société Générale", "0401020304", "rh@sg.fr")
                   menu.adresse_societe.Text = "3 rue Haute"
                   menu.ville_societe.Text = "Lyon"
                   menu.bt_valider_societes.PerformClick()
                   ' Le contact laissé vide est écrit « / ».
                   Assert.Equal({"Société Générale", "3 rue Haute", "Lyon", "0401020304", "rh@sg.fr", "/"}, File.ReadAllLines(Fichier(Code, "_societes.fic")))
                   ' TextBox22 reads 1 after the first company is stored.
                   Assert.Equal("1", menu.TextBox22.Text.Trim())
                   ' The new company is offered in the offers form right away, without
                   ' reconnecting.
                   Assert.Equal({"Société Générale"}, menu.nom_societe_offre.Items.Cast(Of String).ToArray())
                   ' After a successful save the entry panel closes and the menu returns; a
                   ' refusal keeps the panel open.
                   Assert.False(menu.panel_societe_saisie.Visible)
                   Assert.True(menu.Panel_Menu.Visible)
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    <Fact>
    Public Sub Une_societe_sans_nom_en_double_ou_mal_saisie_est_refusee()
        Ui.Run(Sub()
                   ' Acme is seeded, so the duplicate case can collide with it.
                   Dim menu = Ouvrir(societes:=Acme)
                   ' nom, téléphone, mail, message attendu, champ rougi
                   Dim cas As New List(Of Tuple(Of String(), Control)) From {
                       Tuple.Create(Of String(), Control)({"", "", "", "NOM de la SOCIÉTÉ (Vide)"}, menu.nom_societe),
                       Tuple.Create(Of String(), Control)({"ACME", "", "", "Cette SOCIÉTÉ existe déjà"}, menu.nom_societe),
                       Tuple.Create(Of String(), Control)({"Delta", "04010203", "", "TÉLÉPHONE SOCIÉTÉ"}, menu.telephone_societe),
                       Tuple.Create(Of String(), Control)({"Delta", "04010203AB", "", "ne sont pas des Chiffres"}, menu.telephone_societe),
                       Tuple.Create(Of String(), Control)({"Delta", "", "rh.delta", "MAIL SOCIÉTÉ (INVALIDE)"}, menu.mail_societe)}
                   ' The cases go: empty name, ACME (which differs from Acme only by case), eight
                   ' digits where the seed has ten, ten characters containing letters, and a mail
                   ' without "@". The two phone cases expect different messages.
                   For Each c In cas
                       ' RemplirSociete reopens the panel, so the same menu serves every case.
                       RemplirSociete(menu, c.Item1(0), c.Item1(1), c.Item1(2))
                       Ui.Messages.Clear()
                       menu.bt_valider_societes.PerformClick()
                       Assert.Contains(Ui.Messages, Function(m) m.Contains(c.Item1(3)))
                       Assert.Equal(Color.Red, c.Item2.BackColor)
                       ' The case's message doubles as the failure text, so a failing assert names
                       ' the case.
                       Assert.True(menu.Label133.Visible, c.Item1(3))
                       Assert.True(menu.panel_societe_saisie.Visible, c.Item1(3))
                       ' No refused company reaches the file, which still holds only Acme.
                       Assert.Equal(Acme, File.ReadAllLines(Fichier(Code, "_societes.fic")))
                   Next
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    <Fact>
    Public Sub L_annuaire_filtre_par_lettre_et_enregistre_une_societe_modifiee()
        Ui.Run(Sub()
                   ' Empty fields are stored as "/".
                   Dim bolt = {"Bolt", "/", "/", "/", "/", "/"}
                   Dim cidre = {"Cidre", "/", "Rennes", "/", "/", "/"}
                   ' Eighteen lines in total: Acme, then Bolt, then Cidre, six lines each.
                   Dim menu = Ouvrir(societes:=Acme.Concat(bolt).Concat(cidre).ToArray())
                   menu.AnnuaireSociétésToolStripMenuItem.PerformClick()
                   ' Lets the message loop run its timers before the panel is checked.
                   Ui.Attendre(200)
                   Assert.True(menu.Panel_Annuaire.Visible)

                   ' ToolStripMenuItem9 keeps Acme and Bolt but leaves out Cidre.
                   menu.ToolStripMenuItem9.PerformClick()
                   Assert.Equal({"Acme", "Bolt"}, menu.List_Nom_Societes.Items.Cast(Of String).ToArray())
                   menu.List_Nom_Societes.SelectedItem = "Bolt"
                   Assert.Equal("Bolt", menu.TextBox47.Text)
                   ' Bolt's stored "/" address is shown as an empty field.
                   Assert.Equal("", menu.TextBox46.Text)
                   menu.TextBox46.Text = "9 avenue Neuve"
                   menu.TextBox14.Text = "contact@bolt.fr"
                   menu.Button27.PerformClick()

                   ' Only Bolt's six lines are replaced, in place: the new address and mail are
                   ' written, while city, phone and contact are still "/". Acme before it and
                   ' Cidre after it are untouched.
                   Assert.Equal(Acme.Concat({"Bolt", "9 avenue Neuve", "/", "/", "contact@bolt.fr", "/"}).Concat(cidre).ToArray(),
                                File.ReadAllLines(Fichier(Code, "_societes.fic")))
                   ' Gives the message loop time again before the next filter is applied.
                   Ui.Attendre(200)
                   menu.ToolStripMenuItem11.PerformClick()
                   ' ToolStripMenuItem11 keeps only Cidre.
                   Assert.Equal({"Cidre"}, menu.List_Nom_Societes.Items.Cast(Of String).ToArray())
                   Assert.Empty(Logs())
               End Sub)
    End Sub

End Class
