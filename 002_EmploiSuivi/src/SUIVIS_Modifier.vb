''' <summary>
''' Lists the job offers whose reminder date has been reached and lets the user record an answer
''' (OUI, NON, REFUS, RF or blank) for each one, then hands every offer back for saving. Load copies
''' the settings out of the shared data array, reloads that array as 13-field offer records, copies
''' the due records into DataGridView1 and sets the document icons. A cell click stores the cell in
''' ppcol and pplig and opens Box_Choix, whose radio-button handlers write the answer there and set
''' modif_ok. Saving reloads the offers, copies answer fields back by matching fields 0 and 3, and
''' passes the joined text to sauver_offres.
''' </summary>
Public Class SUIVIS_Modifier

    ''' <summary>
    ''' Win32 AnimateWindow from user32. The window handle is declared as a 32-bit Integer, so every
    ''' caller passes Handle.ToInt32. Every call in this form uses a 1000 ms duration with winHide
    ''' Or winBlend, to fade the window out as it closes.
    ''' </summary>
    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    ''' <summary>
    ''' Blend flag for AnimateWindow, copied into winBlend and OR-ed with winHide in every
    ''' AnimateWindow call of this form.
    ''' </summary>
    Const AW_BLEND As Integer = 524288


    ''' <summary>
    ''' Hide flag, combined with winBlend so that AnimateWindow fades the window out rather than in.
    ''' </summary>
    Dim winHide As Integer = &H10000
    Dim winBlend As Integer = SUIVIS_Modifier.AW_BLEND

    ''' <summary>
    ''' Builds the screen in a single pass. It loads counts and parameters, styles the grid, loads
    ''' the offers and sizes the form for one or two reminders. It then fills the grid with the due
    ''' records, copies them into data1 for Lister_Modifier_Suivis, sets the document icons and
    ''' starts the fade-in. Any exception stops the rest of the pass. The exception text then
    ''' overwrites erreurs/log_Modifier_Suivis_01.txt and Message_Erreur is shown.
    ''' </summary>
    Private Sub Modifier_Suivis_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' k ends as the index of the last grid row inserted by the selection loops. The icon loops
        ' at the end of Load walk the rows from 0 to k.
        Dim k As Integer
        Try
            '== Activation du Menu ListStrip Personnalisé dans la Class [ MenuRendererDark] =================
            Me.MenuStrip1.Renderer = New SUIVIS_Modifier.MenuRendererDark
            '==============================================================================================================
            '== Invisibilité du Bouton de Sauvegarde =============================================================
            bt_modifier_suivis_sauver.Visible = False
            '==============================================================================================================
            '== Appel des Procédures du Module [ Fonction] ========================================================
            '== Fonction Pour Connaître le nombre d'Offres ==
            Fonction_NBR_nbr_offres.nombre_offres_offres()
            '== 2 Fonctions Lecture Fichier Paramètres du Code ==
            Fonction_flag_code_lire.flag_code_input()
            ' data is read right after charger_parametres fills it. Index 7 is used below as the
            ' delay in days and index 8 as the number of reminders (1 or 2). Indexes 1, 2 and 6 go
            ' to nom, prenom and numero.
            Fonction_Parametres_Charger.charger_parametres()
            '== Récupération du Nom du Code ==
            nom = data(1)
            prenom = data(2)
            numero = data(6)
            relance = data(7)
            nbr_relance = data(8)
            '==============================================================================================================
            '== Paramétrage du Style de l'entête du Data_Grid ====================================================
            With DataGridView1
                DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.Black
                DataGridView1.ColumnHeadersDefaultCellStyle.ForeColor = Color.White

                ' These are only default row colours. A colour set on a cell's own Style overrides
                ' them, and the icon and click code reads that cell-level Style.BackColor, not
                ' these defaults.
                .RowsDefaultCellStyle.BackColor = Color.White
                .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
                ' With MultiSelect off there is a single current row, which the right-click copy
                ' marks through CurrentRow.
                .MultiSelect = False
                ' Columns are addressed by name in this block and by index everywhere else.
                ' Renaming a column breaks this block, and reordering the columns breaks every
                ' index-based test in the form.
                .Columns("numero_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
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
                .Columns("Doc_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("Doc_Reponse").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With
            '==============================================================================================================
            Label7.Text = nom + "  " + prenom
            '== Appel des Procédures du Module [ Fonction] ========================================================
            '== 2 Fonctions Lecture Fichier Paramètre du Code ==
            Fonction_flag_code_lire.flag_code_input()
            ' Parameters are read a second time and relance and nbr_relance are copied again just
            ' before chargement_offres. After that call, data is read as 13-field offer records,
            ' so any setting needed later must already be copied out.
            Fonction_Parametres_Charger.charger_parametres()
            relance = data(7)
            nbr_relance = data(8)
            '== Procédure Chargement des Offres ==
            tout = ""
            ' tout is cleared before loading. The same shared buffer is later reused for the
            ' clipboard copy and for the text built on save.
            Fonction_offres_charger.chargement_offres()

            '== Création de la Date ==
            Dim date_jour As Date = System.DateTime.Now.Date

            ' With one reminder, the second reminder pair of columns is hidden. The grid becomes
            ' 1315 wide in a 1355-wide form, and the buttons and the two icon header labels are
            ' moved to match. An nbr_relance other than 1 or 2 keeps the designer layout, and no
            ' row is inserted below because every selection block needs 1 or 2.
            If nbr_relance = 1 Then
                DataGridView1.Columns("relance1_offre").Visible = True
                DataGridView1.Columns("reponse1_offre").Visible = True
                DataGridView1.Columns("relance2_offre").Visible = False
                DataGridView1.Columns("reponse2_offre").Visible = False
                ' All the data columns, answer columns included, are made read-only to direct
                ' typing. Answers still change through the radio-button handlers, because ReadOnly
                ' blocks user edits but not values assigned in code.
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
                ' Width and the positions below are fixed pixel values. Adding or widening a
                ' column needs these numbers and the matching ones in the two-reminder block to be
                ' changed together.
                DataGridView1.Width = 1315
                bt_modif_suivis_fermer.Location = New Point(1220, 345)
                bt_modifier_suivis_sauver.Location = New Point(1100, 345)
                Label18.Location = New Point(1235, 43)
                Label19.Location = New Point(1285, 43)
                Me.Width = 1355
                Me.Height = 426
            End If
            ' Two reminders show both reminder pairs and widen the grid to 1460 in a 1505-wide
            ' form, with the buttons and labels moved further right.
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
                DataGridView1.Width = 1460
                bt_modif_suivis_fermer.Location = New Point(1358, 345)
                bt_modifier_suivis_sauver.Location = New Point(1245, 345)
                Label18.Location = New Point(1382, 43)
                Label19.Location = New Point(1431, 43)
                Me.Width = 1505
                Me.Height = 426
            End If


            '=== Traitement des Données ===
            If cpt <> -1 Then
                ' A cpt of -1 skips the whole selection and the copy into data1. Otherwise cpt is
                ' the index of the last loaded value, and every loop below reads data up to it.
                Dim cpt_jj As Integer = cpt
                i = 0
                ' Normalisation pass over every loaded value. The file's blank marker "/" becomes
                ' an empty string, and each answer word written in capitals, capitalised or lower
                ' case is forced to capitals. For example 'Oui' becomes 'OUI' and '/' becomes ''.
                ' Mixed spellings such as 'nOn' stay as they are and then match none of the tests
                ' below. The save handler turns '' back into '/'.
                While i <= cpt_jj
                    If data(i) = "/" Then
                        data(i) = ""
                    End If
                    If data(i) = "NON" Or data(i) = "Non" Or data(i) = "non" Then
                        data(i) = "NON"
                    End If
                    If data(i) = "OUI" Or data(i) = "Oui" Or data(i) = "oui" Then
                        data(i) = "OUI"
                    End If
                    If data(i) = "REFUS" Or data(i) = "Refus" Or data(i) = "refus" Then
                        data(i) = "REFUS"
                    End If
                    i = i + 1
                End While

                ' The counters restart before the selection. k and jj both count inserted rows and
                ' rise together, and pplig points at row 0 until a cell is clicked.
                i = 0
                k = -1
                jj = -1
                pplig = 0

                '= 1ière Relance pour Relance Simple ==
                If nbr_relance = 1 Then

                    k = -1

                    '== Test si 1ère Relance pour Relance Simple ==
                    date_jour = System.DateTime.Now.Date
                    ' Each record is 13 consecutive values starting at a multiple of 13, so i = 6
                    ' + 13n addresses fields 5 to 8 of record n. For record 2, which starts at 26,
                    ' i is 32: data(31) is field 5, data(33) field 7 and data(34) field 8.
                    Dim jusqua_cpt As Integer = cpt
                    ' First reminder check. A record is listed when field 7 holds RF, field 5 is
                    ' neither Site nor RF, and today has reached field 8 plus relance days. For
                    ' example, a field 8 of 3 February with relance 7 gives 10 February, and the
                    ' record is listed from that day on.
                    For i = 6 To jusqua_cpt Step 13
                        '== La Prochaine Case n'est pas une Réponse et l'Origine n'est pas un Site ==
                        If data(i + 1) <> "NON" And data(i + 1) <> "OUI" And data(i + 1) <> "REFUS" And data(i + 1) <> "" And data(i - 1) <> "Site" Then
                            '== La Prochaine Case est RF et la Précédente ne l'est pas ==
                            If data(i + 1) = "RF" And data(i - 1) <> "RF" Then
                                Dim date_offre2 As Date
                                ' Assigning the text to a Date converts it with the current
                                ' culture. Text that is not a date throws, which sends Load
                                ' straight to its Catch block with the grid only partly filled.
                                date_offre2 = data(i + 2)

                                ' relance counts whole days, since the TimeSpan is built with
                                ' relance days and zero hours, minutes and seconds.
                                Dim json = New TimeSpan(relance, 0, 0, 0)
                                Dim new_date2 As Date
                                new_date2 = date_offre2.Add(json)
                                Dim new_date_relance1 As Date = new_date2

                                ' date_jour is today's date at midnight. The >= test therefore
                                ' makes a reminder due on its own day and not only after it.
                                If date_jour >= new_date_relance1 Then
                                    k = k + 1
                                    jj = jj + 1

                                    ' Inserting at k, with k raised by one per match, appends rows
                                    ' in the order they are found. The 13 values from field 0 to
                                    ' field 12 fill grid columns 0 to 12, and columns 13 and 14
                                    ' are left for the icons.
                                    DataGridView1.Rows.Insert(k, (New Object() {data(i - 6), data(i - 5), data(i - 4), data(i - 3), data(i - 2), data(i - 1), data(i), data(i + 1), data(i + 2), data(i + 3), data(i + 4), data(i + 5), data(i + 6)}))
                                End If

                            End If
                        End If
                    Next

                    '== Test si 2ième Relance pour Relance Simple ==
                    For i = 8 To cpt Step 13
                        '== La Prochaine Case n'est pas une Réponse et l'Origine n'est pas un Site ==
                        If data(i + 1) <> "NON" And data(i + 1) <> "OUI" And data(i + 1) <> "REFUS" And data(i + 1) <> "" And data(i - 3) <> "Site" Then
                            '== La Prochaine Case est RF et la Précédente ne l'est pas ==
                            If data(i + 1) = "RF" And data(i - 1) <> "RF" Then
                                ' Second check, with i = 8 + 13n: field 9 must be RF, field 7 must
                                ' not be RF and field 5 must not be Site. Because field 7 cannot
                                ' be RF here, a record never matches both this check and the first
                                ' one.
                                Dim date_offre2 As Date
                                ' In this mode the due date is data(i + 4), field 12, plus relance
                                ' days. The row still starts at data(i - 8), the record's first
                                ' field.
                                date_offre2 = data(i + 4)

                                Dim json = New TimeSpan(relance, 0, 0, 0)
                                Dim new_date2 As Date
                                new_date2 = date_offre2.Add(json)
                                Dim new_date_relance1 As Date = new_date2

                                If date_jour >= new_date_relance1 Then
                                    k = k + 1
                                    jj = jj + 1

                                    DataGridView1.Rows.Insert(k, (New Object() {data(i - 8), data(i - 7), data(i - 6), data(i - 5), data(i - 4), data(i - 3), data(i - 2), data(i - 1), data(i), data(i + 1), data(i + 2), data(i + 3), data(i + 4)}))
                                End If

                            End If
                        End If
                    Next


                    '== Test si Site pour Relance Simple ==
                    For i = 6 To cpt Step 13
                        ' Site records have field 5 equal to Site and field 7 empty. They are due
                        ' once today has reached both field 8 and field 6 plus relance days. For
                        ' example, field 6 of 1 March, field 8 of 5 March and relance 7 give 8
                        ' March. The empty field 7 keeps these apart from the first check, which
                        ' needs RF there.
                        If data(i + 1) = "" And data(i - 1) = "Site" Then
                            Dim date_offre As Date
                            date_offre = data(i + 2)
                            ' date_offre already holds a Date, and Convert.ToDateTime returns such
                            ' a value unchanged.
                            date_offre = Convert.ToDateTime(date_offre)

                            Dim date_offre2 As Date
                            date_offre2 = data(i)

                            Dim json = New TimeSpan(relance, 0, 0, 0)
                            Dim new_date2 As Date
                            new_date2 = date_offre2.Add(json)
                            Dim new_date_relance1 As Date = new_date2

                            ' Both dates must be reached. A field 8 date later than field 6 plus
                            ' relance days therefore delays the row until field 8.
                            If date_jour >= date_offre And date_jour >= new_date_relance1 Then
                                k = k + 1
                                jj = jj + 1

                                DataGridView1.Rows.Insert(k, (New Object() {data(i - 6), data(i - 5), data(i - 4), data(i - 3), data(i - 2), data(i - 1), data(i), data(i + 1), data(i + 2), data(i + 3), data(i + 4), data(i + 5), data(i + 6)}))

                            End If
                        End If
                    Next
                End If
                '== 2ième Relance pour Relance Double ==
                If nbr_relance = 2 Then

                    ' The two-reminder mode runs the first check as above, then checks fields 9
                    ' and 11 in turn, then the Site check. Each later check requires the answer
                    ' field just before it not to be RF.
                    k = -1
                    '== Test si 1ère Relance pour Relance Double ==
                    date_jour = System.DateTime.Now.Date
                    ' k goes on growing across all four loops, so the rows appear grouped by check
                    ' and not by record order.
                    For i = 6 To cpt Step 13
                        '== La Prochaine Case n'est pas une Réponse et l'Origine n'est pas un Site ==
                        If data(i + 1) <> "NON" And data(i + 1) <> "OUI" And data(i + 1) <> "REFUS" And data(i + 1) <> "" And data(i - 1) <> "Site" Then
                            '== La Prochaine Case est RF et la Précédente ne l'est pas ==
                            If data(i + 1) = "RF" And data(i - 1) <> "RF" Then
                                Dim date_offre2 As Date
                                date_offre2 = data(i + 2)

                                Dim json = New TimeSpan(relance, 0, 0, 0)
                                Dim new_date2 As Date
                                new_date2 = date_offre2.Add(json)
                                Dim new_date_relance1 As Date = new_date2

                                If date_jour >= new_date_relance1 Then
                                    k = k + 1
                                    jj = jj + 1

                                    DataGridView1.Rows.Insert(k, (New Object() {data(i - 6), data(i - 5), data(i - 4), data(i - 3), data(i - 2), data(i - 1), data(i), data(i + 1), data(i + 2), data(i + 3), data(i + 4), data(i + 5), data(i + 6)}))
                                End If

                            End If
                        End If
                    Next
                    '== Test si 2ième Relance pour Relance Double ==
                    For i = 8 To cpt Step 13
                        '== La Prochaine Case n'est pas une Réponse et l'Origine n'est pas un Site ==
                        If data(i + 1) <> "NON" And data(i + 1) <> "OUI" And data(i + 1) <> "REFUS" And data(i + 1) <> "" And data(i - 3) <> "Site" Then
                            '== La Prochaine Case est RF et la Précédente ne l'est pas ==
                            If data(i + 1) = "RF" And data(i - 1) <> "RF" Then
                                Dim date_offre2 As Date
                                ' Here the due date is field 10, data(i + 2), whereas the
                                ' one-reminder second check uses field 12.
                                date_offre2 = data(i + 2)

                                Dim json = New TimeSpan(relance, 0, 0, 0)
                                Dim new_date2 As Date
                                new_date2 = date_offre2.Add(json)
                                Dim new_date_relance1 As Date = new_date2

                                If date_jour >= new_date_relance1 Then
                                    k = k + 1
                                    jj = jj + 1

                                    DataGridView1.Rows.Insert(k, (New Object() {data(i - 8), data(i - 7), data(i - 6), data(i - 5), data(i - 4), data(i - 3), data(i - 2), data(i - 1), data(i), data(i + 1), data(i + 2), data(i + 3), data(i + 4)}))
                                End If

                            End If
                        End If
                    Next
                    '== Test si 3ième Relance pour Relance Double ==
                    For i = 10 To cpt Step 13
                        '== La Prochaine Case n'est pas une Réponse et l'Origine n'est pas un Site ==
                        If data(i + 1) <> "NON" And data(i + 1) <> "OUI" And data(i + 1) <> "REFUS" And data(i + 1) <> "" And data(i - 5) <> "Site" Then
                            '== La Prochaine Case est RF et la Précédente ne l'est pas ==
                            If data(i + 1) = "RF" And data(i - 1) <> "RF" Then
                                ' Third check, with i = 10 + 13n: field 11 must be RF, field 9
                                ' must not be RF and field 5 must not be Site, and the due date is
                                ' field 12 plus relance days. For record 0, i is 10 and the row
                                ' copies data(0) to data(12).
                                Dim date_offre2 As Date
                                date_offre2 = data(i + 2)

                                Dim json = New TimeSpan(relance, 0, 0, 0)
                                Dim new_date2 As Date
                                new_date2 = date_offre2.Add(json)
                                Dim new_date_relance1 As Date = new_date2

                                If date_jour >= new_date_relance1 Then
                                    k = k + 1
                                    jj = jj + 1

                                    DataGridView1.Rows.Insert(k, (New Object() {data(i - 10), data(i - 9), data(i - 8), data(i - 7), data(i - 6), data(i - 5), data(i - 4), data(i - 3), data(i - 2), data(i - 1), data(i), data(i + 1), data(i + 2)}))
                                End If

                            End If
                        End If
                    Next
                    '== Test si Site pour Relance Double ==
                    For i = 6 To cpt Step 13
                        If data(i + 1) = "" And data(i - 1) = "Site" Then
                            Dim date_offre As Date
                            date_offre = data(i + 2)
                            date_offre = Convert.ToDateTime(date_offre)

                            Dim date_offre2 As Date
                            date_offre2 = data(i)

                            Dim json = New TimeSpan(relance, 0, 0, 0)
                            Dim new_date2 As Date
                            new_date2 = date_offre2.Add(json)
                            Dim new_date_relance1 As Date = new_date2

                            If date_jour >= date_offre And date_jour >= new_date_relance1 Then
                                k = k + 1
                                jj = jj + 1

                                DataGridView1.Rows.Insert(k, (New Object() {data(i - 6), data(i - 5), data(i - 4), data(i - 3), data(i - 2), data(i - 1), data(i), data(i + 1), data(i + 2), data(i + 3), data(i + 4), data(i + 5), data(i + 6)}))
                            End If
                        End If
                    Next
                End If
                ' cpt_saisies is the number of rows listed. The save handler scans grid rows 0 to
                ' cpt_saisies - 1 when copying answers back.
                cpt_saisies = jj + 1
                cpt_data1 = -1

                ' Copies the grid into data1 row by row, 13 cells per row, so row r column c lands
                ' at index 13 * r + c. For example, row 2 column 4 lands at index 30. cpt_data1
                ' starts at -1 and is raised before each write, so the first cell goes to 0.
                For i = 0 To jj
                    Dim c As Integer = 0
                    Do
                        cpt_data1 = cpt_data1 + 1
                        If c <> 13 Then
                            data1(cpt_data1) = DataGridView1.Item(c, i).Value
                        End If
                        c = c + 1
                    Loop While c <= 12
                Next

                ' Lister_Modifier_Suivis runs only when offers were loaded, and only after data1
                ' and cpt_saisies have been filled.
                Fonction_SUIVIS_Modif.Lister_Modifier_Suivis()
            End If
            '== Fin du Traitement des Saisies ==

            ' == Icône DOC_OFFRE pour Tous sans selectionner
            Fonction_Doc_Lire.Lire_Doc()
            ' Lire_Doc fills data_doc up to cpt_doc, and the response readers below reuse data_doc
            ' with their own counts. Each lookup must therefore stay right after its own reader
            ' call. Image.FromFile throws on a missing file, which ends Load in the Catch block.
            Dim vert As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")
            Dim rouge As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")
            ' Every listed row first gets the image held in vert, loaded from Rond_Rouge.png, in
            ' column 13. Rows whose offer number is found in data_doc are then switched to the
            ' image held in rouge, loaded from Rond_Vert.png.
            For x As Integer = 0 To k
                DataGridView1.Rows(x).Cells(13).Value = vert
            Next

            ' == Icône DOC_OFFRE pour Selectionnée Sans Cliquer
            For x As Integer = 0 To k
                ' A cpt_doc of -1 runs no comparison, so every row keeps the first image.
                For yy = 0 To cpt_doc
                    If DataGridView1.Rows(x).Cells(0).Value = data_doc(yy) Then
                        DataGridView1.Rows(x).Cells(13).Value = rouge
                    End If
                Next
            Next
            '== Icône DOC_REPONSE pour Tous sans selectionner
            Dim croix As Image = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Croix.png")

            ' Column 14 starts as the Rond_Croix.png image for every row. Only rows whose cell 6
            ' carries one of the two tested back colours are changed below.
            For i = 0 To k
                DataGridView1.Rows(i).Cells(14).Value = croix
            Next

            '== Icône DOC_OFFRE_OUI pour Tous sans selectionner
            Fonction_DOC_OUI_Lire.Lire_DOC_OUI()
            For i = 0 To k
                ' Cell 6's own Style.BackColor is read. A cell with no colour of its own returns
                ' Color.Empty, whose ARGB is 0 and formats as '000000', matching neither test. An
                ' opaque colour has alpha FF, so its Integer ARGB is negative and X6 prints all
                ' eight hex digits, giving strings such as 'FF90EE90'.
                Dim couleur_cellule As Color = DataGridView1.Rows(i).Cells(6).Style.BackColor
                Dim couleur_argb As Integer = couleur_cellule.ToArgb
                Dim HexValue As String = couleur_argb.ToString("X6")
                If HexValue = "FF90EE90" Then
                    DataGridView1.Rows(i).Cells(14).Value = vert
                End If
                '== Icône DOC_OFFRE pour Selectionnée Sans Cliquer
                For x As Integer = 0 To cpt_doc_oui
                    ' Rows with this colour get the vert image in column 14. Those whose offer
                    ' number is also in data_doc, up to cpt_doc_oui after Lire_DOC_OUI, get the
                    ' rouge image. ToString on an empty cell 0 would throw.
                    If HexValue = "FF90EE90" And DataGridView1.Rows(i).Cells(0).Value.ToString = data_doc(x) Then
                        DataGridView1.Rows(i).Cells(14).Value = rouge
                    End If
                Next
            Next

            '== Icône DOC_OFFRE_REFUS pour Tous sans selectionner
            Fonction_DOC_REFUS_Lire.Lire_DOC_REFUS()
            ' Same pass for the 'FFFF0000' back colour, using the list read by Lire_DOC_REFUS.
            ' Rows with the other colour keep what the first pass gave them.
            For i = 0 To k
                Dim couleur_cellule As Color = DataGridView1.Rows(i).Cells(6).Style.BackColor
                Dim couleur_argb As Integer = couleur_cellule.ToArgb
                Dim HexValue As String = couleur_argb.ToString("X6")
                If HexValue = "FFFF0000" Then
                    DataGridView1.Rows(i).Cells(14).Value = vert
                End If
                '== Icône DOC_OFFRE pour Selectionnée Sans Cliquer
                For x As Integer = 0 To cpt_doc_refus
                    If HexValue = "FFFF0000" And DataGridView1.Rows(i).Cells(0).Value.ToString = data_doc(x) Then
                        DataGridView1.Rows(i).Cells(14).Value = rouge
                    End If
                Next
            Next

            ' Opacity starts at 0.1 and Timer1_Tick raises it by 0.1 per tick until it reads 1,
            ' which gives a fade-in after the grid is built.
            Timer1.Enabled = True
            Me.Opacity = 0.1


        Catch ex As Exception

            ' The log is opened in Output mode, so each failure replaces the previous log. File
            ' number 1 is the number every file operation in this form uses.
            Dim description As String = "! Erreur dans le code : log_Modifier_Suivis_01 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            FileOpen(1, "erreurs/log_Modifier_Suivis_01.txt", OpenMode.Output)
            Print(1, description)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()


        End Try

    End Sub
    ''' <summary>
    ''' Right-click actions. On column 0 the user may copy the row's first six cells. On any column
    ''' from 6 on, the clicked cell's own back colour decides whether the OUI or the REFUS response
    ''' text is shown or added for that offer. Clicks on headers (index -1) and other mouse buttons
    ''' do nothing.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDown

        ' A header click carries index -1, and Rows(-1) would throw, so the handler leaves first.
        If e.RowIndex = -1 Or e.ColumnIndex = -1 Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If e.ColumnIndex = 0 Then
                ' Making cell 0 current and selecting its row shows which offer the copy concerns.
                ' The row is deselected again whichever answer is given.
                DataGridView1.CurrentCell = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex)
                DataGridView1.CurrentRow.Selected = True

                My.Computer.Audio.Play("sons/button-31.wav")
                If MsgBox("INFORMATION:" & vbLf & "- Voulez-vous COPIER Cette Offre Pour utiliser les Données ?:" & vbLf & "  Cliquez sur [OUI] pour Copier dans le presse papier l'offre." & vbLf & "- Cliquez sur [NON] pour Quitter cette option.", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.Yes Then
                    '== Sauvegarde du Texte Sélectionné Dans Une Variable ==

                    tout = ""
                    ' CStr turns an empty cell into an empty string, so each of the six cells adds
                    ' one CRLF-ended line. A row with number 12 gives '12', a line break, then
                    ' cell 1's text, and so on for six lines.
                    Dim cellule As String = CStr(DataGridView1.Rows(e.RowIndex).Cells(0).Value)
                    tout = tout & cellule & vbCrLf
                    cellule = CStr(DataGridView1.Rows(e.RowIndex).Cells(1).Value)
                    tout = tout & cellule & vbCrLf
                    cellule = CStr(DataGridView1.Rows(e.RowIndex).Cells(2).Value)
                    tout = tout & cellule & vbCrLf
                    cellule = CStr(DataGridView1.Rows(e.RowIndex).Cells(3).Value)
                    tout = tout & cellule & vbCrLf
                    cellule = CStr(DataGridView1.Rows(e.RowIndex).Cells(4).Value)
                    tout = tout & cellule & vbCrLf
                    cellule = CStr(DataGridView1.Rows(e.RowIndex).Cells(5).Value)
                    tout = tout & cellule & vbCrLf
                    '== Mise en Place de la variable de Sauvegarde tout dans le ClipBoard ==
                    Clipboard.SetText(tout)
                    ' tout is emptied once the text is on the clipboard, because the same variable
                    ' is reused on load and save.
                    DataGridView1.CurrentRow.Selected = False
                    tout = ""
                    My.Computer.Audio.Play("sons/button-31.wav")
                    MessageBox.Show("COPIE:" & vbLf & "- La Copie a bien été effectuée:" & vbLf & "  * Vous pouvez l'utiliser en la Collant" & vbLf & "    dans votre Traitement de Texte Habituel" & vbLf & "    ou le NotePad de Windows." & vbLf & vbLf & "- Cliquez pour Fermer")
                Else
                    DataGridView1.CurrentRow.Selected = False
                End If
                Exit Sub
            End If
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The colour is read from the clicked cell itself, not from cell 6. A right-click only
            ' reaches the OUI branch when that very cell has the 'FF90EE90' colour of its own.
            Dim couleur_cellule As Color = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor
            Dim rouge As Integer = couleur_cellule.ToArgb
            Dim HexValue As String = rouge.ToString("X6")
            If e.ColumnIndex >= 6 And HexValue = "FF90EE90" Then
                Fonction_DOC_OUI_Lire.Lire_DOC_OUI()
                ' Lire_DOC_OUI refreshes data_doc. A match on the offer number offers to show the
                ' stored text, and either answer ends the handler. With no match the user may add
                ' a text, and numero_doc_offre carries the offer number to the form that opens.
                For j = 0 To cpt_doc_oui
                    If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                        My.Computer.Audio.Play("sons/679.wav")
                        If MsgBox("INFORMATION:" & vbLf & "- Voulez-vous AFFICHER le Texte de cette RÉPONSE [OUI] ?:" & vbLf & vbLf & "     * Cliquez sur [OUI] pour Afficher." & vbLf & "     * Cliquez sur [NON] pour Quitter cette option.", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.Yes Then
                            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                            Call DOC_OUI_Affichage.Show()
                            Exit Sub
                        Else : Exit Sub
                        End If
                    End If
                Next
                My.Computer.Audio.Play("sons/679.wav")
                ' Answering No here leaves without opening anything. Yes sets numero_doc_offre and
                ' opens DOC_OUI_Saisie.
                If MsgBox("INFORMATION:" & vbLf & vbLf & "- Il n'y a pas encore de TEXTE de RÉPONSE [OUI] pour cette Offre." & vbLf & vbLf & "- Voulez-vous Ajouter un TEXTE de RÉPONSE [OUI] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then
                    Exit Sub
                End If
                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                Call DOC_OUI_Saisie.Show()
                Exit Sub
            End If
        End If
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim couleur_cellule As Color = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor
            Dim rouge As Integer = couleur_cellule.ToArgb
            Dim HexValue As String = rouge.ToString("X6")
            ' The REFUS branch mirrors the OUI one with the 'FFFF0000' colour, Lire_DOC_REFUS and
            ' the REFUS display and entry forms. A cell with neither colour passes through with no
            ' effect.
            If e.ColumnIndex >= 6 And HexValue = "FFFF0000" Then
                Fonction_DOC_REFUS_Lire.Lire_DOC_REFUS()
                For j = 0 To cpt_doc_refus
                    If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                        My.Computer.Audio.Play("sons/679.wav")
                        If MsgBox("INFORMATION:" & vbLf & "- Voulez-vous AFFICHER le Texte de cette RÉPONSE [REFUS] ?:" & vbLf & vbLf & "     * Cliquez sur [OUI] pour Afficher." & vbLf & "     * Cliquez sur [NON] pour Quitter cette option.", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.Yes Then
                            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                            Call DOC_REFUS_Affichage.Show()
                            Exit Sub
                        Else : Exit Sub
                        End If
                    End If
                Next
                My.Computer.Audio.Play("sons/679.wav")
                If MsgBox("INFORMATION:" & vbLf & vbLf & "- Il n'y a pas encore de TEXTE de RÉPONSE [REFUS] pour cette Offre." & vbLf & vbLf & "- Voulez-vous Ajouter un TEXTE de RÉPONSE [REFUS] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then
                    Exit Sub
                End If
                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                Call DOC_REFUS_Saisie.Show()
            Else

            End If
        Else
        End If
    End Sub

    ''' <summary>
    ''' Both help items open the same .chm file at a keyword index entry. Only the keyword differs.
    ''' </summary>
    Private Sub AideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem.Click

        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm",
                      HelpNavigator.KeywordIndex,
                       "Modifier les Saisies")
    End Sub

    Private Sub CodesCouleursToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CodesCouleursToolStripMenuItem.Click

        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm",
               HelpNavigator.KeywordIndex,
                "Codes Couleurs")
    End Sub

    ''' <summary>
    ''' modif_ok becomes 1 once an answer is written through the choice box. Closing then asks for
    ''' confirmation, and a MsgBox result of 6 is Yes. On Yes the flag is reset before the fade-out
    ''' and Close; on No the form stays open with its edits.
    ''' </summary>
    Private Sub FermerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FermerToolStripMenuItem.Click
        If modif_ok = 1 Then
            My.Computer.Audio.Play("sons/679.wav")
            If MsgBox("ATTENTION:" & vbLf & vbLf & "- VOUS AVEZ FAIT DES MODIFICATIONS:" & vbLf & "  * Si vous répondez OUI maintenant , vos MODIFICATIONS" & vbLf & "    ne seront pas SAUVEGARDÉES..." & vbLf & vbLf & "- Voulez-vous vraiment Quitter sans SAUVEGARDER ?", MsgBoxStyle.YesNo, "ATTENTION") = 6 Then
                modif_ok = 0

                AnimateWindow(Me.Handle.ToInt32(), 1000, winHide Or winBlend)
                Me.Close()
            End If
        Else
            ' With no pending edits the form fades out and closes at once.
            If modif_ok = 0 Then
                AnimateWindow(Me.Handle.ToInt32(), 1000, winHide Or winBlend)
                Me.Close()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same close logic as the Fermer menu item, for the button under the grid.
    ''' </summary>
    Private Sub bt_modif_suivis_fermer_Click(sender As Object, e As EventArgs) Handles bt_modif_suivis_fermer.Click
        If modif_ok = 1 Then
            My.Computer.Audio.Play("sons/679.wav")
            If MsgBox("ATTENTION:" & vbLf & vbLf & "- VOUS AVEZ FAIT DES MODIFICATIONS:" & vbLf & "  * Si vous répondez OUI maintenant , vos MODIFICATIONS" & vbLf & "    ne seront pas SAUVEGARDÉES..." & vbLf & vbLf & "- Voulez-vous vraiment Quitter sans SAUVEGARDER ?", MsgBoxStyle.YesNo, "ATTENTION") = 6 Then
                modif_ok = 0

                AnimateWindow(Me.Handle.ToInt32(), 1000, winHide Or winBlend)
                Me.Close()
            End If
        Else
            If modif_ok = 0 Then
                AnimateWindow(Me.Handle.ToInt32(), 1000, winHide Or winBlend)
                Me.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Full-row selection is set again on every hover. The hovered cell gets a tooltip according to
    ''' its column: icon columns 13 and 14, offer number column 0, and columns 1 to 5, 7, 9 and 11.
    ''' </summary>
    Private Sub DataGridView1_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellMouseEnter

        '== Sélection de la Ligne Entière ==
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' Column index -1 matches none of the tests below, so row header cells get no tooltip
        ' either.
        If e.RowIndex = -1 Then Exit Sub
        If e.ColumnIndex = 13 Or e.ColumnIndex = 14 Then DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText = "Si Voyant Rouge ou Vert, Cliquez pour plus d'Options..."
        If e.ColumnIndex = 0 Then DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText = "Faire un Clic-Gauche pour Copier les Informations de la Société..."
        If e.ColumnIndex = 1 Or e.ColumnIndex = 2 Or e.ColumnIndex = 3 Or e.ColumnIndex = 4 Or e.ColumnIndex = 5 Or e.ColumnIndex = 7 _
Or e.ColumnIndex = 9 Or e.ColumnIndex = 11 Then DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).ToolTipText = "Cliquez pour Modifier si la Case l'Autorise..."

    End Sub

    Private Sub DataGridView1_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

    End Sub

    ''' <summary>
    ''' Entry point for editing an answer. It closes any open choice box and stores the clicked
    ''' column and row in ppcol and pplig for the radio-button handlers. Then, by column and by the
    ''' reminder count read from the parameters, it refuses the edit, opens Box_Choix, or shows or
    ''' adds an offer or response document. Failures are logged to
    ''' erreurs/log_RModifier_Suivis_02.txt.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Try
            If e.ColumnIndex = -1 Then Exit Sub
            If e.RowIndex = -1 Then Exit Sub
            '== Donc on partage la fonction entre Simple et Double ==
            Box_Choix.Visible = False
            ' The choice box is closed and the form shrunk first, so a click elsewhere abandons a
            ' pending choice before ppcol and pplig are overwritten.
            quitter_choix.Visible = False
            Call reduc_form()
            Me.Height = 426
            Dim col As String = DataGridView1.Columns(e.ColumnIndex).Name
            Dim hauteur_ligne As Integer = DataGridView1.Rows(e.RowIndex).Height
            ppcol = e.ColumnIndex
            pplig = e.RowIndex
            Dim saisi_g As Integer = 0
            Dim saisi_d As Integer = 0

            '== Lecture Fichier Paramètre du Code ==
            Fonction_Parametres_Charger.charger_parametres()
            ' data is read as parameters here, at the same indexes Load uses after
            ' charger_parametres. The save handler reloads the offers into data before treating it
            ' as records again. These locals hide the outer nom, prenom and numero within this
            ' handler only.
            Dim nom As String = data(1)
            Dim prenom As String = data(2)
            Dim numero As String = data(6)
            saisi_g = data(7)
            saisi_d = data(8)
            '== Cas Relance Simple ==
            If saisi_d = 1 Then
                ' One reminder: columns 7 and 9 are the editable answers, columns 6, 8 and 10 hold
                ' dates, and columns 0, 1 to 5 and 12 are refused. Column 11 matches no branch in
                ' this mode, so a click on it does nothing.
                If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Then
                    Dim couleur_cellule As Color = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor
                    Dim rouge As Integer = couleur_cellule.ToArgb
                    Dim HexValue As String = rouge.ToString("X6")
                    ' A cell whose own colour is one of these three ARGB strings is made read-only
                    ' and refused. The colour is tested before the column tests, so such a cell
                    ' never opens the choice box.
                    If HexValue = "FFFF7F50" Or HexValue = "FFD3D3D3" Or HexValue = "FFDDA0DD" Then
                        DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True
                        My.Computer.Audio.Play("sons/679.wav")
                        MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf & "  * Vous devez utiliser le Menu [Offres] puis [Modifier Offres]." & vbLf & vbLf & "- Veuillez Recommencer...")

                        Exit Sub
                    End If
                End If
                ' Date columns are refused outright, with no colour check.
                If e.ColumnIndex = 6 Or e.ColumnIndex = 8 Or e.ColumnIndex = 10 Then
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf & "  * Cette Case contient une DATE et n'est pas Modifiable." & vbLf & vbLf & "- Veuillez Recommencer...")
                    Exit Sub
                End If
                If e.ColumnIndex = 0 Then
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf & "   * Le NUMÉRO d'offre n'est pas Modifiable." & vbLf & vbLf & "- Veuillez Recommencer...")
                    Exit Sub
                End If
                ' Descriptive columns are refused here. The user is sent to the offer editing menu
                ' instead.
                If e.ColumnIndex = 1 Or e.ColumnIndex = 2 Or _
e.ColumnIndex = 3 Or e.ColumnIndex = 4 Or e.ColumnIndex = 5 Or e.ColumnIndex = 12 Then
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule" & vbLf & "  * Vous devez utiliser le Menu [Offres] puis [Modifier Offres]." & vbLf & vbLf & "- Veuillez Recommencer...")
                    Exit Sub
                End If

                If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Then
                    ' Height is set to 426 before agrandi_form, which grows the form one pixel at
                    ' a time up to 505 so that Box_Choix shows below the grid. The assignment
                    ' after the call pins the height at 505.
                    Me.Height = 426
                    Call agrandi_form()
                    Me.Height = 505
                    Box_Choix.Visible = True
                    quitter_choix.Visible = True
                End If

                ' Column 13 is the offer-document icon. Lire_Doc fills data_doc, and a matching
                ' offer number offers to show the stored text. Otherwise the user may add one
                ' through Doc_Ajout, with flag_fenetre set to 1 and Ligne_doc holding the clicked
                ' row.
                If e.ColumnIndex = 13 Then
                    '== Test si Premier Fois Enregistrement ==
                    '== Tableau DATA_DOC (Nom Societe_0) ==
                    Fonction_Doc_Lire.Lire_Doc()

                    For j = 0 To cpt_doc
                        If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                            My.Computer.Audio.Play("sons/679.wav")
                            If MsgBox("Information:" & vbLf & vbLf & "- Il y a déjà un Texte Original pour cette Offre." & vbLf & "  Le Point est Vert..." & vbLf & vbLf & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf & vbLf & "- Voulez-vous Afficher le Texte Original de cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then
                                Exit Sub
                            End If
                            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                            Call Doc_Affichage.Show()
                            Exit Sub
                        End If
                    Next

                    My.Computer.Audio.Play("sons/679.wav")
                    If MsgBox("Information:" & vbLf & vbLf & "- Il n'y a pas encore de Texte d'Origine pour cette Offre." & vbLf & "  Le Point est rouge..." & vbLf & vbLf & "- Voulez-vous Ajouter un Texte Original pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then
                        Exit Sub
                    End If
                    numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                    flag_fenetre = 1
                    Ligne_doc = e.RowIndex
                    '== Saisie au Double-Clique Enregistrement du Texte ==
                    Call Doc_Ajout.Show()
                    Exit Sub
                End If


                '== Choix de la Réponse dans la Case DOC_RÉPONSE ==
                If e.ColumnIndex = 14 Then
                    '== Test si la Case contient Réponse OUI Alors Vérifier l'existence du DOC et Enregistre , si non Signaler que le DOC n'est pas saisi==
                    If DataGridView1.Rows(e.RowIndex).Cells(7).Value = "OUI" Or DataGridView1.Rows(e.RowIndex).Cells(9).Value = "OUI" Then
                        ' For column 14, the answers in cells 7 and 9 choose the document type.
                        ' OUI is tested first, so a row holding both OUI and REFUS is treated as
                        ' OUI. The lookup then shows an existing response or offers to add one,
                        ' passing the row through Ligne_doc.
                        Fonction_DOC_OUI_Lire.Lire_DOC_OUI()
                        For j = 0 To cpt_doc_oui
                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                                My.Computer.Audio.Play("sons/679.wav")
                                If MsgBox("Information:" & vbLf & vbLf & "- Il y a déjà une RÉPONSE [OUI] pour cette Offre." & vbLf & "  Le Point est Vert..." & vbLf & vbLf & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf & vbLf & "- Voulez-vous Afficher cette RÉPONSE [OUI] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then
                                    Exit Sub
                                End If
                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                Call DOC_OUI_Affichage.Show()
                                Exit Sub
                            End If
                        Next

                        My.Computer.Audio.Play("sons/679.wav")
                        If MsgBox("Information:" & vbLf & vbLf & "- Il n'y a pas encore de RÉPONSE [OUI] pour cette Offre." & vbLf & "  Le Point est rouge..." & vbLf & vbLf & "- Voulez-vous Ajouter une RÉPONSE [OUI] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then
                            Exit Sub
                        End If
                        numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                        Ligne_doc = e.RowIndex
                        Call DOC_OUI_Saisie.Show()
                        Exit Sub
                    End If
                    ' REFUS is only reached when no cell of the row holds OUI. A row with neither
                    ' answer does nothing on a column 14 click.
                    If DataGridView1.Rows(e.RowIndex).Cells(7).Value = "REFUS" Or DataGridView1.Rows(e.RowIndex).Cells(9).Value = "REFUS" Then
                        Fonction_DOC_REFUS_Lire.Lire_DOC_REFUS()
                        For j = 0 To cpt_doc_refus
                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                                My.Computer.Audio.Play("sons/679.wav")
                                If MsgBox("Information:" & vbLf & vbLf & "- Il y a déjà une RÉPONSE [REFUS] pour cette Offre." & vbLf & "  Le Point est Vert..." & vbLf & vbLf & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf & vbLf & "- Voulez-vous Afficher cette RÉPONSE [REFUS] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then
                                    Exit Sub
                                End If
                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                Call DOC_REFUS_Affichage.Show()
                                Exit Sub
                            End If
                        Next

                        My.Computer.Audio.Play("sons/679.wav")
                        If MsgBox("Information:" & vbLf & vbLf & "- Il n'y a pas encore de RÉPONSE [REFUS] pour cette Offre." & vbLf & "  Le Point est rouge..." & vbLf & vbLf & "- Voulez-vous Ajouter une RÉPONSE [REFUS] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then
                            Exit Sub
                        End If
                        numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                        Ligne_doc = e.RowIndex
                        Call DOC_REFUS_Saisie.Show()
                        Exit Sub
                    End If
                End If
            End If
            '== Cas Relance Double ==
            If saisi_d = 2 Then
                ' Two reminders follow the same rules with column 11 added as an answer column and
                ' column 12 as a date. Cell 11 also joins the OUI and REFUS tests for column 14.
                If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Or e.ColumnIndex = 11 Then
                    Dim couleur_cellule As Color = DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).Style.BackColor
                    Dim rouge As Integer = couleur_cellule.ToArgb
                    Dim HexValue As String = rouge.ToString("X6")
                    If HexValue = "FFFF7F50" Or HexValue = "FFD3D3D3" Or HexValue = "FFDDA0DD" Then
                        DataGridView1.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True
                        My.Computer.Audio.Play("sons/679.wav")
                        MsgBox("Erreur" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule" & vbLf & "  * Vous devez utiliser le Menu [Offres] puis [Modifier Offres]." & vbLf & vbLf & "- Veuillez Recommencer...")
                        Exit Sub
                    End If
                End If
                ' Column 12 is caught here by the date test before the later test that also lists
                ' it, so the date message is the one shown.
                If e.ColumnIndex = 6 Or e.ColumnIndex = 8 Or e.ColumnIndex = 10 Or e.ColumnIndex = 12 Then
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule" & vbLf & "  * Cette Case contient une DATE et n'est pas Modifiable." & vbLf & vbLf & "- Veuillez Recommencer...")
                    Exit Sub
                End If
                If e.ColumnIndex = 0 Then
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule:" & vbLf & "   * Le NUMÉRO d'offre n'est pas Modifiable." & vbLf & vbLf & "- Veuillez Recommencer...")
                    Exit Sub
                End If
                If e.ColumnIndex = 1 Or e.ColumnIndex = 2 Or e.ColumnIndex = 3 Or e.ColumnIndex = 4 Or e.ColumnIndex = 5 Or e.ColumnIndex = 12 Then
                    My.Computer.Audio.Play("sons/679.wav")
                    MsgBox("Erreur:" & vbLf & "- Vous ne pouvez pas Modifier cette Cellule" & vbLf & "  * Vous devez utiliser le Menu [Offres] puis [Modifier Offres]." & vbLf & vbLf & "- Veuillez Recommencer...")
                    Exit Sub
                End If
                ' Any of the three answer columns opens the same choice box, and the radio-button
                ' handlers act on ppcol to tell them apart.
                If e.ColumnIndex = 7 Or e.ColumnIndex = 9 Or e.ColumnIndex = 11 Then
                    Me.Height = 426
                    Call agrandi_form()
                    Me.Height = 505
                    Box_Choix.Visible = True
                    quitter_choix.Visible = True
                End If
                If e.ColumnIndex = 13 Then
                    '== Test si Premier Fois Enregistrement ==
                    '== Tableau DATA_DOC (Nom Societe_0) ==
                    Fonction_Doc_Lire.Lire_Doc()

                    For j = 0 To cpt_doc
                        If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                            My.Computer.Audio.Play("sons/679.wav")
                            If MsgBox("Information:" & vbLf & vbLf & "- Il y a déjà un Texte Original pour cette Offre." & vbLf & "  Le Point est Vert..." & vbLf & vbLf & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf & vbLf & "- Voulez-vous Afficher le Texte Original de cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then
                                Exit Sub
                            End If
                            numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                            Call Doc_Affichage.Show()
                            Exit Sub
                        End If
                    Next


                    My.Computer.Audio.Play("sons/679.wav")
                    If MsgBox("Information:" & vbLf & vbLf & "- Il n'y a pas encore de Texte d'Origine pour cette Offre." & vbLf & "  Le Point est rouge..." & vbLf & vbLf & "- Voulez-vous Ajouter un Texte Original pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then
                        Exit Sub
                    End If
                    numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                    flag_fenetre = 1
                    Ligne_doc = e.RowIndex
                    Call Doc_Ajout.Show()
                    Exit Sub
                End If

                '== Choix de la Réponse dans la Case DOC_RÉPONSE ==
                If e.ColumnIndex = 14 Then
                    '== Test si la Case contient Réponse OUI Alors Vérifier l'existence du DOC et Enregistre , si non Signaler que le DOC n'est pas saisi==
                    If DataGridView1.Rows(e.RowIndex).Cells(7).Value = "OUI" Or DataGridView1.Rows(e.RowIndex).Cells(9).Value = "OUI" Or _
DataGridView1.Rows(e.RowIndex).Cells(11).Value = "OUI" Then
                        Fonction_DOC_OUI_Lire.Lire_DOC_OUI()
                        For j = 0 To cpt_doc_oui
                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                                My.Computer.Audio.Play("sons/679.wav")
                                If MsgBox("Information:" & vbLf & vbLf & "- Il y a déjà une RÉPONSE [OUI] pour cette Offre." & vbLf & "  Le Point est Vert..." & vbLf & vbLf & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf & vbLf & "- Voulez-vous Afficher cette RÉPONSE [OUI] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then
                                    Exit Sub
                                End If
                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                Call DOC_OUI_Affichage.Show()
                                Exit Sub
                            End If
                        Next

                        My.Computer.Audio.Play("sons/679.wav")
                        If MsgBox("Information:" & vbLf & vbLf & "- Il n'y a pas encore de RÉPONSE [OUI] pour cette Offre." & vbLf & "  Le Point est rouge..." & vbLf & vbLf & "- Voulez-vous Ajouter une RÉPONSE [OUI] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then
                            Exit Sub
                        End If
                        numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                        Ligne_doc = e.RowIndex
                        Call DOC_OUI_Saisie.Show()
                        Exit Sub
                    End If
                    If DataGridView1.Rows(e.RowIndex).Cells(7).Value = "REFUS" Or DataGridView1.Rows(e.RowIndex).Cells(9).Value = "REFUS" Or _
DataGridView1.Rows(e.RowIndex).Cells(11).Value = "REFUS" Then
                        Fonction_DOC_REFUS_Lire.Lire_DOC_REFUS()
                        For j = 0 To cpt_doc_refus
                            If data_doc(j) = DataGridView1.Rows(e.RowIndex).Cells(0).Value Then
                                My.Computer.Audio.Play("sons/679.wav")
                                If MsgBox("Information:" & vbLf & vbLf & "- Il y a déjà une RÉPONSE [REFUS] pour cette Offre." & vbLf & "  Le Point est Vert..." & vbLf & vbLf & "  * Vous ne pouvez plus le Modifier, mais vous pouvez l'Afficher." & vbLf & vbLf & "- Voulez-vous Afficher cette RÉPONSE [REFUS] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then
                                    Exit Sub
                                End If
                                numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                                Call DOC_REFUS_Affichage.Show()
                                Exit Sub
                            End If
                        Next

                        My.Computer.Audio.Play("sons/679.wav")
                        If MsgBox("Information:" & vbLf & vbLf & "- Il n'y a pas encore de RÉPONSE [REFUS] pour cette Offre." & vbLf & "  Le Point est rouge..." & vbLf & vbLf & "- Voulez-vous Ajouter une RÉPONSE [REFUS] pour cette Offre ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then
                            Exit Sub
                        End If
                        numero_doc_offre = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                        Ligne_doc = e.RowIndex
                        Call DOC_REFUS_Saisie.Show()
                        Exit Sub
                    End If
                End If
            End If
        Catch ex As Exception

            ' The log file is overwritten on each failure. The text inside names
            ' log_Modifier_Suivis_02.
            Dim description As String = "! Erreur dans le code : log_Modifier_Suivis_02 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            FileOpen(1, "erreurs/log_RModifier_Suivis_02.txt", OpenMode.Output)
            Print(1, description)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    ''' <summary>
    ''' Cancels a pending choice. The form shrinks back to 426 and nothing is written, so ppcol and
    ''' pplig keep the last clicked cell until the next click.
    ''' </summary>
    Private Sub quitter_choix_Click(sender As Object, e As EventArgs) Handles quitter_choix.Click
        Call reduc_form()
        '== La Box_Choix se Desactive en laissant la Fenètre à sa hauteur Active sans modifier 
        Box_Choix.Visible = False
        quitter_choix.Visible = False
        Me.Height = 426
    End Sub

    ''' <summary>
    ''' Saves the answers. The offers are reloaded into data, and each record is matched to grid
    ''' rows on fields 0 and 3, with answer fields 7, 9 and 11 copied from the grid. The values are
    ''' normalised and joined into tout for sauver_offres. The save counter file and the main form's
    ''' indicators are then updated, and the form fades out and closes.
    ''' </summary>
    Private Sub bt_modifier_relances_sauver_Click(sender As Object, e As EventArgs) Handles bt_modifier_suivis_sauver.Click

        Try
            '== Cloture des Fichiers Ouverts dans la Partie Gauche des Relances ==
            FileClose(1)

            '== Appel des Procédures du Module [ Fonction] ========================================================
            '== 1 Fonctions Lecture Fichier OFFRES du Code ==

            Fonction_offres_charger.chargement_offres()

            '== Appel des Data_1 du Fichier Paramètre ==
            Dim parametre As String = chemin_parametres
            ' The offers are reloaded into data above because CellClick refills data with
            ' parameters. jj here is a local line counter that hides the outer jj used by Load.
            Dim jj As Integer = -1

            FileOpen(1, parametre, OpenMode.Input)
            Do While Not EOF(1)
                jj = jj + 1
                data1(jj) = LineInput(1).ToString
            Loop
            FileClose(1)

            Dim nbr_relance As Integer
            Dim relance As Integer

            nbr_relance = Val(data1(6))
            relance = Val(data1(7))

            Dim k As Integer = -1

            '== Mise en place de la Procédure de sauvegarde ==
            pplig = 0

            ' Matches each loaded record, starting at j = 0, 13, 26 and so on, against each listed
            ' grid row by offer number (field 0) and field 3. On a match, fields 7, 9 and 11 take
            ' the grid's cells. A match on record 2 writes data(33), data(35) and data(37). A
            ' hidden column 11 still holds its loaded value.
            For j = 0 To cpt Step 13
                For jj = 0 To cpt_saisies - 1
                    If data(j) = DataGridView1(0, jj).Value And _
                    data(j + 3) = DataGridView1(3, jj).Value Then

                        data(j) = DataGridView1(0, jj).Value

                        data(j + 7) = DataGridView1(7, jj).Value
                        data(j + 9) = DataGridView1(9, jj).Value
                        data(j + 11) = DataGridView1(11, jj).Value


                        jj = jj + 1
                    End If
                Next
            Next

            '== Procédure Sauvegarde Fichier OFFRES ==

            line = ""
            '== Récupération du Code_Flag ==

            Call flag_code_input()

            ' flag_code_input leaves the code in the shared variable line, which was emptied just
            ' before. That code becomes numero_code and names the folder of the save counter file.
            numero_code = line

            '== Procédure Chargement des Offres ==
            tout = ""
            Dim chemin As String = chemin_offres
            ' The same normalisation as in Load is applied to the merged data before it is written
            ' out.
            For jj = 0 To cpt
                If data(jj) = "/" Then
                    data(jj) = ""
                End If
                If data(jj) = "NON" Or data(jj) = "Non" Or data(jj) = "non" Then
                    data(jj) = "NON"
                End If
                If data(jj) = "OUI" Or data(jj) = "Oui" Or data(jj) = "oui" Then
                    data(jj) = "OUI"
                End If
                If data(jj) = "REFUS" Or data(jj) = "Refus" Or data(jj) = "refus" Then
                    data(jj) = "REFUS"
                End If
            Next

            '== Procédure de Sauvegarde des Offres ==

            '== Récupération du Code_Flag ==
            line = ""
            Call flag_code_input()

            numero_code = line
            '== Procédure Chargement des Offres ==
            tout = ""
            chemin = chemin_offres

            Dim i_line As String = ""
            tout = ""

            ' Empty values become '/', so that each of the cpt + 1 values writes a non-empty line.
            ' tout ends with one CRLF per value, in data order.
            For k = 0 To cpt
                If data(k) = "" Then
                    data(k) = "/"
                End If

                i_line = (data(k)).ToString
                tout = tout & (i_line).ToString & vbCrLf
            Next
            ' sauver_offres is called only once tout holds every value of data.
            Call sauver_offres()

            '== Procédure pour l'Incrementation de la Sauvegarde ==
            flag_sauve = flag_sauve + 1
            ' flag_sauve counts saves and is written as the sole content of
            ' files/<code>/<code>_flag_sauve.fic. When it equals exactly 5, the main form shows a
            ' reminder to make a backup, with a sound when son is 1.
            chemin = "files/" & numero_code & "/" & numero_code & "_flag_sauve.fic"
            FileOpen(1, chemin, OpenMode.Output)
            Print(1, flag_sauve)
            FileClose(1)

            If son = 1 Then
                ' Audio.Play returns at once and the thread then sleeps for 4000 ms, during which
                ' the form does not respond.
                My.Computer.Audio.Play("sons/Sauvegarde_Effectuee.wav")
                Threading.Thread.Sleep(4000)

            End If

            ' The success message and duree are set on the main form before the blink procedure
            ' starts.
            Menu_Base.Label89.Text = "! SAUVEGARDE RÉUSSIE !"
            duree = 8
            '== Appel Procédure : Clignotement Fond Label Lancé ==
            Call sauve_reussie_clignotement()

            ' The test is for equality, so the backup reminder comes at the fifth count and not at
            ' later ones.
            If flag_sauve = 5 Then
                If son = 1 Then
                    My.Computer.Audio.Play("sons/Sauvegarde_Generale.wav")
                End If
                Menu_Base.Label88.Text = "Pensez à effectuer une Sauvegarde"
                '== Appel Procédure : Clignotement Fond Label Lancé ==
                Call message_sauve_clignotement()
            End If

            '== Déclarations des Indicateurs en Haut à Droite ====================

            '== Relances ==
            Fonction_NBR_nbr_relances.nombre_relances()
            ' A non-zero reminder count is shown on Menu_Base and made to blink. A zero count
            ' stops Menu_Base.Timer1 and resets the counter and button to white with the text '0'.
            If cpt_relances <> 0 Then
                Menu_Base.TextBox20.Text = Str(cpt_relances).ToString
                Fonction_CLIGNO_Relances.relances_clignotement()
            Else
                Menu_Base.Timer1.Stop()
                Menu_Base.TextBox20.ForeColor = Color.White
                Menu_Base.TextBox20.Text = "0"
                Menu_Base.TextBox20.Visible = True
                Menu_Base.bt_relances.ForeColor = Color.White
                Menu_Base.bt_relances.Text = "Relances"
            End If

            '== Saisies ==
            Fonction_NBR_nbr_suivis.nombre_suivis()
            ' Same treatment for the follow-up count in TextBox3, using Timer5 and Button24.
            If cpt_saisies <> 0 Then
                Menu_Base.TextBox3.Text = Str(cpt_saisies).ToString
                Fonction_CLIGNO_Saisies.saisies_clignotement()
            Else
                Menu_Base.Timer5.Stop()
                Menu_Base.TextBox3.ForeColor = Color.White
                Menu_Base.TextBox3.Text = "0"
                Menu_Base.TextBox3.Visible = True
                Menu_Base.Button24.ForeColor = Color.White
                Menu_Base.Button24.Text = "Suivis"
            End If

            '== Popup_Information ==
            Popup_Info.Show()
            '== Fermeture en Fondu ==
            AnimateWindow(Me.Handle.ToInt32(), 1000, winHide Or winBlend)
            '== Fermeture Instantanée ==

            Me.Close()

        Catch ex As Exception

            Dim description As String = "! Erreur dans le code : log_Modifier_Suivis_03 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            FileOpen(1, "erreurs/log_Modifier_Suivis_03.txt", OpenMode.Output)
            Print(1, description)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()

        End Try

    End Sub

    ''' <summary>
    ''' Runs after every close path, so the fade is requested again even when the caller already
    ''' faded the window.
    ''' </summary>
    Private Sub Modifier_Suivis_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        '== Fermeture en Fondu ==
        AnimateWindow(Me.Handle.ToInt32(), 1000, winHide Or winBlend)
        '== Fermeture Instantanée ==
    End Sub
    ''' <summary>
    ''' Choice-box handler for OUI. It writes OUI into the cell at ppcol and pplig and asks whether
    ''' to enter the response text. Either way the save button appears and modif_ok becomes 1.
    ''' Setting Checked to False raises CheckedChanged again, and that second run only takes the
    ''' reset steps at the end.
    ''' </summary>
    Private Sub RadioButton_oui_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_oui.CheckedChanged
        If RadioButton_oui.Checked = True Then
            DataGridView1.Item(ppcol, pplig).Value = "OUI"
            My.Computer.Audio.Play("sons/679.wav")

            If MsgBox("Information:" & vbLf & vbLf & "- SAISIR un DOCUMENT de RÉPONSE [OUI]:" & vbLf & "  * Voulez-vous saisir un Texte de Réponse ?." & vbLf & "      - Reçu par Courrier,Mail ou autres..." & vbLf & vbLf & "- Voulez-vous SAISIR le Texte de RÉPONSE [OUI] ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then
                RadioButton_oui.Checked = False
                Box_Choix.Visible = False
                quitter_choix.Visible = False
                'Empêcher l'erreur de pointer sur la Case 0 quand elle répond NON pour la saisie de la réponse écrite
                bt_modifier_suivis_sauver.Visible = True
                modif_ok = 1
                Call reduc_form()
                Me.Height = 426
                Exit Sub
            Else
                bt_modifier_suivis_sauver.Visible = True
                modif_ok = 1
                Call reduc_form()
                Me.Height = 426
                ' numero_doc_offre comes from cell 0 of the edited row, so DOC_OUI_Saisie works on
                ' that offer. OUI leaves the row's other answer cells unchanged.
                numero_doc_offre = DataGridView1.Item(0, pplig).Value
                Call DOC_OUI_Saisie.Show()
            End If
        End If
        ' Reached after the Yes path, or when the event fires because the button was unchecked. It
        ' resets the button, hides the box and shrinks the form.
        RadioButton_oui.Checked = False
        Box_Choix.Visible = False
        quitter_choix.Visible = False
        Call reduc_form()
        Me.Height = 426
    End Sub

    ''' <summary>
    ''' Choice-box handler for REFUS. It writes REFUS and blanks sibling answers as the rules below
    ''' set out, then offers the REFUS response entry the same way the OUI handler does.
    ''' </summary>
    Private Sub RadioButton_refus_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_refus.CheckedChanged
        If RadioButton_refus.Checked = True Then
            ' nbr_relance is the value read in Load, not the one CellClick reads again. REFUS
            ' blanks the later reminders with "/" and clears an earlier answer unless it is NON.
            ' For example, nbr_relance 2 and column 9 give REFUS in 9, "/" in 7 unless NON, and "/"
            ' in 11.
            If nbr_relance = 1 And ppcol = 7 Then
                DataGridView1.Item(ppcol, pplig).Value = "REFUS"
                ' '/' is the file's blank marker. Written straight into the grid, it is saved as
                ' is, and Load turns it back into an empty string on the next open.
                DataGridView1.Item(ppcol + 2, pplig).Value = "/"
            End If
            If nbr_relance = 1 And ppcol = 9 Then
                DataGridView1.Item(ppcol, pplig).Value = "REFUS"
                If DataGridView1.Item(ppcol - 2, pplig).Value <> "NON" Then DataGridView1.Item(ppcol - 2, pplig).Value = "/"
            End If

            If nbr_relance = 2 And ppcol = 7 Then
                DataGridView1.Item(ppcol, pplig).Value = "REFUS"
                DataGridView1.Item(ppcol + 2, pplig).Value = "/"
                DataGridView1.Item(ppcol + 4, pplig).Value = "/"
            End If
            If nbr_relance = 2 And ppcol = 9 Then
                DataGridView1.Item(ppcol, pplig).Value = "REFUS"
                If DataGridView1.Item(ppcol - 2, pplig).Value <> "NON" Then DataGridView1.Item(ppcol - 2, pplig).Value = "/"
                DataGridView1.Item(ppcol + 2, pplig).Value = "/"
            End If
            If nbr_relance = 2 And ppcol = 11 Then
                DataGridView1.Item(ppcol, pplig).Value = "REFUS"
                If DataGridView1.Item(ppcol - 4, pplig).Value <> "NON" Then DataGridView1.Item(ppcol - 4, pplig).Value = "/"
                If DataGridView1.Item(ppcol - 2, pplig).Value <> "NON" Then DataGridView1.Item(ppcol - 2, pplig).Value = "/"
            End If

            My.Computer.Audio.Play("sons/679.wav")

            If MsgBox("Information:" & vbLf & vbLf & "- SAISIR un DOCUMENT de RÉPONSE [REFUS]:" & vbLf & "  * Voulez-vous saisir un Texte de Réponse ?." & vbLf & "       - Reçu par Courrier, Mail ou autres..." & vbLf & vbLf & "- Voulez-vous SAISIR le Texte de RÉPONSE [REFUS] ?", MsgBoxStyle.YesNo, "INFORMATION") = MsgBoxResult.No Then
                RadioButton_refus.Checked = False
                Box_Choix.Visible = False
                quitter_choix.Visible = False
                'Empêcher l'erreur de pointer sur la Case 0 quand elle répond NON pour la saisie de la réponse écrite
                bt_modifier_suivis_sauver.Visible = True
                modif_ok = 1
                Call reduc_form()
                Me.Height = 426
                Exit Sub
            Else
                ' numero_doc_offre is taken from cell 0 of row pplig before DOC_REFUS_Saisie
                ' opens.
                bt_modifier_suivis_sauver.Visible = True
                modif_ok = 1
                numero_doc_offre = DataGridView1.Item(0, pplig).Value
                Call reduc_form()
                Me.Height = 426
                Call DOC_REFUS_Saisie.Show()
            End If
        End If
        RadioButton_refus.Checked = False
        Box_Choix.Visible = False
        quitter_choix.Visible = False
        Call reduc_form()
        Me.Height = 426
    End Sub


    ''' <summary>
    ''' Vider empties the clicked answer cell, and the save handler later writes it as '/'. Every
    ''' other path through this handler, including the event raised by unchecking, only closes the
    ''' box.
    ''' </summary>
    Private Sub RadioButton_vider_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_vider.CheckedChanged
        If RadioButton_vider.Checked = True Then
            DataGridView1.Item(ppcol, pplig).Value = ""
            bt_modifier_suivis_sauver.Visible = True
            modif_ok = 1
        End If
        RadioButton_vider.Checked = False
        Box_Choix.Visible = False
        quitter_choix.Visible = False
        Call reduc_form()
        Me.Height = 426
    End Sub


    ''' <summary>
    ''' NON writes only the clicked cell and leaves the other answers as they are. A later REFUS on
    ''' the same row keeps any NON it finds.
    ''' </summary>
    Private Sub RadioButton_non_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_non.CheckedChanged
        If RadioButton_non.Checked = True Then
            DataGridView1.Item(ppcol, pplig).Value = "NON"
            bt_modifier_suivis_sauver.Visible = True
            modif_ok = 1
        End If
        RadioButton_non.Checked = False
        Box_Choix.Visible = False
        quitter_choix.Visible = False
        Call reduc_form()
        Me.Height = 426
    End Sub

    ''' <summary>
    ''' RF is the value the selection checks in Load look for in fields 7, 9 and 11 to list a
    ''' reminder as due once its date plus relance days is reached.
    ''' </summary>
    Private Sub RadioButton_RF_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_RF.CheckedChanged
        If RadioButton_RF.Checked = True Then
            DataGridView1.Item(ppcol, pplig).Value = "RF"
            bt_modifier_suivis_sauver.Visible = True
            modif_ok = 1
        End If
        RadioButton_RF.Checked = False
        Box_Choix.Visible = False
        quitter_choix.Visible = False
        Call reduc_form()
        Me.Height = 426
    End Sub

    ''' <summary>
    ''' Grows the form to 505 pixels, one pixel per assignment: two runs of 10, then the rest. From
    ''' 426 that gives 436, then 446, then 59 more single steps. A form already at 505 or taller is
    ''' left alone. loop2 and vertical are outer variables shared with reduc_form, and the True
    ''' result is ignored by every caller.
    ''' </summary>
    Public Function agrandi_form()
        '== Hauteur Verticale ==
        loop2 = 0
        ' Both callers set Height to 426 just before this call, so the growth always starts from
        ' 426.
        vertical = 505
        If Me.Height < vertical Then
            Do While loop2 <> 10
                Me.Height = Me.Height + 1
                loop2 = loop2 + 1
            Loop

            loop2 = 0
            Do While loop2 <> 10
                Me.Height = Me.Height + 1
                loop2 = loop2 + 1
            Loop

            loop2 = 0
            Do While Me.Height <> vertical
                Me.Height = Me.Height + 1
                loop2 = loop2 + 1
            Loop
        End If
        Return True
    End Function

    ''' <summary>
    ''' Mirror of agrandi_form that shrinks the form to 426: from 505 it goes to 495, 485, then 59
    ''' single steps. A form at 426 or smaller is left alone, so the frequent calls made at 426
    ''' change nothing.
    ''' </summary>
    Public Function reduc_form()
        '== Hauteur Verticale ==
        vertical = 426
        loop2 = 0

        If Me.Height > vertical Then
            Do While loop2 <> 10
                Me.Height = Me.Height - 1
                loop2 = loop2 + 1
            Loop

            loop2 = 0
            Do While loop2 <> 10
                Me.Height = Me.Height - 1
                loop2 = loop2 + 1
            Loop

            loop2 = 0
            Do While Me.Height <> vertical
                Me.Height = Me.Height - 1
                loop2 = loop2 + 1
            Loop
        End If
        Return True
    End Function

    ''' <summary>
    ''' Each tick raises Opacity by 0.1 from the 0.1 set at the end of Load and stops the timer once
    ''' Opacity reads 1.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        '== La Procédure d'ouverture en fondu ==
        Me.Opacity = Me.Opacity + 0.1

        If Me.Opacity = 1 Then
            Timer1.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Help labels share one pattern. Hovering shows the shared AIDE form with this label's text,
    ''' and flagson lets the help sound play once per hover, since MouseMove fires repeatedly.
    ''' MouseLeave clears the text, resets flagson and hides AIDE.
    ''' </summary>
    Private Sub label8MouseMove(sender As Object, e As MouseEventArgs) Handles Label8.MouseMove
        AIDE.RichTextBox1.Text = "- Les Cellules sont Grisées donc NON Modifiables."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label8eLeave(sender As Object, e As EventArgs) Handles Label8.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Same hover pattern, explaining the colour of answer cells whose date is past and which need
    ''' OUI, NON or REFUS.
    ''' </summary>
    Private Sub label13MouseMove(sender As Object, e As MouseEventArgs) Handles Label13.MouseMove
        AIDE.RichTextBox1.Text = "- Date Dépassée. Vous devez Saisir (OUI, NON ou REFUS) ici."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label13eLeave(sender As Object, e As EventArgs) Handles Label13.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub label14MouseMove(sender As Object, e As MouseEventArgs) Handles Label14.MouseMove
        AIDE.RichTextBox1.Text = "- La Durée entre la Date Butoir et votre choix de Durée entre Relances est atteinte:" & vbLf & "  Donc vous devez Saisir (OUI, NON ou REFUS)." & vbLf & "  Regardez, L'indicateur de Suivis doit clignoter."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label14eLeave(sender As Object, e As EventArgs) Handles Label14.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    ''' <summary>
    ''' Label18 and Label19 sit above icon columns 13 and 14; Load moves them with the grid width.
    ''' </summary>
    Private Sub label18MouseMove(sender As Object, e As MouseEventArgs) Handles Label18.MouseMove
        AIDE.RichTextBox1.Text = "Colonne O.Doc:" & vbLf & " * Cette colonne contient le Texte Original de l'Offre." & vbLf & "   - Si icone Vert = Document Consultable." & vbLf & "   - Si icone Rouge = Document Non Consultable." & vbLf & vbLf & " * Cliquez sur les Icones Verts ou Rouges pour Afficher ou Ajouter des Documents."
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
    Private Sub label19MouseMove(sender As Object, e As MouseEventArgs) Handles Label19.MouseMove
        AIDE.RichTextBox1.Text = "Colonne R.Doc:" & vbLf & " * Cette colonne contient laRÉPONSE [OUI] ou [REFUS] obtenue pour cette Offre." & vbLf & "   - Si icone vert = Document Consultable." & vbLf & "   - Si icone Rouge = Document Non Consultable." & vbLf & vbLf & " * Cliquez sur les Icones Verts ou Rouges pour Afficher ou Ajouter des Documents."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label19eLeave(sender As Object, e As EventArgs) Handles Label19.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub
    ''' <summary>
    ''' Same hover pattern, describing the three right-click actions handled in
    ''' DataGridView1_CellMouseDown.
    ''' </summary>
    Private Sub label25MouseMove(sender As Object, e As MouseEventArgs) Handles Label25.MouseMove
        AIDE.RichTextBox1.Text = "- CLIC DROIT:" & vbLf & vbLf & "    a) Sur le Numéro de l'OFFRE:" & vbLf & "       * Permet de Copier les Données de l'OFFRE." & vbLf & "    b) Sur une Colonne Rouge [REFUS]:" & vbLf & "       * Afficher / Ajouter Un Texte RÉPONSE [REFUS] à l'OFFRE." & vbLf & "    c) Sur une Colonne Verte [OUI]:" & vbLf & "       * Afficher / Ajouter Un Texte RÉPONSE [OUI] à l'OFFRE."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label25eLeave(sender As Object, e As EventArgs) Handles Label25.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub
    ''' <summary>
    ''' PictureBox1 and PictureBox2 explain the two icon states with the same hover pattern.
    ''' </summary>
    Private Sub PictureBox1MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove
        AIDE.RichTextBox1.Text = "- Icône Rouge: Il n'y a pas de Document(s) Consultable(s)." & vbLf & "  * Vous n'avez pas encore Ajouter de Document(s) pour cette offre." & vbLf & "    - Vous Pouvez Modifier en cliquant sur l'icône Rouge de l'offre." & vbLf & vbLf & "NOTA: Vous pouvez aussi Modifier en faisant Clic droit sur la ligne Concernée."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub PictureBox1eLeave(sender As Object, e As EventArgs) Handles PictureBox1.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    Private Sub PictureBox2MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox2.MouseMove
        AIDE.RichTextBox1.Text = "- Icône Vert: Document(s) Consultable(s) ici:" & vbLf & "- Cliquez sur l'icône Vert de l'Offre pour afficher le ou les Documents." & vbLf & vbLf & "NOTA: Vous pouvez aussi Afficher en faisant Clic droit sur la ligne Concernée."
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub PictureBox2eLeave(sender As Object, e As EventArgs) Handles PictureBox2.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

    '== Menu ListStrip Personnalisé ==
    Public Class MenuRendererDark
        Inherits ToolStripProfessionalRenderer

        ''' <summary>
        ''' Menu item colours: ColorSel while an item is selected, ColorUnsel otherwise. Load
        ''' installs this renderer on MenuStrip1.
        ''' </summary>
        Private ColorUnsel As Color = Color.DodgerBlue
        Private ColorSel As Color = Color.LightSkyBlue

        ''' <summary>
        ''' Fills the whole item rectangle from its own origin, since the item is painted in its own
        ''' coordinates. The base method is not called, so these two flat colours replace the
        ''' default highlight.
        ''' </summary>
        Protected Overrides Sub OnRenderMenuItemBackground(e As ToolStripItemRenderEventArgs)
            Dim rc As New Rectangle(Point.Empty, e.Item.Size)
            ' IIf returns an Object, which is converted back to Color here. Both arguments are
            ' plain fields, so evaluating both costs nothing.
            Dim couleur As Color = IIf(e.Item.Selected, ColorSel, ColorUnsel)
            Using brush As New SolidBrush(couleur)
                e.Graphics.FillRectangle(brush, rc)
            End Using
        End Sub

        ''' <summary>
        ''' Draws the base separator, then covers it with a DodgerBlue fill. A one-pixel black line
        ''' at y 3 and a white line at y 4 follow, each starting at x 32.
        ''' </summary>
        Protected Overrides Sub OnRenderSeparator(e As ToolStripSeparatorRenderEventArgs)
            MyBase.OnRenderSeparator(e)
            Dim fond As Brush = New SolidBrush(Color.DodgerBlue)
            Dim rect As New Rectangle(0, 0, e.Item.Width, e.Item.Height)
            e.Graphics.FillRectangle(fond, rect)
            fond.Dispose()
            ' Both lines span Width - 32 pixels, for example 168 pixels on a 200-wide item, so
            ' they reach the right edge.
            Dim ligne_noire As New Rectangle(32, 3, e.Item.Width - 32, 1)
            e.Graphics.FillRectangle(Brushes.Black, ligne_noire)
            Dim ligne_blanche As New Rectangle(32, 4, e.Item.Width - 32, 1)
            e.Graphics.FillRectangle(Brushes.White, ligne_blanche)
        End Sub
    End Class

End Class
