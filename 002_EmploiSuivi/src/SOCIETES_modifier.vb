''' <summary>
''' Lets the user edit company records held in a flat text file, where each company is a block of
''' six consecutive lines, using the shared array data as the working copy. Load reads the file into
''' data and builds the grid; flag_modif_societe picks the mode: 1 edits only the company named in
''' the selected cell of the OFFRES_Modifiers grid, 3 shows every company whose name is not empty.
''' CellClick shows the save button and sets modif_ok, which both close paths check before
''' discarding edits. Save copies the grid cells back into data in field order, rebuilds tout with
''' "/" for empty fields, calls sauver_fichier_societe, and increments the flag_sauve counter kept
''' in a file. State shared across these handlers includes data, cpt, cpt_modif_offres,
''' ligne_a_modifier, pplig and tout.
''' </summary>
Public Class SOCIETES_modifier
    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Const AW_BLEND As Integer = 524288
    Dim winHide As Integer = 65536
    Dim winBlend As Integer = AW_BLEND

    Private Sub societe_modifier_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' line is cleared so that flag_code_input can fill it; its value becomes numero_code,
            ' which save later uses to build the path of the flag_sauve file.
            line = ""
            fonction_flag_code_lire.flag_code_input()
            numero_code = line

            nom = ""

            bt_modifier_societes_sauver.Visible = False
            ' charger_parametres fills data, so slots 1, 2, 6, 7 and 8 must be read here, before
            ' the company file below overwrites data.
            Fonction_Parametres_Charger.charger_parametres()

            nom = data(1)
            prenom = data(2)
            numero = data(6)
            relance = data(7)
            nbr_relance = data(8)
            Label7.Text = nom + "  " + prenom

            Dim mot_effacer As String = ""
            nom_fichier = chemin_societes
            With DataGridView1

                i = -1
                Dim ii As Integer = 0
                ' Each line of the file goes into data in order. cpt ends as the index of the last
                ' line, so an empty file gives cpt = -1 and every later loop over data runs zero
                ' times.
                FileOpen(1, nom_fichier, OpenMode.Input)
                Do Until EOF(1)
                    i = i + 1
                    data(i) = LineInput(1)
                Loop
                FileClose(1)
                cpt = i
                For i = 0 To cpt
                    ' "/" stands for an empty field in the file. Save writes "/" back for each
                    ' empty string, so empty fields survive a load and save round trip.
                    If data(i) = "/" Then
                        data(i) = ""

                    End If
                Next

                i = 0
                Dim ligne_lu As Integer
                ii = -1

                'Mise en forme de l'entete* -------------------------------------------------------
                .ColumnHeadersDefaultCellStyle.Font = New Font(DataGridView1.Font, FontStyle.Bold)
                With DataGridView1
                    .ColumnHeadersDefaultCellStyle.BackColor = Color.Black
                    .ColumnHeadersDefaultCellStyle.ForeColor = Color.White

                End With


                'Mise en Forme de la première ligne-----------------------------------------

                'Lignes en alternance Bleu Clair
                With DataGridView1
                    .RowsDefaultCellStyle.BackColor = Color.White
                    .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
                    .MultiSelect = False
                End With

                'Debut à inserer si 1 situation-----------------
                If flag_modif_societe = 1 Then
                    ii = -1
                    ' cpt_modif_offres starts at -1 and grows by 6 per record, ending at the index
                    ' of the last field copied. With 3 records it ends at 17, which is the bound
                    ' of the save loop.
                    cpt_modif_offres = -1
                    Label2.Visible = True
                    Label4.Visible = True
                    'Le flag est à 1 veut dire: Une Offre à été choisie pour être modifier.
                    For i = 0 To cpt Step 6
                        ii = ii + 1
                        cpt_modif_offres = cpt_modif_offres + 6

                        ' The record's first field, its name, is compared with the selected cell
                        ' of the offer grid. If several records share that name, the last one sets
                        ' ligne_a_modifier. If none matches, ligne_a_modifier keeps whatever value
                        ' it already held.
                        If data(i) = OFFRES_Modifiers.DataGridView1(sppcol, spplig).Value Then
                            ' In this mode every record gets a row, including those with an empty
                            ' name, so row ii matches record i / 6. The save loop depends on this
                            ' one-to-one order.
                            .Rows.Insert(ii, data(i), data(i + 1), data(i + 2), data(i + 3), data(i + 4), data(i + 5), data(i + 6))
                            .Rows(ii).DefaultCellStyle.BackColor = Color.Tomato

                            .Rows(ii).ReadOnly = False
                            ligne_a_modifier = ii
                        Else
                            .Rows.Insert(ii, data(i), data(i + 1), data(i + 2), data(i + 3), data(i + 4), data(i + 5), data(i + 6))
                            ' Every other row is read-only, so only the matched row accepts edits.
                            .Rows(ii).ReadOnly = True
                        End If
                    Next
                    'Suppression Couleur
                    If ligne_a_modifier = 0 Then
                    Else
                        ' When the matched row is not row 0, row 0 loses its selection and is set
                        ' back to white, leaving the matched row as the only highlighted choice.
                        .Rows(0).DefaultCellStyle.BackColor = Color.White
                        .Rows(0).Selected = False

                    End If

                    'affiche le choix à la couleur
                    .Item(0, ligne_a_modifier).Selected = True

                    der_ligne = ii
                End If

                'Fin à inserer si 1 situation-----------------

                If flag_modif_societe = 3 Then

                    'Enlève les labels inutiles
                    Me.Label2.Visible = False
                    Me.Label8.Visible = False
                    Me.Label9.Visible = False

                    ii = -1
                    cpt_modif_offres = -1

                    For i = 0 To cpt Step 6

                        ' Records with an empty name get no row, so grid rows are packed together
                        ' and cpt_modif_offres counts only the shown records. The save in this
                        ' mode relies on k to map rows back to file slots.
                        If data(i) = "" Then
                        Else
                            ii = ii + 1
                            cpt_modif_offres = cpt_modif_offres + 6
                            .Rows.Insert(ii, data(i), data(i + 1), data(i + 2), data(i + 3), data(i + 4), data(i + 5), data(i + 6))
                        End If
                        ligne_a_modifier = ii
                    Next

                    der_ligne = ii
                    ' If no record is shown, Rows(0) raises and the Catch below logs the error.
                    .Rows(0).Selected = False
                End If
            End With

            ' The form opens at 0.1 opacity, and Timer1_Tick raises it to full opacity.
            Timer1.Enabled = True
            Me.Opacity = 0.1

        Catch ex As Exception
            ' OpenMode.Output replaces the log on each error, so only the latest failure is kept.
            Dim Quel_erreur As String = "! Erreur dans le code : log_societe_modifier_01 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString()
            FileOpen(1, "erreurs/log_societe_modifier_01.txt", OpenMode.Output)
            Print(1, Quel_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    'Lors du passage de la Souris dans les Cases (Je Survol).
    Private Sub DataGridView1_CellMouseEnter(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellMouseEnter
        ' The grid switches to full-row selection as soon as the pointer enters any cell.
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        If e.RowIndex <> -1 Then
            If e.ColumnIndex = 0 Then
                With DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
                    .ToolTipText = "Faire un Clic-Gauche pour Copier les Informations de la Société ou Cliquez pour Modifier..."
                End With
            End If
            If e.ColumnIndex = 1 Or e.ColumnIndex = 2 Or e.ColumnIndex = 3 Or e.ColumnIndex = 4 Or e.ColumnIndex = 5 Then
                With DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
                    .ToolTipText = "Cliquez pour Modifier..."

                End With
            End If
        End If
    End Sub
    Private Sub DataGridView1_CellContentClick_1(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub
    Private Sub DataGridView1_CellMouseDown(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown
        ' Right-click only: the clicked cell becomes current so that CurrentRow is the row under
        ' the pointer. Header clicks (index -1) are ignored.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If e.ColumnIndex >= 0 And e.RowIndex >= 0 Then
                With DataGridView1
                    .CurrentCell = .Rows(e.RowIndex).Cells(e.ColumnIndex)
                    .CurrentRow.Selected = True

                    My.Computer.Audio.Play("sons/button-31.wav")

                    If MsgBox("INFORMATION:" + vbLf + "- Voulez-vous COPIER Cette Offre Pour utiliser les Données ?:" + vbLf + "  Cliquez sur [OUI] pour Copier dans le presse papier l'offre." + vbLf + "- Cliquez sur [NON] pour Quitter cette option.", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.Yes Then
                        'Système de copie dans le press papier*
                        tout = ""
                        Dim ma_chaine As String
                        ma_chaine = .Rows(e.RowIndex).Cells(0).Value
                        tout = tout + ma_chaine + vbCrLf

                        ma_chaine = .Rows(e.RowIndex).Cells(1).Value
                        tout = tout + ma_chaine + vbCrLf

                        ma_chaine = .Rows(e.RowIndex).Cells(2).Value
                        tout = tout + ma_chaine + vbCrLf

                        ma_chaine = .Rows(e.RowIndex).Cells(3).Value
                        tout = tout + ma_chaine + vbCrLf

                        ma_chaine = .Rows(e.RowIndex).Cells(4).Value
                        tout = tout + ma_chaine + vbCrLf

                        ma_chaine = .Rows(e.RowIndex).Cells(5).Value
                        tout = tout + ma_chaine + vbCrLf

                        Clipboard.SetText(tout)
                        .CurrentRow.Selected = False
                        tout = ""

                        My.Computer.Audio.Play("sons/button-31.wav")
                        MessageBox.Show("COPIE:" + vbLf + "- La Copie a bien été effectuée:" + vbLf + "  * Vous pouvez l'utiliser en la Collant" + vbLf + "    dans votre Traitement de Texte Habituel" + vbLf + "    ou le NotePad de Windows." + vbLf + vbLf + "- Cliquez pour Fermer")

                    Else
                        .CurrentRow.Selected = False
                    End If

                End With
            Else
            End If
        Else
        End If

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles bt_modifier_societes_fermer.Click
        ' modif_ok is 1 once CellClick has allowed an edit. Closing then asks for confirmation. At
        ' 0 the form fades out and closes directly; any other value does nothing.
        If modif_ok = 1 Then
            My.Computer.Audio.Play("sons/679.wav")
            If MsgBox("ATTENTION:" + vbLf + vbLf + "- VOUS AVEZ FAIT DES MODIFICATIONS:" + vbLf + "  * Si vous répondez OUI maintenant , vos MODIFICATIONS" + vbLf + "    ne seront pas SAUVEGARDÉES..." + vbLf + vbLf + "- Voulez-vous vraiment Quitter sans SAUVEGARDER ?", MsgBoxStyle.YesNo, "ATTENTION") = MsgBoxResult.Yes Then

                modif_ok = 0
                Dim bWin As Integer
                ' The hide and blend flags are ORed so that AnimateWindow fades the window out
                ' over 1000 ms before Close.
                bWin = winHide Or winBlend
                Call AnimateWindow(Me.Handle.ToInt32, 1000, bWin)
                Me.Close()
            Else
            End If
        Else
            If modif_ok = 0 Then
                Dim bWin As Integer
                bWin = winHide Or winBlend
                Call AnimateWindow(Me.Handle.ToInt32, 1000, bWin)
                Me.Close()
            End If
        End If
    End Sub


    'Bouton Sauver-------------------------------------------------------------------------------
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles bt_modifier_societes_sauver.Click
        Try
            'Pour les Offres --------------------------------------------------------------------
            If flag_modif_societe = 1 Then
                Dim ii As Integer = -1
                Dim ligne As String

                ' This walks the records again to find the one matched at load, using its old
                ' name, before the grid copy below replaces data.
                For i = 0 To cpt Step 6
                    'Vérifie qu'il n'y a pas une case vide
                    If data(i) = "" Then
                        Continue For
                    End If
                    ii = ii + 1
                    ' Writes the edited company back into the offer grid: name (column 0), contact
                    ' (5) and mail (4) into three adjacent offer columns.
                    If data(i) = OFFRES_Modifiers.DataGridView1.Rows(spplig).Cells(sppcol).Value Then
                        'Modifie l'offre sélectionnée
                        OFFRES_Modifiers.DataGridView1.Rows(spplig).Cells(sppcol).Value = DataGridView1.Item(0, ligne_a_modifier).Value.ToString
                        OFFRES_Modifiers.DataGridView1.Rows(spplig).Cells(sppcol + 1).Value = DataGridView1.Item(5, ligne_a_modifier).Value.ToString
                        OFFRES_Modifiers.DataGridView1.Rows(spplig).Cells(sppcol + 2).Value = DataGridView1.Item(4, ligne_a_modifier).Value.ToString
                    End If
                Next

                'Créer 1 à 1 les lignes modifiées et sauvegarder les lignes non Modifiés dans le fichier
                jj = -1
                ' pplig is reused here as the grid row counter, replacing the value CellClick
                ' stored in it.
                pplig = 0

                ' jj cycles through the columns 0 to 5 and pplig moves to the next row every six
                ' fields. For example, i = 0..5 reads row 0, and i = 6 resets jj to 0 and reads
                ' row 1, column 0.
                For i = 0 To cpt_modif_offres
                    jj = jj + 1
                    If jj = 6 Then
                        jj = 0
                        pplig += 1
                    End If
                    data(i) = DataGridView1(jj, pplig).Value.ToString
                Next

                tout = ""

                ' Every line from 0 to cpt goes into tout, including records that were not edited,
                ' so the whole file content is rebuilt.
                For i = 0 To cpt
                    ligne = data(i)
                    If ligne = "" Then
                        ligne = "/"
                    End If
                    tout = tout + ligne + vbCrLf
                Next

                fonction_SOCIETES_enregistrer.sauver_fichier_societe()

                'Pour le message de l'offre modifiée
                OFFRES_Modifiers.Label15.Visible = True
                OFFRES_Modifiers.bt_modifier_offres_sauver.Visible = True

                Fonction_CLIGNO_sauver_modif.modif_clignotement()

            End If

            'Pour Nouvelle Societé-----------------------------------------------------------------
            If flag_modif_societe = 3 Then
                jj = -1
                pplig = 0
                Dim ligne As String
                ' k is the file slot of the row's cell: the records with an empty name, which Load
                ' does not show, are stepped over and keep their place.
                Dim k As Integer = -1
                ' Example: records "A", "" and "B" give grid rows A and B. For i = 0..5, k = 0..5.
                ' At i = 6, k = 6 holds an empty name, so k jumps to 12 and row 1 fills slots
                ' 12..17.
                For i = 0 To cpt_modif_offres
                    jj = jj + 1
                    If jj = 6 Then
                        jj = 0
                        pplig += 1
                    End If
                    k = k + 1
                    Do While jj = 0 And data(k) = ""
                        k = k + 6
                    Loop
                    data(k) = DataGridView1(jj, pplig).Value.ToString
                Next

                tout = ""

                For i = 0 To cpt
                    ligne = data(i)
                    If ligne = "" Then
                        ligne = "/"
                    End If
                    tout = tout + ligne + vbCrLf
                Next

                fonction_SOCIETES_enregistrer.sauver_fichier_societe()
            End If

            'Pour faire clignoter le message Sauve Réussi elle prévient l'utilisateur qu'il y a eu une modification.

            flag_sauve = flag_sauve + 1

            nom_fichier = "files/" + numero_code + "/" + numero_code + "_flag_sauve.fic"
            FileOpen(1, nom_fichier, OpenMode.Output)
            Print(1, flag_sauve)
            FileClose(1)

            If son = 1 Then
                My.Computer.Audio.Play("sons/Sauvegarde_Effectuee.wav")
                ' When sound is on, the sleep holds this handler, and with it the form, for four
                ' seconds before the status label changes.
                System.Threading.Thread.Sleep(4000)

            End If

            Menu_Base.Label89.Text = "! SAUVEGARDE RÉUSSIE !"
            duree = 8
            Fonction_CLIGNO_sauvegarde_reussie.sauve_reussie_clignotement()

            'Pour faire clignoter le message Sauve
            If flag_sauve = 5 Then
                If son = 1 Then
                    My.Computer.Audio.Play("sons/Sauvegarde_Generale.wav")

                End If
                Menu_Base.Label88.Text = "Pensez à effectuer une Sauvegarde"
                fonction_MESSAGE_sauve_clignoter.message_sauve_clignotement()
            End If

            ' The popup is shown before this form closes, which also runs FormClosed.
            Popup_Info.Show()
            Me.Close()

        Catch ex As Exception
            Dim Quel_erreur As String = "! Erreur dans le code : log_societe_modifier_02 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString()
            FileOpen(1, "erreurs/log_societe_modifier_02.txt", OpenMode.Output)
            Print(1, Quel_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    ''' <summary>
    ''' The hide-blend animation runs on every close, including closes that come from save.
    ''' </summary>
    Private Sub societe_modifier_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Dim bWin As Integer
        bWin = winHide Or winBlend
        Call AnimateWindow(Me.Handle.ToInt32, 1000, bWin)
    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start opens url_emploi_suivi with the system's default handler.
        Process.Start(url_emploi_suivi)
    End Sub

    Private Sub FermerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FermerToolStripMenuItem.Click
        ' This applies the same discard check as the close button, driven by modif_ok.
        If modif_ok = 1 Then
            My.Computer.Audio.Play("sons/679.wav")
            If MsgBox("ATTENTION:" + vbLf + vbLf + "- VOUS AVEZ FAIT DES MODIFICATIONS:" + vbLf + "  * Si vous répondez OUI maintenant , vos MODIFICATIONS" + vbLf + "    ne seront pas SAUVEGARDÉES..." + vbLf + vbLf + "- Voulez-vous vraiment Quitter sans SAUVEGARDER ?", MsgBoxStyle.YesNo, "ATTENTION") = MsgBoxResult.Yes Then

                modif_ok = 0
                Dim bWin As Integer
                bWin = winHide Or winBlend
                Call AnimateWindow(Me.Handle.ToInt32, 1000, bWin)
                Me.Close()
            Else
            End If
        Else
            If modif_ok = 0 Then
                Dim bWin As Integer
                bWin = winHide Or winBlend
                Call AnimateWindow(Me.Handle.ToInt32, 1000, bWin)
                Me.Close()
            End If
        End If
    End Sub


    Private Sub AideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem.Click
        ' Opens the compiled help file at the keyword index entry for this form.
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Modifier les Sociétés")
    End Sub

    'Si modif ok = 1 il y a eu des modifications alors try else si modif ok = 0 ok alors ferme page

    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try

            ' Clicks on row or column headers report -1 and are ignored.
            If e.ColumnIndex = -1 Then
                Exit Sub
            End If
            If e.RowIndex = -1 Then
                Exit Sub
            End If

            ppcol = e.ColumnIndex
            pplig = e.RowIndex

            If e.ColumnIndex <> -1 Then
                If flag_modif_societe = 1 Then

                    ' In mode 1, a click on any row other than the matched one only shows an
                    ' error. A click on the matched row arms the save and sets modif_ok.
                    If e.RowIndex <> ligne_a_modifier Then
                        My.Computer.Audio.Play("sons/679.wav")
                        MsgBox("Erreur:" + vbLf + vbLf + "* Vous ne pouvez pas Modifier cette Cellule:" + vbLf + vbLf + "- Veuillez Recommencer...")
                    Else
                        bt_modifier_societes_sauver.Visible = True
                        modif_ok = 1
                        Exit Sub
                    End If
                Else
                    ' In any mode other than 1, a click on any cell arms the save.
                    bt_modifier_societes_sauver.Visible = True
                    modif_ok = 1
                End If
            End If

        Catch ex As Exception
            Dim Quel_erreur As String = "! Erreur dans le code : log_societe_modifier_03 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString()
            FileOpen(1, "erreurs/log_Modifier_Societes_03.txt", OpenMode.Output)
            Print(1, Quel_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try

    End Sub

    Private Sub label6_MouseMove(sender As Object, e As MouseEventArgs) Handles Label6.MouseMove
        AIDE.RichTextBox1.Text = "- La Case peut être MODIFIÉE." + vbLf + vbLf + "- Choisir l'élément à Modifier en Double Cliquant dans la Case et changez le contenu."
        ' MouseMove fires repeatedly, so flagson limits the help sound to once per hover.
        ' MouseLeave resets it.
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label6_MouseLeave(sender As Object, e As EventArgs) Handles Label6.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label8_MouseMove(sender As Object, e As MouseEventArgs) Handles Label8.MouseMove
        AIDE.RichTextBox1.Text = "- Ligne à MODIFIER." + vbLf + vbLf + "- Choisir l'élément à Modifier en Double Cliquant dans la Case et changez le contenu."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()

    End Sub

    Private Sub label8_MouseLeave(sender As Object, e As EventArgs) Handles Label8.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label4_MouseMove(sender As Object, e As MouseEventArgs) Handles Label4.MouseMove
        AIDE.RichTextBox1.Text = "- Cette Ligne ou Cette Case ne peut pas être MODIFÉE."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label4_MouseLeave(sender As Object, e As EventArgs) Handles Label4.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Each tick adds 0.1. Starting from 0.1 set in Load, the timer stops once Opacity reaches
        ' 1.
        Me.Opacity = Me.Opacity + 0.1
        If Me.Opacity = 1 Then
            Timer1.Enabled = False
        End If
    End Sub
End Class
