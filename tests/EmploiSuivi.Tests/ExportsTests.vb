Imports System.Drawing.Printing
Imports System.Text.RegularExpressions
Imports OfficeOpenXml

''' <summary>
''' Les listes et leurs éditions : export PDF (export/Export_Pdf.pdf), export Excel (le remplaçant
''' d'Excel écrit export/Export_Excel.xlsx), aperçu et impression par ControlPrint ; depuis chaque
''' liste et depuis le panneau des éditions de la fenêtre principale.
''' </summary>
<Collection("Ui")>
Public Class ExportsTests

    Private Const Code As String = "ABCD1234"
    Private Shared ReadOnly Pdf As String = Path.Combine(Dossier, "export", "Export_Pdf.pdf")
    Private Shared ReadOnly Classeur As String = Path.Combine(Dossier, "export", "Export_Excel.xlsx")

    ''' <summary>
    ''' Un compte avec deux sociétés et trois offres : OFF-001 par mail il y a 20 jours (à relancer),
    ''' OFF-002 sur site il y a 20 jours (à suivre), OFF-003 par mail il y a 3 jours.
    ''' </summary>
    Private Shared Function Compte(Optional vide As Boolean = False) As Menu_Base
        ' A fresh install and account each time, so no offer or company from an earlier test is
        ' counted.
        Installer()
        CreerCompte(Code)
        ' The sound setting is read at login, so writing "0" before SeConnecter starts the session
        ' with sound off.
        File.WriteAllText(Path.Combine(Dossier, "files", Code, "son.fic"), "0")
        Dim menu = SeConnecter(Code)
        ' The empty account is used by the test that expects the editions panel to refuse every
        ' entry.
        If vide Then Return menu
        SaisirSociete(menu, "ALPHA")
        SaisirSociete(menu, "BETA")
        SaisirOffre(menu, "OFF-001", "Indeed", "Developpeur", "ALPHA", Date.Today.AddDays(-20))
        SaisirOffre(menu, "OFF-002", "Apec", "Analyste", "BETA", Date.Today.AddDays(-20), surSite:=True)
        SaisirOffre(menu, "OFF-003", "Monster", "Testeur", "BETA", Date.Today.AddDays(-3))
        ' The offers file must hold 39 non-empty lines once the three offers are saved; blank
        ' lines are not counted.
        Assert.Equal(39, File.ReadAllLines(Fichier(Code, "_offres.fic")).Count(Function(l) l <> ""))
        ' « Page principale » : retour au menu et à ses boutons.
        menu.HomeToolStripMenuItem.PerformClick()
        ' The menu is returned on its main page, so callers start from its buttons.
        Return menu
    End Function

    ''' <summary>Les chaînes écrites sur les pages du PDF (opérateurs Tj, police standard).</summary>
    Private Shared Function TextePdf() As String
        ' The PDF is read back from disk, so the export must have finished writing it before this
        ' call.
        Dim lecteur As New iTextSharp.text.pdf.PdfReader(Pdf)
        Dim texte As New Text.StringBuilder
        For page = 1 To lecteur.NumberOfPages
            ' Code page 1252 maps each byte of the content stream to one character, so the text
            ' between parentheses comes out as it was written.
            Dim contenu = Text.Encoding.GetEncoding(1252).GetString(lecteur.GetPageContent(page))
            ' The lazy group stops at the first closing parenthesis followed by Tj: "(OFF-001) Tj
            ' (ALPHA) Tj" yields "OFF-001" and "ALPHA", not one string spanning both.
            For Each m As Match In Regex.Matches(contenu, "\((.*?)\)\s*Tj")
                texte.Append(m.Groups(1).Value).Append(" "c)
            Next
        Next
        ' The reader is closed before returning, so the next export can delete and rewrite the
        ' same file.
        lecteur.Close()
        Return texte.ToString()
    End Function

    ''' <summary>La première colonne des lignes de données de la feuille (sous les en-têtes de la ligne 3).</summary>
    Private Shared Function LignesExcel() As String()
        Using paquet As New ExcelPackage(New FileInfo(Classeur))
            Dim feuille = paquet.Workbook.Worksheets(1)
            ' Cell A1 holds the title, which must begin with the account's name; Substring throws
            ' if the text is shorter than 11 characters.
            Assert.Equal("Durand Paul", feuille.Cells(1, 1).Text.Substring(0, 11))
            ' Rows run from 4 to the last used row: with End.Row = 6, Range(4, 3) gives rows 4, 5
            ' and 6. Blank first cells are dropped, so spacer rows do not count.
            Return Enumerable.Range(4, feuille.Dimension.End.Row - 3).Select(Function(r) feuille.Cells(r, 1).Text).Where(Function(t) t <> "").ToArray()
        End Using
    End Function

    ''' <summary>
    ''' Aucun log d'erreur, sauf celui de la dernière étape des exports PDF : l'ouverture du fichier
    ''' dans le lecteur du bureau (Process.Start), que ce système n'a pas.
    ''' </summary>
    Private Shared Sub AucuneErreur()
        ' Every log file must come from the PDF viewer launch; anything else fails the test.
        For Each log In Directory.GetFiles(Path.Combine(Dossier, "erreurs"), "log_*")
            Assert.Contains("Process.Start", File.ReadAllText(log))
            ' Each accepted log is deleted, so later checks for an empty errors folder see only
            ' logs written after this point.
            File.Delete(log)
        Next
    End Sub

    ''' <summary>
    ''' Les exports d'une liste, par ses deux boutons et par son menu : chaque fois le fichier est
    ''' écrit avec les lignes attendues, et elles seules (motif des numéros ou noms de la liste).
    ''' </summary>
    Private Shared Sub Exporter(liste As Form, boutonPdf As Button, boutonExcel As Button, attendus As String(), motif As String)
        ' Controls declared WithEvents are properties, hence GetProperty; NonPublic is included
        ' because they may be Friend.
        Dim menuPdf = CType(liste.GetType().GetProperty("ExportPdfToolStripMenuItem", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(liste), ToolStripItem)
        Dim menuExcel = CType(liste.GetType().GetProperty("ExportExcelToolStripMenuItem", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(liste), ToolStripItem)
        ' The button and the menu entry are both tried, each followed by its own check.
        For Each clic As Action In {New Action(AddressOf boutonPdf.PerformClick), New Action(AddressOf menuPdf.PerformClick)}
            ' The old file is deleted first, so a file left by the previous click cannot pass the
            ' check.
            File.Delete(Pdf)
            clic()
            ' The matches are compared in page order, so both the order and the count of rows must
            ' match: a duplicated or missing OFF number fails.
            Assert.Equal(attendus, Regex.Matches(TextePdf(), motif).Cast(Of Match)().Select(Function(m) m.Value).ToArray())
        Next
        For Each clic As Action In {New Action(AddressOf boutonExcel.PerformClick), New Action(AddressOf menuExcel.PerformClick)}
            File.Delete(Classeur)
            clic()
            ' The Excel export must give exactly the same list as the PDF.
            Assert.Equal(attendus, LignesExcel())
        Next
        AucuneErreur()
    End Sub

    ''' <summary>
    ''' L'aperçu de la liste : la fenêtre d'aperçu s'ouvre (fermée ici dès qu'elle paraît) et le
    ''' document qu'elle a reçu de ControlPrint donne ses pages ; puis l'impression sur l'imprimante
    ''' de la machine. Rend le nombre de pages de l'aperçu.
    ''' </summary>
    Private Shared Function ApercuEtImpression(menu As Menu_Base, liste As Form) As Integer
        ' Reads a control of the list by name, the same way Exporter does.
        Dim membre = Function(nom As String) liste.GetType().GetProperty(nom, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).GetValue(liste)
        Dim vue = False
        ' The assertion on vue right after the click shows the preview appears and closes during
        ' that click; the timer ticks every 100 ms and closes it so PerformClick can return.
        Dim guet As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler guet.Tick, Sub()
                                  For Each d In Application.OpenForms.OfType(Of PrintPreviewDialog)().Where(Function(f) f.Visible).ToList()
                                      vue = True
                                      d.Close()
                                  Next
                              End Sub
        guet.Start()
        CType(membre("AperçuImpressionToolStripMenuItem"), ToolStripItem).PerformClick()
        ' Stopped at once so the timer cannot close a later dialog.
        guet.Stop()
        Assert.True(vue)
        Dim document = CType(membre("PrintPreviewDialog1"), PrintPreviewDialog).Document
        Assert.IsType(Of PrintControl.ControlPrint)(document)
        ' PreviewPrintController renders pages into memory, so Print sends nothing to a printer
        ' and the page count can be read afterwards.
        Dim controleur As New PreviewPrintController()
        document.PrintController = controleur
        document.Print()

        ' Cleared so the success text can only come from this print.
        menu.Label89.Text = ""
        CType(membre("ImprimerToolStripMenuItem"), ToolStripItem).PerformClick()
        Assert.Equal("! IMPRESSION RÉUSSIE !", menu.Label89.Text)
        Assert.Empty(Directory.GetFiles(Path.Combine(Dossier, "erreurs"), "log_*"))
        ' The page count from the in-memory render of the preview's document.
        Return controleur.GetPreviewPageInfo().Length
    End Function

    <Fact>
    Public Sub Liste_des_offres_exportee_apercue_et_imprimee()
        Ui.Run(Sub()
                   Dim menu = Compte()
                   menu.bt_offres.PerformClick()
                   menu.ListerLesOffresToolStripMenuItem.PerformClick()
                   ' Clicking the menu entry is what opens this list; it must be visible before
                   ' its exports are tried.
                   Dim liste = Formes.OFFRES_Lister
                   Assert.True(liste.Visible)
                   ' All three offers are listed, in the order they were entered.
                   Exporter(liste, liste.bt_lister_offres_export_pdf, liste.bt_lister_offres_export_excel, {"OFF-001", "OFF-002", "OFF-003"}, "OFF-\d+")
                   ' Three rows fit on one page.
                   Assert.Equal(1, ApercuEtImpression(menu, liste))
                   liste.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Offres_d_une_periode_exportees_apercues_et_imprimees()
        Ui.Run(Sub()
                   Dim menu = Compte()
                   menu.bt_offres.PerformClick()
                   ' From 30 to 10 days ago: OFF-001 and OFF-002 (20 days ago) are inside, OFF-003
                   ' (3 days ago) is outside.
                   ChoisirPeriode(menu, Date.Today.AddDays(-30), Date.Today.AddDays(-10))
                   Dim liste = Formes.OFFRES_Lister_periode
                   Assert.True(liste.Visible)
                   Exporter(liste, liste.bt_lister_offres_export_pdf, liste.bt_lister_offres_export_excel, {"OFF-001", "OFF-002"}, "OFF-\d+")
                   Assert.Equal(1, ApercuEtImpression(menu, liste))
                   liste.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Relances_exportees_apercues_et_imprimees()
        Ui.Run(Sub()
                   Dim menu = Compte()
                   menu.Bt_Lister_Relances.PerformClick()
                   Dim liste = Formes.Relances_Lister
                   Assert.True(liste.Visible)
                   ' Only OFF-001 appears: sent by mail 20 days ago. OFF-002 was on site and
                   ' OFF-003 is only 3 days old.
                   Exporter(liste, liste.bt_relances_offres_export_pdf, liste.bt_relances_offres_export_excel, {"OFF-001"}, "OFF-\d+")
                   Assert.Equal(1, ApercuEtImpression(menu, liste))
                   liste.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Societes_exportees_toutes_apercues_et_imprimees()
        Ui.Run(Sub()
                   Dim menu = Compte()
                   menu.Bt_Lister_Societes.PerformClick()
                   Dim liste = Formes.SOCIETES_Lister
                   Assert.True(liste.Visible)
                   ' La dernière société aussi.
                   Exporter(liste, liste.bt_lister_offres_export_pdf, liste.bt_lister_societes_export_excel, {"ALPHA", "BETA"}, "ALPHA|BETA")
                   ' Two companies give one page.
                   Assert.Equal(1, ApercuEtImpression(menu, liste))
                   liste.Close()
               End Sub)
    End Sub

    <Fact>
    Public Sub Suivis_exportes_apercus_et_imprimes()
        Ui.Run(Sub()
                   Dim menu = Compte()
                   menu.But_Saisies.PerformClick()
                   Dim liste = Formes.SUIVIS_Lister
                   Assert.True(liste.Visible)
                   ' Only the on-site offer, OFF-002, appears in the follow-ups.
                   Exporter(liste, liste.bt_lister_suivis_export_pdf, liste.bt_lister_suivis_export_excel, {"OFF-002"}, "OFF-\d+")
                   Assert.Equal(1, ApercuEtImpression(menu, liste))
                   liste.Close()
               End Sub)
    End Sub

    ''' <summary>Les entrées du panneau des éditions : impression, export Excel, export PDF de chaque liste.</summary>
    Private Shared Function EntreesDuPanneau(menu As Menu_Base) As ToolStripItem()()
        ' One row per list, in the same order as the lists in the panel test; the columns are 0
        ' print, 1 Excel, 2 PDF, matching genre there.
        Return {New ToolStripItem() {menu.ImprimerLesOFFRESToolStripMenuItem, menu.ExporterLesOFFRESToolStripMenuItem, menu.ExportationOFFRESPDFToolStripMenuItem},
                New ToolStripItem() {menu.ImprimerOFFRESperiode, menu.ExporterOFFRESperiodeexcel, menu.ExportationOFFRESperiode},
                New ToolStripItem() {menu.ImprimerLesRELANCESToolStripMenuItem, menu.ExporterLesRELANCESToolStripMenuItem, menu.ExportationRELANCESPDFToolStripMenuItem},
                New ToolStripItem() {menu.ImprimerLesSOCIÉTÉSToolStripMenuItem, menu.ExporterLesSOCIÉTÉSToolStripMenuItem, menu.ExportationSOCIÉTÉSPDFToolStripMenuItem},
                New ToolStripItem() {menu.ImprimerLesSUIVISToolStripMenuItem, menu.ExporterLesSUIVISVersExcelToolStripMenuItem, menu.ExportationSUIVISVersPDFToolStripMenuItem}}
    End Function

    <Fact>
    Public Sub Le_panneau_des_editions_ouvre_chaque_liste_pour_son_edition()
        Ui.Run(Sub()
                   Dim menu = Compte()
                   ' Les boutons d'export de chaque liste : PDF puis Excel.
                   Dim listes As New List(Of Func(Of Tuple(Of Form, Button, Button))) From {
                       Function() Tuple.Create(Of Form, Button, Button)(Formes.OFFRES_Lister, Formes.OFFRES_Lister.bt_lister_offres_export_pdf, Formes.OFFRES_Lister.bt_lister_offres_export_excel),
                       Function() Tuple.Create(Of Form, Button, Button)(Formes.OFFRES_Lister_periode, Formes.OFFRES_Lister_periode.bt_lister_offres_export_pdf, Formes.OFFRES_Lister_periode.bt_lister_offres_export_excel),
                       Function() Tuple.Create(Of Form, Button, Button)(Formes.Relances_Lister, Formes.Relances_Lister.bt_relances_offres_export_pdf, Formes.Relances_Lister.bt_relances_offres_export_excel),
                       Function() Tuple.Create(Of Form, Button, Button)(Formes.SOCIETES_Lister, Formes.SOCIETES_Lister.bt_lister_offres_export_pdf, Formes.SOCIETES_Lister.bt_lister_societes_export_excel),
                       Function() Tuple.Create(Of Form, Button, Button)(Formes.SUIVIS_Lister, Formes.SUIVIS_Lister.bt_lister_suivis_export_pdf, Formes.SUIVIS_Lister.bt_lister_suivis_export_excel)}
                   ' The entries are read once; each list form is read again in every round.
                   Dim entrees = EntreesDuPanneau(menu)
                   For n = 0 To listes.Count - 1
                       For genre = 0 To 2
                           ' The panel is reopened before each entry, since each round ends with
                           ' the list closed.
                           menu.bt_editions.PerformClick()
                           Assert.True(menu.Panel_Impressions.Visible)
                           entrees(n)(genre).PerformClick()
                           ' The period entries first open the period picker; choosing 30 days ago
                           ' to today lets the list open, and it holds all three offers.
                           If Formes.OFFRES_PERIODE.Visible Then
                               Formes.OFFRES_PERIODE.MonthCalendar1.SetDate(Date.Today.AddDays(-30))
                               Formes.OFFRES_PERIODE.MonthCalendar2.SetDate(Date.Today)
                               Formes.OFFRES_PERIODE.valider.PerformClick()
                           End If
                           ' Evaluated after the click, so the tuple holds the forms as they are
                           ' once the entry has opened the list.
                           Dim l = listes(n)()
                           Dim nom = entrees(n)(genre).Name
                           ' The entry's name is the assertion message, so a failure shows which
                           ' entry was clicked.
                           Assert.True(l.Item1.Visible, nom)
                           ' Impression : aucun export ; Excel : le seul bouton Excel ; PDF : le seul bouton PDF.
                           Assert.Equal(genre = 2, l.Item2.Visible)
                           Assert.Equal(genre = 1, l.Item3.Visible)
                           ' Print entries (genre 0) export nothing; the other two must write
                           ' their file through the only visible button.
                           If genre > 0 Then
                               Dim fichier = If(genre = 1, Classeur, Pdf)
                               ' Deleted first, so only this click can make the file exist.
                               File.Delete(fichier)
                               If genre = 1 Then l.Item3.PerformClick() Else l.Item2.PerformClick()
                               Assert.True(File.Exists(fichier), nom)
                           End If
                           ' Logs from the PDF viewer launch are cleared here, before the next
                           ' round.
                           AucuneErreur()
                           ' Closed so the next entry has to open the list itself.
                           l.Item1.Close()
                       Next
                   Next
               End Sub)
    End Sub

    <Fact>
    Public Sub Sans_donnees_le_panneau_des_editions_le_dit_et_n_ouvre_rien()
        Ui.Run(Sub()
                   Dim menu = Compte(vide:=True)
                   ' One message fragment per row of EntreesDuPanneau; both offer rows expect the
                   ' same text.
                   Dim textes = {"pas encore d'Offres", "pas encore d'Offres", "pas de RELANCES", "pas encore de SOCIÉTÉS", "pas de SUIVIS"}
                   Dim entrees = EntreesDuPanneau(menu)
                   For n = 0 To entrees.Length - 1
                       For Each entree In entrees(n)
                           ' Cleared so only messages from this click are searched.
                           Ui.Messages.Clear()
                           menu.bt_editions.PerformClick()
                           entree.PerformClick()
                           Assert.Contains(Ui.Messages, Function(m) m.Contains(textes(n)))
                           ' The menu must be the only visible form, so no list opened despite the
                           ' click.
                           Assert.Equal({menu}, Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible).ToArray())
                       Next
                   Next
                   ' No log at all: no PDF is written, so even the viewer launch log must not
                   ' appear.
                   Assert.Empty(Directory.GetFiles(Path.Combine(Dossier, "erreurs"), "log_*"))
               End Sub)
    End Sub

End Class
