' Loads the follow-up list window. It reads the user and reminder settings and loads offer records
' into the flat data array in 13-field blocks. It then fills DataGridView1 only with offers whose
' reminder date is today or earlier. Which reminder stages are checked, which columns are visible
' and how large the window is all depend on nbr_relance (1 or 2). The selected rows are copied
' into data1, with cpt_saisies as their count, and two icon columns are then set by matching each
' offer number against data_doc after Lire_Doc, Lire_DOC_OUI and Lire_DOC_REFUS. Any exception is
' logged to a file and passed to erreur.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Drawing
Imports System.Drawing.Printing

Partial Public Class SUIVIS_Lister
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs once when the form loads. Everything sits inside one Try, so any failure stops the rest
    ''' of the setup and goes to the logging handler, including a field that cannot be converted to
    ''' a date.
    ''' </summary>
    Private Sub Lister_Saisies_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Gives the menu the dark renderer before the form is shown.
            MenuStrip1.Renderer = New MenuRendererDark

            nombre_offres_offres()
            flag_code_input()
            charger_parametres()

            ' The user name and reminder settings come from fixed indices of data right after
            ' charger_parametres, so they hold whatever that call left there; nom and prenom feed
            ' the title label below.
            nom = data(1)
            prenom = data(2)
            numero = data(6)
            relance = data(7)
            nbr_relance = data(8)

            ''''''''''''''''''''''''''''''''''''''''''param data grid view''''''''''''''''''''''''''''''''''''''''''''
            With DataGridView1
                '---------------Column Header---------------------
                DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.Black
                ' The header colours are set on DataGridView1 by name; inside the With block this
                ' is the same object as the leading-dot form.
                DataGridView1.ColumnHeadersDefaultCellStyle.ForeColor = Color.White
                '---------------Rows-----------------------------
                .RowsDefaultCellStyle.BackColor = Color.White
                .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
                .MultiSelect = False
                ' With EditProgrammatically the user cannot type into cells, and only code changes
                ' values.
                .EditMode = DataGridViewEditMode.EditProgrammatically
                '------------------------Titre column Header Alignement center-------------------
                .Columns("numero_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                ' Each header is found by its column name, so these names must match the grid's
                ' columns; a missing name gives Nothing, which throws and sends the load to the
                ' Catch.
                .Columns("Origine").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("libelle_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("nom_societe_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("contact_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("type_contact_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("date_0_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("rep_0_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("relance1_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("reponse1_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("relance2_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("reponse2_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("date_buttoir_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("doc_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("Doc_Reponse").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With
            '-------------------------------------------------------------------------------------------------
            Label7.Text = nom + "  " + prenom

            ' flag_code_input and charger_parametres run a second time, and relance and
            ' nbr_relance are re-read just before chargement_offres, so the filters below use the
            ' values present before the offers are loaded.
            flag_code_input()
            charger_parametres()
            relance = data(7)
            nbr_relance = data(8)
            tout = ""

            chargement_offres()
            ' Date.Now.Date drops the time of day, so due dates compare by calendar day and an
            ' offer due today shows at any hour.
            Dim date_actuelle = Date.Now.Date
            ' With one reminder stage only relance1 and reponse1 are visible, and the grid, close
            ' button and form use the narrower layout.
            If nbr_relance = 1 Then
                DataGridView1.Columns("relance1_offre").Visible = True
                DataGridView1.Columns("reponse1_offre").Visible = True
                DataGridView1.Columns("relance2_offre").Visible = False
                DataGridView1.Columns("reponse2_offre").Visible = False

                ' These ReadOnly flags add to the protection already given by
                ' EditProgrammatically.
                DataGridView1.Columns("Origine").ReadOnly = True
                DataGridView1.Columns("nom_societe_offre").ReadOnly = True
                DataGridView1.Columns("contact_offre").ReadOnly = True
                DataGridView1.Columns("type_contact_offre").ReadOnly = True
                DataGridView1.Columns("date_0_offre").ReadOnly = True
                DataGridView1.Columns("rep_0_offre").ReadOnly = True
                DataGridView1.Columns("relance1_offre").ReadOnly = True
                DataGridView1.Columns("reponse1_offre").ReadOnly = True
                DataGridView1.Columns("relance2_offre").ReadOnly = True
                DataGridView1.Columns("reponse2_offre").ReadOnly = True
                DataGridView1.Columns("date_buttoir_offre").ReadOnly = True

                DataGridView1.Width = 1315
                bt_modif_suivis_fermer.Location = New Point(1220, 342)
                Label18.Location = New Point(1387, 38)
                Label19.Location = New Point(1436, 38)
                Me.Width = 1355
                Me.Height = 426
            End If

            ' With two reminder stages all four reminder columns are visible and the layout is 150
            ' pixels wider: grid 1465 against 1315, form 1515 against 1355.
            If nbr_relance = 2 Then
                DataGridView1.Columns("relance1_offre").Visible = True
                DataGridView1.Columns("reponse1_offre").Visible = True
                DataGridView1.Columns("relance2_offre").Visible = True
                DataGridView1.Columns("reponse2_offre").Visible = True

                DataGridView1.Columns("Origine").ReadOnly = True
                DataGridView1.Columns("nom_societe_offre").ReadOnly = True
                DataGridView1.Columns("contact_offre").ReadOnly = True
                DataGridView1.Columns("type_contact_offre").ReadOnly = True
                DataGridView1.Columns("date_0_offre").ReadOnly = True
                DataGridView1.Columns("rep_0_offre").ReadOnly = True
                DataGridView1.Columns("relance1_offre").ReadOnly = True
                DataGridView1.Columns("reponse1_offre").ReadOnly = True
                DataGridView1.Columns("relance2_offre").ReadOnly = True
                DataGridView1.Columns("reponse2_offre").ReadOnly = True
                DataGridView1.Columns("date_buttoir_offre").ReadOnly = True

                DataGridView1.Width = 1465
                bt_modif_suivis_fermer.Location = New Point(1372, 342)
                Label18.Location = New Point(1387, 38)
                Label19.Location = New Point(1436, 38)
                Me.Width = 1515
                Me.Height = 426
            End If

            ' Normalizes every loaded field from 0 to cpt: "/" becomes empty, and the three
            ' spellings of NON, OUI and REFUS become upper case so the exact-match tests below see
            ' one form. Other spellings, such as "nOn", stay unchanged.
            For i = 0 To cpt
                If data(i) = "/" Then data(i) = ""
                If data(i) = "NON" Or data(i) = "Non" Or data(i) = "non" Then data(i) = "NON"
                If data(i) = "OUI" Or data(i) = "Oui" Or data(i) = "oui" Then data(i) = "OUI"
                If data(i) = "REFUS" Or data(i) = "Refus" Or data(i) = "refus" Then data(i) = "REFUS"
            Next
            i = 0

            ' ii is the index of the last inserted row and jj counts the same rows. Both start at
            ' -1 so the first row lands at index 0, and both rise together, so jj equals ii at the
            ' end and both stay -1 when nbr_relance is neither 1 nor 2.
            Dim ii As Integer = -1
            Dim j As Integer
            jj = -1
            pplig = 0


            '''''''''''''''''''''''''''''''''''''''''''''finir la relance A nombre de relance est egal a 1'''''''''''''''''''''''''''''''''

            If nbr_relance = 1 Then
                ii = -1
                date_actuelle = Date.Now.Date

                ' Records are 13 fields long, so with i = start+6 the tests read start+5 (contact
                ' type), start+7 (rep_0) and start+8 (relance1). A record qualifies when rep_0 is
                ' "RF", the contact type is neither "Site" nor "RF", and rep_0 is none of NON,
                ' OUI, REFUS or empty.
                For i = 6 To cpt Step 13
                    If data(i + 1) <> "NON" And data(i + 1) <> "OUI" And data(i + 1) <> "REFUS" And data(i + 1) <> "" _
                    And data(i - 1) <> "Site" Then
                        If data(i + 1) = "RF" And data(i - 1) <> "RF" Then
                            ' The relance1 text is converted to a date with the current culture;
                            ' text that is not a date throws. Example: with relance = 7 and
                            ' relance1 on day D, the due date is D+7, so the row appears from D+7
                            ' on.
                            Dim relance1 As Date = data(i + 2)
                            ' The TimeSpan arguments are days, hours, minutes and seconds, so
                            ' relance is taken as a whole number of days.
                            Dim addrelance As New TimeSpan(relance, 0, 0, 0)
                            Dim date_relance = relance1.Add(addrelance)
                            Dim DIFF = date_relance
                            If date_actuelle >= DIFF Then
                                ii = ii + 1
                                jj = jj + 1
                                ' Inserting at ii, which rises by one per match, keeps rows in the
                                ' order found and places them before any rows already in the grid.
                                ' The 13 values are fields 0 to 12 of the record, matching grid
                                ' columns 0 to 12.
                                DataGridView1.Rows.Insert(ii, data(i - 6), data(i - 5), data(i - 4), data(i - 3), data(i - 2), data(i - 1), data(i), data(i + 1), data(i + 2), data(i + 3), data(i + 4), data(i + 5), data(i + 6))
                            End If
                        End If
                    End If
                Next
                ' Second stage, with i = start+8. The record qualifies when reponse1 (start+9) is
                ' "RF", rep_0 (start+7) is not "RF" and the type (start+5) is not "Site". With one
                ' stage, the base date is start+12, the date_buttoir field, plus relance days.
                For i = 8 To cpt Step 13
                    If data(i + 1) <> "NON" And data(i + 1) <> "OUI" And data(i + 1) <> "REFUS" And data(i + 1) <> "" _
                    And data(i - 3) <> "Site" Then
                        If data(i + 1) = "RF" And data(i - 1) <> "RF" Then
                            Dim relance2 As Date = data(i + 4)
                            Dim addrelance As New TimeSpan(relance, 0, 0, 0)
                            Dim date_relance = relance2.Add(addrelance)
                            Dim DIFF = date_relance
                            If date_actuelle >= DIFF Then
                                ii = ii + 1
                                jj = jj + 1
                                ' i-8 is the record start, so the same 13 fields are inserted as
                                ' in the first loop.
                                DataGridView1.Rows.Insert(ii, data(i - 8), data(i - 7), data(i - 6), data(i - 5), data(i - 4), data(i - 3), data(i - 2), data(i - 1), data(i), data(i + 1), data(i + 2), data(i + 3), data(i + 4))
                            End If
                        End If
                    End If
                Next


                ' "Site" offers whose rep_0 is still empty follow their own rule. They appear only
                ' when today is on or after relance1 (start+8) and also on or after date_0
                ' (start+6) plus relance days. Example: date_0 on D, relance 7 and relance1 on D+3
                ' show from D+7.
                For i = 6 To cpt Step 13
                    If data(i + 1) = "" And data(i - 1) = "Site" Then
                        Dim vide As Date = data(i + 2)
                        ' vide is already a Date, so this conversion leaves its value unchanged.
                        vide = Convert.ToDateTime(vide)
                        Dim reponse As Date = data(i)
                        Dim addrelance As New TimeSpan(relance, 0, 0, 0)
                        Dim date_relance = reponse.Add(addrelance)
                        Dim DIFF = date_relance
                        If (date_actuelle >= vide) And (date_actuelle >= DIFF) Then
                            ii = ii + 1
                            jj = jj + 1
                            DataGridView1.Rows.Insert(ii, data(i - 6), data(i - 5), data(i - 4), data(i - 3), data(i - 2), data(i - 1), data(i), data(i + 1), data(i + 2), data(i + 3), data(i + 4), data(i + 5), data(i + 6))
                        End If
                    End If
                Next
            End If
            '''''''''''''''''''''''''''''''''''''''''''''finir la relance B nombre de relance est egal a 2'''''''''''''''''''''''''''''''''

            If nbr_relance = 2 Then
                ' ii restarts at -1, so rows found under two stages are inserted from the top of
                ' the grid.
                ii = -1
                date_actuelle = Date.Now.Date

                ' Same first-stage test as with one reminder stage.
                For i = 6 To cpt Step 13

                    If data(i + 1) <> "NON" And data(i + 1) <> "OUI" And data(i + 1) <> "REFUS" And data(i + 1) <> "" _
                    And data(i - 1) <> "Site" Then
                        If data(i + 1) = "RF" And data(i - 1) <> "RF" Then
                            Dim relance1 As Date = data(i + 2)
                            Dim addrelance As New TimeSpan(relance, 0, 0, 0)
                            Dim date_relance = relance1.Add(addrelance)
                            Dim DIFF = date_relance
                            If date_actuelle >= DIFF Then
                                ii = ii + 1
                                jj = jj + 1
                                DataGridView1.Rows.Insert(ii, data(i - 6), data(i - 5), data(i - 4), data(i - 3), data(i - 2), data(i - 1), data(i), data(i + 1), data(i + 2), data(i + 3), data(i + 4), data(i + 5), data(i + 6))
                            End If
                        End If
                    End If
                Next
                ' With two stages this test uses relance2 (start+10) as the base date instead of
                ' date_buttoir.
                For i = 8 To cpt Step 13
                    If data(i + 1) <> "NON" And data(i + 1) <> "OUI" And data(i + 1) <> "REFUS" And data(i + 1) <> "" _
                    And data(i - 3) <> "Site" Then
                        If data(i + 1) = "RF" And data(i - 1) <> "RF" Then
                            Dim relance2 As Date = data(i + 2)
                            Dim addrelance As New TimeSpan(relance, 0, 0, 0)
                            Dim date_relance = relance2.Add(addrelance)
                            Dim DIFF = date_relance
                            If date_actuelle >= DIFF Then
                                ii = ii + 1
                                jj = jj + 1
                                DataGridView1.Rows.Insert(ii, data(i - 8), data(i - 7), data(i - 6), data(i - 5), data(i - 4), data(i - 3), data(i - 2), data(i - 1), data(i), data(i + 1), data(i + 2), data(i + 3), data(i + 4))
                            End If
                        End If
                    End If
                Next
                ' Third test, with i = start+10. reponse2 (start+11) must be "RF" while reponse1
                ' (start+9) is not "RF" and the type is not "Site". The due date is date_buttoir
                ' (start+12) plus relance days, and i-10 is the record start.
                For i = 10 To cpt Step 13
                    If data(i + 1) <> "NON" And data(i + 1) <> "OUI" And data(i + 1) <> "REFUS" And data(i + 1) <> "" _
                    And data(i - 5) <> "Site" Then
                        If data(i + 1) = "RF" And data(i - 1) <> "RF" Then
                            Dim relance3 As Date = data(i + 2)
                            Dim addrelance As New TimeSpan(relance, 0, 0, 0)
                            Dim date_relance = relance3.Add(addrelance)
                            Dim DIFF = date_relance
                            If date_actuelle >= DIFF Then
                                ii = ii + 1
                                jj = jj + 1
                                DataGridView1.Rows.Insert(ii, data(i - 10), data(i - 9), data(i - 8), data(i - 7), data(i - 6), data(i - 5), data(i - 4), data(i - 3), data(i - 2), data(i - 1), data(i), data(i + 1), data(i + 2))
                            End If
                        End If
                    End If
                Next
                ' Same "Site" rule as with one stage.
                For i = 6 To cpt Step 13
                    If data(i + 1) = "" And data(i - 1) = "Site" Then
                        Dim vide As Date = data(i + 2)
                        vide = Convert.ToDateTime(vide)
                        Dim reponse As Date = data(i)
                        Dim addrelance As New TimeSpan(relance, 0, 0, 0)
                        Dim date_relance = reponse.Add(addrelance)
                        Dim DIFF = date_relance
                        If (date_actuelle >= vide) And (date_actuelle >= DIFF) Then
                            ii = ii + 1
                            jj = jj + 1
                            DataGridView1.Rows.Insert(ii, data(i - 6), data(i - 5), data(i - 4), data(i - 3), data(i - 2), data(i - 1), data(i), data(i + 1), data(i + 2), data(i + 3), data(i + 4), data(i + 5), data(i + 6))
                        End If
                    End If
                Next
            End If
            '----------------------------------------------------------------------------------------------------------------------------------------

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''remplir data_1''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            cpt_saisies = jj + 1
            cpt_data1 = -1
            ' Flattens the selected rows into data1 with 13 values per row, so field f of row k
            ' lands at k*13+f. The j <> 13 test is true on each pass because the loop ends once j
            ' passes 12. Example: two rows fill data1(0..25) and leave cpt_data1 at 25.
            For i = 0 To jj
                j = 0
                Do
                    cpt_data1 = cpt_data1 + 1
                    If j <> 13 Then data1(cpt_data1) = (DataGridView1.Item(j, i).Value)
                    j = j + 1
                Loop Until j > 12
            Next
            '----------------------------------------------------------------------------------------------------------------------------------------

            '''''''''''''''''''''''''''''''''''''''''''''''doc_broiullon'''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Affichage_Suivis()
            ' Lire_Doc runs before the loops below read data_doc and cpt_doc.
            Lire_Doc()
            ' The images load from the images folder beside the executable; a missing file throws
            ' and ends the load in the Catch.
            Dim Diso = Image.FromFile(My.Application.Info.DirectoryPath + "/images/Rond_Rouge.png")
            Dim Diso2 = Image.FromFile(My.Application.Info.DirectoryPath + "/images/Rond_Vert.png")
            ' Each selected row first gets the red icon in the document column (13).
            For j = 0 To ii
                DataGridView1.Rows(j).Cells(13).Value = Diso
            Next

            ' A row switches to the green icon when its offer number (cell 0) equals any data_doc
            ' entry from 0 to cpt_doc; the cell's object value is compared with the string.
            For j = 0 To ii '---------------------------------------------------------------------------'
                For jdoc As Integer = 0 To cpt_doc
                    If (DataGridView1.Rows(j).Cells(0).Value) = data_doc(jdoc) Then
                        DataGridView1.Rows(j).Cells(13).Value = Diso2
                    End If
                Next
            Next
            '-----------------------------------------------------------------------------------------------------------
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''doc_reponse_refus'''''''''''''''''''''''''''''''''''''''''''''

            Dim Diso_rep = Image.FromFile(My.Application.Info.DirectoryPath + "/images/Rond_Croix.png")
            ' Each selected row first gets the cross icon in the reply-document column (14).
            For i = 0 To ii
                DataGridView1.Rows(i).Cells(14).Value = Diso_rep
            Next

            '---------------------------------------------------OUI VERT=lime_------------------------------------------------------------------
            FONCTION_DOC_OUI_Lire.Lire_DOC_OUI()
            For i = 0 To ii
                Dim colorCellule As System.Drawing.Color = DataGridView1.Rows(i).Cells(6).Style.BackColor
                Dim argb As Integer = colorCellule.ToArgb
                ' X6 only sets a minimum of six digits. An opaque colour has alpha FF, which makes
                ' the Int32 negative, so the text has eight digits and is compared with a full
                ' eight-digit ARGB string.
                Dim ColorAsHex As String = argb.ToString("X6")

                ' A row whose cell 6 has this back colour loses the cross and gets the red icon.
                ' It then turns green when its offer number matches one of
                ' data_doc(0..cpt_doc_oui).
                If ColorAsHex = "FF90EE90" Then
                    DataGridView1.Rows(i).Cells(14).Value = Diso
                End If

                For j = 0 To cpt_doc_oui
                    If ColorAsHex = "FF90EE90" And DataGridView1.Rows(i).Cells(0).Value.ToString = data_doc(j) Then
                        DataGridView1.Rows(i).Cells(14).Value = Diso2
                    End If
                Next
            Next
            '------------------------------------------------------------------------------------------------------------------------------------
            '-----------------------------------------------------REFUS ROUGE=RED------------------------------------------------------------------
            Fonction_DOC_REFUS_Lire.Lire_DOC_REFUS()
            ' Same pattern for the second colour, matched against data_doc(0..cpt_doc_refus) after
            ' Lire_DOC_REFUS. Rows with other colours keep the cross.
            For i = 0 To ii
                Dim colorCellule As System.Drawing.Color = DataGridView1.Rows(i).Cells(6).Style.BackColor
                Dim argb As Integer = colorCellule.ToArgb
                Dim ColorAsHex As String = argb.ToString("X6")
                If ColorAsHex = "FFFF0000" Then
                    DataGridView1.Rows(i).Cells(14).Value = Diso
                End If

                For j = 0 To cpt_doc_refus
                    If ColorAsHex = "FFFF0000" And DataGridView1.Rows(i).Cells(0).Value.ToString = data_doc(j) Then
                        DataGridView1.Rows(i).Cells(14).Value = Diso2
                    End If
                Next
            Next
            '------------------------------------------------------------------------------------------------------------------------------------
            '------------------------------------------------------------------------------------------------------------------------
            Timer1.Enabled = True
            ' The form starts almost transparent at 0.1 opacity while Timer1 is enabled.
            Me.Opacity = 0.1
            '------------------------------------------------------------------------------------------------------------------------

        Catch ex As Exception
            ' ex.ToString includes the exception type, message and stack trace.
            Dim DESCRIPTION_CODE As String = "! Erreur dans le code : log_Lister_Suivis_01 !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            ' OpenMode.Output replaces any earlier log of the same name. The relative paths for
            ' the log and the sound depend on the current directory, and file number 1 must not
            ' already be open.
            FileOpen(1, "erreurs/log_Lister_Suivis_01.txt", OpenMode.Output)
            Print(1, DESCRIPTION_CODE)
            FileClose(1)
            ' The sound plays before erreur is called.
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try

    End Sub
End Class
