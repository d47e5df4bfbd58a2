''' <summary>
''' Résultat d'une recherche du Menu Principal : liste les Offres dont le champ choisi par
''' recherche (1 N° d'Offre, 2 Origine, 3 Société, 4 Date) est égal à recherche_choix.
''' </summary>
Public Class Recherche_Offres_par_numero
    ''' <summary>
    ''' The handle is passed as an Integer through Handle.ToInt32. Fermer_Click combines winHide
    ''' with winBlend to fade the window out over 1000 ms before Close.
    ''' </summary>
    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Private Const AW_BLEND As Integer = &H80000
    Private winHide As Integer = &H10000
    Private winBlend As Integer = AW_BLEND

    ''' <summary>
    ''' Order matters here: charger_parametres fills data with the settings, which are copied out at
    ''' once, because nombre_offres_offres later refills the same data array with offers.
    ''' </summary>
    Private Sub Recherche_Offres_par_numero_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            MenuStrip1.Renderer = New OFFRES_Lister.MenuRendererDark()
            Label12.Text = copyright

            flag_code_input()
            charger_parametres()
            nom = data(1)
            prenom = data(2)
            ' CInt throws on a non-numeric setting, which sends the whole load to the Catch block.
            relance = CInt(data(7))
            nbr_relance = CInt(data(8))
            Label7.Text = nom + "  " + prenom

            ' With one reminder, the second reply pair is hidden; the grid and form are narrowed
            ' and the close button and Label18 move to match.
            If nbr_relance = 1 Then
                DataGridView1.Columns("reponse2_offre").Visible = False
                DataGridView1.Columns("relance2_offre").Visible = False
                DataGridView1.Width = 1330
                bt_lister_offres_fermer.Location = New Point(1250, 343)
                Label18.Location = New Point(1251, 39)
                Me.Width = 1380
            End If

            ' Champ de l'offre comparé selon la recherche : 0 N°, 1 Origine, 3 Société, 6 Date.
            Dim champ() As Integer = {0, 0, 1, 3, 6}
            ' Index 0 of both arrays is a filler so recherche can index them directly; a value
            ' outside 0 to 4 throws and ends the load in the Catch block.
            Dim libelle() As String = {"", "N° d'Offre", "ORIGINE", "SOCIÉTÉ", "DATE"}
            Label1.Text = "Recherche par " & libelle(recherche) & " : " & recherche_choix

            ' Charge les offres dans data (13 lignes par offre), réponses mises en majuscules.
            nombre_offres_offres()
            Lire_Doc()
            Dim rond_rouge As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
            Dim rond_vert As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")

            ' Records are 13 fields long and k points at the first one. For recherche 3 and k =
            ' 26, data(29) is compared, the Société of the third offer. Each pass reads up to
            ' data(k + 12), so data must hold a whole record for every k up to cpt.
            For k As Integer = 0 To cpt Step 13
                Dim valeur As String = data(k + champ(recherche))
                ' Comme dans la liste du Menu, INCONNU_n et SPONTANÉE_n se cherchent par leur préfixe.
                If recherche = 1 And Mid(valeur, 1, 7) = "INCONNU" Then valeur = "INCONNU"
                If recherche = 1 And Mid(valeur, 1, 9) = "SPONTANÉE" Then valeur = "SPONTANÉE"
                If valeur = recherche_choix Then
                    ' Rows.Add returns the index of the new row, which the icon line below uses.
                    Dim ligne As Integer = DataGridView1.Rows.Add(data(k), data(k + 1), data(k + 2), data(k + 3), data(k + 4), data(k + 5), data(k + 6), data(k + 7), data(k + 8), data(k + 9), data(k + 10), data(k + 11), data(k + 12))
                    ' Colonne 13 : point vert si le Texte Original de l'offre existe, rouge sinon.
                    DataGridView1.Rows(ligne).Cells(13).Value = If(Array.IndexOf(data_doc, data(k), 0, cpt_doc + 1) >= 0, rond_vert, rond_rouge)
                End If
            Next
            ' Str puts a leading space before a positive number, so 5 rows show as " 5".
            Label10.Text = Str(DataGridView1.RowCount)

            ' Colonne 14 : croix par défaut ; pour une réponse OUI ou REFUS (colonnes 7, 9, 11), point
            ' rouge, vert si le texte de la réponse est mémorisé.
            Dim rond_croix As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Croix.png")
            For Each row As DataGridViewRow In DataGridView1.Rows
                row.Cells(14).Value = rond_croix
                ' Every listed row first gets the cross; a row with an OUI or REFUS reply in any
                ' of the three reply columns gets the red point instead.
                If reponse(row, "OUI") Or reponse(row, "REFUS") Then row.Cells(14).Value = rond_rouge
            Next
            Lire_DOC_OUI()
            For Each row As DataGridViewRow In DataGridView1.Rows
                ' After Lire_DOC_OUI, data_doc is searched only up to cpt_doc_oui, and only rows
                ' with an OUI reply can turn green.
                If reponse(row, "OUI") And Array.IndexOf(data_doc, row.Cells(0).Value, 0, cpt_doc_oui + 1) >= 0 Then row.Cells(14).Value = rond_vert
            Next
            Lire_DOC_REFUS()
            For Each row As DataGridViewRow In DataGridView1.Rows
                ' The same rule applies to REFUS, bounded by cpt_doc_refus. A row holding both
                ' replies can end green from either list.
                If reponse(row, "REFUS") And Array.IndexOf(data_doc, row.Cells(0).Value, 0, cpt_doc_refus + 1) >= 0 Then row.Cells(14).Value = rond_vert
            Next

            With DataGridView1
                .ColumnHeadersDefaultCellStyle.BackColor = Color.Black
                .ColumnHeadersDefaultCellStyle.ForeColor = Color.White
                .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
                .EditMode = DataGridViewEditMode.EditProgrammatically
            End With
        Catch ex As Exception
            Dim description_erreur As String = "! Erreur dans le code : log_Recherche_Offres_01 !" + vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            FileOpen(1, "erreurs/log_Recherche_Offres_01.txt", OpenMode.Output)
            Print(1, description_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    ''' <summary>
    ''' The reply columns are 7, 9 and 11. Or evaluates all three comparisons.
    ''' </summary>
    Private Function reponse(row As DataGridViewRow, valeur As String) As Boolean
        Return row.Cells(7).Value = valeur Or row.Cells(9).Value = valeur Or row.Cells(11).Value = valeur
    End Function

    ''' <summary>
    ''' Un clic dans la colonne O.Doc affiche le Texte Original de l'offre, ou propose de l'ajouter
    ''' avec Doc_Ajout, qui remet ensuite le point de la ligne Ligne_doc de cette grille (flag_fenetre 3).
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            ' A header click gives RowIndex -1; only the O.Doc column reacts.
            If e.RowIndex < 0 Or e.ColumnIndex <> 13 Then Exit Sub

            ' The offer number is stored in numero_doc_offre before either window opens.
            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
            ' data_doc is read again on each click instead of reusing the copy from Load.
            Lire_Doc()
            ' The first match shows the existing text and exits, so no second one is offered.
            For k As Integer = 0 To cpt_doc
                If data_doc(k) = numero_doc_offre Then
                    My.Computer.Audio.Play("sons/679.wav")
                    If MsgBox("Information:" & vbLf & vbLf & "- Il y a déjà un Texte Original pour cette Offre." & vbLf & "  Le Point est Vert..." & vbLf & vbLf & "- Voulez-vous Afficher le Texte Original de cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.Yes Then
                        Doc_Affichage.Show()
                    End If
                    Exit Sub
                End If
            Next

            My.Computer.Audio.Play("sons/679.wav")
            If MsgBox("Information:" & vbLf & vbLf & "- Il n'y a pas encore de Texte d'Origine pour cette Offre." & vbLf & "  Le Point est rouge..." & vbLf & vbLf & "- Voulez-vous Ajouter un Texte Original pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then Exit Sub
            flag_fenetre = 3
            Ligne_doc = e.RowIndex
            Doc_Ajout.Show()
        Catch ex As Exception
            Dim description_erreur As String = "! Erreur dans le code : log_Recherche_Offres_02 !" + vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            FileOpen(1, "erreurs/log_Recherche_Offres_02.txt", OpenMode.Output)
            Print(1, description_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    Private Sub Fermer_Click(sender As Object, e As EventArgs) Handles bt_lister_offres_fermer.Click, FermerToolStripMenuItem.Click
        ' The fade runs before Close, so the form is hidden by the time it closes.
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
        Me.Close()
    End Sub

    Private Sub AideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem.Click
        ' The help file path is relative to the current directory.
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Recherche par Numéro d'Offre")
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start(url_emploi_suivi)
    End Sub

    Private Sub label18MouseMove(sender As Object, e As MouseEventArgs) Handles Label18.MouseMove
        AIDE.RichTextBox1.Text = "Colonne O.Doc:" & Chr(10) & " * Cette colonne contient le Texte Original de l'Offre." & Chr(10) & "   - Si icone Vert = Document Consultable." & Chr(10) & "   - Si icone Rouge = Document Non Consultable." & Chr(10) & Chr(10) & " * Cliquez sur les Icones Verts ou Rouges pour Afficher ou Ajouter des Documents."
        ' MouseMove fires repeatedly, so flagson limits the sound to once per hover; label18eLeave
        ' resets it.
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label18eLeave(sender As Object, e As EventArgs) Handles Label18.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

End Class
