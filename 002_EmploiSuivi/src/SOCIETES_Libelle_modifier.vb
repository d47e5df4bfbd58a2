''' <summary>
''' Lets the user replace one cell of the grid on OFFRES_Modifiers with a job label picked from, or
''' typed into, a combo box filled from the file at chemin_metiers. On load the combo is filled from
''' that file, or an empty file is created if none exists. On validation a label not yet in the file
''' is written at its head. Then the grid cell at pplig/ppcol is updated, the save button on the
''' other form is shown, and this form closes. Hovering the help labels shows text in the AIDE form,
''' and errors are written to log files under erreurs before erreur() is called.
''' </summary>
Public Class SOCIETES_Libelle_modifier

    Private Sub Libelle_modifier_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        Try

            ' The cell to edit comes from the shared pplig and ppcol, so they must be set before
            ' this form loads.
            TextBox1.Text = OFFRES_Modifiers.DataGridView1.Rows(pplig).Cells(ppcol).Value

            nom_fichier = chemin_metiers


            ' Vérifie si fichier existe ou non.

            If System.IO.File.Exists(nom_fichier) = True Then

                ' remplir combo avec le contenu du fichier
                ComboBox1.Items.Clear()
                Dim f1 As String
                f1 = chemin_metiers
                ' Each line of the file becomes one combo entry, read with the system default
                ' encoding.
                ComboBox1.Items.AddRange(System.IO.File.ReadAllLines(f1, System.Text.Encoding.Default))

            Else

                ' N'existe pas
                tout = ""
                ' Opening in Output mode creates the empty file, so the Input-mode read at
                ' validation finds it.
                FileOpen(1, nom_fichier, OpenMode.Output)
                Print(1, tout)
                FileClose(1)

            End If

        Catch ex As Exception

            Dim strings As String = ex.ToString

            ' Output mode overwrites the log, so only the latest load error is kept.
            FileOpen(1, "erreurs/log_Libelle_modifier_01.txt", OpenMode.Output)
            Print(1, strings)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")

            erreur()

        End Try


    End Sub

    Private Sub bt_valider_les_offres_Click(sender As Object, e As EventArgs) Handles bt_valider_modif_libelle.Click

        Try

            ' Only empty text is rejected; the field is turned red and the hidden warning label
            ' shown until a valid entry is made.
            If ComboBox1.Text = "" Then

                My.Computer.Audio.Play("sons/button-31.wav")

                MessageBox.Show("Erreur de Saisie sur le LIBELLÉ de l'OFFRE" & vbLf & "- Veuillez recommencer...")
                ComboBox1.Text = ""
                ComboBox1.BackColor = Color.Red
                Label7.Visible = True
                ComboBox1.Select(ComboBox1.Text.Length, 0)
                ComboBox1.Focus()

                Exit Sub

            Else

                Label7.Visible = False

            End If


            ' RAJOUT SI LE LIBELLE N'EXISTE PAS.
            '--------------------------------------

            If ComboBox1.Text <> "" Then


                tout = ""
                i = 0

                nom_fichier = chemin_metiers


                ' lecture du fichier dans tableau
                FileOpen(1, nom_fichier, OpenMode.Input)


                ' Lines are stored in the shared data array from index 1, so i ends as the number
                ' of lines read.
                Do Until EOF(1)

                    i = i + 1
                    data(i) = LineInput(1)

                    ' An exact match means the label is already stored, so the file is closed and
                    ' the rewrite is skipped by jumping to the grid update.
                    If data(i) = ComboBox1.Text Then

                        ' libellé déja présent !!
                        FileClose()
                        GoTo fin


                    End If

                Loop

                ' fermeture fichier
                FileClose(1)

                ' Ajout libellé.
                tout = ""

                Dim liste As String

                ' Rebuilds the whole file contents from the array, each line ending with a line
                ' break.
                For x = 1 To i

                    liste = data(x)
                    tout = tout & liste & vbNewLine

                Next

                ' The new label goes ahead of the existing ones; with a file holding "A" and "B"
                ' and a new "C", the file becomes "C", "A", "B".
                tout = ComboBox1.Text & vbNewLine & tout


                ' écriture dans Fichier des métiers.
                FileOpen(1, nom_fichier, OpenMode.Output)
                Print(1, tout)
                FileClose(1)

            End If


' Reached both after adding a label and when it already existed, so the grid is always updated
' with the combo text.
fin:
            OFFRES_Modifiers.DataGridView1.Rows(pplig).Cells(ppcol).Value = ComboBox1.Text
            OFFRES_Modifiers.bt_modifier_offres_sauver.Visible = True
            modif_ok = 1
            Menu_Base.Label89.Text = "! SAUVEGARDE RÉUSSIE !"
            duree = 8
            sauve_reussie_clignotement()
            Me.Close()


        Catch ex As Exception

            Dim strings As String = "! Erreur dans le code : log_Libelle_Modifier !" & vbNewLine & vbNewLine _
                                    & "Description :" & vbNewLine _
                                    & ex.ToString

            FileOpen(1, "erreurs/log_Libelle_modifier_02.txt", OpenMode.Output)
            Print(1, strings)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")

            erreur()

        End Try


    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles bt_fermer_modif_libelle.Click

        Label7.Visible = False
        Me.Close()

    End Sub
    Private Sub label1_MouseMove(sender As Object, e As MouseEventArgs) Handles Label1.MouseMove

        AIDE.RichTextBox1.Text = "- Affichage du Libellé de l'Offre que vous voulez Modifier dans MODIFIER les OFFRES."

        ' flagson makes the help sound play once per hover instead of on every mouse move, and
        ' MouseLeave resets it.
        If flagson = 0 Then

            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1

        End If


        AIDE.Show()

    End Sub
    Private Sub label1_MouseLeave(sender As Object, e As EventArgs) Handles Label1.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub
    Private Sub label35_MouseMove(sender As Object, e As MouseEventArgs) Handles Label35.MouseMove

        AIDE.RichTextBox1.Text = "- Choisissez dans la liste le Libellé Métier de l'Offre et la Sélectionner. Si le Libellé Métier n'apparait pas alors Saisissez dans le champs le Nouveau Libellé Métier et passez au champs suivant. Ce Nouveau Libellé sera automatiquement ajouté à la liste Libellé/Métier au moment de la Validation de l'Offre."

        If flagson = 0 Then

            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1

        End If


        AIDE.Show()

    End Sub
    Private Sub label35_MouseLeave(sender As Object, e As EventArgs) Handles Label35.MouseLeave

        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    ''' <summary>
    ''' Picking a list entry clears the red error state left by a failed validation.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

        Label7.Visible = False
        ComboBox1.BackColor = Color.White

    End Sub
End Class
