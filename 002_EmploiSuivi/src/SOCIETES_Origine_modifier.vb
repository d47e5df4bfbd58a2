''' <summary>
''' Lets the user change the origin of one offer. On load it shows the current value of the
''' OFFRES_Modifiers grid cell at pplig, ppcol and lists the known origins, read line by line from
''' the file at chemin_sites. On validation the chosen or typed origin is written back into that
''' same cell, and a value not yet in the file is added at its top, so the list grows with each new
''' origin. The form needs pplig and ppcol set before it opens, and it shares flagson with the help
''' window AIDE. Failures are written to a log file under erreurs, followed by a sound and a call to
''' erreur().
''' </summary>
Public Class SOCIETES_Origine_modifier

    Private Sub Origine_modifier_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            ' The grid must have a cell at row pplig and column ppcol; an index out of range ends
            ' up in the Catch below.
            TextBox1.Text = OFFRES_Modifiers.DataGridView1.Rows(pplig).Cells(ppcol).Value

            '############################################
            'REMPLISSAGE du ComboBox AVEC le FICHIER ORIGINE
            '############################################

            nom_fichier = chemin_sites

            If IO.File.Exists(nom_fichier) Then

                ' Clearing first makes the list hold exactly the lines of the file, even if the
                ' form was loaded before.
                ComboBox2.Items.Clear()
                Dim route_Origine As String = chemin_sites

                'Charge le fichier des origines dans la ComboBox2

                ComboBox2.Items.AddRange(IO.File.ReadAllLines(route_Origine, System.Text.Encoding.Default))

            Else
                ' When the origins file is missing, an empty one is created so that the validation
                ' handler finds a file to open.
                tout = ""
                FileOpen(1, nom_fichier, OpenMode.Output)
                Print(1, tout)
                FileClose(1)

            End If

        Catch ex As Exception

            Dim log As String = "! Erreur dans le code : log_Origine_modifier_01 !" & vbNewLine _
                & vbNewLine & "Description :" & vbNewLine _
                & ex.ToString

            ' Output mode overwrites the log, so only the latest failure of this handler is kept.
            FileOpen(1, "erreurs/log_Origine_modifier_01.txt", OpenMode.Output)
            Print(1, log)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()

        End Try

    End Sub

    Private Sub bt_valider_les_offres_Click(sender As Object, e As EventArgs) Handles bt_valider_modif_origine.Click

        Try

            ' An empty origin is refused: the box turns red, Label4 shows the warning and focus
            ' returns for a new entry, and nothing is saved.
            If ComboBox2.Text = "" Then
                My.Computer.Audio.Play("sons/button-31.wav")
                MessageBox.Show("Erreur de Saisie sur l'ORIGINE de l'OFFRE" & vbLf & "- Veuillez recommencer...")
                ComboBox2.Text = ""
                ComboBox2.BackColor = Color.Red
                Label4.Visible = True
                ComboBox2.Select(ComboBox2.Text.Length, 0)
                ComboBox2.Focus()
                Exit Sub

            End If

            ' The listed spellings of spontaneous are all stored as the single form Spontanée, so
            ' the file and the grid don't gather variants.
            If ComboBox2.Text = "SPONTANÉE" Or ComboBox2.Text = "Spont" Or ComboBox2.Text = "SPONT" Or ComboBox2.Text = "spontanée" Or ComboBox2.Text = "spon" Or ComboBox2.Text = "SPONT" Or ComboBox2.Text = "spont" Then
                ComboBox2.Text = "Spontanée"
            End If

            If ComboBox2.Text <> "" Then

                tout = ""
                i = 0
                nom_fichier = chemin_sites
                ' Lines are read into data from index 1, so i ends as the count of lines read.
                FileOpen(1, nom_fichier, OpenMode.Input)

                Do While Not EOF(1)
                    i = i + 1
                    data(i) = LineInput(1)

                    ' An exact match means the origin is already listed: every open file is closed
                    ' and the rewrite of the file is skipped.
                    If data(i) = ComboBox2.Text Then
                        FileClose()
                        GoTo derop
                    End If

                Loop

                FileClose(1)
                tout = ""

                For j = 1 To i
                    Dim param As String = data(j)
                    tout = tout & param & vbNewLine
                Next

                ' The new origin goes first: with lines A and B and a new entry C, the file
                ' becomes C, A, B, each followed by a newline.
                tout = ComboBox2.Text & vbNewLine & tout

                FileOpen(1, nom_fichier, OpenMode.Output)
                Print(1, tout)
                FileClose(1)
            End If

derop:
            ' Reached both after a rewrite and by the jump for an existing origin, so the grid is
            ' updated in either case; modif_ok = 1 and the visible save button mark a pending
            ' change.
            OFFRES_Modifiers.DataGridView1.Rows(pplig).Cells(ppcol).Value = ComboBox2.Text
            OFFRES_Modifiers.bt_modifier_offres_sauver.Visible = True
            modif_ok = 1
            Menu_Base.Label89.Text = "! SAUVEGARDE RÉUSSIE !"
            duree = 8
            sauve_reussie_clignotement()
            Label4.Visible = False

            Me.Close()

        Catch ex As Exception

            Dim log As String = ex.ToString

            FileOpen(1, "erreurs/log_Origine_modifier_02.txt", OpenMode.Output)
            Print(1, log)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()

        End Try

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles bt_fermer_modif_origine.Click

        ' Closes without touching the grid or the file.
        Label4.Visible = False

        Me.Close()

    End Sub

    Private Sub TextBox25_TextChanged(sender As Object, e As EventArgs) Handles TextBox25.TextChanged

    End Sub

    Private Sub label3_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label3.MouseMove

        AIDE.RichTextBox1.Text = "- Affichage de l'Origine de l'Offre que vous voulez Modifier dans MODIFIER les OFFRES."

        ' flagson makes the help sound play once per hover rather than on each mouse move;
        ' MouseLeave sets it back to 0.
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If

        AIDE.Show()

    End Sub

    Private Sub label3_MouseLeave(sender As Object, e As System.EventArgs) Handles Label3.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    Private Sub label34_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Label34.MouseMove

        AIDE.RichTextBox1.Text = "- Choisissez dans la liste l'ORIGINE de l'Offre et la Sélectionner. Si l'ORIGINE n'apparait pas alors Saisissez dans le champs le Nouvel ORIGINE et passez au champs suivant. Ce Nouvel ORIGINE sera automatiquement ajouté à la liste Origine au moment de la Validation de l'Offre."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If

        AIDE.Show()

    End Sub

    Private Sub label34_MouseLeave(sender As Object, e As System.EventArgs) Handles Label34.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged

        ' Choosing an item from the list clears the red error state set by validation.
        Label4.Visible = False
        ComboBox2.BackColor = Color.White

    End Sub
End Class
