' Lets the user paste the original text of a job offer into a text box and append it, tagged with
' the offer number, to a per-code document file. The shared flag_fenetre value tells which of
' seven calling windows opened the form. The grid row given by Ligne_doc in that window gets a
' green dot in column 13 when text is saved, or a red dot when the user leaves without text.
' Saving also raises the shared flag_sauve counter, writes it to its own file and, when it reaches
' 5, shows a reminder on Menu_Base. Load and every close path read flag_fenetre, Ligne_doc and
' numero_doc_offre, so they must hold the caller's values before the form opens; the form fades in
' through Timer1 and fades out through AnimateWindow.
Imports System.IO
Public Class Doc_Ajout
    ''' <summary>
    ''' Win32 window animation call; the handle is passed as a 32-bit Integer, so every call site
    ''' converts Me.Handle with ToInt32 first.
    ''' </summary>
    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Private Const AW_BLEND As Integer = &H80000
    ''' <summary>
    ''' Hide flag, ORed with the blend flag at each close so AnimateWindow fades the window out over
    ''' 1000 ms before Me.Close runs.
    ''' </summary>
    Dim winHide As Integer = &H10000
    Dim winBlend As Integer = AW_BLEND

    ''' <summary>
    ''' Leave-without-saving path from the menu; it follows the same steps as bt_fermer_Click, and
    ''' neither reads nor writes any file.
    ''' </summary>
    Private Sub FermerToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FermerToolStripMenuItem1.Click
        ' With son = 1 the warning clip starts and the UI thread then sleeps four seconds before
        ' the dialog appears; any other son value plays the short button sound with no pause.
        If son = 1 Then
            My.Computer.Audio.Play("sons/Attention.wav")
            System.Threading.Thread.Sleep(4000)
        Else
            My.Computer.Audio.Play("sons/button-31.wav")
        End If
        Dim reponse = MsgBox("ATTENTION:" + vbLf + "- QUIITER sans SAUVEGARDE:" + vbLf + "- Si vous quitter maintenant et que vous avez Collé le texte de l'offre," + vbLf + "  celui-ci ne sera pas Sauvegardé !" + vbLf + vbLf + "- Voulez-vous QUITTER ?", MsgBoxStyle.YesNo, "ATTENTION")
        ' On Yes the calling grid row is marked red to show that no text is stored for it. On No
        ' the Else branch leaves the form open and unchanged.
        If reponse = vbYes Then
            ' Each flag_fenetre value from 1 to 7 picks one calling form, and Ligne_doc must be a
            ' valid row index in that form's DataGridView1. A value outside 1..7 updates no grid,
            ' but the form still fades out and closes.
            If flag_fenetre = 1 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                OFFRES_Lister.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 2 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                OFFRES_Modifiers.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 3 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                Recherche_Offres_par_numero.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 4 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                SUIVIS_Lister.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 5 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                SUIVIS_Modifier.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 6 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                Relances_Lister.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 7 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                Relances_Modifier.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If

            ' Fade-out runs before Close; the handle is still valid here because the form has not
            ' yet been disposed.
            AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
            Me.Close()
        Else
            Exit Sub
        End If


    End Sub
    ''' <summary>
    ''' Button version of the leave-without-saving path; apart from the Handles clause it does the
    ''' same thing as FermerToolStripMenuItem1_Click.
    ''' </summary>
    Private Sub bt_fermer_Click(sender As Object, e As EventArgs) Handles bt_fermer.Click
        If son = 1 Then
            My.Computer.Audio.Play("sons/Attention.wav")
            System.Threading.Thread.Sleep(4000)
        Else
            My.Computer.Audio.Play("sons/button-31.wav")
        End If
        Dim reponse = MsgBox("ATTENTION:" + vbLf + "- QUIITER sans SAUVEGARDE:" + vbLf + "- Si vous quitter maintenant et que vous avez Collé le texte de l'offre," + vbLf + "  celui-ci ne sera pas Sauvegardé !" + vbLf + vbLf + "- Voulez-vous QUITTER ?", MsgBoxStyle.YesNo, "ATTENTION")
        If reponse = vbYes Then
            If flag_fenetre = 1 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                OFFRES_Lister.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 2 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                OFFRES_Modifiers.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 3 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                Recherche_Offres_par_numero.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 4 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                SUIVIS_Lister.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 5 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                SUIVIS_Modifier.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 6 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                Relances_Lister.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 7 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                Relances_Modifier.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If

            AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
            Me.Close()
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Paste inserts the clipboard text at the caret, replacing any selection, so pressing it twice
    ''' adds the text twice.
    ''' </summary>
    Private Sub bt_coller_Click(sender As Object, e As EventArgs) Handles bt_coller.Click
        TextBox1.Paste()

    End Sub
    ''' <summary>
    ''' Copies the whole text box to the clipboard, then clears the selection so a later Paste does
    ''' not overwrite the text.
    ''' </summary>
    Private Sub bt_copier_Click(sender As Object, e As EventArgs) Handles bt_copier.Click
        TextBox1.SelectAll()
        TextBox1.Copy()
        TextBox1.DeselectAll()
    End Sub
    ''' <summary>
    ''' Clears only the text box; a file written by an earlier save in the same session stays as it
    ''' is.
    ''' </summary>
    Private Sub bt_vider_Click(sender As Object, e As EventArgs) Handles bt_vider.Click
        TextBox1.Text = ""
    End Sub
    ''' <summary>
    ''' Save path. Empty text goes to a confirmation dialog; any other text is appended to the
    ''' document file, the save counter is updated, and the form closes.
    ''' </summary>
    Private Sub bt_sauver_Click(sender As Object, e As EventArgs) Handles bt_sauver.Click
        ' Only the exact empty string counts as empty, so text that is only spaces or line breaks
        ' is saved as it stands.
        If TextBox1.Text = "" Then
            If son = 1 Then
                My.Computer.Audio.Play("sons/Attention.wav")
            Else
                My.Computer.Audio.Play("sons/button-31.wav")
            End If
            ' Yes means the user still wants to paste, and No means they give up the text, which
            ' is the reverse of the leave dialogs where Yes closes the form.
            Dim reponse = MsgBox("ATTENTION:" + vbLf + "- PAS de TEXTE COLLÉ / Fenêtre Texte VIDE:" + vbLf + "- Vous avez accepté de Mémoriser le Texte Original de l'Offre." + vbLf + "  En Répondant ici par NON, vous ne sauverez pas ce Texte et" + vbLf + "  ne pourrez pas le consulter par la suite !" + vbLf + vbLf + "- Voulez-vous Coller le Texte Original de l'offre ?", MsgBoxStyle.YesNo, "ATTENTION")
            ' Giving up marks the calling row red and closes without touching any file.
            If reponse = vbNo Then
                If flag_fenetre = 1 Then
                    Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                    OFFRES_Lister.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
                End If
                If flag_fenetre = 2 Then
                    Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                    OFFRES_Modifiers.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
                End If
                If flag_fenetre = 3 Then
                    Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                    Recherche_Offres_par_numero.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
                End If
                If flag_fenetre = 4 Then
                    Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                    SUIVIS_Lister.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
                End If
                If flag_fenetre = 5 Then
                    Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                    SUIVIS_Modifier.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
                End If
                If flag_fenetre = 6 Then
                    Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                    Relances_Lister.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
                End If
                If flag_fenetre = 7 Then
                    Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                    Relances_Modifier.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
                End If

                AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
                Me.Close()
            Else
                ' Yes keeps the form open with nothing written, so the user can paste and press
                ' save again.
                Exit Sub
            End If
        Else '-- Si le texte n'est pas vide ---------------------------------'

            ' The row is marked green before the file is written, so the grid shows success even
            ' if a later file step throws.
            If flag_fenetre = 1 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")
                OFFRES_Lister.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 2 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")
                OFFRES_Modifiers.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 3 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")
                Recherche_Offres_par_numero.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 4 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")
                SUIVIS_Lister.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 5 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")
                SUIVIS_Modifier.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 6 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")
                Relances_Lister.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 7 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")
                Relances_Modifier.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If

            ' flag_code_input runs before numero_code is used to build both file paths below, so
            ' those paths depend on whatever numero_code holds after this call.
            flag_code_input()
            tout = ""

            ' tout is shared state and is reset first, so its content from any earlier use cannot
            ' leak into the file.
            Dim lu As String = ""
            ' The paths are relative to the current working directory, while the dot images are
            ' loaded from the application directory, so the two resolve differently if the working
            ' directory changes.
            nom_fichier = "files/" & numero_code & "/" & numero_code & "_Offre_Document.fic"
            If System.IO.File.Exists(nom_fichier) = True Then
                ' The existing file is read line by line and rebuilt in tout, so the Output open
                ' below, which truncates the file, loses nothing. For example, a file of 3 lines
                ' becomes those 3 lines plus the new block.
                FileOpen(1, nom_fichier, OpenMode.Input)
                Do While Not EOF(1)
                    lu = LineInput(1).ToString
                    tout = tout & lu & vbNewLine
                Loop
                FileClose(1)
            End If
            ' Each saved block is the line NUMERO, then the offer number, then the pasted text,
            ' each followed by a newline. A multi-line paste keeps its own line breaks, so a block
            ' is at least three lines long.
            lu = ""
            lu = "NUMERO"
            tout = tout & lu.ToString & vbNewLine
            lu = numero_doc_offre
            tout = tout & lu.ToString & vbNewLine

            lu = TextBox1.Text
            tout = tout & lu.ToString & vbNewLine
            ' File number 1 is reused for every open in this method, so each FileClose(1) must run
            ' before the next FileOpen(1). If the folder files/<numero_code> does not exist, this
            ' open fails.
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, tout)
            FileClose(1)
            ' The counter is raised once per successful save and written as the only content of
            ' its file, replacing the previous value.
            flag_sauve = flag_sauve + 1
            nom_fichier = "files/" & numero_code & "/" & numero_code & "_flag_sauve.fic"
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, flag_sauve)
            FileClose(1)


            ' The confirmation clip plays only when son = 1, and the four-second sleep holds the
            ' form on screen while it starts; with sound off there is no pause.
            If son = 1 Then
                My.Computer.Audio.Play("sons/Texte_Offre_enregistre.wav")

                System.Threading.Thread.Sleep(4000)
            End If
            ' The success text is written to Menu_Base, not to this form, because this form closes
            ' a few lines later.
            Menu_Base.Label89.Text = "! SAUVEGARDE RÉUSSIE !"
            ' duree is given 8 just before sauve_reussie_clignotement is called, so any read of
            ' duree during that call sees 8.
            duree = 8
            sauve_reussie_clignotement()
            ' The reminder fires only when the counter equals exactly 5 after the increment. For
            ' example, 4 becomes 5 and fires, but 5 becomes 6 and does not, so it appears once
            ' unless flag_sauve is reset.
            If flag_sauve = 5 Then
                If son = 1 Then
                    My.Computer.Audio.Play("sons/Sauvegarde_Generale.wav")
                End If
                Menu_Base.Label88.Text = "Pensez à effectuer une Sauvegarde"
                message_sauve_clignotement()
            End If
            ' Both branches of the save path end with this fade and close, except when the user
            ' chooses to stay and paste.
            AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Opens url_emploi_suivi with the system's default handler for that address.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start(url_emploi_suivi)
    End Sub
    ''' <summary>
    ''' Despite its name, this menu item runs the full save path of bt_sauver_Click, including the
    ''' empty-text dialog, the file append and the counter update.
    ''' </summary>
    Private Sub FermerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FermerToolStripMenuItem.Click
        ' Empty text gets the same Yes-stays and No-closes-red dialog as the save button.
        If TextBox1.Text = "" Then
            If son = 1 Then
                My.Computer.Audio.Play("sons/Attention.wav")
            Else
                My.Computer.Audio.Play("sons/button-31.wav")
            End If
            Dim reponse = MsgBox("ATTENTION:" + vbLf + "- PAS de TEXTE COLLÉ / Fenêtre Texte VIDE:" + vbLf + "- Vous avez accepté de Mémoriser le Texte Original de l'Offre." + vbLf + "  En Répondant ici par NON, vous ne sauverez pas ce Texte et" + vbLf + "  ne pourrez pas le consulter par la suite !" + vbLf + vbLf + "- Voulez-vous Coller le Texte Original de l'offre ?", MsgBoxStyle.YesNo, "ATTENTION")
            If reponse = vbNo Then
                If flag_fenetre = 1 Then
                    Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                    OFFRES_Lister.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
                End If
                If flag_fenetre = 2 Then
                    Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                    OFFRES_Modifiers.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
                End If
                If flag_fenetre = 3 Then
                    Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                    Recherche_Offres_par_numero.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
                End If
                If flag_fenetre = 4 Then
                    Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                    SUIVIS_Lister.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
                End If
                If flag_fenetre = 5 Then
                    Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                    SUIVIS_Modifier.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
                End If
                If flag_fenetre = 6 Then
                    Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                    Relances_Lister.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
                End If
                If flag_fenetre = 7 Then
                    Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
                    Relances_Modifier.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
                End If

                AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
                Me.Close()
            Else
                Exit Sub
            End If
        Else '-- Si le texte n'est pas vide ---------------------------------'
            ' Same green mark, file append and counter steps as in bt_sauver_Click, so a change to
            ' the file format or the counter rule must be made in both places.
            If flag_fenetre = 1 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")
                OFFRES_Lister.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 2 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")
                OFFRES_Modifiers.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 3 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")
                Recherche_Offres_par_numero.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 4 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")
                SUIVIS_Lister.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 5 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")
                SUIVIS_Modifier.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 6 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")
                Relances_Lister.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If
            If flag_fenetre = 7 Then
                Dim image2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")
                Relances_Modifier.DataGridView1.Rows(Ligne_doc).Cells(13).Value = image2
            End If

            ' The order matters as in bt_sauver_Click: flag_code_input runs first, the file is
            ' read fully into tout, and only then is it reopened for Output.
            flag_code_input()
            tout = ""

            Dim lu As String = ""
            nom_fichier = "files/" & numero_code & "/" & numero_code & "_Offre_Document.fic"
            If System.IO.File.Exists(nom_fichier) = True Then
                FileOpen(1, nom_fichier, OpenMode.Input)
                Do While Not EOF(1)
                    lu = LineInput(1).ToString
                    tout = tout & lu & vbNewLine
                Loop
                FileClose(1)
            End If
            lu = ""
            lu = "NUMERO"
            tout = tout & lu.ToString & vbNewLine
            lu = numero_doc_offre
            tout = tout & lu.ToString & vbNewLine
            lu = TextBox1.Text
            tout = tout & lu.ToString & vbNewLine
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, tout)
            FileClose(1)

            ' Shares the flag_sauve counter with the save button, so saves from either control
            ' count toward the reminder at 5.
            flag_sauve = flag_sauve + 1
            nom_fichier = "files/" & numero_code & "/" & numero_code & "_flag_sauve.fic"
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, flag_sauve)
            FileClose(1)
            If son = 1 Then
                My.Computer.Audio.Play("sons/Texte_Offre_enregistre.wav")
                System.Threading.Thread.Sleep(4000)
            End If
            Menu_Base.Label89.Text = "! SAUVEGARDE RÉUSSIE !"
            duree = 8
            sauve_reussie_clignotement()
            If flag_sauve = 5 Then
                If son = 1 Then
                    My.Computer.Audio.Play("sons/Sauvegarde_Generale.wav")
                End If
                Menu_Base.Label88.Text = "Pensez à effectuer une Sauvegarde"
                message_sauve_clignotement()
            End If
            AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
            Me.Close()
        End If

    End Sub
    ''' <summary>
    ''' Opens the help file by a path relative to the working directory, at the keyword index entry
    ''' for adding documents.
    ''' </summary>
    Private Sub AideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem.Click
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Ajout des Doc")
    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub
    ''' <summary>
    ''' Shows the offer number taken from the shared numero_doc_offre and starts the fade-in at 10
    ''' percent opacity.
    ''' </summary>
    Private Sub Doc_Ajout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label2.Text = "Offre N° " + numero_doc_offre
        Timer1.Enabled = True
        Me.Opacity = 0.1
    End Sub

    ''' <summary>
    ''' Each tick adds 0.1 to the opacity, so the form reaches full opacity after nine ticks; the
    ''' timer is switched off once it does.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Opacity = Me.Opacity + 0.1
        If Me.Opacity = 1 Then
            Timer1.Enabled = False
        End If
    End Sub
End Class
