' Loads and drives the offers list form. It reads the user's parameters into the shared data
' array, then reads the offer records into the same array and builds one grid row from each run of
' 13 consecutive values. It then sets the image columns 13 and 14 by matching each offer number
' against the document lists that Lire_Doc, Lire_DOC_OUI and Lire_DOC_REFUS fill into data_doc.
' The back colour found on cell 6 decides whether a row is checked against the OUI list, the REFUS
' list or neither. Right clicks on the grid either copy an offer to the clipboard or open a form
' for a response text, with the offer number passed through numero_doc_offre.
Imports Offres_Print
Imports System.IO
Imports System.Drawing.Drawing2D

Partial Public Class OFFRES_Lister
    Inherits System.Windows.Forms.Form

    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Order matters here: data holds the parameter fields after charger_parametres but is read as
    ''' offer records after chargement_offres. Every image step below also indexes grid rows that
    ''' only exist once the insert loop has run. Any exception, such as a non-numeric relance field
    ''' or a missing image file, ends loading in the Catch block.
    ''' </summary>
    Private Sub lister_offres_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            MenuStrip1.Renderer = New MenuRendererDark()
            '**************************************Nombre_Offres************************************************************************************

            nombre_offres_offres()
            ' Str puts a leading space before a positive number, so a count of 5 is shown as " 5".
            Label10.Text = Str(cpt_offres)

            '**************************************CHARGER_PARAMETRES********************************************************************************

            flag_code_input()
            charger_parametres()

            ' Parameter slots 1, 2, 6, 7 and 8 hold the name, first name, number, relance flag and
            ' relance count; CInt throws if slot 7 or 8 is not numeric.
            nom = data(1)
            prenom = data(2)
            numero = data(6)
            relance = CInt(data(7))
            nbr_relance = CInt(data(8))

            With DataGridView1

                '*********************************************************************************************************************
                '*               CODE POUR MISE EN FORME DU DATAGRIDVIEW AU NIVEAU DE MODIFICATION DYNAMIQUE
                '*********************************************************************************************************************

                .ColumnHeadersDefaultCellStyle.BackColor = Color.Black
                .ColumnHeadersDefaultCellStyle.ForeColor = Color.White
                .RowsDefaultCellStyle.BackColor = Color.White
                .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
                .MultiSelect = False
                ' Users cannot type into cells; only code can change cell values.
                .EditMode = DataGridViewEditMode.EditProgrammatically

                .Columns("date_0_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("rep_0_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns("relance1_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("reponse1_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns("relance2_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("reponse2_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns("date_buttoir_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("doc_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("Reponse_Doc").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

            End With
            '*******************************************Affichage_des_informations_Contact***************************************************************
            '************************************************************************************************************************************************
            Label7.Text = nom + "  " + prenom

            ' The parameters are loaded again so that relance and nbr_relance are fresh just
            ' before the layout is chosen from nbr_relance.
            flag_code_input()
            charger_parametres()
            relance = CInt(data(7))
            nbr_relance = CInt(data(8))

            tout = ""

            chargement_offres()
            Dim j, k As Integer
            Dim d As Date = System.DateTime.Now.Date
            ' With 1 relance, the second relance/response pair is hidden and the form is fixed at
            ' 1380 pixels wide (minimum equals maximum). With 2, it is fixed at 1525. Any other
            ' value leaves the designer sizes and column visibility unchanged.
            If nbr_relance = 1 Then
                DataGridView1.Columns("reponse2_offre").Visible = False
                DataGridView1.Columns("relance2_offre").Visible = False
                DataGridView1.Width = 1330
                bt_lister_offres_fermer.Location = New Point(1250, 343)
                Label18.Location = New Point(1251, 39)
                Label19.Location = New Point(1300, 39)
                Me.Width = 1380
                Me.MaximumSize = New System.Drawing.Size(1380, 426)
                Me.MinimumSize = New System.Drawing.Size(1380, 426)
            End If
            If nbr_relance = 2 Then
                DataGridView1.Columns("reponse2_offre").Visible = True
                DataGridView1.Columns("relance2_offre").Visible = True
                DataGridView1.Width = 1460
                bt_lister_offres_fermer.Location = New Point(1382, 343)
                Label18.Location = New Point(1399, 39)
                Label19.Location = New Point(1448, 39)
                Me.Width = 1525
                Me.MaximumSize = New System.Drawing.Size(1525, 426)
                Me.MinimumSize = New System.Drawing.Size(1525, 426)
            End If

            '********************************************TRAITEMENT_DES_CHAMPS_VIDES*****************************************

            If Not cpt = -1 Then
                ' cpt is the last used index of data and is -1 when no offer was loaded, in which
                ' case no rows are built. Each value is normalised first: "/" becomes empty, and
                ' the three spellings of NON, OUI and REFUS become upper case.
                For i = 0 To cpt
                    If data(i) = "/" Then data(i) = ""
                    If data(i) = "NON" Or data(i) = "Non" Or data(i) = "non" Then
                        data(i) = "NON"
                    End If
                    If data(i) = "OUI" Or data(i) = "Oui" Or data(i) = "oui" Then
                        data(i) = "OUI"
                    End If
                    If data(i) = "REFUS" Or data(i) = "Refus" Or data(i) = "refus" Then
                        data(i) = "REFUS"
                    End If
                Next

                '**********************************************************************************************************************

                i = 0
                j = -1
                k = 0
                pplig = 0
                j = -1

                ' The i += 12 plus the Next step move i forward by 13, so each row takes data(i)
                ' to data(i + 12). For example, with cpt = 25 the rows start at i = 0 and i = 13,
                ' which gives two rows inserted at indexes 0 and 1.
                For i = 0 To cpt
                    j += 1
                    k += 1
                    DataGridView1.Rows.Insert(j, data(i), data(i + 1), data(i + 2), data(i + 3), data(i + 4), data(i + 5), data(i + 6), data(i + 7), data(i + 8), data(i + 9), data(i + 10), data(i + 11), data(i + 12))
                    i += 12
                Next i

                ' Runs only after every row is in the grid.
                Affichage_liste()

            End If
            '*****************************************************

            Lire_Doc()

            '****************************************************
            Dim w As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
            ' w is the red dot and w_o is the green dot; Image.FromFile throws if a file is
            ' absent, which sends loading to the Catch block.
            Dim w_o As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")

            ' Each row starts with the red dot in column 13; the same 13-step walk over data keeps
            ' j in line with the grid row index.
            j = -1
            With Me.DataGridView1
                For i = 0 To cpt
                    j += 1
                    Me.DataGridView1.Rows(j).Cells(13).Value = w
                    i += 12
                Next
            End With
            ' A row's column 13 turns green when its offer number (the record's first value,
            ' data(i)) equals any data_doc entry from 0 to cpt_doc.
            j = -1
            With Me.DataGridView1
                For i = 0 To cpt
                    j = j + 1
                    For k = 0 To cpt_doc
                        If data(i) = data_doc(k) Then
                            Me.DataGridView1.Rows(j).Cells(13).Value = w_o
                        End If
                    Next
                    i = i + 12
                Next
            End With
            '*****************************************************
            '*Colonne 14********************************************
            '*******************************************************
            Dim doc_oui As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Croix.png")
            ' Every row first gets the cross image in column 14, and it keeps that image unless
            ' cell 6 has one of the two colours tested below.
            j = -1
            With Me.DataGridView1
                For i = 0 To cpt
                    j += 1
                    Me.DataGridView1.Rows(j).Cells(14).Value = doc_oui
                    i += 12
                Next
            End With

            ' data_doc is refilled by Lire_DOC_OUI, and the matching below is bounded by
            ' cpt_doc_oui.
            Lire_DOC_OUI()
            j = -1
            With Me.DataGridView1
                For i = 0 To cpt
                    j = j + 1
                    Dim myColor As Color
                    myColor = DataGridView1.Rows(j).Cells(6).Style.BackColor
                    Dim argbValue As Integer = myColor.ToArgb()
                    ' ToArgb packs alpha, red, green and blue into one Int32. For A=FF, R=90,
                    ' G=EE, B=90 it gives &HFF90EE90, and "X6" formats that as "FF90EE90". An
                    ' unset back colour gives 0, which becomes "000000" and matches neither test.
                    Dim hexValue As String = argbValue.ToString("X6")
                    If hexValue = "FF90EE90" Then
                        Me.DataGridView1.Rows(j).Cells(14).Value = w
                    End If
                    For k = 0 To cpt_doc_oui
                        ' Compares against data_doc(k + 1), so entries 1 to cpt_doc_oui + 1 are
                        ' checked.
                        If hexValue = "FF90EE90" And data(i).ToString = data_doc(k + 1) Then
                            Me.DataGridView1.Rows(j).Cells(14).Value = w_o
                        End If
                    Next
                    i = i + 12
                Next
            End With

            ' The same pass runs for the REFUS list, this time keyed on the opaque colour with red
            ' FF and no green or blue, "FFFF0000".
            Lire_DOC_REFUS()
            j = -1
            With Me.DataGridView1
                For i = 0 To cpt

                    j = j + 1
                    Dim myColor As Color
                    myColor = DataGridView1.Rows(j).Cells(6).Style.BackColor
                    Dim argbValue As Integer = myColor.ToArgb()
                    Dim hexValue As String = argbValue.ToString("X6")

                    If hexValue = "FFFF0000" Then
                        Me.DataGridView1.Rows(j).Cells(14).Value = w
                    End If

                    For k = 0 To cpt_doc_refus
                        If hexValue = "FFFF0000" And data(i).ToString = data_doc(k + 1) Then
                            Me.DataGridView1.Rows(j).Cells(14).Value = w_o
                        End If
                    Next
                    i = i + 12
                Next
            End With
            Timer1.Enabled = True
            ' The form starts at 10% opacity with Timer1 running.
            Me.Opacity = 0.1
        Catch ex As Exception
            ' OpenMode.Output replaces any earlier log, so the file holds only the latest error.
            ' The relative path is resolved against the current working directory.
            Dim description_erreur As String = "! Erreur dans le code : log_Lister_Offres_01 !" + vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            FileOpen(1, "erreurs/log_Lister_Offres_01.txt", OpenMode.Output)
            Print(1, description_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    ''' <summary>
    ''' Only right clicks act. Column 0 copies an offer, and columns 6 and higher open a response
    ''' text based on the clicked cell's own colour.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown

        ' Header cells report index -1 and are ignored.
        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then Exit Sub

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            If e.ColumnIndex = 0 Then
                ' Moving the current cell selects the clicked offer's row before the question
                ' appears.
                DataGridView1.CurrentCell = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
                DataGridView1.CurrentRow.Selected = True
                My.Computer.Audio.Play("sons/button-31.wav")
                If MsgBox("INFORMATION:" + vbLf + "- Voulez-vous COPIER Cette Offre Pour utiliser les Données ?:" + vbLf + "  Cliquez sur [OUI] pour Copier dans le presse papier l'offre." + vbLf + "- Cliquez sur [NON] pour Quitter cette option.", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.Yes Then
                    tout = ""
                    Dim affich As String
                    ' Cells 0 to 5 are joined with a line break after each one; a cell whose Value
                    ' is Nothing adds an empty line.
                    affich = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                    tout = tout & affich + vbNewLine
                    affich = DataGridView1.Rows(e.RowIndex).Cells(1).Value
                    tout = tout & affich + vbNewLine
                    affich = DataGridView1.Rows(e.RowIndex).Cells(2).Value
                    tout = tout & affich + vbNewLine
                    affich = DataGridView1.Rows(e.RowIndex).Cells(3).Value
                    tout = tout & affich + vbNewLine
                    affich = DataGridView1.Rows(e.RowIndex).Cells(4).Value
                    tout = tout & affich + vbNewLine
                    affich = DataGridView1.Rows(e.RowIndex).Cells(5).Value
                    tout = tout & affich + vbNewLine

                    Clipboard.SetText(tout)
                    DataGridView1.CurrentRow.Selected = False
                    tout = ""
                    My.Computer.Audio.Play("sons/button-31.wav")
                    MessageBox.Show("COPIE:" +
                                        vbLf + "- La Copie a bien été effectuée:" +
                                        vbLf + "  * Vous pouvez l'utiliser en la Collant" +
                                        vbLf + "    dans votre Traitement de Texte Habituel" +
                                        vbLf + "    ou le NotePad de Windows." + vbLf +
                                        vbLf + "- Cliquez pour Fermer")


                Else
                    DataGridView1.CurrentRow.Selected = False
                End If


            ElseIf e.ColumnIndex >= 6 Then
                Dim myColor As Color
                ' Unlike the load step, the colour read here is that of the clicked cell, not cell
                ' 6.
                myColor = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor
                Dim argbValue As Integer = myColor.ToArgb()
                Dim hexValue As String = argbValue.ToString("X6")
                If e.ColumnIndex >= 6 And hexValue = "FF90EE90" Then
                    Lire_DOC_OUI()
                    ' When a saved entry matches the offer number, either answer exits, so the "no
                    ' text yet" prompt below is reached only when no entry from 0 to cpt_doc_oui
                    ' matches.
                    For j = 0 To cpt_doc_oui
                        If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                            My.Computer.Audio.Play("sons/679.wav")
                            If MsgBox("INFORMATION:" + vbLf + "- Voulez-vous AFFICHER le Texte de cette RÉPONSE [OUI] ?:" + vbLf + vbLf + "     * Cliquez sur [OUI] pour Afficher." + vbLf + "     * Cliquez sur [NON] pour Quitter cette option.", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.Yes Then
                                ' numero_doc_offre is set before Show, so it holds this offer's
                                ' number when the form opens.
                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                DOC_OUI_Affichage.Show()
                                Exit Sub
                            Else
                                Exit Sub
                            End If

                        End If
                    Next j
                    My.Computer.Audio.Play("sons/679.wav")
                    If MsgBox("INFORMATION:" + vbLf + vbLf + "- Il n'y a pas encore de TEXTE de RÉPONSE [OUI] pour cette Offre." + vbLf + vbLf + "- Voulez-vous Ajouter un TEXTE de RÉPONSE [OUI] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then Exit Sub
                    numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                    ' The entry form is shown with this form as owner, while the display form is
                    ' shown without one.
                    DOC_OUI_Saisie.Show(Me)
                ElseIf e.ColumnIndex >= 6 And hexValue = "FFFF0000" Then
                    ' This branch mirrors the OUI branch, using the REFUS list bounded by
                    ' cpt_doc_refus.
                    Lire_DOC_REFUS()

                    For j = 0 To cpt_doc_refus
                        If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                            My.Computer.Audio.Play("sons/679.wav")
                            If MsgBox("INFORMATION:" + vbLf + "- Voulez-vous AFFICHER le Texte de cette RÉPONSE [REFUS] ?:" + vbLf + vbLf + "     * Cliquez sur [OUI] pour Afficher." + vbLf + "     * Cliquez sur [NON] pour Quitter cette option.", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.Yes Then
                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                DOC_REFUS_Affichage.Show()
                                Exit Sub
                            Else
                                Exit Sub
                            End If

                        End If
                    Next j

                    My.Computer.Audio.Play("sons/679.wav")
                    If MsgBox("INFORMATION:" + vbLf + vbLf + "- Il n'y a pas encore de TEXTE de RÉPONSE [REFUS] pour cette Offre." + vbLf + vbLf + "- Voulez-vous Ajouter un TEXTE de RÉPONSE [REFUS] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then Exit Sub
                    numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                    DOC_REFUS_Saisie.Show(Me)

                Else

                End If
            Else
            End If

        End If
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Lister_Offres_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Makes the main menu's picture and name labels visible again whenever this form closes,
        ' however it is closed.
        Menu_Base.PictureBox1.Visible = True
        Menu_Base.nom_menu.Visible = True
        Menu_Base.prenom_menu.Visible = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bt_lister_offres_fermer.Click
        ' Any Excel or PDF export left in the export folder is deleted before the form closes.
        If IO.File.Exists(My.Application.Info.DirectoryPath + "/export/Export_Excel.xlsx") = True Then IO.File.Delete(My.Application.Info.DirectoryPath + "/export/Export_Excel.xlsx")
        If IO.File.Exists(My.Application.Info.DirectoryPath + "/export/Export_Pdf.pdf") = True Then IO.File.Delete(My.Application.Info.DirectoryPath + "/export/Export_Pdf.pdf")
        ' Fades the window out over 1000 ms before Close.
        AnimateWindow(Me.Handle.ToInt32(), 1000, winHide Or winBlend)
        Me.Close()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The form closes first, and then Imprimer_Offres.exe is started by file name only,
        ' without a folder path.
        AnimateWindow(Me.Handle.ToInt32(), 1000, winHide Or winBlend)
        Me.Close()
        Dim Imprimer_Affichage = New Process
        Imprimer_Affichage.StartInfo.FileName = "Imprimer_Offres.exe"
        Imprimer_Affichage.Start()
    End Sub


End Class
