' Lets the user paste, copy or clear the text of a [OUI] reply for one offer and, on save, appends
' it to the offer code's _OUI.fic file and marks the offer's row in the owner form's grid. Shared
' values drive it: numero_doc_offre and numero_code pick the record and the file, Ligne_doc the
' grid row, son the sound mode, and flag_sauve counts saves. After Load the form fades in through
' Timer1, and each path that closes it first fades it out with AnimateWindow. The two save
' handlers run the same steps, as do the two exit handlers, so a change to one must be copied to
' its twin.
Imports System.Runtime.InteropServices

Public Class DOC_OUI_Saisie

#Region "Définitions des Effets d'Animation"
    Private Const AW_BLEND As Integer = 524288
    ''' <summary>
    ''' Combined with Or, winHide and winBlend make AnimateWindow hide the window with a fade
    ''' instead of showing it.
    ''' </summary>
    Private winHide As Integer = 65536
    Private winBlend As Integer = AW_BLEND

    ''' <summary>
    ''' Win32 AnimateWindow takes the handle as a 32-bit Integer here, so callers convert it with
    ''' Handle.ToInt32; dwTime is the fade length in milliseconds (1000 in every call below).
    ''' </summary>
    <DllImport("user32", SetLastError:=True)>
    Private Shared Function AnimateWindow(ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    End Function
#End Region

#Region "Close - SORTIE SANS SAUVEGARDE - MenuStrip1 FermerToolStripMenuItem1"
    ''' <summary>
    ''' Menu exit without saving: a warning sound, then a Yes/No confirmation; only Yes closes the
    ''' form, and nothing is written to disk on either answer.
    ''' </summary>
    Private Sub FermerToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FermerToolStripMenuItem1.Click

        ' With son = 1 the spoken warning plays; Audio.Play returns at once, so the 4-second Sleep
        ' holds the UI thread while the sound plays, before the message box appears. Any other
        ' value of son plays a short click with no pause.
        If son = 1 Then
            My.Computer.Audio.Play("sons/Attention.wav")
            System.Threading.Thread.Sleep(4000)

        Else
            My.Computer.Audio.Play("sons/button-31.wav")

        End If

        If MsgBox(("ATTENTION:" + vbLf + "- QUIITER sans SAUVEGARDE:" + vbLf + "- Si vous quitter maintenant et si vous avez Collé le texte de l'offre," + vbLf + "  celui-ci ne sera pas Sauvegardé !" + vbLf + vbLf + "- Voulez-vous QUITTER ?"), MsgBoxStyle.YesNo, "ATTENTION") = MsgBoxResult.Yes Then

            ' Before closing, the main menu's Label110 is made visible and label110_clignotement
            ' is called, so the main window is updated as this form goes away.
            Menu_Base.Label110.Visible = True
            Call label110_clignotement()

            'Effet BLEND de la fenêtre
            AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)

            Me.Close()
        Else
            'Pas de fermeture de la fenetre
            Return

        End If

    End Sub
#End Region

#Region "Sortie SANS SAUVEGARDE - Bouton Fermer - bt_fermer"
    ''' <summary>
    ''' Same steps as the menu exit above, triggered by the bt_fermer button; keep both in step.
    ''' </summary>
    Private Sub bt_fermer_Click(sender As Object, e As EventArgs) Handles bt_fermer.Click

        If son = 1 Then
            My.Computer.Audio.Play("sons/Attention.wav")
            System.Threading.Thread.Sleep(4000)

        Else
            My.Computer.Audio.Play("sons/button-31.wav")

        End If

        If MsgBox(("ATTENTION:" + vbLf + "- QUIITER sans SAUVEGARDE:" + vbLf + "- Si vous quitter maintenant et si vous avez Collé le texte de l'offre," + vbLf + "  celui-ci ne sera pas Sauvegardé !" + vbLf + vbLf + "- Voulez-vous QUITTER ?"), MsgBoxStyle.YesNo, "ATTENTION") = MsgBoxResult.Yes Then

            Menu_Base.Label110.Visible = True
            Call label110_clignotement()

            'Effet BLEND de la fenêtre
            AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)

            Me.Close()
        Else
            'Pas de fermeture de la fenetre
            Return


        End If

    End Sub
#End Region

#Region "Coller Copier Vider - bt_coller - bt_copier - bt_vider"
    ''' <summary>
    ''' Pastes the clipboard at the caret, replacing any selection, so a reply can be built from
    ''' several pastes.
    ''' </summary>
    Private Sub bt_coller_Click(sender As Object, e As EventArgs) Handles bt_coller.Click

        TextBox1.Paste()


    End Sub

    ''' <summary>
    ''' Copies the whole text, not only the current selection, and leaves nothing selected
    ''' afterwards.
    ''' </summary>
    Private Sub bt_copier_Click(sender As Object, e As EventArgs) Handles bt_copier.Click

        TextBox1.SelectAll()
        TextBox1.Copy()
        TextBox1.DeselectAll()


    End Sub

    ''' <summary>
    ''' An emptied box sends a later save into the empty-text branch, which asks again before
    ''' closing.
    ''' </summary>
    Private Sub bt_vider_Click(sender As Object, e As EventArgs) Handles bt_vider.Click

        TextBox1.Text = ("")


    End Sub
#End Region

#Region "Load Form"
    Private Sub DOC_OUI_Saisie_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' numero_doc_offre must be set before the form is shown, since Load reads it only once.
        Label2.Text = "N° d'Offre : " & numero_doc_offre.ToString

        'Effet Apparition de la Fenetre
        Timer1.Enabled = True
        ' Starting from 0.1, each Timer1 tick adds 0.1 until the form is fully opaque.
        Me.Opacity = 0.1
    End Sub
#End Region

#Region "Timer pour Effet Apparition de la Fenetre"
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' Form.Opacity is capped at 1, so the sum cannot go past it; once the value equals 1 the
        ' timer is disabled and the fade-in ends.
        Me.Opacity += 0.1
        If Me.Opacity = 1 Then
            Timer1.Enabled = False
        End If
    End Sub
#End Region

#Region "Click Lien Site WEB EMPLOI Suivi - LinkLabel1"
    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        'Un clic actionne le Navigateur par défaut.
        System.Diagnostics.Process.Start(url_emploi_suivi)
    End Sub
#End Region

#Region "SAUVEGARDER Texte de RepOUI Code Offre - MenuStrip1 - bt_sauver"
    ''' <summary>
    ''' Empty text: the user is asked whether to paste; Yes returns to the form, No marks the row
    ''' red and closes without writing. Non-empty text: the row is marked green, the reply is
    ''' appended to _OUI.fic, the save counter is raised and stored, and the form closes.
    ''' </summary>
    Private Sub bt_sauver_Click(sender As Object, e As EventArgs) Handles bt_sauver.Click

        'Si la fenetre Texte est vide
        If TextBox1.Text = "" Then

            ' Unlike the exit handlers, there is no Sleep here, so the confirmation box opens
            ' while the sound is still playing.
            If son = 1 Then
                My.Computer.Audio.Play("sons/Attention.wav")
            Else
                My.Computer.Audio.Play("sons/button-31.wav")

            End If

            If MsgBox(("ATTENTION:" + vbLf + "- PAS de TEXTE COLLÉ / Fenêtre Texte VIDE:" + vbLf + "- Vous avez accepté de Mémoriser le Texte de la RÉPONSE [OUI]." + vbLf + "  En Répondant ici par NON, vous ne sauverez pas ce Texte et" + vbLf + "  ne pourrez pas le consulter par la suite !" + vbLf + vbLf + "- Voulez-vous Coller le Texte de RÉPONSE [OUI] ?"), MsgBoxStyle.YesNo, "ATTENTION") = MsgBoxResult.No Then

                'PAS DE COLLAGE / PAS de DOCUMENT ==> pas de sauvegarde

                Dim img As Image
                ' Image paths are built from the executable's folder, while the .fic, sound and
                ' help paths in this form are relative to the current directory.
                img = Image.FromFile(My.Application.Info.DirectoryPath + "/images/Rond_Rouge.png")

                'Modif de l'image du Cercle - ROND_ROUGE dans Col 14 de la Ligne
                CType(If(Owner, OFFRES_Modifiers).Controls.Find("DataGridView1", True)(0), DataGridView).Rows(Ligne_doc).Cells(14).Value = img

                'Effet BLEND de la fenêtre
                AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
                Me.Close()

            Else
                ' Return keeps the form open with its text untouched, so the user can paste and
                ' save again.
                Return

            End If

        Else


            If son = 1 Then
                My.Computer.Audio.Play("sons/Valider_Saisie.wav")
            End If


            'Màj du flag_flag_code_input pour ligne en lecture complète de lines
            '1:oui / 0:vide

            Call flag_code_input()

            'Modif de l'image du Cercle - ROND_VERT dans Col 14 de la Ligne
            Dim img As Image
            img = Image.FromFile(My.Application.Info.DirectoryPath + "/images/Rond_Vert.png")
            CType(If(Owner, OFFRES_Modifiers).Controls.Find("DataGridView1", True)(0), DataGridView).Rows(Ligne_doc).Cells(14).Value = img

            '----------------------------------------------------------------------------------------------------------------------------------------------------------------
            'SAUVEGARDE du FICHIER OUI
            '----------------------------------------------------------------------------------------------------------------------------------------------------------------

            tout = ""

            'Ouverture du Fichier OUI du code - Lire tous les enreg du Fichier Complet
            Dim fic_lire As String
            Dim fic_equiv_code As String

            fic_equiv_code = ""

            ' The file lives under files/<numero_code>/ and must already exist: FileOpen in Input
            ' mode raises an exception on a missing file, before anything is written.
            nom_fichier = "files/" & numero_code & "/" & numero_code & "_OUI.fic"
            FileOpen(1, nom_fichier, OpenMode.Input)
            ' LineInput strips line endings, so each line is stored in tout with a CrLf added
            ' back; the whole file is then rewritten, which amounts to an append. Example: a file
            ' holding the lines A and B gives tout = A CrLf B CrLf before the new record.
            Do Until EOF(1)

                fic_lire = LineInput(1)
                fic_equiv_code = fic_lire.ToString

                tout += fic_equiv_code & vbCrLf

            Loop

            FileClose(1)

            fic_equiv_code = ""

            '----------------------------------------------------------------------
            'Ajout SAUVER 2°) > Nouveau Numéro de DOC OUI 

            fic_equiv_code = "NUMERO"


            ' Each saved reply is a record of three lines: the marker NUMERO, the offer number,
            ' then the reply text.
            tout += fic_equiv_code.ToString & vbCrLf

            '----------------------------------------------------------------------
            'Ajout SAUVER 3°)

            fic_equiv_code = numero_doc_offre


            tout += fic_equiv_code.ToString & vbCrLf

            '----------------------------------------------------------------------
            'Ajout SAUVER 4°)
            fic_equiv_code = TextBox1.Text

            tout += fic_equiv_code.ToString & vbCrLf

            'Sauvegarde du Texte de la Réponse OUI + Ajout TEXTE OUI
            FileOpen(1, nom_fichier, OpenMode.Output)
            ' Print writes tout as it stands, with no extra line break, so the file ends with the
            ' CrLf that follows the reply text.
            Print(1, tout)
            FileClose(1)

            'Compteur des sauvegardes pour le rappel de la Sauvegarde
            flag_sauve = flag_sauve + 1

            ' The counter overwrites the previous content of _flag_sauve.fic as a single value.
            nom_fichier = "files/" & numero_code & "/" & numero_code & "_flag_sauve.fic"
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, flag_sauve)
            FileClose(1)

            If son = 1 Then
                My.Computer.Audio.Play("sons/Texte_Offre_enregistre.wav")
                ' The 4-second pause lets the spoken confirmation finish before the main menu
                ' label is updated and the form fades out.
                System.Threading.Thread.Sleep(4000)

            End If


            Menu_Base.Label89.Text = ("! SAUVEGARDE RÉUSSIE !")
            duree = 8
            Call sauve_reussie_clignotement()

            'SON de L'APPEL à la Sauvegarde 
            If flag_sauve = 5 Then

                ' The reminder fires only on the save that brings flag_sauve to exactly 5: going
                ' from 4 to 5 triggers it, while 5 to 6 and later saves do not.
                If son = 1 Then
                    My.Computer.Audio.Play("sons/Sauvegarde_Generale.wav")

                End If

                Menu_Base.Label88.Text = ("Pensez à effectuer une Sauvegarde")
                Call message_sauve_clignotement()

            End If

            'Effet BLEND de la fenêtre
            AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)

            Me.Close()

        End If

    End Sub
#End Region

#Region "Aide - MenuStrip1 - AideToolStripMenuItem"
    ''' <summary>
    ''' Opens the help file at its keyword index on the entry Ajout des Doc; the .chm path is
    ''' relative to the current directory.
    ''' </summary>
    Private Sub AideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem.Click

        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Ajout des Doc")

    End Sub
#End Region

#Region "SAUVEGARDER Texte de RepOUI Code Offre - MenuStrip1 - FermerToolStripMenuItem"
    ''' <summary>
    ''' Despite its name, this menu item saves: the body repeats bt_sauver_Click step for step, so
    ''' any change to the file format, the counter or the grid marking must be made in both.
    ''' </summary>
    Private Sub FermerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FermerToolStripMenuItem.Click

        'Si la fenetre Texte est vide
        If TextBox1.Text = "" Then

            If son = 1 Then
                My.Computer.Audio.Play("sons/Attention.wav")
            Else
                My.Computer.Audio.Play("sons/button-31.wav")

            End If

            If MsgBox(("ATTENTION:" + vbLf + "- PAS de TEXTE COLLÉ / Fenêtre Texte VIDE:" + vbLf + "- Vous avez accepté de Mémoriser le Texte de la RÉPONSE [OUI]." + vbLf + "  En Répondant ici par NON, vous ne sauverez pas ce Texte et" + vbLf + "  ne pourrez pas le consulter par la suite !" + vbLf + vbLf + "- Voulez-vous Coller le Texte de RÉPONSE [OUI] ?"), MsgBoxStyle.YesNo, "ATTENTION") = MsgBoxResult.No Then

                'PAS DE COLLAGE / PAS de DOCUMENT ==> pas de sauvegarde

                Dim img As Image
                img = Image.FromFile(My.Application.Info.DirectoryPath + "/images/Rond_Rouge.png")

                'Modif de l'image du Cercle - ROND_ROUGE dans Col 14 de la Ligne
                CType(If(Owner, OFFRES_Modifiers).Controls.Find("DataGridView1", True)(0), DataGridView).Rows(Ligne_doc).Cells(14).Value = img

                'Effet BLEND de la fenêtre
                AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
                Me.Close()

            Else
                Return

            End If


            'La fenetre Texte est OK pas vide
        Else


            If son = 1 Then
                My.Computer.Audio.Play("sons/Valider_Saisie.wav")
            End If


            'Màj du flag_flag_code_input pour ligne en lecture complète de lines
            '1:oui / 0:vide
            Call flag_code_input()

            Dim img As Image
            img = Image.FromFile(My.Application.Info.DirectoryPath + "/images/Rond_Vert.png")
            CType(If(Owner, OFFRES_Modifiers).Controls.Find("DataGridView1", True)(0), DataGridView).Rows(Ligne_doc).Cells(14).Value = img

            '----------------------------------------------------------------------------------------------------------------------------------------------------------------
            'SAUVEGARDE du FICHIER OUI
            '----------------------------------------------------------------------------------------------------------------------------------------------------------------

            tout = ""

            'Ouverture du Fichier OUI du code - Lire tous les enreg du Fichier Complet
            Dim fic_lire As String
            Dim fic_equiv_code As String

            fic_equiv_code = ""

            nom_fichier = "files/" & numero_code & "/" & numero_code & "_OUI.fic"
            ' Same read-then-rewrite of _OUI.fic as in bt_sauver_Click; the three-line record
            ' (NUMERO, offer number, text) must stay identical in both handlers, since both write
            ' to the same file.
            FileOpen(1, nom_fichier, OpenMode.Input)
            Do Until EOF(1)

                fic_lire = LineInput(1)
                fic_equiv_code = fic_lire.ToString


                tout += fic_equiv_code & vbCrLf

            Loop

            FileClose(1)

            fic_equiv_code = ""

            '----------------------------------------------------------------------
            'Ajout SAUVER 2°) > Nouveau Numéro de DOC OUI 

            fic_equiv_code = "NUMERO"

            tout += fic_equiv_code.ToString & vbCrLf

            '----------------------------------------------------------------------
            'Ajout SAUVER 3°)

            fic_equiv_code = numero_doc_offre


            tout += fic_equiv_code.ToString & vbCrLf

            '----------------------------------------------------------------------
            'Ajout SAUVER 4°)

            fic_equiv_code = TextBox1.Text
            tout += fic_equiv_code.ToString & vbCrLf

            'Sauvegarde du Texte de la Réponse OUI + Ajout TEXTE OUI
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, tout)
            FileClose(1)


            'Compteur des sauvegardes pour le rappel de la Sauvegarde
            flag_sauve = flag_sauve + 1

            nom_fichier = "files/" & numero_code & "/" & numero_code & "_flag_sauve.fic"
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, flag_sauve)
            FileClose(1)


            If son = 1 Then
                My.Computer.Audio.Play("sons/Texte_Offre_enregistre.wav")
                System.Threading.Thread.Sleep(4000)

            End If

            Menu_Base.Label89.Text = ("! SAUVEGARDE RÉUSSIE !")
            duree = 8
            Call sauve_reussie_clignotement()

            'SON de L'APPEL à la Sauvegarde 
            If flag_sauve = 5 Then

                ' Same one-time reminder at flag_sauve = 5 as in the button handler.
                If son = 1 Then
                    My.Computer.Audio.Play("sons/Sauvegarde_Generale.wav")

                End If

                Menu_Base.Label88.Text = ("Pensez à effectuer une Sauvegarde")
                Call message_sauve_clignotement()

            End If


            'Effet BLEND de la fenêtre
            AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)

            ' AnimateWindow has already hidden the window with the fade, so Close removes a form
            ' that is no longer visible.
            Me.Close()

        End If

    End Sub
#End Region

End Class
