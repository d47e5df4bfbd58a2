Imports System.IO

''' <summary>
''' Création d'un Nouveau Compte : le CODE UTILISATEUR (8 caractères, saisi deux fois) nomme le
''' dossier files/CODE/ qui reçoit CODE.fic (testé par CODE_Acceuil), CODE_parametres.fic et les
''' fichiers que Menu_Base lit à la connexion sans les créer.
''' </summary>
Public Class Utilisateur_Nouveau
    ''' <summary>
    ''' The fade-out on closing uses the same Win32 AnimateWindow call and flags as the statistics
    ''' window.
    ''' </summary>
    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Private Const AW_BLEND As Integer = &H80000
    Private winHide As Integer = &H10000
    Private winBlend As Integer = AW_BLEND

    Private Sub Utilisateur_Nouveau_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MenuStrip1.Renderer = New OFFRES_Lister.MenuRendererDark()
        Label12.Text = copyright
        ' The relance list holds the strings "1" to "60", and the selected text is saved as it is
        ' by sauver_parametres.
        For jour As Integer = 1 To 60
            relance_utilisateur_saisie.Items.Add(CStr(jour))
        Next
    End Sub

    ''' <summary>
    ''' Message d'erreur de saisie : le champ passe en rouge et reprend le focus.
    ''' </summary>
    Private Sub refuser(champ As Control, texte As String)
        My.Computer.Audio.Play("sons/button-31.wav")
        MessageBox.Show("Erreur:" & vbLf & "- " & texte & vbLf & vbLf & "- Veuillez recommencer...")
        champ.BackColor = Color.Red
        champ.Focus()
    End Sub

    Private Sub bt_valider_Click(sender As Object, e As EventArgs) Handles bt_valider.Click
        Try
            ' The code is used unchanged as both the folder name and the prefix of every file
            ' name, so the checks below must pass before anything touches the disk.
            Dim code As String = mdp1.Text
            Dim dossier As String = My.Application.Info.DirectoryPath & "/files/" & code & "/"

            ' Or evaluates both sides, which is harmless here. For example, "abc12345" passes,
            ' "abc123" fails on length and "abc-1234" fails on the hyphen. Char.IsLetterOrDigit
            ' also accepts accented letters such as "é".
            If Len(code) <> 8 Or Not code.All(AddressOf Char.IsLetterOrDigit) Then refuser(mdp1, "Sur la Saisie du CODE UTILISATEUR (8 caractères Alphanumériques, sans Caractères spéciaux).") : Exit Sub
            If mdp2.Text <> code Then refuser(mdp2, "Les deux CODES UTILISATEUR saisis sont Différents.") : Exit Sub
            ' This existence test runs only after the format check, so it never sees an invalid
            ' folder name. On Windows the test ignores case, so "ABCD1234" is refused if
            ' "abcd1234" already exists.
            If Directory.Exists(dossier) Then refuser(mdp1, "Ce CODE UTILISATEUR existe déjà : Veuillez en Choisir un autre.") : Exit Sub
            If nom_utilisateur_saisie.Text = "" Then refuser(nom_utilisateur_saisie, "de Saisie du NOM (Vide).") : Exit Sub
            If prenom_utilisateur_saisie.Text = "" Then refuser(prenom_utilisateur_saisie, "de Saisie du PRÉNOM (Vide).") : Exit Sub
            If adresse_utilisateur_saisie.Text = "" Then refuser(adresse_utilisateur_saisie, "de Saisie de l'ADRESSE (Vide).") : Exit Sub
            ' The postal code must be exactly five digits: "7500" fails on length and "7500A"
            ' fails on the letter.
            If Len(code_postal_utilisateur_saisie.Text) <> 5 Or Not code_postal_utilisateur_saisie.Text.All(AddressOf Char.IsDigit) Then refuser(code_postal_utilisateur_saisie, "de Saisie du CODE POSTAL (5 chiffres Numériques).") : Exit Sub
            If ville_utilisateur_saisie.Text = "" Then refuser(ville_utilisateur_saisie, "de Saisie de la VILLE (Vide).") : Exit Sub
            ' The referent number is optional: an empty field passes. Otherwise only its length is
            ' tested, so any 8 characters are accepted.
            If numero_utilisateur_saisie.Text <> "" And Len(numero_utilisateur_saisie.Text) <> 8 Then refuser(numero_utilisateur_saisie, "de Saisie du N° Référent(e) Pôle Emploi (8 caractères Alphanumériques).") : Exit Sub
            If mail_utilisateur_saisie.Text = "" Then refuser(mail_utilisateur_saisie, "de Saisie du MAIL (Vide).") : Exit Sub
            If telephone_utilisateur_saisie.Text = "" Then refuser(telephone_utilisateur_saisie, "de Saisie du TÉLÉPHONE (Vide).") : Exit Sub
            ' The Text of a list with nothing selected is empty, which is what this test and the
            ' next one detect.
            If relance_utilisateur_saisie.Text = "" Then refuser(relance_utilisateur_saisie, "Vous n'avez pas Choisi la DURÉE entre les RELANCES.") : Exit Sub
            If nbr_relances_utilisateur_saisie.Text = "" Then refuser(nbr_relances_utilisateur_saisie, "Vous n'avez pas Choisi le NOMBRE de RELANCES.") : Exit Sub

            ' All validation ends before this point, so a refused entry writes nothing. The folder
            ' has to exist before FileOpen can create files inside it.
            Directory.CreateDirectory(dossier)

            ' CODE.fic holds the code itself as its only line.
            FileOpen(1, dossier & code & ".fic", OpenMode.Output)
            Print(1, code)
            FileClose(1)

            ' The arguments are passed by position; the address complement comes ninth, after the
            ' two relance values rather than next to the address.
            sauver_parametres(dossier & code & "_parametres.fic", nom_utilisateur_saisie.Text, prenom_utilisateur_saisie.Text,
                              adresse_utilisateur_saisie.Text, code_postal_utilisateur_saisie.Text, ville_utilisateur_saisie.Text,
                              numero_utilisateur_saisie.Text, relance_utilisateur_saisie.Text, nbr_relances_utilisateur_saisie.Text,
                              complement_adresse_utilisateur_saisie.Text, mail_utilisateur_saisie.Text, telephone_utilisateur_saisie.Text)

            ' Lus par Menu_Base à la connexion sans être créés : offres et sociétés vides, sites et
            ' métiers vides, compteur de sauvegardes à 0 (les autres, Menu_Base_Load les crée).
            For Each fichier As String In {"_offres.fic", "_societes.fic", "_sites.fic", "_metiers.fic"}
                ' Opening in Output mode and closing without printing creates each file empty.
                FileOpen(1, dossier & code & fichier, OpenMode.Output)
                FileClose(1)
            Next
            FileOpen(1, dossier & code & "_flag_sauve.fic", OpenMode.Output)
            ' The backup counter starts at the text "0".
            Print(1, "0")
            FileClose(1)

            My.Computer.Audio.Play("sons/button-31.wav")
            MsgBox("INFORMATION:" & vbLf & "- Votre COMPTE a bien été Créé." & vbLf & vbLf & "- Connectez-vous maintenant avec votre CODE UTILISATEUR : " & code, MsgBoxStyle.OkOnly, "INFORMATION")
            AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
            Me.Close()
        Catch ex As Exception
            Dim description_erreur As String = "! Erreur dans le code : log_Utilisateur_Nouveau_01 !" + vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            ' An exception raised after CreateDirectory leaves the folder on disk, so a new
            ' attempt with the same code is then refused as already existing. The log itself is
            ' overwritten each time.
            FileOpen(1, "erreurs/log_Utilisateur_Nouveau_01.txt", OpenMode.Output)
            Print(1, description_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    Private Sub saisie_Changed(sender As Object, e As EventArgs) Handles mdp1.TextChanged, mdp2.TextChanged, nom_utilisateur_saisie.TextChanged, prenom_utilisateur_saisie.TextChanged, adresse_utilisateur_saisie.TextChanged, complement_adresse_utilisateur_saisie.TextChanged, code_postal_utilisateur_saisie.TextChanged, ville_utilisateur_saisie.TextChanged, numero_utilisateur_saisie.TextChanged, mail_utilisateur_saisie.TextChanged, telephone_utilisateur_saisie.TextChanged, relance_utilisateur_saisie.SelectedIndexChanged, nbr_relances_utilisateur_saisie.SelectedIndexChanged
        ' One handler serves every field, including SelectedIndexChanged for the two lists. sender
        ' is resolved at run time, and any edit removes the red set by refuser.
        sender.BackColor = Color.White
    End Sub

    Private Sub bt_vider_Click(sender As Object, e As EventArgs) Handles bt_vider.Click
        ' Only TextBoxes held directly in the form's Controls are cleared. Each cleared box raises
        ' TextChanged, which also resets its background to white.
        For Each champ As TextBox In Controls.OfType(Of TextBox)()
            champ.Text = ""
        Next
        ' ClearSelected empties both lists, so the next validation reports them as not chosen.
        relance_utilisateur_saisie.ClearSelected()
        nbr_relances_utilisateur_saisie.ClearSelected()
    End Sub

    Private Sub Fermer_Click(sender As Object, e As EventArgs) Handles bt_fermer.Click, FermerToolStripMenuItem.Click
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
        Me.Close()
    End Sub

    Private Sub AideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem.Click
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Nouvel Utilisateur")
    End Sub

    ''' <summary>
    ''' Aide de chaque champ, sur le modèle des aides du panneau Paramètres de Menu_Base.
    ''' </summary>
    Private Sub label_MouseMove(sender As Object, e As MouseEventArgs) Handles Label1.MouseMove, Label2.MouseMove, Label3.MouseMove, Label4.MouseMove, Label5.MouseMove, Label6.MouseMove, Label7.MouseMove, Label8.MouseMove, Label9.MouseMove, Label10.MouseMove, Label11.MouseMove, Label13.MouseMove, Label14.MouseMove
        ' sender.Name is read at run time, and each label is matched by its exact name; a label
        ' with no case here leaves the previous help text shown.
        Select Case sender.Name
            Case "Label1" : AIDE.RichTextBox1.Text = "- Entrez votre CODE UTILISATEUR (8 caractères Alphanumériques - sans Caractères spéciaux)." & vbLf & "- Il vous servira à vous Connecter et ne pourra pas être Changé."
            Case "Label2" : AIDE.RichTextBox1.Text = "- Entrez une seconde fois votre CODE UTILISATEUR pour le Confirmer."
            Case "Label3" : AIDE.RichTextBox1.Text = "- Entrez votre NOM (OBLIGATOIRE - Ce Champ ne doit pas être Vide)."
            Case "Label4" : AIDE.RichTextBox1.Text = "- Entrez votre PRENOM (OBLIGATOIRE - Ce Champ ne doit pas être Vide)."
            Case "Label5" : AIDE.RichTextBox1.Text = "- Entrez votre ADRESSE (N°,rue, Bd, etc., libellé)" & vbLf & "(OBLIGATOIRE - Ce Champ ne doit pas être Vide)."
            Case "Label6" : AIDE.RichTextBox1.Text = "- Vous pouvez Saisir un COMPLÉMENT d'ADRESSE (Facultatif)"
            Case "Label7" : AIDE.RichTextBox1.Text = "- Entrez votre CODE POSTAL (5 chiffres Numériques)" & vbLf & "(OBLIGATOIRE - Ce Champ ne doit pas être Vide)."
            Case "Label8" : AIDE.RichTextBox1.Text = "- Entrez votre VILLE." & vbLf & "(OBLIGATOIRE - Ce Champ ne doit pas être Vide)"
            Case "Label9" : AIDE.RichTextBox1.Text = "- Si vous êtes Inscrit(e) à Pôle Emploi, Entrez Votre N° Référent(e) de 8 caractères Alphanumériques."
            Case "Label10" : AIDE.RichTextBox1.Text = "- Entrez votre Mail." & vbLf & "(OBLIGATOIRE - Ce Champ ne doit pas être Vide)."
            Case "Label11" : AIDE.RichTextBox1.Text = "- Entrez votre NUMÉRO de TÉLÉPHONE." & vbLf & "(OBLIGATOIRE - Ce Champ ne doit pas être Vide)."
            Case "Label13" : AIDE.RichTextBox1.Text = "- Choisissez la DURÉE en jours entre les RELANCES." & vbLf & "- Celle-ci ne pourra pas être Changée."
            Case "Label14" : AIDE.RichTextBox1.Text = "- Choisissez le NOMBRE de RELANCES (1 ou 2)." & vbLf & "- Celui-ci ne pourra pas être Changé."
        End Select
        ' As in the statistics window, flagson limits the sound to one play per hover; MouseLeave
        ' resets it.
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label_MouseLeave(sender As Object, e As EventArgs) Handles Label1.MouseLeave, Label2.MouseLeave, Label3.MouseLeave, Label4.MouseLeave, Label5.MouseLeave, Label6.MouseLeave, Label7.MouseLeave, Label8.MouseLeave, Label9.MouseLeave, Label10.MouseLeave, Label11.MouseLeave, Label13.MouseLeave, Label14.MouseLeave
        ' The text is cleared before the window is hidden, so the next hover never shows old help.
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

End Class
