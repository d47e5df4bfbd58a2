Imports System.Diagnostics
Imports System.Drawing
Imports System.Reflection

''' <summary>
''' Les relances (Relances_Infos : liste, impression, PDF ; Relances_Lister ; Relances_Modifier),
''' les suivis (SUIVIS_Lister, SUIVIS_Modifier) et les sociétés (SOCIETES_Lister,
''' SOCIETES_modifier), sur des offres saisies par le panneau Offres, datées pour que leurs
''' relances tombent aujourd'hui.
''' </summary>
<Collection("Ui")>
Public Class RelancesSuivisSocietesTests

    Private Const Code As String = "ABCD1234"

    ''' <summary>
    ''' Un compte à 3 jours entre relances et nbr relances (1 ou 2), son coupé, deux sociétés et
    ''' deux offres par mail : OF1 il y a 7 jours (1re relance il y a 4 jours, la suivante hier),
    ''' OF2 il y a 3 jours (1re relance aujourd'hui).
    ''' </summary>
    Private Shared Function Compte(nbr As String, Optional jourOF1 As Integer = -7) As Menu_Base
        Installer()
        CreerCompte(Code, "3", nbr)
        File.WriteAllText(Path.Combine(Dossier, "files", Code, "son.fic"), "0")
        Dim menu = SeConnecter(Code)
        SaisirSociete(menu, "Acme")
        SaisirSociete(menu, "Bidule")
        SaisirOffre(menu, "OF1", "Indeed", "Comptable", "Acme", Date.Today.AddDays(jourOF1))
        SaisirOffre(menu, "OF2", "Apec", "Vendeur", "Bidule", Date.Today.AddDays(-3))
        menu.HomeToolStripMenuItem.PerformClick()
        Return menu
    End Function

    Private Shared Function Ligne(grille As DataGridView, numero As String) As DataGridViewRow
        Return grille.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = numero)
    End Function

    Private Shared Function Numeros(grille As DataGridView) As String()
        Return grille.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells(0).Value)).OrderBy(Function(n) n).ToArray()
    End Function

    Private Shared Function TexteDuPdf(chemin As String) As String
        Dim infos As New ProcessStartInfo("pdftotext", "-enc UTF-8 """ & chemin & """ -") With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = System.Text.Encoding.UTF8}
        Using p = Process.Start(infos)
            Return p.StandardOutput.ReadToEnd()
        End Using
    End Function

    ''' <summary>« RELANCE FAITE » sur la réponse de la relance due d'une offre, puis Sauver.</summary>
    Private Shared Sub RelanceFaite(menu As Menu_Base, numero As String)
        menu.ModifierLesRelancesToolStripMenuItem.PerformClick()
        Dim modif = Formes.Relances_Modifier
        Cliquer(modif.DataGridView1, 7, Ligne(modif.DataGridView1, numero).Index)
        Assert.True(modif.Box_Choix.Visible)
        modif.RadioButton_oui.Checked = True
        modif.bt_modifier_relances_sauver.PerformClick()
    End Sub

    ' ------------------------------------------------------------------ Relances

    <Fact>
    Public Sub Relances_a_faire_listees_imprimees_et_exportees_en_PDF()
        Ui.Run(Sub()
                   Dim menu = Compte("1")
                   Assert.Equal("3", menu.TextBox20.Text.Trim())
                   menu.bt_relances.PerformClick()
                   Dim infos = Formes.Relances_Infos
                   Assert.True(infos.Visible)
                   Dim texte = infos.RichTextBox1.Text
                   Assert.Equal(3, texte.Split({"N° Offre : "}, StringSplitOptions.None).Length - 1)
                   Assert.Contains("N° Offre : OF1  Dont le Libellé est : Comptable", texte)
                   Assert.Contains("Venant de la Société : Bidule  -  Nom de Contact est : M. Martin", texte)
                   Assert.Contains("Date de la Première Candidature : " & J(-7) & "  -  Date de la Relance : " & J(-4), texte)
                   Assert.Contains("Date de la Première Candidature : " & J(-4) & "  -  Date de la Relance : " & J(-1), texte)
                   Assert.Contains("Date de la Première Candidature : " & J(-3) & "  -  Date de la Relance : " & J(0), texte)

                   ' Imprimer : sur l'imprimante par défaut (la PDF de CUPS).
                   infos.ImprimerToolStripMenuItem.PerformClick()
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("Fin d'impression de vos Relances"))
                   Assert.False(File.Exists(Path.Combine(Dossier, "export", "infos_relances.txt")))
                   Assert.Empty(Logs())

                   ' Exporter vers PDF : le texte de la liste, accents compris.
                   infos.bt_relances_offres_export_pdf.PerformClick()
                   Dim pdf = TexteDuPdf(Path.Combine(Dossier, "export", "Vos_Relances.pdf"))
                   Assert.Contains("N° Offre : OF2 Dont le Libellé est : Vendeur", pdf)
                   Assert.Contains("Date de la Première Candidature : " & J(-4) & " - Date de la Relance : " & J(-1), pdf)
                   ' Seul log : l'ouverture du PDF par le bureau (Process.Start), que ce système n'a pas.
                   Assert.All(Logs(), Sub(l) Assert.Contains("Process.Start", File.ReadAllText(l)))
               End Sub)
    End Sub

    ''' <summary>Plus de relances qu'une page n'a de lignes : le PDF continue sur une autre page.</summary>
    <Fact>
    Public Sub Relances_nombreuses_exportees_en_PDF_sur_plusieurs_pages()
        Ui.Run(Sub()
                   Dim menu = Compte("1")
                   For n = 3 To 9
                       SaisirOffre(menu, "OF" & n, "Indeed", "Comptable", "Acme", Date.Today.AddDays(-7))
                   Next
                   menu.HomeToolStripMenuItem.PerformClick()
                   menu.bt_relances.PerformClick()
                   Assert.Equal(17, Formes.Relances_Infos.RichTextBox1.Text.Split({"N° Offre : "}, StringSplitOptions.None).Length - 1)
                   Formes.Relances_Infos.bt_relances_offres_export_pdf.PerformClick()
                   Dim chemin = Path.Combine(Dossier, "export", "Vos_Relances.pdf")
                   Dim lecteur As New iTextSharp.text.pdf.PdfReader(chemin)
                   Assert.Equal(2, lecteur.NumberOfPages)
                   lecteur.Close()
                   Assert.Contains("- Site EMPLOI Suivi", TexteDuPdf(chemin))
               End Sub)
    End Sub

    <Fact>
    Public Sub Relances_listees_avec_leurs_cases_a_relancer()
        Ui.Run(Sub()
                   Dim menu = Compte("1")
                   menu.Bt_Lister_Relances.PerformClick()
                   Dim grille = Formes.Relances_Lister.DataGridView1
                   Assert.Equal({"OF1", "OF2"}, Numeros(grille))
                   Dim of1 = Ligne(grille, "OF1")
                   Assert.Equal(J(-4), of1.Cells(8).Value)
                   Assert.Equal(Color.DarkTurquoise, of1.Cells(7).Style.BackColor)
                   Assert.Equal(Color.DarkTurquoise, of1.Cells(9).Style.BackColor)
                   ' À relancer aussi à sa date butoir : la case de la date butoir, colonne 12, en jaune.
                   Assert.Equal(Color.Yellow, of1.Cells(12).Style.BackColor)
                   Dim of2 = Ligne(grille, "OF2")
                   Assert.Equal(Color.DarkTurquoise, of2.Cells(7).Style.BackColor)
                   Assert.Equal(Color.LightGray, of2.Cells(9).Style.BackColor)
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    <Fact>
    Public Sub Relance_faite_enregistree_en_RF()
        Ui.Run(Sub()
                   Dim menu = Compte("1")
                   ' « Action suivante » de la liste des relances à faire : la fenêtre des relances.
                   menu.bt_relances.PerformClick()
                   Formes.Relances_Infos.bt_fermer_relances_infos.PerformClick()
                   Dim modif = Formes.Relances_Modifier
                   Assert.True(modif.Visible)
                   Assert.False(modif.bt_modifier_relances_sauver.Visible)
                   Cliquer(modif.DataGridView1, 7, Ligne(modif.DataGridView1, "OF2").Index)
                   modif.RadioButton_oui.Checked = True
                   Assert.Equal("RF", Ligne(modif.DataGridView1, "OF2").Cells(7).Value)
                   modif.bt_modifier_relances_sauver.PerformClick()

                   Assert.Equal({"OF2", "Apec", "Vendeur", "Bidule", "M. Martin", "rh@exemple.fr", J(-3), "RF", J(0), "/", "00/00/0000", "/", J(3)}, Offre("OF2"))
                   Assert.Equal("/", Offre("OF1")(7))
                   Assert.Equal("2", menu.TextBox20.Text.Trim())
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    ''' <summary>
    ''' Une ou deux relances par offre (ligne 8 des paramètres) : OF1 datée de 9 jours a ses dates
    ''' à +3, +6 (+9 en date butoir) ; avec 1, deux relances (+3 et la butoir) ; avec 2, trois.
    ''' </summary>
    <Theory>
    <InlineData("1", 3)>
    <InlineData("2", 4)>
    Public Sub Une_ou_deux_relances_par_offre(nbr As String, attendues As Integer)
        Ui.Run(Sub()
                   Dim menu = Compte(nbr, -9)
                   Dim of1 = Offre("OF1")
                   Assert.Equal({J(-9), "/", J(-6), "/", If(nbr = "2", J(-3), "00/00/0000"), "/", If(nbr = "2", J(0), J(-3))}, of1.Skip(6))
                   Assert.Equal(attendues.ToString(), menu.TextBox20.Text.Trim())

                   menu.bt_relances.PerformClick()
                   Dim texte = Formes.Relances_Infos.RichTextBox1.Text
                   Assert.Equal(attendues, texte.Split({"N° Offre : "}, StringSplitOptions.None).Length - 1)
                   Assert.DoesNotContain("00/00/0000", texte)

                   Formes.Relances_Infos.bt_fermer_relances_infos.PerformClick()
                   Dim grille = Formes.Relances_Modifier.DataGridView1
                   Assert.Equal(nbr = "2", grille.Columns("date3_offre").Visible)
                   Dim rangee = Ligne(grille, "OF1")
                   Assert.Equal(Color.DarkTurquoise, rangee.Cells(7).Style.BackColor)
                   Assert.Equal(Color.DarkTurquoise, rangee.Cells(9).Style.BackColor)
                   Assert.Equal(nbr = "2", rangee.Cells(11).Style.BackColor = Color.DarkTurquoise)
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    ''' <summary>
    ''' Rien à relancer : offre pas encore due, offre sur site (jamais relancée), relances faites ;
    ''' le menu le dit et n'ouvre rien. Une case grisée ou une date ne se modifie pas.
    ''' </summary>
    <Fact>
    Public Sub Sans_relance_due_rien_ne_s_ouvre()
        Ui.Run(Sub()
                   Installer()
                   CreerCompte(Code, "3", "1")
                   File.WriteAllText(Path.Combine(Dossier, "files", Code, "son.fic"), "0")
                   Dim menu = SeConnecter(Code)
                   SaisirSociete(menu, "Acme")
                   SaisirOffre(menu, "OF1", "Indeed", "Comptable", "Acme", Date.Today.AddDays(-2))
                   SaisirOffre(menu, "OF2", "Apec", "Vendeur", "Acme", Date.Today.AddDays(-9), surSite:=True)
                   SaisirOffre(menu, "OF3", "Monster", "Testeur", "Acme", Date.Today.AddDays(-3))
                   menu.HomeToolStripMenuItem.PerformClick()
                   Assert.Equal("1", menu.TextBox20.Text.Trim())

                   ' OF3 due : sa date (colonne 8) et sa réponse suivante, grisée, ne se modifient pas.
                   menu.ModifierLesRelancesToolStripMenuItem.PerformClick()
                   Dim modif = Formes.Relances_Modifier
                   Assert.Equal({"OF3"}, Numeros(modif.DataGridView1))
                   Cliquer(modif.DataGridView1, 8, 0)
                   Cliquer(modif.DataGridView1, 9, 0)
                   Assert.False(modif.Box_Choix.Visible)
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("Les DATES ne sont pas modfiables"))
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("Cette Cellule est Grisée"))
                   modif.bt_modifier_relances_fermer.PerformClick()

                   RelanceFaite(menu, "OF3")
                   Assert.Equal("0", menu.TextBox20.Text.Trim())
                   Ui.Messages.Clear()
                   menu.bt_relances.PerformClick()
                   menu.Bt_Lister_Relances.PerformClick()
                   menu.ModifierLesRelancesToolStripMenuItem.PerformClick()
                   Assert.Equal(3, Ui.Messages.Where(Function(m) m.Contains("Il n'y a pas de RELANCES à faire actuellement")).Count())
                   Assert.DoesNotContain(Application.OpenForms.Cast(Of Form)(), Function(f) f.Visible AndAlso (TypeOf f Is Relances_Infos OrElse TypeOf f Is Relances_Lister OrElse TypeOf f Is Relances_Modifier))
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    ' ------------------------------------------------------------------ Suivis

    <Fact>
    Public Sub Suivis_listes_et_reponse_enregistree()
        Ui.Run(Sub()
                   Dim menu = Compte("1")
                   Ui.Messages.Clear()
                   menu.But_Saisies.PerformClick()
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("Il n'y a pas de SUIVIS"))

                   ' La relance d'OF1 (il y a 4 jours) faite : 3 jours après, l'offre est à suivre.
                   RelanceFaite(menu, "OF1")
                   Assert.Equal("1", menu.TextBox3.Text.Trim())
                   menu.But_Saisies.PerformClick()
                   Assert.Equal({"OF1"}, Numeros(Formes.SUIVIS_Lister.DataGridView1))
                   Assert.Equal("RF", Ligne(Formes.SUIVIS_Lister.DataGridView1, "OF1").Cells(7).Value)

                   ' Suivis : la réponse reçue, NON, enregistrée.
                   menu.Button24.PerformClick()
                   Dim modif = Formes.SUIVIS_Modifier
                   Cliquer(modif.DataGridView1, 9, Ligne(modif.DataGridView1, "OF1").Index)
                   Assert.True(modif.Box_Choix.Visible)
                   modif.RadioButton_non.Checked = True
                   modif.bt_modifier_suivis_sauver.PerformClick()
                   Assert.Equal({"RF", J(-4), "NON", "00/00/0000", "/", J(-1)}, Offre("OF1").Skip(7))
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    ''' <summary>
    ''' Une offre à suivre rangée après une offre qui ne l'est pas (OF1, relance dans 3 jours) : ses
    ''' cases de suivi en turquoise, d'après ses propres dates, dans la liste et dans Modifier.
    ''' </summary>
    <Fact>
    Public Sub Suivi_d_une_offre_apres_une_autre_d_apres_ses_dates()
        Ui.Run(Sub()
                   Dim menu = Compte("1", jourOF1:=0)
                   SaisirOffre(menu, "OF3", "Apec", "Vendeur", "Acme", Date.Today.AddDays(-10))
                   menu.HomeToolStripMenuItem.PerformClick()
                   RelanceFaite(menu, "OF3")
                   menu.But_Saisies.PerformClick()
                   Assert.Equal(Color.DarkTurquoise, Ligne(Formes.SUIVIS_Lister.DataGridView1, "OF3").Cells(7).Style.BackColor)
                   menu.Button24.PerformClick()
                   Assert.Equal(Color.DarkTurquoise, Ligne(Formes.SUIVIS_Modifier.DataGridView1, "OF3").Cells(7).Style.BackColor)
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    ''' <summary>Les réponses de SUIVIS_Modifier : OUI, puis REFUS qui efface la relance faite avant.</summary>
    <Fact>
    Public Sub Suivis_reponses_OUI_et_REFUS()
        Ui.Run(Sub()
                   Dim menu = Compte("1")
                   RelanceFaite(menu, "OF1")
                   menu.Button24.PerformClick()
                   Dim modif = Formes.SUIVIS_Modifier
                   Dim rang = Ligne(modif.DataGridView1, "OF1").Index
                   ' « Saisir le texte de la réponse ? » : non, les deux fois.
                   Ui.Reponses.Enqueue(DialogResult.No)
                   Cliquer(modif.DataGridView1, 9, rang)
                   modif.RadioButton_oui.Checked = True
                   Assert.Equal("OUI", modif.DataGridView1(9, rang).Value)
                   Assert.False(Formes.DOC_OUI_Saisie.Visible)
                   ' REFUS sur la même case : la relance faite avant (RF) est effacée.
                   Ui.Reponses.Enqueue(DialogResult.No)
                   Cliquer(modif.DataGridView1, 9, rang)
                   modif.RadioButton_refus.Checked = True
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("SAISIR le Texte de RÉPONSE [REFUS]"))
                   Assert.False(Formes.DOC_REFUS_Saisie.Visible)
                   modif.bt_modifier_suivis_sauver.PerformClick()
                   Assert.Equal({"/", J(-4), "REFUS"}, Offre("OF1").Skip(7).Take(3))
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    ' ------------------------------------------------------------------ Sociétés

    <Fact>
    Public Sub Societes_listees_et_modifiees()
        Ui.Run(Sub()
                   Installer()
                   CreerCompte(Code)
                   File.WriteAllText(Path.Combine(Dossier, "files", Code, "son.fic"), "0")
                   Dim menu = SeConnecter(Code)
                   Ui.Messages.Clear()
                   menu.Bt_Lister_Societes.PerformClick()
                   Assert.Contains(Ui.Messages, Function(m) m.Contains("pas encore de SOCIÉTÉS"))

                   SaisirSociete(menu, "Acme")
                   SaisirSociete(menu, "Bidule")
                   menu.HomeToolStripMenuItem.PerformClick()
                   menu.Bt_Lister_Societes.PerformClick()
                   Dim liste = Formes.SOCIETES_Lister.DataGridView1
                   Assert.Equal({"Acme", "Bidule"}, Numeros(liste))
                   Assert.Equal({"Bidule", "2 rue Haute", "Lyon", "0401020304", "rh@exemple.fr", "M. Martin"},
                                Ligne(liste, "Bidule").Cells.Cast(Of DataGridViewCell)().Select(Function(c) CStr(c.Value)))

                   ' Une société sans nom, que la modification ne montre pas, reste à sa place.
                   Dim societes = Fichier(Code, "_societes.fic")
                   File.WriteAllLines(societes, {"/", "3 rue Basse", "Nice", "/", "/", "/"}.Concat(File.ReadAllLines(societes)))
                   ' Modifier des Adresses : une case changée puis Sauver.
                   menu.bt_societes.PerformClick()
                   menu.ModifierDesAdressesToolStripMenuItem.PerformClick()
                   Dim modif = Formes.SOCIETES_modifier
                   Cliquer(modif.DataGridView1, 2, 0)
                   modif.DataGridView1(2, 0).Value = "Grenoble"
                   modif.bt_modifier_societes_sauver.PerformClick()
                   Assert.Equal({"/", "3 rue Basse", "Nice", "/", "/", "/",
                                 "Acme", "2 rue Haute", "Grenoble", "0401020304", "rh@exemple.fr", "M. Martin",
                                 "Bidule", "2 rue Haute", "Lyon", "0401020304", "rh@exemple.fr", "M. Martin"},
                                File.ReadAllLines(societes))
                   Assert.Empty(Logs())
               End Sub)
    End Sub

End Class
