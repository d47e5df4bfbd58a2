Imports System.Drawing
Imports System.Reflection

''' <summary>
''' Les petits travaux de la fenêtre principale : le son, l'info-bulle des compteurs, le menu de
''' l'icône de la barre des tâches, la fenêtre d'aide au survol, À propos, la RAZ et Quitter.
''' </summary>
<Collection("Ui")>
Public Class DiversTests

    Private Const Code As String = "ABCD1234"
    ''' <summary>Posée dans le processus enfant qui rejoue un test dont le programme s'arrête (End).</summary>
    Private Const Enfant As String = "EMPLOI_TESTS_ENFANT"

    ''' <summary>Ce que le bureau fait d'un clic ou d'un survol : l'événement protégé du contrôle.</summary>
    Private Shared Sub Declencher(cible As Object, evenement As String, e As EventArgs)
        cible.GetType().GetMethod("On" & evenement, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {e.GetType()}, Nothing).Invoke(cible, {e})
    End Sub

    Private Shared ReadOnly Survol As New MouseEventArgs(MouseButtons.None, 0, 2, 2, 0)

    <Fact>
    Public Sub Le_son_se_coupe_et_revient()
        Ui.Run(Sub()
                   Dim menu = Connecte(Code)
                   Dim fic = Path.Combine(Dossier, "files", Code, "son.fic")
                   Assert.Equal("1", File.ReadAllText(fic).Trim())
                   Declencher(menu.PictureBox3, "Click", EventArgs.Empty)
                   Assert.Equal("0", File.ReadAllText(fic).Trim())
                   Assert.Equal(0, son)
                   ' Le cadre autour de l'image fait de même.
                   Declencher(menu.Panel3, "Click", EventArgs.Empty)
                   Assert.Equal("1", File.ReadAllText(fic).Trim())
                   ' Relu à la connexion suivante.
                   Declencher(menu.Panel3, "Click", EventArgs.Empty)
                   NouvellesFenetres()
                   SeConnecter(Code)
                   Assert.Equal(0, son)
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    <Fact>
    Public Sub L_icone_survolee_montre_les_compteurs()
        Ui.Run(Sub()
                   Dim menu = Connecte(Code)
                   SaisirSociete(menu, "Acme")
                   SaisirOffre(menu, "OF-1", "Indeed", "Développeur", "Acme", Date.Today.AddDays(-1))
                   Declencher(menu.NotifyIcon1, "MouseMove", Survol)
                   Dim info = Emploi_Suivi.My.MyProject.Forms.Popup_Info
                   Assert.True(info.Visible)
                   Assert.Equal({"1", "0", "0", "1"}, {info.T_Offres.Text, info.T_Relances.Text, info.T_Suivis.Text, info.T_Societes.Text})
                   ' Elle monte, s'efface et se ferme seule.
                   For k = 1 To 150
                       If info.IsDisposed Then Exit For
                       Ui.Attendre(100)
                   Next
                   Assert.True(info.IsDisposed)
                   menu.Timer8.Stop()
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    <Fact>
    Public Sub La_fenetre_d_aide_suit_le_survol()
        Ui.Run(Sub()
                   Dim menu = Connecte(Code)
                   Dim aide = Emploi_Suivi.My.MyProject.Forms.AIDE
                   Declencher(menu.Label25, "MouseMove", Survol)
                   Assert.True(aide.Visible)
                   Assert.StartsWith("- Les SONS VOIX", aide.RichTextBox1.Text)
                   Declencher(menu.Label25, "MouseLeave", EventArgs.Empty)
                   Assert.False(aide.Visible)
                   Assert.Equal("", aide.RichTextBox1.Text)
                   ' Le bouton des dons la montre en vert, puis la rend jaune.
                   Declencher(menu.Button_Don, "MouseMove", Survol)
                   Assert.True(aide.Visible)
                   Assert.Equal(Color.Green, aide.BackColor)
                   Declencher(menu.Button_Don, "MouseLeave", EventArgs.Empty)
                   Assert.False(aide.Visible)
                   Assert.Equal(Color.Yellow, aide.BackColor)
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    <Fact>
    Public Sub A_propos_et_sa_licence_s_ouvrent_et_se_ferment()
        Ui.Run(Sub()
                   Dim menu = Connecte(Code)
                   menu.bt_a_propos.PerformClick()
                   Dim propos = Emploi_Suivi.My.MyProject.Forms.a_propos
                   Assert.True(propos.Visible)
                   Assert.Equal(File.ReadAllLines(Path.Combine(Dossier, "version.txt")).Last(), propos.version_affichage.Text)
                   ' Le bouton Ok reste dans son cadre, quelle que soit l'échelle des polices.
                   Assert.True(propos.Panel3.ClientRectangle.Contains(propos.bt_propos_ok.Bounds))
                   propos.bt_propos_licence.PerformClick()
                   Dim licence = Emploi_Suivi.My.MyProject.Forms.A_PROPOS_Licence
                   Assert.True(licence.Visible)
                   licence.bt_licence_fermer.PerformClick()
                   Assert.True(licence.IsDisposed)
                   propos.bt_propos_ok.PerformClick()
                   Assert.True(propos.IsDisposed)
                   Assert.Empty(Logs())
               End Sub)
    End Sub

    ' --- Les travaux qui arrêtent le programme (End) : rejoués dans un processus enfant. ---

    ''' <summary>
    ''' Dans le processus enfant : fait le travail (qui doit finir par End). Sinon : relance ce test
    ''' dans un enfant (le même xunit.console, ce seul test, la variable Enfant posée), attend qu'il
    ''' s'arrête seul et vérifie qu'il est sorti avec le code 0 après avoir écrit le témoin.
    ''' </summary>
    Private Shared Sub DansUnEnfant(methode As String, travail As Action, Optional verifier As Action = Nothing)
        Dim temoin = Path.Combine(Dossier, "temoin_" & methode & ".txt")
        If Environment.GetEnvironmentVariable(Enfant) = "1" Then
            Ui.Run(Sub()
                       travail()
                       Assert.Fail("le programme ne s'est pas arrêté")
                   End Sub)
            Return
        End If
        Ui.Run(Sub()
                   File.Delete(temoin)
                   Dim paquets = If(Environment.GetEnvironmentVariable("NUGET_PACKAGES"), Path.Combine(Environment.GetEnvironmentVariable("HOME"), ".nuget", "packages"))
                   Dim console = Path.Combine(paquets, "xunit.runner.console", "2.9.3", "tools", "net48", "xunit.console.exe")
                   Dim infos As New ProcessStartInfo("mono", String.Format("""{0}"" EmploiSuivi.Tests.dll -noshadow -method ""{1}.{2}""", console, GetType(DiversTests).FullName, methode)) With {
                       .WorkingDirectory = Dossier, .UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
                   infos.EnvironmentVariables(Enfant) = "1"
                   Using p = Process.Start(infos)
                       Dim sortie = p.StandardOutput.ReadToEndAsync()
                       Dim erreurs = p.StandardError.ReadToEndAsync()
                       Dim fini = p.WaitForExit(150000)
                       If Not fini Then p.Kill()
                       p.WaitForExit()
                       Dim trace = sortie.Result & erreurs.Result
                       Assert.True(fini, "l'enfant ne s'est pas arrêté : " & trace)
                       Assert.True(File.Exists(temoin), "témoin absent : " & trace)
                       Assert.True(p.ExitCode = 0, "code de sortie " & p.ExitCode & " : " & trace)
                   End Using
                   verifier?.Invoke()
               End Sub)
    End Sub

    Private Shared Sub Temoin(methode As String)
        File.WriteAllText(Path.Combine(Dossier, "temoin_" & methode & ".txt"), "ok")
    End Sub

    <Fact>
    Public Sub Quitter_arrete_le_programme()
        DansUnEnfant(NameOf(Quitter_arrete_le_programme),
                     Sub()
                         Dim menu = Connecte(Code)
                         Assert.True(menu.Visible)
                         Temoin(NameOf(Quitter_arrete_le_programme))
                         menu.bt_quitter.PerformClick()
                     End Sub)
    End Sub

    <Fact>
    Public Sub Le_menu_de_l_icone_ferme_le_programme()
        DansUnEnfant(NameOf(Le_menu_de_l_icone_ferme_le_programme),
                     Sub()
                         Dim menu = Connecte(Code)
                         Assert.Same(menu.ContextMenuStrip1, menu.NotifyIcon1.ContextMenuStrip)
                         ' Réduire puis Ouvrir : l'état réduit est tenu par le gestionnaire de
                         ' fenêtres du bureau (Xvfb n'en a pas), on vérifie qu'ils passent.
                         menu.MiniToolStripMenuItem2.PerformClick()
                         menu.OuvrirToolStripMenuItem.PerformClick()
                         Assert.Empty(Logs())
                         Temoin(NameOf(Le_menu_de_l_icone_ferme_le_programme))
                         menu.FermerToolStripMenuItem1.PerformClick()
                     End Sub)
    End Sub

    <Fact>
    Public Sub La_RAZ_efface_le_compte_et_ses_sauvegardes()
        DansUnEnfant(NameOf(La_RAZ_efface_le_compte_et_ses_sauvegardes),
                     Sub()
                         Dim menu = Connecte(Code)
                         menu.bt_sauvegarde.PerformClick()
                         menu.bt_sauver_sauvegarde.PerformClick()
                         menu.ToolStripMenuItem5.PerformClick()
                         Assert.True(Directory.Exists(Path.Combine(Dossier, "Backup", Code)))
                         Temoin(NameOf(La_RAZ_efface_le_compte_et_ses_sauvegardes))
                         ' Les deux confirmations : Oui (le premier bouton), puis le message final.
                         menu.bt_raz.PerformClick()
                     End Sub,
                     Sub()
                         Assert.False(Directory.Exists(Path.Combine(Dossier, "files", Code)))
                         Assert.False(Directory.Exists(Path.Combine(Dossier, "Backup", Code)))
                         Assert.Empty(Logs())
                     End Sub)
    End Sub

    <Fact>
    Public Sub La_RAZ_d_un_compte_jamais_sauvegarde_va_jusqu_au_bout()
        DansUnEnfant(NameOf(La_RAZ_d_un_compte_jamais_sauvegarde_va_jusqu_au_bout),
                     Sub()
                         Dim menu = Connecte(Code)
                         Temoin(NameOf(La_RAZ_d_un_compte_jamais_sauvegarde_va_jusqu_au_bout))
                         menu.bt_raz.PerformClick()
                     End Sub,
                     Sub()
                         Assert.False(Directory.Exists(Path.Combine(Dossier, "files", Code)))
                         Assert.Empty(Logs())
                     End Sub)
    End Sub

End Class
