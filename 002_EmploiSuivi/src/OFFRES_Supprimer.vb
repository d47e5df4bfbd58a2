''' <summary>
''' A Windows Forms window lists saved job offers in a grid and deletes the one the user clicks
''' after a Yes/No confirmation. Load fills the grid through shared routines, hides or shows the
''' third follow-up columns depending on nbr_relance, and fades the form in with Timer1. A confirmed
''' click rewrites the offers list from the remaining grid cells. It then removes that offer's block
''' from three per-user .fic files and refreshes the counters on Menu_Base. Nearly all state lives
''' in shared globals (data, data_doc, cpt, tout, numero_code, flag_sauve), so the order of these
''' calls matters.
''' </summary>
Public Class OFFRES_Supprimer
    ''' <summary>
    ''' Combined with winHide as the dwFlags argument of the Win32 AnimateWindow call, so that the
    ''' window fades out over one second when it closes.
    ''' </summary>
    Private Const AW_BLEND As Integer = &H80000
    Private winHide As Integer = &H10000
    Private winBlend As Integer = AW_BLEND
    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

    Private Sub DataGridView1_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellMouseEnter
        ' Whole-row selection is set on every hover, so a click always highlights the full offer
        ' that would be deleted.
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        ' Row index -1 is the header row, which has no cell to attach a tooltip to.
        If e.RowIndex = -1 Then Exit Sub

        ' The conditions cover every column from 0 through 12, so every data cell of the row gets
        ' the tooltip.
        If e.ColumnIndex = 0 Or e.ColumnIndex = 1 Or e.ColumnIndex = 2 Or e.ColumnIndex = 3 Or e.ColumnIndex = 4 Or e.ColumnIndex = 5 Or e.ColumnIndex = 7 Or e.ColumnIndex = 9 Or e.ColumnIndex = 11 Or e.ColumnIndex = 6 Or e.ColumnIndex = 8 Or e.ColumnIndex = 10 Or e.ColumnIndex = 12 Then
            With DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
                .ToolTipText = "Cliquez pour Supprimer..."
            End With
        End If
    End Sub



    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Dim repm As String = ""

        ' Clicks on row or column headers return before any confirmation or deletion.
        If e.ColumnIndex = -1 Then Exit Sub
        If e.RowIndex = -1 Then Exit Sub

        If son = 1 Then My.Computer.Audio.Play("sons/Attention.wav") Else My.Computer.Audio.Play("sons/button-31.wav")
        ' The style 36 is the Yes/No buttons plus the question icon, and MsgBox returns 6 when Yes
        ' is pressed. Any other answer leaves everything untouched.
        repm = MsgBox("Voulez-vous vraiment supprimer cette Offre ?" & vbLf & vbLf & "ATTENTION:" & vbLf & " - En supprimant des Offres vous allez:" & vbLf & "     * Perdre le Texte Original de l'Offre." & vbLf & "     * Perdre le Texte RÉPONSE de l'Offre." & vbLf & "     * Modifier vos Statistiques de Recherche." & vbLf, 36, "Valider Suppression d'une Offre")
        If repm <> "6" Then Exit Sub

        ' This call comes before numero_code is used in the file paths below.
        Call flag_code_input()
        ' Column 0 holds the offer number, which is read before the row is removed because it is
        ' the key searched for in the three document files.
        numero_doc_offre = DataGridView1.Item(0, e.RowIndex).Value()

        DataGridView1.Rows.Remove(DataGridView1.CurrentRow)

        ' Each grid row is 13 cells, stored one after another in data, so cpt is the last cell
        ' index. With three rows cpt is 38; after one row is removed it becomes 25, covering the
        ' 26 cells of the two rows left.
        cpt = cpt - 13
        Dim c As Integer = -1
        pplig = 0
        Dim item As String
        ' Walks the grid row by row. c counts columns 0–12 and wraps to 0 while pplig moves to the
        ' next row, so i = 13 reads cell (0, 1). Empty cells are stored as "/" so that no line of
        ' the saved list is blank.
        For i = 0 To cpt
            c += 1
            If c = 13 Then
                c = 0
                pplig += 1
            End If
            If DataGridView1.Item(c, pplig).Value = "" Then DataGridView1.Item(c, pplig).Value = "/"
            data(i) = DataGridView1.Item(c, pplig).Value
        Next

        For c = 0 To cpt Step +1
            item = data(c)
            tout = tout & item & vbNewLine
        Next
        Call sauver_offres()
        Call Lire_Doc()

        ' Finds the first entry equal to the offer number and marks it as "/". It also marks the
        ' entry just before it and every entry after it up to, but not including, the next
        ' "NUMERO". The GoTo leaves both loops, so only the first match is removed. For entries X,
        ' 42, A, B, NUMERO with 42 deleted, indexes 0 to 3 are marked.
        For i = 0 To cpt_doc
            If data_doc(i) = numero_doc_offre.ToString Then
                data_doc(i - 1) = "/"
                For j = i To cpt_doc
                    If data_doc(j) = "NUMERO" Then
                        GoTo fin_doc
                    Else
                        data_doc(j) = "/"

                    End If
                Next
            End If
        Next
fin_doc:

        tout = ""
        ' Rebuilds the file from the unmarked entries only. Any entry whose own text is "/" is
        ' dropped as well.
        For i = 0 To cpt_doc
            If data_doc(i) <> "/" Then tout = tout & data_doc(i) & vbNewLine
        Next

        nom_fichier = "files/" & numero_code & "/" & numero_code & "_Offre_Document.fic"
        ' OpenMode.Output truncates the file, so it is replaced entirely by the filtered text.
        FileOpen(01, nom_fichier, OpenMode.Output)
        Print(1, tout)
        FileClose(01)

        Call Lire_DOC_OUI()

        ' The same scan-and-rewrite is applied to data_doc, here bounded by cpt_doc_oui, for the
        ' _OUI file.
        For i = 0 To cpt_doc_oui
            If data_doc(i) = numero_doc_offre.ToString Then
                data_doc(i - 1) = "/"
                For j = i To cpt_doc_oui
                    If data_doc(j) = "NUMERO" Then
                        GoTo fin_doc_oui
                    Else
                        data_doc(j) = "/"
                    End If
                Next
            End If
        Next
fin_doc_oui:

        tout = ""
        For i = 0 To cpt_doc_oui
            If data_doc(i) <> "/" Then tout = tout & data_doc(i) & vbNewLine
        Next

        nom_fichier = "files/" & numero_code & "/" & numero_code & "_OUI.fic"
        FileOpen(01, nom_fichier, OpenMode.Output)
        Print(1, tout)
        FileClose(01)

        Call Lire_DOC_REFUS()

        ' The same removal again for the _REFUS file, bounded by cpt_doc_refus.
        For i = 0 To cpt_doc_refus
            If data_doc(i) = numero_doc_offre.ToString Then
                data_doc(i - 1) = "/"
                For j = i To cpt_doc_refus
                    If data_doc(j) = "NUMERO" Then
                        GoTo fin_doc_refus
                    Else
                        data_doc(j) = "/"
                    End If
                Next
            End If
        Next
fin_doc_refus:

        tout = ""
        For i = 0 To cpt_doc_refus
            If data_doc(i) <> "/" Then tout = tout & data_doc(i) & vbNewLine
        Next

        nom_fichier = "files/" & numero_code & "/" & numero_code & "_REFUS.fic"
        FileOpen(01, nom_fichier, OpenMode.Output)
        Print(1, tout)
        FileClose(01)

        Call chargement_offres()
        Call nombre_offres_offres()
        Call nombre_relances()
        ' When follow-ups remain, the count is shown and the blinking starts. Otherwise Timer1 on
        ' Menu_Base is stopped and the label and button are reset to white and "0". Str adds a
        ' leading space to positive numbers.
        If cpt_relances <> 0 Then
            Menu_Base.TextBox20.Text = Str(cpt_relances)
            Call relances_clignotement()
        Else
            Menu_Base.Timer1.Stop()
            Menu_Base.TextBox20.ForeColor = Color.White
            Menu_Base.TextBox20.Text = "0"
            Menu_Base.bt_relances.ForeColor = Color.White
            Menu_Base.bt_relances.Text = "Relances"
        End If

        Call nombre_suivis()
        ' The same pattern for pending entries, using Timer5, TextBox3 and Button24.
        If cpt_saisies <> 0 Then
            Menu_Base.TextBox3.Text = Str(cpt_saisies)
            Call saisies_clignotement()
        Else
            Menu_Base.Timer5.Stop()
            Menu_Base.TextBox3.ForeColor = Color.White
            Menu_Base.TextBox3.Text = "0"
            Menu_Base.Button24.ForeColor = Color.White
            Menu_Base.Button24.Text = "Suivis"
        End If
        Menu_Base.TextBox9.Text = Str(cpt_offres)
        Menu_Base.TextBox22.Text = Str(cpt_societes)

        ' The deletion counter is kept on disk, so it counts across sessions. The reminder below
        ' fires only on the deletion that brings it to exactly 5.
        flag_sauve += 1
        nom_fichier = "files/" & numero_code & "/" & numero_code & "_flag_sauve.fic"
        FileOpen(01, nom_fichier, OpenMode.Output)
        Print(1, flag_sauve)
        FileClose(01)


        If son = 1 Then
            My.Computer.Audio.Play("sons/Suppression_effectuee.wav")
            ' Audio.Play returns at once, so the four-second pause keeps the next sound from
            ' cutting this one off. It also freezes the window for that time.
            Threading.Thread.Sleep(4000)
        End If

        Menu_Base.Label89.Text = "! SUPPRESSION RÉUSSIE !"
        duree = 8
        Call sauve_reussie_clignotement()

        If flag_sauve = 5 Then
            If son = 1 Then
                My.Computer.Audio.Play("sons/Sauvegarde_Generale.wav")
            End If
            Menu_Base.Label88.Text = "Pensez à effectuer une Sauvegarde"
            Call message_sauve_clignotement()
        End If
        ' The info popup is shown before this form closes, so it stays on screen after the
        ' deletion.
        Popup_Info.Show()
        Me.Close()
    End Sub


    Private Sub Supprimer_Offres_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            MenuStrip1.Renderer = New MenuRendererDark()

            ' tout is cleared before each loading call because the routines append to it.
            Dim chco As Integer = 0, chli As Integer = -1
            tout = ""
            Call chargement_offres()
            Call flag_code_input()
            Call charger_parametres()

            ' Positions 7 and 8 of the shared data array are read right after charger_parametres,
            ' before the offers are loaded again.
            relance = data(7)
            nbr_relance = data(8)


            With DataGridView1

                .ColumnHeadersDefaultCellStyle.BackColor = Color.Black
                .ColumnHeadersDefaultCellStyle.ForeColor = Color.White
                .RowsDefaultCellStyle.BackColor = Color.White
                .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
                .MultiSelect = False


                .Columns("date_1_offre").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("rep1_offre").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("date2_offre").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("reponse2_offre").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("date3_offre").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("reponse3_offre").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("date_buttoir_offre").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                ' Every displayed column is read-only, so the grid can only be clicked, never
                ' edited.
                DataGridView1.Columns("Origine").ReadOnly = True

                DataGridView1.Columns("libelle_offre").ReadOnly = True

                DataGridView1.Columns("nom_societe_offre").ReadOnly = True

                DataGridView1.Columns("contact_offre").ReadOnly = True

                DataGridView1.Columns("type_contact_offre").ReadOnly = True

                DataGridView1.Columns("date_1_offre").ReadOnly = True

                DataGridView1.Columns("rep1_offre").ReadOnly = True

                DataGridView1.Columns("date2_offre").ReadOnly = True

                DataGridView1.Columns("reponse2_offre").ReadOnly = True

                DataGridView1.Columns("date3_offre").ReadOnly = True

                DataGridView1.Columns("reponse3_offre").ReadOnly = True

                DataGridView1.Columns("date_buttoir_offre").ReadOnly = True
            End With

            tout = ""

            Call chargement_offres()

            ' One follow-up hides the third date/answer pair. Two follow-ups show it and widen the
            ' grid, button and form by 170 pixels each (1280→1450, 1185→1355, 1324→1494). Equal
            ' minimum and maximum sizes lock the form size. Any other value keeps the designer
            ' layout.
            If nbr_relance = 1 Then
                DataGridView1.Columns("date3_offre").Visible = False
                DataGridView1.Columns("reponse3_offre").Visible = False
                DataGridView1.Width = 1280
                bt_supprimer_offres_fermer.Location = New Point(1185, 341)
                Me.MaximumSize = New Size(1324, 433)
                Me.MinimumSize = New Size(1324, 433)
            End If
            If nbr_relance = 2 Then
                DataGridView1.Columns("date3_offre").Visible = True
                DataGridView1.Columns("reponse3_offre").Visible = True
                DataGridView1.Width = 1450
                bt_supprimer_offres_fermer.Location = New Point(1355, 341)
                Me.MaximumSize = New Size(1494, 433)
                Me.MinimumSize = New Size(1494, 433)
            End If

            Call Affichage_Suppressions()


            ' The form starts almost transparent and Timer1 raises the opacity by 0.1 per tick.
            ' Nine ticks take it from 0.1 to 1.
            Timer1.Enabled = True
            Me.Opacity = 0.1


        Catch ex As Exception
            ' Any failure while loading is written, with the full exception text, to a fixed log
            ' file that is overwritten each time. An alert sound is then played before erreur is
            ' called.
            Dim erreur_texte As String = "! Erreur dans le code : log_Supprimer_Offres_01 !" & vbNewLine & vbNewLine
            erreur_texte = erreur_texte & "Description :" & vbNewLine & ex.ToString
            Dim nom_fichier As String = "erreurs/log_Supprimer_Offres_01.txt"
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, erreur_texte)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Call erreur()
        End Try

    End Sub

    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        ' A right-click on a data cell only shows a notice that copying is not possible in this
        ' window. Clicks on headers are ignored.
        If e.Button = MouseButtons.Right Then
            If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("ATTENTION - COPIE:" & vbLf & "- COPIE Impossible ici:" & vbLf & "  * Pour Copier l'Offre, vous devez vous situer" & vbLf & "    dans des LISTES ou MODIFICATIONS." & vbLf & vbLf & "- Cliquez pour Fermer")
            End If
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As System.EventArgs) Handles bt_supprimer_offres_fermer.Click
        ' The window fades out over 1000 ms with the hide and blend flags before Close is called.
        Call AnimateWindow(Me.Handle.ToInt32(), 1000, winHide Or winBlend)
        Me.Close()
    End Sub

    Private Sub AideSpécifiqueToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideSpécifiqueToolStripMenuItem.Click
        ' Opens the compiled help file at the keyword index entry for offer deletion.
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Suppression d'Offres")
    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked

    End Sub

    Private Sub Supprimer_Offres_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Call AnimateWindow(Me.Handle.ToInt32(), 1000, winHide Or winBlend)
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Opens url_emploi_suivi with the shell's default handler.
        System.Diagnostics.Process.Start(url_emploi_suivi)
    End Sub

    Private Sub FermerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FermerToolStripMenuItem.Click
        Call AnimateWindow(Me.Handle.ToInt32(), 1000, winHide Or winBlend)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Counterpart of the fade-in started in Load. The timer switches itself off once full opacity
    ''' is reached.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Me.Opacity += 0.1
        If Me.Opacity = 1 Then Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' A ToolStrip renderer that paints the menu in blue shades instead of the default professional
    ''' look.
    ''' </summary>
    Public Class MenuRendererDark
        Inherits ToolStripProfessionalRenderer

        Private ColorUnsel As Color = Color.DodgerBlue
        Private ColorSel As Color = Color.LightSkyBlue

        Protected Overrides Sub OnRenderMenuItemBackground(ByVal e As System.Windows.Forms.ToolStripItemRenderEventArgs)
            Dim rc As New Rectangle(Point.Empty, e.Item.Size)
            ' IIf evaluates both colours and returns Object, which is why the result is cast back
            ' to Color. The selected (hovered) item gets the lighter blue.
            Dim cbg As Color = CType(IIf(e.Item.Selected, ColorSel, ColorUnsel), Color)

            Using sb As New SolidBrush(cbg)
                e.Graphics.FillRectangle(sb, rc)
            End Using

        End Sub

        ''' <summary>
        ''' The base separator is drawn first and then covered with solid blue. On top, a black line
        ''' at y = 3 and a white line at y = 4 start at x = 32 and end at the item's right edge.
        ''' </summary>
        Protected Overrides Sub OnRenderSeparator(ByVal e As System.Windows.Forms.ToolStripSeparatorRenderEventArgs)
            MyBase.OnRenderSeparator(e)
            Using brush As New SolidBrush(Color.DodgerBlue)
                Dim rec As New Rectangle(0, 0, e.Item.Width, e.Item.Height)
                e.Graphics.FillRectangle(brush, rec)
            End Using

            Dim verticalLinesRectDark As New Rectangle(32, 3, e.Item.Width - 32, 1)
            e.Graphics.FillRectangle(Brushes.Black, verticalLinesRectDark)

            Dim verticalLinesRectWhite As New Rectangle(32, 4, e.Item.Width - 32, 1)
            e.Graphics.FillRectangle(Brushes.White, verticalLinesRectWhite)
        End Sub
    End Class

End Class
