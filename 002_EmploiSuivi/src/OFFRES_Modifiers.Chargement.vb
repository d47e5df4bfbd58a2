' Prepares the offer-editing window when it loads: it reads parameters and offer records into the
' shared data array, sets the grid's look and layout from nbr_relance, builds one grid row per
' record and fills two image columns from document lists. Records sit in data as consecutive
' groups of 13 entries with cpt as the last index, and every record loop steps by 13 over that
' range. Order matters: the relance checks test fields for "/" before a later pass rewrites "/" to
' empty text, and the image columns are filled only after rows exist and Affichage_Modifications
' has run. Any exception stops loading and is written to a log file.
Partial Class OFFRES_Modifiers
    Inherits System.Windows.Forms.Form

    Private Sub Modifier_Offres_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            MenuStrip1.Renderer = New MenuRendererDark

            Label15.Visible = False ' Affiche la phrase "DOCUMENT JOINT"
            bt_modifier_offres_sauver.Visible = False

            'Mise à jour du compteur dans Main
            nombre_offres_offres()
            ' Label10 shows cpt_offres as set by nombre_offres_offres, so that call must come
            ' first; Str puts a leading space before a non-negative number, e.g. 12 becomes " 12".
            Me.Label10.Text = Str(cpt_offres) 'Indique le compteur dans l'entête
            flag_code_input()
            Charger_Parametres()
            ' Charger_Parametres leaves its values in the shared data array, and entries 1, 2, 6,
            ' 7 and 8 are copied out here before data is reused for the offer records loaded
            ' further down.
            nom = data(1)
            prenom = data(2)
            numero = data(6)
            relance = data(7)
            nbr_relance = data(8)

            'PROGRAMMATION DU DATAGRID'
            With DataGridView1
                .ColumnHeadersDefaultCellStyle.BackColor = Color.Black
                .ColumnHeadersDefaultCellStyle.ForeColor = Color.White
                .RowsDefaultCellStyle.BackColor = Color.White
                .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
                .MultiSelect = False 'empeche de selectionner plus d'une ligne à la fois'
                ' With EditProgrammatically, cells enter edit mode only through code, never from a
                ' click or a keystroke.
                .EditMode = DataGridViewEditMode.EditProgrammatically
                ' centrer les entêtes'
                .Columns("numero_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("Origine").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("libelle_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("nom_societe_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("contact_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("type_contact_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("rep_0_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("reponse1_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("reponse2_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("date_0_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("relance1_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("relance2_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("date_buttoir_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("doc_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                ' Only the reply, date and document columns get centred cell text; the text
                ' columns keep the default alignment.
                .Columns("rep_0_offre").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("reponse1_offre").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("reponse2_offre").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("date_0_offre").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("relance1_offre").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("relance2_offre").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("date_buttoir_offre").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("doc_offre").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With


            ' Parameters are reloaded and relance and nbr_relance re-read immediately before
            ' chargement_offres, whose records are then read from the same data array.
            flag_code_input()
            Charger_Parametres()
            relance = data(7)
            nbr_relance = data(8)
            tout = ""

            ' From here data is read as 13-entry records from index 0 to cpt; when cpt is -1 every
            ' record loop below runs zero times.
            chargement_offres()

            Dim la_date As Date
            la_date = System.DateTime.Now.Date
            i = 0
            Dim ligne = -1
            Dim colonne = 0
            Dim date_hier As String
            Dim date_1ere_relance_2 As Date
            Dim date_hier_2 As Date
            cptrel = 0
            ' Starting at 6 and stepping 13 visits field 6 of each record; each check pairs a date
            ' two fields on with an earlier date plus relance days, and needs both to be on or
            ' before today while field 7 (i + 1) is empty.
            If nbr_relance = 2 Then
                For i = 6 To cpt Step 13
                    ligne = ligne + 1
                    colonne = 8
                    date_hier = data(i + 2)
                    ' Convert.ToDateTime throws on text it cannot parse, such as an empty field,
                    ' which ends the whole load through the Catch block.
                    date_hier_2 = Convert.ToDateTime(date_hier)
                    date_1ere_relance_2 = data(i)
                    ' TimeSpan(relance, 0, 0, 0) is relance whole days; e.g. relance 7 and a
                    ' field-6 date of 1 March give 8 March, so this check can only count from 8
                    ' March on.
                    Dim plageRelance As New TimeSpan(relance, 0, 0, 0)
                    Dim nouvelle_relance = date_1ere_relance_2.Add(plageRelance)
                    Dim date_1ere_relance_3 As Date = nouvelle_relance
                    If la_date >= date_hier_2 And data(i + 1) = "" And la_date >= date_1ere_relance_3 Then
                        cptrel = cptrel + 1
                    End If
                    colonne = colonne + 2
                    date_hier = data(i + 4)
                    date_hier_2 = Convert.ToDateTime(date_hier)
                    date_1ere_relance_2 = data(i + 2)
                    Dim plageRelance_2 As New TimeSpan(relance, 0, 0, 0)
                    Dim nouvelle_relance_2 = date_1ere_relance_2.Add(plageRelance_2)
                    Dim date_1ere_relance_4 As Date = nouvelle_relance_2
                    If la_date >= date_hier_2 And data(i + 1) = "" And la_date >= date_1ere_relance_4 Then
                        cptrel = cptrel + 1
                    End If
                Next
            End If
            i = 0

            ligne = -1
            colonne = 0
            ' cptrel restarts at zero, so its value from here on comes only from the loop below,
            ' which tests field 7 for "/" rather than empty text.
            cptrel = 0
            'pour compter relances et doc joint
            If nbr_relance = 2 Then
                ' Three checks per record, pairing fields 8/6, 10/8 and 12/10, all gated by the
                ' same field 7; e.g. relance 7, today 10 March, field 7 "/", field 6 on 1 March
                ' and field 8 on 9 March: the first check adds one.
                For i = 6 To cpt Step 13
                    ligne = ligne + 1
                    colonne = 8
                    date_hier = data(i + 2)
                    date_hier_2 = Convert.ToDateTime(date_hier)
                    date_1ere_relance_2 = data(i)
                    Dim plageRelance As New TimeSpan(relance, 0, 0, 0)
                    Dim nouvelle_relance = date_1ere_relance_2.Add(plageRelance)
                    Dim date_1ere_relance_3 As Date = nouvelle_relance
                    ' This test must run before the normalisation pass below, which replaces every
                    ' "/" in data with empty text.
                    If la_date >= date_hier_2 And data(i + 1) = "/" And la_date >= date_1ere_relance_3 Then
                        cptrel = cptrel + 1
                    End If
                    colonne = colonne + 2
                    date_hier = data(i + 4)
                    date_hier_2 = Convert.ToDateTime(date_hier)
                    date_1ere_relance_2 = data(i + 2)
                    Dim plageRelance_2 As New TimeSpan(relance, 0, 0, 0)
                    Dim nouvelle_relance_2 = date_1ere_relance_2.Add(plageRelance_2)
                    Dim date_1ere_relance_4 As Date = nouvelle_relance_2
                    If la_date >= date_hier_2 And data(i + 1) = "/" And la_date >= date_1ere_relance_4 Then
                        cptrel = cptrel + 1
                    End If
                    colonne = colonne + 2
                    ' i + 6 is offset 12, the record's last field, so this read stays inside the
                    ' current record.
                    date_hier = data(i + 6)
                    date_hier_2 = Convert.ToDateTime(date_hier)
                    date_1ere_relance_2 = data(i + 4)
                    Dim plageRelance_3 As New TimeSpan(relance, 0, 0, 0)
                    Dim nouvelle_relance_3 = date_1ere_relance_2.Add(plageRelance_3)
                    Dim date_1ere_relance_5 As Date = nouvelle_relance_3
                    If la_date >= date_hier_2 And data(i + 1) = "/" And la_date >= date_1ere_relance_5 Then
                        cptrel = cptrel + 1
                    End If
                Next
            End If

            ' For nbr_relance 1 the second relance and reply columns are hidden and the grid and
            ' form are narrowed; for any value other than 1 or 2 neither layout block runs and the
            ' designer sizes remain.
            If nbr_relance = 1 Then
                DataGridView1.Columns("relance1_offre").Visible = True
                DataGridView1.Columns("reponse1_offre").Visible = True
                DataGridView1.Columns("relance2_offre").Visible = False
                DataGridView1.Columns("reponse2_offre").Visible = False
                ' ReadOnly keeps even code-started edits out of these columns; columns not listed,
                ' such as numero_offre, libelle_offre and doc_offre, keep their own setting.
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
                bt_modifier_offres_fermer.Location = New Point(1220, 366)
                bt_modifier_offres_sauver.Location = New Point(1110, 366)
                Label18.Location = New Point(1238, 43)
                Label19.Location = New Point(1289, 43)
                Me.Width = 1355
                Me.Height = 452
            End If

            ' With two relances all four relance and reply columns show, the grid is 150 pixels
            ' wider (1465 against 1315), and the buttons and labels move right by about the same
            ' amount.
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
                bt_modifier_offres_fermer.Location = New Point(1370, 366)
                bt_modifier_offres_sauver.Location = New Point(1259, 366)
                Label18.Location = New Point(1383, 43)
                Label19.Location = New Point(1434, 43)
                Me.Width = 1505
                Me.Height = 452
            End If

            ' cpt = -1 means no record was loaded, so no rows are built and
            ' Affichage_Modifications is not called.
            If Not cpt = -1 Then

                'remplacement des symboles pour simplifier la recherche'
                For i = 0 To cpt Step 1
                    If data(i) = "/" Then
                        data(i) = ""
                    End If
                    ' Only the three listed spellings are folded to upper case; any other casing,
                    ' such as "nOn", is left as is.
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
                ' mettre les données dans le datagrid'
                i = 0
                ligne = -1
                Dim colonne_2 = 0
                pplig = 0
                ligne = -1
                ' Each 13-entry group becomes one row inserted at the next index, filling cells 0
                ' to 12; e.g. cpt 25 gives groups at 0 and 13, two rows, and der_ligne 1.
                For i = 0 To cpt Step 13
                    ligne = ligne + 1
                    colonne_2 = colonne_2 + 1
                    DataGridView1.Rows.Insert(ligne, {data(i), data(i + 1), data(i + 2), data(i + 3), data(i + 4), data(i + 5), data(i + 6), data(i + 7), data(i + 8), data(i + 9), data(i + 10), data(i + 11), data(i + 12)})
                Next
                ' Only the last inserted row has its first 13 cells locked one by one.
                der_ligne = colonne_2 - 1
                For i = 0 To 12 Step 1
                    DataGridView1.Rows(der_ligne).Cells(i).ReadOnly = True
                Next
                Affichage_Modifications()
            End If
            ' terminer : mettre les données dans le datagrid'
            Lire_Doc()
            ' Image paths use the application folder, unlike the error log and sound below, which
            ' resolve against the current working directory; a missing image file throws and ends
            ' loading.
            Dim monImage As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
            Dim monImage_2 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")
            ligne = -1
            ' Every row first gets the red image in cell 13, then any row whose first field equals
            ' one of data_doc(0) to data_doc(cpt_doc) is switched to green.
            For i = 0 To cpt Step 13
                ligne = ligne + 1
                DataGridView1.Rows(ligne).Cells(13).Value = monImage
            Next
            ligne = -1
            For i = 0 To cpt Step 13
                ligne = ligne + 1
                For j As Integer = 0 To cpt_doc Step 1
                    If data(i) = data_doc(j) Then
                        DataGridView1.Rows(ligne).Cells(13).Value = monImage_2
                    End If
                Next j
            Next

            ' Cell 14 starts as the cross image on every row; only rows whose cell 6 has the OUI
            ' or REFUS colour are changed below.
            Dim monImage_3 As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Croix.png")
            ligne = -1
            For i = 0 To cpt Step 13
                ligne = ligne + 1
                DataGridView1.Rows(ligne).Cells(14).Value = monImage_3
            Next

            Lire_DOC_OUI()
            ligne = -1
            For i = 0 To cpt Step 13
                ligne = ligne + 1
                ' The colour read is whatever cell 6 carries after Affichage_Modifications has
                ' run.
                Dim colour As Color = DataGridView1.Rows(ligne).Cells(6).Style.BackColor
                Dim notAlpha As Integer = colour.ToArgb()
                ' For an opaque colour ToArgb is negative and "X6" still prints all eight hex
                ' digits, alpha first, e.g. Color.LightGreen gives "FF90EE90"; a cell with no
                ' colour set gives 0, printed "000000", and matches neither test.
                Dim hexcolour As String = notAlpha.ToString("X6")
                If hexcolour = "FF90EE90" Then '90EE90 = vert -> OUI
                    DataGridView1.Rows(ligne).Cells(14).Value = monImage
                End If
                ' Matching uses data_doc(j + 1), so entries 1 to cpt_doc_oui + 1 are compared,
                ' after Lire_DOC_OUI has run.
                For j As Integer = 0 To cpt_doc_oui Step 1
                    If hexcolour = "FF90EE90" And data(i).ToString = data_doc(j + 1) Then
                        DataGridView1.Rows(ligne).Cells(14).Value = monImage_2
                    End If
                Next j
            Next

            Lire_DOC_REFUS()
            ligne = -1
            For i = 0 To cpt Step 13
                ligne = ligne + 1
                Dim couleur2 As Color = DataGridView1.Rows(ligne).Cells(6).Style.BackColor
                Dim notAlpha2 As Integer = couleur2.ToArgb()
                Dim hexcouleur2 As String = notAlpha2.ToString("X6")
                ' FFFF0000 is opaque pure red, as Color.Red gives; only those rows get the red
                ' image and then, on a match, the green one in cell 14.
                If hexcouleur2 = "FFFF0000" Then 'FF0000 = rouge -> REFUS
                    DataGridView1.Rows(ligne).Cells(14).Value = monImage
                End If
                For j As Integer = 0 To cpt_doc_refus Step 1
                    If hexcouleur2 = "FFFF0000" And data(i).ToString = data_doc(j + 1) Then
                        DataGridView1.Rows(ligne).Cells(14).Value = monImage_2
                    End If
                Next j
            Next

            ' Timer2 is enabled and the form left at 10% opacity as the last steps of a successful
            ' load; an exception earlier skips both.
            Timer2.Enabled = True

            Me.Opacity = 0.1

        Catch ex As Exception
            ' Any exception above lands here: the full exception text replaces the log file's
            ' contents (OpenMode.Output) through file number 1, then a sound plays and erreur() is
            ' called.
            Dim err = "! Erreur dans le code : log_Modifier_Offres_01 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            FileOpen(1, "erreurs/log_Modifier_Offres_01.txt", OpenMode.Output)
            Print(1, err)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try

    End Sub
End Class
