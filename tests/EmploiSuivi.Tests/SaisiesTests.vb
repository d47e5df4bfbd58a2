<Collection("Ui")>
Public Class SaisiesTests

    Private Const Code As String = "ABCD1234"

    Private Function Ouvrir() As Menu_Base
        Installer()
        CreerCompte(Code)
        File.WriteAllText(Path.Combine(Dossier, "files", Code, "son.fic"), "0")
        Return SeConnecter(Code)
    End Function

    <Fact>
    Public Sub Exploration()
        Ui.Run(Sub()
                   Dim menu = Ouvrir()
                   Dim log As New List(Of String)
                   For Each f In Directory.GetFiles(Path.Combine(Dossier, "files", Code))
                       log.Add(Path.GetFileName(f) & " = [" & File.ReadAllText(f).Replace(vbCr, "\r").Replace(vbLf, "\n") & "]")
                   Next
                   menu.bt_societes.PerformClick()
                   log.Add("societe visible " & menu.panel_societe_saisie.Visible)
                   menu.nom_societe.Text = "Société Générale"
                   menu.adresse_societe.Text = "2 rue Haute"
                   menu.ville_societe.Text = "Lyon"
                   menu.telephone_societe.Text = "0401020304"
                   menu.mail_societe.Text = "rh@acme.fr"
                   menu.contact_societe.Text = "M. Martin"
                   menu.bt_valider_societes.PerformClick()
                   log.Add("msgs " & String.Join(" | ", Ui.Messages))
                   log.Add("societes = [" & File.ReadAllText(Fichier(Code, "_societes.fic")).Replace(vbCr, "\r").Replace(vbLf, "\n") & "]")
                   log.Add("TextBox22 " & menu.TextBox22.Text)

                   menu.bt_offres.PerformClick()
                   log.Add("offres visible " & menu.Panel_Offres.Visible & " items " & String.Join(",", menu.nom_societe_offre.Items.Cast(Of Object)))
                   menu.numero_offre.Text = "OF-001"
                   menu.ComboBox2.Text = "Pôle Emploi"
                   menu.ComboBox1.Text = "Développeur"
                   menu.nom_societe_offre.SelectedIndex = 0
                   log.Add("TextBox55 " & menu.TextBox55.Text & " GB_DATE " & menu.GB_DATE.Visible & " bt29 " & menu.Button29.Visible & " mail " & menu.mail_offre.Text & " contact " & menu.nom_contact_offre.Text)
                   menu.MonthCalendar1.SetDate(Date.Today.AddDays(1))
                   log.Add("Label9 " & menu.Label9.Text & " 11 " & menu.Label11.Text & " 12 " & menu.Label12.Text & " 22 " & menu.Label22.Text)
                   menu.Button29.PerformClick()
                   Dim doc = Emploi_Suivi.My.MyProject.Forms.Doc_Saisie
                   log.Add("doc visible " & doc.Visible & " " & doc.Label2.Text)
                   doc.TextBox1.Text = "Texte original de l'offre"
                   doc.bt_sauver.PerformClick()
                   log.Add("doc visible after " & doc.Visible & " msgs " & String.Join(" | ", Ui.Messages))
                   menu.bt_valider_les_offres.PerformClick()
                   log.Add("msgs " & String.Join(" | ", Ui.Messages))
                   log.Add("TextBox9 " & menu.TextBox9.Text & " TextBox20 " & menu.TextBox20.Text)
                   For Each f In Directory.GetFiles(Path.Combine(Dossier, "files", Code))
                       log.Add(Path.GetFileName(f) & " = [" & File.ReadAllText(f).Replace(vbCr, "\r").Replace(vbLf, "\n") & "]")
                   Next
                   For Each f In Directory.GetFiles(Path.Combine(Dossier, "erreurs"))
                       log.Add(Path.GetFileName(f) & " = [" & File.ReadAllText(f) & "]")
                   Next
                   File.WriteAllLines("/tmp/t1/explo.txt", log)
               End Sub)
    End Sub

    Private Sub Societe(menu As Menu_Base, nom As String, tel As String, mail As String)
        menu.bt_societes.PerformClick()
        menu.nom_societe.Text = nom
        menu.telephone_societe.Text = tel
        menu.mail_societe.Text = mail
        menu.bt_valider_societes.PerformClick()
    End Sub

    Private Sub Remplir(menu As Menu_Base, numero As String, origine As String, libelle As String, Optional societe As Boolean = True, Optional dater As Boolean = True)
        menu.bt_offres.PerformClick()
        menu.numero_offre.Text = numero
        menu.ComboBox2.Text = origine
        menu.ComboBox1.Text = libelle
        If societe Then menu.nom_societe_offre.SelectedIndex = 0
        If dater Then menu.MonthCalendar1.SetDate(Date.Today.AddDays(1))
    End Sub

    <Fact>
    Public Sub Exploration2()
        Ui.Run(Sub()
                   Dim menu = Ouvrir()
                   Dim log As New List(Of String)
                   Societe(menu, "Acme", "", "rh@acme.fr")
                   Dim cas As New List(Of Tuple(Of String, Action)) From {
                       Tuple.Create(Of String, Action)("date", Sub() Remplir(menu, "D1", "S1", "M1", dater:=False)),
                       Tuple.Create(Of String, Action)("ok", Sub() Remplir(menu, "A1", "S2", "M2")),
                       Tuple.Create(Of String, Action)("vide", Sub() Remplir(menu, "", "S3", "M3")),
                       Tuple.Create(Of String, Action)("double", Sub() Remplir(menu, "A1", "S4", "M4")),
                       Tuple.Create(Of String, Action)("origine", Sub() Remplir(menu, "A5", "", "M5")),
                       Tuple.Create(Of String, Action)("origine tapee existante", Sub() Remplir(menu, "A5", "s2", "M5")),
                       Tuple.Create(Of String, Action)("libelle", Sub() Remplir(menu, "A6", "S6", "")),
                       Tuple.Create(Of String, Action)("societe", Sub() Remplir(menu, "A7", "S7", "M7", societe:=False, dater:=False)),
                       Tuple.Create(Of String, Action)("mail", Sub()
                                                                   Remplir(menu, "A8", "S8", "M8")
                                                                   menu.mail_offre.Text = "pas-un-mail"
                                                               End Sub)}
                   For Each c In cas
                       Ui.Messages.Clear()
                       c.Item2.Invoke()
                       log.Add(c.Item1 & " avant: L9=" & menu.Label9.Text & " 55=" & menu.TextBox55.Text & " mail=" & menu.mail_offre.Text & " parmail=" & menu.contact_par_mail.Checked & " site=" & menu.contact_sur_site.Checked & " msgs " & String.Join(" | ", Ui.Messages).Replace(vbLf, " "))
                       Ui.Messages.Clear()
                       menu.bt_valider_les_offres.PerformClick()
                       Ui.Attendre(200)
                       log.Add(c.Item1 & ": lignes " & File.ReadAllLines(Fichier(Code, "_offres.fic")).Length & " sites " & File.ReadAllLines(Fichier(Code, "_sites.fic")).Length & " metiers " & File.ReadAllLines(Fichier(Code, "_metiers.fic")).Length & " L7 " & menu.Label7.Visible & " rouges " & String.Join(",", {menu.numero_offre, menu.ComboBox1, menu.ComboBox2, menu.nom_societe_offre, menu.mail_offre}.Where(Function(x) x.BackColor = System.Drawing.Color.Red).Select(Function(x) x.Name)) & " msgs " & String.Join(" | ", Ui.Messages).Replace(vbLf, " "))
                   Next
                   ' vu par l'utilisateur : panneau ouvert, sans choix de date
                   Ui.Messages.Clear()
                   menu.bt_offres.PerformClick()
                   log.Add("ouverture L9=" & menu.Label9.Text)
                   For Each f In Directory.GetFiles(Path.Combine(Dossier, "erreurs"))
                       log.Add(Path.GetFileName(f) & " = [" & File.ReadAllText(f) & "]")
                   Next
                   File.WriteAllLines("/tmp/t1/explo2.txt", log)
               End Sub)
    End Sub

    <Fact>
    Public Sub Exploration3()
        Ui.Run(Sub()
                   Dim menu = Ouvrir()
                   Dim log As New List(Of String)
                   Dim cas As New List(Of String()) From {
                       New String() {"ok", "Acme", "0401020304", "rh@acme.fr"},
                       New String() {"ok2", "Bolt", "", ""},
                       New String() {"ok3", "Cidre", "", ""},
                       New String() {"vide", "", "0401020304", "rh@acme.fr"},
                       New String() {"double", "ACME", "", ""},
                       New String() {"tel court", "Delta", "04010203", ""},
                       New String() {"tel lettres", "Delta", "04010203AB", ""},
                       New String() {"mail", "Delta", "", "rh.delta"}}
                   For Each c In cas
                       Ui.Messages.Clear()
                       Societe(menu, c(1), c(2), c(3))
                       Ui.Attendre(100)
                       log.Add(c(0) & ": lignes " & File.ReadAllLines(Fichier(Code, "_societes.fic")).Length & " L133 " & menu.Label133.Visible & " rouges " & String.Join(",", {menu.nom_societe, menu.telephone_societe, menu.mail_societe}.Where(Function(x) x.BackColor = System.Drawing.Color.Red).Select(Function(x) x.Name)) & " panel " & menu.panel_societe_saisie.Visible & " 22=" & menu.TextBox22.Text & " msgs " & String.Join(" | ", Ui.Messages).Replace(vbLf, " "))
                   Next
                   log.Add(File.ReadAllText(Fichier(Code, "_societes.fic")))
                   Ui.Messages.Clear()
                   menu.AnnuaireSociétésToolStripMenuItem.PerformClick()
                   Ui.Attendre(300)
                   log.Add("annuaire " & menu.Panel_Annuaire.Visible & " cpt " & Emploi_Suivi.Variables_Public.cpt)
                   menu.ToolStripMenuItem9.PerformClick()
                   log.Add("A-B: " & String.Join(",", menu.List_Nom_Societes.Items.Cast(Of Object)))
                   menu.List_Nom_Societes.SelectedIndex = 1
                   log.Add("sel " & menu.TextBox47.Text & "/" & menu.TextBox46.Text & "/" & menu.TextBox45.Text & "/" & menu.TextBox21.Text & "/" & menu.TextBox14.Text & "/" & menu.TextBox13.Text & " bt27 " & menu.Button27.Visible)
                   menu.TextBox46.Text = "9 avenue Neuve"
                   menu.TextBox14.Text = "contact@bolt.fr"
                   menu.Button27.PerformClick()
                   Ui.Attendre(300)
                   log.Add("apres: msgs " & String.Join(" | ", Ui.Messages).Replace(vbLf, " "))
                   log.Add(File.ReadAllText(Fichier(Code, "_societes.fic")))
                   menu.ToolStripMenuItem11.PerformClick()
                   log.Add("C-D: " & String.Join(",", menu.List_Nom_Societes.Items.Cast(Of Object)))
                   For Each f In Directory.GetFiles(Path.Combine(Dossier, "erreurs"))
                       log.Add(Path.GetFileName(f) & " = [" & File.ReadAllText(f) & "]")
                   Next
                   File.WriteAllLines("/tmp/t1/explo3.txt", log)
               End Sub)
    End Sub

End Class
