' Builds the alphabetical company directory panel. Companies are kept in a text file where each
' company takes six consecutive lines, the first being its name. The panel's Paint handler loads
' those lines into the shared data array and sets cpt to the last index. Menu handlers then walk
' data six lines at a time, keep names whose first character falls in a letter range (accented
' forms included), and fill List_Nom_Societes through a temporary file. Selecting a name copies
' that company's six lines into the six detail text boxes. Filters and selection depend on a paint
' having already filled data and cpt, and they share the form-level fields i and tout.
Imports System.IO
Imports System.IO.Directory
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Win32

Partial Public Class Menu_Base
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists every stored company name, with no filtering on the first letter, and clears the
    ''' detail boxes so no earlier selection stays on screen.
    ''' </summary>
    Private Sub ToutesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToutesToolStripMenuItem.Click
        List_Nom_Societes.Items.Clear()
        TextBox47.Text = ""
        TextBox46.Text = ""
        TextBox45.Text = ""
        TextBox21.Text = ""
        TextBox14.Text = ""
        TextBox13.Text = ""
        ' The name box is highlighted green and the other five detail boxes are reset to white;
        ' Button27 and TextBox57 stay hidden until a name is selected.
        TextBox47.BackColor = Color.LightGreen
        TextBox46.BackColor = Color.White
        TextBox45.BackColor = Color.White
        TextBox21.BackColor = Color.White
        TextBox14.BackColor = Color.White
        TextBox13.BackColor = Color.White
        Button27.Visible = False
        TextBox57.Visible = False


        ' trouve counts the names added, so zero means the file holds no company record at all.
        Dim trouve As Integer = 0
        Dim ligne_encours As String
        tout = ""
        ' Only every sixth line is a name: with a 12-line file cpt is 11, so i takes 0 and 6 and
        ' two names are collected. Names emptied from "/" still produce a blank line here.
        For i = 0 To cpt Step 6
            ligne_encours = data(i)
            tout = tout & ligne_encours & vbCrLf
            trouve = trouve + 1
        Next

        ' The CRLF-joined names are written with Print, which adds no line ending of its own, and
        ' then read back with ReadAllLines, so each name becomes one list item. The file is
        ' deleted right after.
        nom_fichier = "export/listbox.fic"
        FileOpen(1, nom_fichier, OpenMode.Output)
        Print(1, tout)
        FileClose(1)
        List_Nom_Societes.Items.Clear()
        ' Encoding.Default must match how FileOpen/Print wrote the file, or accented names would
        ' be read back wrongly.
        List_Nom_Societes.Items.AddRange(File.ReadAllLines("export/listbox.fic", System.Text.Encoding.Default))
        File.Delete("export/listbox.fic")

        ' Plays a sound and tells the user that no company is stored; when names were found,
        ' nothing more happens.
        If trouve = 0 Then
            My.Computer.Audio.Play("sons/button-31.wav")
            MsgBox("INFORMATION:" & vbLf &
                   "- Il n'y a pas de SOCIÉTÉ(S)de Mémorisées." & vbLf & vbLf &
                   "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")
        Else
        End If
    End Sub


    ''' <summary>
    ''' Lists companies whose name starts with E or F, including é, É, è and È.
    ''' </summary>
    Private Sub EFToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EFToolStripMenuItem.Click
        List_Nom_Societes.Items.Clear()
        TextBox47.Text = ""
        TextBox46.Text = ""
        TextBox45.Text = ""
        TextBox21.Text = ""
        TextBox14.Text = ""
        TextBox13.Text = ""
        ' Unlike the other filters, this one leaves the back colours and the visibility of
        ' TextBox57 as they are.
        Button27.Visible = False

        Dim trouve As Integer = 0
        Dim ligne_encours As String
        tout = ""
        ' i is a shared field and is reset here; the While loop advances it by 6 so that only the
        ' name line of each record is tested.
        i = 0
        While (i <= cpt)
            ' Mid(...,1,1) returns the first character; for an empty name it returns "", so blank
            ' records never match any letter.
            If Mid(data(i), 1, 1) = "E" Or Mid(data(i), 1, 1) = "e" Or Mid(data(i), 1, 1) = "é" Or Mid(data(i), 1, 1) = "É" Or Mid(data(i), 1, 1) = "è" Or Mid(data(i), 1, 1) = "È" Or Mid(data(i), 1, 1) = "F" Or Mid(data(i), 1, 1) = "f" Then
                trouve = trouve + 1
                ligne_encours = data(i)
                tout = tout & ligne_encours & vbCrLf
            End If
            i = i + 6
        End While

        ' Same temporary-file round trip as the other filters, so the list shows exactly the
        ' matching names in file order.
        nom_fichier = "export/listbox.fic"
        FileOpen(1, nom_fichier, OpenMode.Output)
        Print(1, tout)
        FileClose(1)
        List_Nom_Societes.Items.Clear()
        List_Nom_Societes.Items.AddRange(File.ReadAllLines("export/listbox.fic", System.Text.Encoding.Default))
        File.Delete("export/listbox.fic")

        If trouve = 0 Then
            My.Computer.Audio.Play("sons/button-31.wav")
            MsgBox("INFORMATION:" & vbLf &
                   "- Il n'y a pas actuellement de SOCIÉTÉ(S)" & vbLf &
                   "  commençant par E ou F." & vbLf & vbLf &
                   "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")
        Else
        End If
    End Sub

    ''' <summary>
    ''' Runs on every repaint of the panel and reloads the company file each time, so data and cpt
    ''' always mirror the file as of the last paint.
    ''' </summary>
    Private Sub Panel_Annuaire_Paint(sender As Object, e As PaintEventArgs) Handles Panel_Annuaire.Paint
        i = 0
        Dim i2 As Integer = 0
        Dim i3 As Integer = 0

        ' Closes file number 1 in case it is still open, since FileOpen(1, ...) below needs that
        ' number to be free.
        FileClose(1)

        MenuStrip3.Renderer = New MenuRendererDark

        line = ""
        ' line is cleared first, so numero_code stays empty unless flag_code_input assigns line.
        Call flag_code_input()

        numero_code = line
        If TextBox47.Text = "" Then Button27.Visible = False ' recup coordonnées entreprise

        Call charger_parametres()

        ' These fields are taken from data right after charger_parametres and before the company
        ' file overwrites data, so this order must be kept.
        nom = data(1)
        prenom = data(2)
        numero = data(6)
        relance = data(7)
        nbr_relance = data(8)

        Dim ligne_encours As String = ""


        nom_fichier = chemin_societes
        ' i starts at -1 and is incremented before each store, so the first line goes to data(0);
        ' an empty file leaves cpt at -1 and every later loop runs zero times.
        i = -1
        FileOpen(1, nom_fichier, OpenMode.Input)
        Do While Not EOF(1)
            i = i + 1
            data(i) = LineInput(1)
        Loop
        FileClose(1)

        ' cpt holds the index of the last line read, not the line count: 6 lines give cpt = 5.
        cpt = i
        For i = 0 To cpt
            ' A line holding only "/" marks an empty field and is shown as an empty string.
            If data(i) = "/" Then data(i) = ""
        Next
    End Sub

    ''' <summary>
    ''' Lists companies whose name starts with a digit from 0 to 9.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        List_Nom_Societes.Items.Clear()
        TextBox47.Text = ""
        TextBox46.Text = ""
        TextBox45.Text = ""
        TextBox21.Text = ""
        TextBox14.Text = ""
        TextBox13.Text = ""
        TextBox47.BackColor = Color.LightGreen
        TextBox46.BackColor = Color.White
        TextBox45.BackColor = Color.White
        TextBox21.BackColor = Color.White
        TextBox14.BackColor = Color.White
        TextBox13.BackColor = Color.White
        Button27.Visible = False
        TextBox57.Visible = False


        Dim trouve As Integer = 0
        Dim ligne_encours As String
        tout = ""
        i = 0
        While (i <= cpt)
            ' Each digit is compared as a one-character string; any other first character,
            ' including a space or a blank name, is skipped.
            If Mid(data(i), 1, 1) = "0" Or Mid(data(i), 1, 1) = "1" Or Mid(data(i), 1, 1) = "2" Or Mid(data(i), 1, 1) = "3" Or Mid(data(i), 1, 1) = "4" Or Mid(data(i), 1, 1) = "5" Or Mid(data(i), 1, 1) = "6" Or Mid(data(i), 1, 1) = "7" Or Mid(data(i), 1, 1) = "8" Or Mid(data(i), 1, 1) = "9" Then
                trouve = trouve + 1
                ligne_encours = data(i)
                tout = tout & ligne_encours & vbCrLf
            End If
            i = i + 6
        End While

        nom_fichier = "export/listbox.fic"
        FileOpen(1, nom_fichier, OpenMode.Output)
        Print(1, tout)
        FileClose(1)
        List_Nom_Societes.Items.Clear()
        List_Nom_Societes.Items.AddRange(File.ReadAllLines("export/listbox.fic", System.Text.Encoding.Default))
        File.Delete("export/listbox.fic")

        If trouve = 0 Then
            My.Computer.Audio.Play("sons/button-31.wav")
            MsgBox("INFORMATION:" & vbLf &
                   "- Il n'y a pas actuellement de SOCIÉTÉ(S)" & vbLf &
                   "  commençant par 0 à 9." & vbLf & vbLf &
                   "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")
        Else
        End If
    End Sub

    ''' <summary>
    ''' Fills the six detail boxes from the record whose name equals the selected text.
    ''' </summary>
    Private Sub List_Nom_Societes_SelectedIndexChanged(sender As Object, e As EventArgs) Handles List_Nom_Societes.SelectedIndexChanged
        List_Nom_Societes.BackColor = Color.White

        Dim nom_societe_select As Object
        nom_societe_select = List_Nom_Societes.Text
        ' The loop does not stop at the first match, so if two records share a name, the last
        ' one's fields are shown.
        For i = 0 To cpt Step 6
            If data(i) = nom_societe_select Then
                TextBox47.Text = data(i)
                ' The five lines after the name, data(i + 1) to data(i + 5), hold the rest of the
                ' record in a fixed order.
                TextBox46.Text = data(i + 1)
                TextBox45.Text = data(i + 2)
                TextBox21.Text = data(i + 3)
                TextBox14.Text = data(i + 4)
                TextBox13.Text = data(i + 5)
            End If
        Next
        ' Button27 and TextBox57 become visible even when no record matched, for example after
        ' selecting a blank item.
        Button27.Visible = True
        TextBox57.Visible = True
    End Sub

    ''' <summary>
    ''' Lists companies whose name starts with A or B, including the accented capital and small
    ''' forms of A.
    ''' </summary>
    Private Sub ToolStripMenuItem9_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem9.Click
        List_Nom_Societes.Items.Clear()
        TextBox47.Text = ""
        TextBox46.Text = ""
        TextBox45.Text = ""
        TextBox21.Text = ""
        TextBox14.Text = ""
        TextBox13.Text = ""
        TextBox47.BackColor = Color.LightGreen
        TextBox46.BackColor = Color.White
        TextBox45.BackColor = Color.White
        TextBox21.BackColor = Color.White
        TextBox14.BackColor = Color.White
        TextBox13.BackColor = Color.White
        Button27.Visible = False
        TextBox57.Visible = False


        Dim trouve As Integer = 0
        Dim ligne_encours As String
        tout = ""
        i = 0
        While (i <= cpt)
            ' Only the listed accented forms of A are accepted; any other accented variant is not
            ' matched.
            If Mid(data(i), 1, 1) = "A" Or Mid(data(i), 1, 1) = "a" Or Mid(data(i), 1, 1) = "à" Or Mid(data(i), 1, 1) = "á" Or Mid(data(i), 1, 1) = "â" Or Mid(data(i), 1, 1) = "ã" Or Mid(data(i), 1, 1) = "Á" Or Mid(data(i), 1, 1) = "Â" Or Mid(data(i), 1, 1) = "À" Or Mid(data(i), 1, 1) = "Ã" Or Mid(data(i), 1, 1) = "B" Or Mid(data(i), 1, 1) = "b" Then
                trouve = trouve + 1
                ligne_encours = data(i)
                tout = tout & ligne_encours & vbCrLf
            End If
            i = i + 6
        End While

        nom_fichier = "export/listbox.fic"
        FileOpen(1, nom_fichier, OpenMode.Output)
        Print(1, tout)
        FileClose(1)
        List_Nom_Societes.Items.Clear()
        List_Nom_Societes.Items.AddRange(File.ReadAllLines("export/listbox.fic", System.Text.Encoding.Default))
        File.Delete("export/listbox.fic")

        If trouve = 0 Then
            My.Computer.Audio.Play("sons/button-31.wav")
            MsgBox("INFORMATION:" & vbLf &
                   "- Il n'y a pas actuellement de SOCIÉTÉ(S)" & vbLf &
                   "  commençant par A ou B." & vbLf & vbLf &
                   "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")
        Else
        End If
    End Sub

    ''' <summary>
    ''' Lists companies whose name starts with C or D, including ç.
    ''' </summary>
    Private Sub ToolStripMenuItem11_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem11.Click
        List_Nom_Societes.Items.Clear()
        TextBox47.Text = ""
        TextBox46.Text = ""
        TextBox45.Text = ""
        TextBox21.Text = ""
        TextBox14.Text = ""
        TextBox13.Text = ""
        TextBox47.BackColor = Color.LightGreen
        TextBox46.BackColor = Color.White
        TextBox45.BackColor = Color.White
        TextBox21.BackColor = Color.White
        TextBox14.BackColor = Color.White
        TextBox13.BackColor = Color.White
        Button27.Visible = False
        TextBox57.Visible = False


        Dim trouve As Integer = 0
        Dim ligne_encours As String
        tout = ""
        i = 0
        While (i <= cpt)
            ' Only the small ç is tested; a name starting with a capital Ç is not listed.
            If Mid(data(i), 1, 1) = "C" Or Mid(data(i), 1, 1) = "c" Or Mid(data(i), 1, 1) = "ç" Or Mid(data(i), 1, 1) = "D" Or Mid(data(i), 1, 1) = "d" Then
                trouve = trouve + 1
                ligne_encours = data(i)
                tout = tout & ligne_encours & vbCrLf
            End If
            i = i + 6
        End While

        nom_fichier = "export/listbox.fic"
        FileOpen(1, nom_fichier, OpenMode.Output)
        Print(1, tout)
        FileClose(1)
        List_Nom_Societes.Items.Clear()
        List_Nom_Societes.Items.AddRange(File.ReadAllLines("export/listbox.fic", System.Text.Encoding.Default))
        File.Delete("export/listbox.fic")

        If trouve = 0 Then
            My.Computer.Audio.Play("sons/button-31.wav")
            MsgBox("INFORMATION:" & vbLf &
                   "- Il n'y a pas actuellement de SOCIÉTÉ(S)" & vbLf &
                   "  commençant par C ou D." & vbLf & vbLf &
                   "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")
        Else
        End If
    End Sub

    ''' <summary>
    ''' Lists companies whose name starts with G or H, in upper or lower case; no accented forms are
    ''' tested.
    ''' </summary>
    Private Sub GHToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GHToolStripMenuItem.Click
        List_Nom_Societes.Items.Clear()
        TextBox47.Text = ""
        TextBox46.Text = ""
        TextBox45.Text = ""
        TextBox21.Text = ""
        TextBox14.Text = ""
        TextBox13.Text = ""
        TextBox47.BackColor = Color.LightGreen
        TextBox46.BackColor = Color.White
        TextBox45.BackColor = Color.White
        TextBox21.BackColor = Color.White
        TextBox14.BackColor = Color.White
        TextBox13.BackColor = Color.White
        Button27.Visible = False
        TextBox57.Visible = False

        Dim trouve As Integer = 0
        Dim ligne_encours As String
        tout = ""
        i = 0
        While (i <= cpt)
            If Mid(data(i), 1, 1) = "G" Or Mid(data(i), 1, 1) = "g" Or Mid(data(i), 1, 1) = "H" Or Mid(data(i), 1, 1) = "h" Then
                trouve = trouve + 1
                ligne_encours = data(i)
                tout = tout & ligne_encours & vbCrLf
            End If
            i = i + 6
        End While

        nom_fichier = "export/listbox.fic"
        FileOpen(1, nom_fichier, OpenMode.Output)
        Print(1, tout)
        FileClose(1)
        List_Nom_Societes.Items.Clear()
        List_Nom_Societes.Items.AddRange(File.ReadAllLines("export/listbox.fic", System.Text.Encoding.Default))
        File.Delete("export/listbox.fic")

        If trouve = 0 Then
            My.Computer.Audio.Play("sons/button-31.wav")
            MsgBox("INFORMATION:" & vbLf &
                   "- Il n'y a pas actuellement de SOCIÉTÉ(S)" & vbLf &
                   "  commençant par G ou H." & vbLf & vbLf &
                   "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")
        Else
        End If
    End Sub

    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        List_Nom_Societes.Items.Clear()
        TextBox47.Text = ""
        TextBox46.Text = ""
        TextBox45.Text = ""
        TextBox21.Text = ""
        TextBox14.Text = ""
        TextBox13.Text = ""
        TextBox47.BackColor = Color.LightGreen
        TextBox46.BackColor = Color.White
        TextBox45.BackColor = Color.White
        TextBox21.BackColor = Color.White
        TextBox14.BackColor = Color.White
        TextBox13.BackColor = Color.White
        Button27.Visible = False
        TextBox57.Visible = False


        Dim trouve As Integer = 0
        Dim ligne_encours As String
        tout = ""
        i = 0
        While (i <= cpt)
            If Mid(data(i), 1, 1) = "I" Or Mid(data(i), 1, 1) = "i" Or Mid(data(i), 1, 1) = "J" Or Mid(data(i), 1, 1) = "j" Or Mid(data(i), 1, 1) = "Î" Or Mid(data(i), 1, 1) = "î" Or Mid(data(i), 1, 1) = "Ï" Or Mid(data(i), 1, 1) = "ï" Then
                trouve = trouve + 1
                ligne_encours = data(i)
                tout = tout & ligne_encours & vbCrLf
            End If
            i = i + 6
        End While

        nom_fichier = "export/listbox.fic"
        FileOpen(1, nom_fichier, OpenMode.Output)
        Print(1, tout)
        FileClose(1)
        List_Nom_Societes.Items.Clear()
        List_Nom_Societes.Items.AddRange(File.ReadAllLines("export/listbox.fic", System.Text.Encoding.Default))
        File.Delete("export/listbox.fic")

        ' The message names the I/J range; as in the other filters, it appears only when no name
        ' matched.
        If trouve = 0 Then
            My.Computer.Audio.Play("sons/button-31.wav")
            MsgBox("INFORMATION:" & vbLf &
                   "- Il n'y a pas actuellement de SOCIÉTÉ(S)" & vbLf &
                   "  commençant par I ou J." & vbLf & vbLf &
                   "- Veuillez Continuer...", MsgBoxStyle.OkOnly, "INFORMATION")
        Else
        End If
    End Sub
End Class
