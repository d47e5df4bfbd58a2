Partial Public Class Menu_Base
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists company names starting with K or L in List_Nom_Societes after clearing and resetting
    ''' the detail fields. The names pass through a temporary file that is deleted again. When there
    ''' are no matches the list stays empty and a sound and a message box follow. The letter-pair
    ''' handlers below repeat these steps and differ only in the letters matched and in the message
    ''' text.
    ''' </summary>
    Private Sub KLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles KLToolStripMenuItem.Click
        List_Nom_Societes.Items.Clear()
        TextBox47.Text = ""
        TextBox46.Text = ""
        TextBox45.Text = ""
        TextBox21.Text = ""
        TextBox14.Text = ""
        TextBox13.Text = ""
        '
        '---- Remet tous les champs à fond "Blanc" ----
        '
        TextBox47.BackColor = Color.LightGreen
        ' On every reset TextBox47 is set to LightGreen rather than White; only the fields below
        ' go back to White.
        TextBox46.BackColor = Color.White
        TextBox45.BackColor = Color.White
        TextBox21.BackColor = Color.White
        TextBox14.BackColor = Color.White
        TextBox13.BackColor = Color.White
        ' Button27 and TextBox57 are hidden each time the list is rebuilt.
        Button27.Visible = False
        TextBox57.Visible = False
        '
        '---- Compteur de sociétés commençant par "K" ou "L" ----
        '
        Dim cpt_nom_socket As Integer = 0
        ' tout is a class field that every letter handler shares, so it must be reset here or
        ' names from an earlier click would be carried into this list.
        tout = ""
        ' The loop below reads data in strides of six: each company record takes six slots and the
        ' name is the first of them. cpt is an inclusive upper index, so with cpt = 17 the names
        ' read are data(0), data(6) and data(12).
        Dim ligne_lue As String

        '
        '------- boucle de lecture dan BDD ---
        '
        For i = 0 To cpt Step 6
            '
            '------ lecture des noms de societes (1ère élément) ----
            '
            If Mid(data(i), 1, 1) = "K" Or Mid(data(i), 1, 1) = "k" Or Mid(data(i), 1, 1) = "L" Or Mid(data(i), 1, 1) = "l" Then
                '
                '----- compteur de sociétés commençant par "K" ou "L" --------
                '
                cpt_nom_socket = cpt_nom_socket + 1
                ' Only the listed case forms of the first character match. A name that is empty,
                ' or that starts with any other character (accented letters included), is skipped.
                ligne_lue = data(i)
                ' Each match adds its own line, so a duplicated name appears twice in the list. A
                ' name that contains a line break would be split into several entries when
                ' ReadAllLines reads the file back.
                tout = tout & ligne_lue & vbNewLine

            End If
        Next
        '
        '-------- écriture dans fichier provisoire -------
        '
        nom_fichier = "export/listbox.fic"
        ' Output mode creates or truncates the file. File number 1 must not already be open, or
        ' FileOpen raises an error. The path is relative to the current working directory, so an
        ' export folder must exist there.
        FileOpen(1, nom_fichier, OpenMode.Output)
        Print(1, tout)
        FileClose(1)
        '
        '------- copie du fichier provisoire dans la listbox -----
        '
        List_Nom_Societes.Items.Clear()
        ' AddRange appends, which is why the Clear just above is needed. ReadAllLines drops the
        ' terminator after the last name, so no blank entry is added. With no matches the file is
        ' empty and the list stays empty. The bytes are read in the default encoding, the one
        ' Print wrote them in.
        List_Nom_Societes.Items.AddRange(System.IO.File.ReadAllLines("export/listbox.fic", System.Text.Encoding.Default))
        '
        '----- suppression du fichier provisoire -----
        '
        System.IO.File.Delete("export/listbox.fic")
        '
        '------- message d'information -----------
        '
        If cpt_nom_socket = 0 Then
            ' Audio.Play returns at once and plays in the background, so the message box appears
            ' while the sound is still playing. The .wav path is relative to the working
            ' directory.
            My.Computer.Audio.Play("sons/button-31.wav")
            MsgBox("INFORMATION:" & vbLf &
                                    "- Il n'y a pas actuellement de SOCIÉTÉ(S)" & vbLf &
                                    "  commençant par K ou L." & vbLf & vbLf &
                                    "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")

            Exit Sub
        Else

        End If

    End Sub

    ''' <summary>
    ''' Same steps as the K/L handler, for names starting with M or N.
    ''' </summary>
    Private Sub MNToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MNToolStripMenuItem.Click
        List_Nom_Societes.Items.Clear()
        TextBox47.Text = ""
        TextBox46.Text = ""
        TextBox45.Text = ""
        TextBox21.Text = ""
        TextBox14.Text = ""
        TextBox13.Text = ""
        '
        '---- Remet tous les champs à fond "Blanc" ----
        '
        TextBox47.BackColor = Color.LightGreen
        TextBox46.BackColor = Color.White
        TextBox45.BackColor = Color.White
        TextBox21.BackColor = Color.White
        TextBox14.BackColor = Color.White
        TextBox13.BackColor = Color.White
        Button27.Visible = False
        TextBox57.Visible = False
        '
        '---- Compteur de sociétés commençant par "M" ou "N" ----
        '
        Dim cpt_nom_socket As Integer = 0
        tout = ""
        Dim ligne_lue As String
        '
        '------- boucle de lecture dan BDD ---
        '
        For i = 0 To cpt Step 6
            '
            '------ lecture des noms de societes (1ère élément) ----
            '
            If Mid(data(i), 1, 1) = "M" Or Mid(data(i), 1, 1) = "m" Or Mid(data(i), 1, 1) = "N" Or Mid(data(i), 1, 1) = "n" Then
                '
                '----- compteur de sociétés commençant par "M" ou "N" --------
                '
                cpt_nom_socket = cpt_nom_socket + 1
                ligne_lue = data(i)
                tout = tout & ligne_lue & vbNewLine

            End If
        Next
        '
        '-------- écriture dans fichier provisoire -------
        '
        nom_fichier = "export/listbox.fic"
        FileOpen(1, nom_fichier, OpenMode.Output)
        Print(1, tout)
        FileClose(1)
        '
        '------- copie du fichier provisoire dans la listbox -----
        '
        List_Nom_Societes.Items.Clear()
        List_Nom_Societes.Items.AddRange(System.IO.File.ReadAllLines("export/listbox.fic", System.Text.Encoding.Default))
        '
        '----- suppression du fichier provisoire -----
        '
        System.IO.File.Delete("export/listbox.fic")
        '
        '------- message d'information -----------
        '
        If cpt_nom_socket = 0 Then
            My.Computer.Audio.Play("sons/button-31.wav")
            MsgBox("INFORMATION:" & vbLf &
                                    "- Il n'y a pas actuellement de SOCIÉTÉ(S)" & vbLf &
                                    "  commençant par M ou N." & vbLf & vbLf &
                                    "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")

            Exit Sub
        Else

        End If

    End Sub

    ''' <summary>
    ''' Same steps as the K/L handler, for names starting with O or P, plus the accented O forms.
    ''' </summary>
    Private Sub OPToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OPToolStripMenuItem.Click
        List_Nom_Societes.Items.Clear()
        TextBox47.Text = ""
        TextBox46.Text = ""
        TextBox45.Text = ""
        TextBox21.Text = ""
        TextBox14.Text = ""
        TextBox13.Text = ""
        '
        '---- Remet tous les champs à fond "Blanc" ----
        '
        TextBox47.BackColor = Color.LightGreen
        TextBox46.BackColor = Color.White
        TextBox45.BackColor = Color.White
        TextBox21.BackColor = Color.White
        TextBox14.BackColor = Color.White
        TextBox13.BackColor = Color.White
        Button27.Visible = False
        TextBox57.Visible = False
        '
        '---- Compteur de sociétés commençant par "O" ou "P" ----
        '
        Dim cpt_nom_socket As Integer = 0
        tout = ""
        Dim ligne_lue As String
        '
        '------- boucle de lecture dan BDD ---
        '
        For i = 0 To cpt Step 6
            '
            '------ lecture des noms de societes (1ère élément) ----
            '
            If Mid(data(i), 1, 1) = "O" Or Mid(data(i), 1, 1) = "o" Or Mid(data(i), 1, 1) = "P" Or Mid(data(i), 1, 1) = "p" Or Mid(data(i), 1, 1) = "ô" Or Mid(data(i), 1, 1) = "Ô" Or Mid(data(i), 1, 1) = "Ö" Or Mid(data(i), 1, 1) = "ö" Then
                '
                '----- compteur de sociétés commençant par "O" ou "P" --------
                '
                cpt_nom_socket = cpt_nom_socket + 1
                ' This handler also counts ô, Ô, ö and Ö as an O initial. The other handlers have
                ' no such accented forms, apart from the U/V one.
                ligne_lue = data(i)
                tout = tout & ligne_lue & vbNewLine

            End If
        Next
        '
        '-------- écriture dans fichier provisoire -------
        '
        nom_fichier = "export/listbox.fic"
        FileOpen(1, nom_fichier, OpenMode.Output)
        Print(1, tout)
        FileClose(1)
        '
        '------- copie du fichier provisoire dans la listbox -----
        '
        List_Nom_Societes.Items.Clear()
        List_Nom_Societes.Items.AddRange(System.IO.File.ReadAllLines("export/listbox.fic", System.Text.Encoding.Default))
        '
        '----- suppression du fichier provisoire -----
        '
        System.IO.File.Delete("export/listbox.fic")
        '
        '------- message d'information -----------
        '
        If cpt_nom_socket = 0 Then
            My.Computer.Audio.Play("sons/button-31.wav")
            MsgBox("INFORMATION:" & vbLf &
                                    "- Il n'y a pas actuellement de SOCIÉTÉ(S)" & vbLf &
                                    "  commençant par O ou P." & vbLf & vbLf &
                                    "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")

            Exit Sub
        Else

        End If

    End Sub

    ''' <summary>
    ''' Same steps as the K/L handler, for names starting with Q or R.
    ''' </summary>
    Private Sub QRToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QRToolStripMenuItem.Click
        List_Nom_Societes.Items.Clear()
        TextBox47.Text = ""
        TextBox46.Text = ""
        TextBox45.Text = ""
        TextBox21.Text = ""
        TextBox14.Text = ""
        TextBox13.Text = ""
        '
        '---- Remet tous les champs à fond "Blanc" ----
        '
        TextBox47.BackColor = Color.LightGreen
        TextBox46.BackColor = Color.White
        TextBox45.BackColor = Color.White
        TextBox21.BackColor = Color.White
        TextBox14.BackColor = Color.White
        TextBox13.BackColor = Color.White
        Button27.Visible = False
        TextBox57.Visible = False
        '
        '---- Compteur de sociétés commençant par "Q" ou "R" ----
        '
        Dim cpt_nom_socket As Integer = 0
        tout = ""
        Dim ligne_lue As String
        '
        '------- boucle de lecture dan BDD ---
        '
        For i = 0 To cpt Step 6
            '
            '------ lecture des noms de societes (1ère élément) ----
            '
            If Mid(data(i), 1, 1) = "Q" Or Mid(data(i), 1, 1) = "q" Or Mid(data(i), 1, 1) = "R" Or Mid(data(i), 1, 1) = "r" Then
                '
                '----- compteur de sociétés commençant par "Q" ou "R" --------
                '
                cpt_nom_socket = cpt_nom_socket + 1
                ligne_lue = data(i)
                tout = tout & ligne_lue & vbNewLine

            End If
        Next
        '
        '-------- écriture dans fichier provisoire -------
        '
        nom_fichier = "export/listbox.fic"
        FileOpen(1, nom_fichier, OpenMode.Output)
        Print(1, tout)
        FileClose(1)
        '
        '------- copie du fichier provisoire dans la listbox -----
        '
        List_Nom_Societes.Items.Clear()
        List_Nom_Societes.Items.AddRange(System.IO.File.ReadAllLines("export/listbox.fic", System.Text.Encoding.Default))
        '
        '----- suppression du fichier provisoire -----
        '
        System.IO.File.Delete("export/listbox.fic")
        '
        '------- message d'information -----------
        '
        If cpt_nom_socket = 0 Then
            My.Computer.Audio.Play("sons/button-31.wav")
            MsgBox("INFORMATION:" & vbLf &
                                    "- Il n'y a pas actuellement de SOCIÉTÉ(S)" & vbLf &
                                    "  commençant par Q ou R." & vbLf & vbLf &
                                    "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")

            Exit Sub
        Else

        End If

    End Sub

    ''' <summary>
    ''' Same steps as the K/L handler, for names starting with S or T.
    ''' </summary>
    Private Sub STToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles STToolStripMenuItem.Click
        List_Nom_Societes.Items.Clear()
        TextBox47.Text = ""
        TextBox46.Text = ""
        TextBox45.Text = ""
        TextBox21.Text = ""
        TextBox14.Text = ""
        TextBox13.Text = ""
        '
        '---- Remet tous les champs à fond "Blanc" ----
        '
        TextBox47.BackColor = Color.LightGreen
        TextBox46.BackColor = Color.White
        TextBox45.BackColor = Color.White
        TextBox21.BackColor = Color.White
        TextBox14.BackColor = Color.White
        TextBox13.BackColor = Color.White
        Button27.Visible = False
        TextBox57.Visible = False
        '
        '---- Compteur de sociétés commençant par "S" ou "T" ----
        '
        Dim cpt_nom_socket As Integer = 0
        tout = ""
        Dim ligne_lue As String
        '
        '------- boucle de lecture dan BDD ---
        '
        For i = 0 To cpt Step 6
            '
            '------ lecture des noms de societes (1ère élément) ----
            '
            If Mid(data(i), 1, 1) = "S" Or Mid(data(i), 1, 1) = "s" Or Mid(data(i), 1, 1) = "T" Or Mid(data(i), 1, 1) = "t" Then
                '
                '----- compteur de sociétés commençant par "S" ou "T" --------
                '
                cpt_nom_socket = cpt_nom_socket + 1
                ligne_lue = data(i)
                tout = tout & ligne_lue & vbNewLine

            End If
        Next
        '
        '-------- écriture dans fichier provisoire -------
        '
        nom_fichier = "export/listbox.fic"
        FileOpen(1, nom_fichier, OpenMode.Output)
        Print(1, tout)
        FileClose(1)
        '
        '------- copie du fichier provisoire dans la listbox -----
        '
        List_Nom_Societes.Items.Clear()
        List_Nom_Societes.Items.AddRange(System.IO.File.ReadAllLines("export/listbox.fic", System.Text.Encoding.Default))
        '
        '----- suppression du fichier provisoire -----
        '
        System.IO.File.Delete("export/listbox.fic")
        '
        '------- message d'information -----------
        '
        If cpt_nom_socket = 0 Then
            My.Computer.Audio.Play("sons/button-31.wav")
            MsgBox("INFORMATION:" & vbLf &
                                    "- Il n'y a pas actuellement de SOCIÉTÉ(S)" & vbLf &
                                    "  commençant par S ou T." & vbLf & vbLf &
                                    "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")

            Exit Sub
        Else

        End If

    End Sub

    ''' <summary>
    ''' Same steps as the K/L handler, for names starting with U or V, plus the accented U forms.
    ''' </summary>
    Private Sub UVToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UVToolStripMenuItem.Click
        List_Nom_Societes.Items.Clear()
        TextBox47.Text = ""
        TextBox46.Text = ""
        TextBox45.Text = ""
        TextBox21.Text = ""
        TextBox14.Text = ""
        TextBox13.Text = ""
        '
        '---- Remet tous les champs à fond "Blanc" ----
        '
        TextBox47.BackColor = Color.LightGreen
        TextBox46.BackColor = Color.White
        TextBox45.BackColor = Color.White
        TextBox21.BackColor = Color.White
        TextBox14.BackColor = Color.White
        TextBox13.BackColor = Color.White
        Button27.Visible = False
        TextBox57.Visible = False
        '
        '---- Compteur de sociétés commençant par "U" ou "V" ----
        '
        Dim cpt_nom_socket As Integer = 0
        tout = ""
        Dim ligne_lue As String
        '
        '------- boucle de lecture dan BDD ---
        '
        For i = 0 To cpt Step 6
            '
            '------ lecture des noms de societes (1ère élément) ----
            '
            If Mid(data(i), 1, 1) = "U" Or Mid(data(i), 1, 1) = "u" Or Mid(data(i), 1, 1) = "V" Or Mid(data(i), 1, 1) = "v" Or Mid(data(i), 1, 1) = "Û" Or Mid(data(i), 1, 1) = "û" Or Mid(data(i), 1, 1) = "Ü" Or Mid(data(i), 1, 1) = "ü" Then
                '
                '----- compteur de sociétés commençant par "U" ou "V" --------
                '
                cpt_nom_socket = cpt_nom_socket + 1
                ' This handler also counts Û, û, Ü and ü as a U initial.
                ligne_lue = data(i)
                tout = tout & ligne_lue & vbNewLine

            End If
        Next
        '
        '-------- écriture dans fichier provisoire -------
        '
        nom_fichier = "export/listbox.fic"
        FileOpen(1, nom_fichier, OpenMode.Output)
        Print(1, tout)
        FileClose(1)
        '
        '------- copie du fichier provisoire dans la listbox -----
        '
        List_Nom_Societes.Items.Clear()
        List_Nom_Societes.Items.AddRange(System.IO.File.ReadAllLines("export/listbox.fic", System.Text.Encoding.Default))
        '
        '----- suppression du fichier provisoire -----
        '
        System.IO.File.Delete("export/listbox.fic")
        '
        '------- message d'information -----------
        '
        If cpt_nom_socket = 0 Then
            My.Computer.Audio.Play("sons/button-31.wav")
            MsgBox("INFORMATION:" & vbLf &
                                    "- Il n'y a pas actuellement de SOCIÉTÉ(S)" & vbLf &
                                    "  commençant par U ou V." & vbLf & vbLf &
                                    "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")

            Exit Sub
        Else

        End If
    End Sub

    ''' <summary>
    ''' Same steps as the K/L handler, for names starting with W or X.
    ''' </summary>
    Private Sub WXToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WXToolStripMenuItem.Click
        List_Nom_Societes.Items.Clear()
        TextBox47.Text = ""
        TextBox46.Text = ""
        TextBox45.Text = ""
        TextBox21.Text = ""
        TextBox14.Text = ""
        TextBox13.Text = ""
        '
        '---- Remet tous les champs à fond "Blanc" ----
        '
        TextBox47.BackColor = Color.LightGreen
        TextBox46.BackColor = Color.White
        TextBox45.BackColor = Color.White
        TextBox21.BackColor = Color.White
        TextBox14.BackColor = Color.White
        TextBox13.BackColor = Color.White
        Button27.Visible = False
        TextBox57.Visible = False
        '
        '---- Compteur de sociétés commençant par "W" ou "X" ----
        '
        Dim cpt_nom_socket As Integer = 0
        tout = ""
        Dim ligne_lue As String
        '
        '------- boucle de lecture dan BDD ---
        '
        For i = 0 To cpt Step 6
            '
            '------ lecture des noms de societes (1ère élément) ----
            '
            If Mid(data(i), 1, 1) = "W" Or Mid(data(i), 1, 1) = "w" Or Mid(data(i), 1, 1) = "X" Or Mid(data(i), 1, 1) = "x" Then
                '
                '----- compteur de sociétés commençant par "W" ou "X" --------
                '
                cpt_nom_socket = cpt_nom_socket + 1
                ligne_lue = data(i)
                tout = tout & ligne_lue & vbNewLine

            End If
        Next
        '
        '-------- écriture dans fichier provisoire -------
        '
        nom_fichier = "export/listbox.fic"
        FileOpen(1, nom_fichier, OpenMode.Output)
        Print(1, tout)
        FileClose(1)
        '
        '------- copie du fichier provisoire dans la listbox -----
        '
        List_Nom_Societes.Items.Clear()
        List_Nom_Societes.Items.AddRange(System.IO.File.ReadAllLines("export/listbox.fic", System.Text.Encoding.Default))
        '
        '----- suppression du fichier provisoire -----
        '
        System.IO.File.Delete("export/listbox.fic")
        '
        '------- message d'information -----------
        '
        If cpt_nom_socket = 0 Then
            My.Computer.Audio.Play("sons/button-31.wav")
            MsgBox("INFORMATION:" & vbLf &
                                    "- Il n'y a pas actuellement de SOCIÉTÉ(S)" & vbLf &
                                    "  commençant par W ou X." & vbLf & vbLf &
                                    "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")

            Exit Sub
        Else

        End If

    End Sub

    ''' <summary>
    ''' Same steps as the K/L handler, for names starting with Y or Z.
    ''' </summary>
    Private Sub ToolStripMenuItem21_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem21.Click
        List_Nom_Societes.Items.Clear()
        TextBox47.Text = ""
        TextBox46.Text = ""
        TextBox45.Text = ""
        TextBox21.Text = ""
        TextBox14.Text = ""
        TextBox13.Text = ""
        '
        '---- Remet tous les champs à fond "Blanc" ----
        '
        TextBox47.BackColor = Color.LightGreen
        TextBox46.BackColor = Color.White
        TextBox45.BackColor = Color.White
        TextBox21.BackColor = Color.White
        TextBox14.BackColor = Color.White
        TextBox13.BackColor = Color.White
        Button27.Visible = False
        TextBox57.Visible = False
        '
        '---- Compteur de sociétés commençant par "Y" ou "Z" ----
        '
        Dim cpt_nom_socket As Integer = 0
        tout = ""
        Dim ligne_lue As String
        '
        '------- boucle de lecture dan BDD ---
        '
        For i = 0 To cpt Step 6
            '
            '------ lecture des noms de societes (1ère élément) ----
            '
            If Mid(data(i), 1, 1) = "Y" Or Mid(data(i), 1, 1) = "y" Or Mid(data(i), 1, 1) = "Z" Or Mid(data(i), 1, 1) = "z" Then
                '
                '----- compteur de sociétés commençant par "Y" ou "Z" --------
                '
                cpt_nom_socket = cpt_nom_socket + 1
                ligne_lue = data(i)
                tout = tout & ligne_lue & vbNewLine

            End If
        Next
        '
        '-------- écriture dans fichier provisoire -------
        '
        nom_fichier = "export/listbox.fic"
        FileOpen(1, nom_fichier, OpenMode.Output)
        Print(1, tout)
        FileClose(1)
        '
        '------- copie du fichier provisoire dans la listbox -----
        '
        List_Nom_Societes.Items.Clear()
        List_Nom_Societes.Items.AddRange(System.IO.File.ReadAllLines("export/listbox.fic", System.Text.Encoding.Default))
        '
        '----- suppression du fichier provisoire -----
        '
        System.IO.File.Delete("export/listbox.fic")
        '
        '------- message d'information -----------
        '
        If cpt_nom_socket = 0 Then
            My.Computer.Audio.Play("sons/button-31.wav")
            MsgBox("INFORMATION:" & vbLf &
                                    "- Il n'y a pas actuellement de SOCIÉTÉ(S)" & vbLf &
                                    "  commençant par Y ou Z." & vbLf & vbLf &
                                    "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")

            Exit Sub
        Else

        End If
    End Sub

    Private Sub ToolStripMenuItem12_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem12.Click
        ' Opens the help file at the keyword index entry for the company directory. The .chm path
        ' is relative to the working directory.
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Aide Annuaire Sociétés")
    End Sub
    ''' <summary>
    ''' Clears and resets the list and the detail fields the same way the letter handlers do, then
    ''' swaps the directory panel for the entry panel. Because the list is emptied, going back to
    ''' the directory shows no names until a letter is chosen again.
    ''' </summary>
    Private Sub Button26_Click_3(sender As Object, e As EventArgs) Handles Button26.Click
        List_Nom_Societes.Items.Clear()
        TextBox47.Text = ""
        TextBox46.Text = ""
        TextBox45.Text = ""
        TextBox21.Text = ""
        TextBox14.Text = ""
        TextBox13.Text = ""
        '
        '---- Remet tous les champs à fond "Blanc" ----
        '
        TextBox47.BackColor = Color.LightGreen
        TextBox46.BackColor = Color.White
        TextBox45.BackColor = Color.White
        TextBox21.BackColor = Color.White
        TextBox14.BackColor = Color.White
        TextBox13.BackColor = Color.White
        Button27.Visible = False
        TextBox57.Visible = False
        Panel_Annuaire.Hide()
        panel_societe_saisie.Show()
    End Sub

End Class
