' Builds the reminder list when the form loads. It reads the person's name and the reminder
' settings from data, then walks the offer records in data in blocks of 13 values. For each offer
' whose checked date has been reached it inserts one grid row and tints in turquoise and yellow
' the cells that made it due. A second pass reads a copy of those rows in data5 and greys out
' cells that need no action, such as closed answers or site-type contacts, and image columns 13
' and 14 are then set to red, green or cross icons by matching column 0 against data_doc.
' nbr_relance, 1 or 2, chooses the grid layout and which date fields are checked, and cpt_date,
' the count of inserted rows, bounds every later loop over rows.
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Security.Permissions
Imports iTextSharp.text.pdf

Partial Public Class Relances_Lister
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs once as the form loads. The whole body sits in one Try, so the first exception skips
    ''' every remaining step and goes straight to the log in the Catch. Such an exception can come
    ''' from a column lookup, an unparseable date or a missing image file. The skipped steps include
    ''' the timer start and the opacity change at the end.
    ''' </summary>
    Private Sub Relances_Lister_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            MenuStrip1.Renderer = New MenuRendererDark
            flag_code_input()
            ' relance and nbr_relance are zeroed before the parameters are read, so a failed read
            ' leaves them at zero rather than at values from an earlier load.
            relance = 0
            nbr_relance = 0
            Dim k As Integer = 0
            ' nom_fichier is pointed at chemin_parametres before charger_parametres is called. The
            ' fields below are copied out of data straight after that call and before
            ' chargement_offres runs. After that, the loops further down treat data as offer
            ' records.
            nom_fichier = chemin_parametres
            charger_parametres()
            nom = data(1)
            prenom = data(2)
            numero = data(6)
            ' relance is used later as a number of days in a TimeSpan. nbr_relance picks the
            ' layout and the scan below, and only the values 1 and 2 are handled. Any other value
            ' inserts no rows, leaves cpt_date at 0 and so skips every per-row loop.
            relance = data(7)
            nbr_relance = data(8)
            DataGridView1.ColumnHeadersDefaultCellStyle.BackColor = Color.Black
            DataGridView1.ColumnHeadersDefaultCellStyle.ForeColor = Color.White

            With DataGridView1
                .RowsDefaultCellStyle.BackColor = Color.White
                .AlternatingRowsDefaultCellStyle.BackColor = Color.AliceBlue
                ' EditProgrammatically stops users from typing into cells; only code can change
                ' values, so the grid acts as a read-only list.
                .EditMode = DataGridViewEditMode.EditProgrammatically

                ' These names must match the grid's column names; the visibility changes further
                ' on go through the same names, and a lookup that fails raises an exception that
                ' ends the load.
                .Columns("numero_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("Origine").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("libelle_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("nom_societe_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("contact_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("type_contact_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("date_1_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("rep1_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("date2_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("reponse2_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("date3_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("reponse3_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("date_buttoir_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("Doc_offre").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns("Doc_Reponse").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

            End With

            Label7.Text = nom & "  " & prenom
            ' Called after the parameter fields are saved; the scans below read offer records from
            ' data up to index cpt.
            chargement_offres()
            ' With one reminder the third date/answer pair is hidden, and the grid, close button,
            ' labels and form are narrowed and moved to match.
            If nbr_relance = 1 Then
                DataGridView1.Columns("date3_offre").Visible = False
                DataGridView1.Columns("reponse3_offre").Visible = False
                DataGridView1.Width = 1310
                bt_relances_offres_fermer.Location = New Point(1214, 340)
                Label19.Location = New Point(1285, 42)
                Label18.Location = New Point(1235, 42)
                Me.Width = 1348

            End If
            ' With two reminders the third pair is shown again. The grid widens by 155 pixels
            ' (1310 to 1465) and the form by 170 (1348 to 1518).
            If nbr_relance = 2 Then
                DataGridView1.Columns("date3_offre").Visible = True
                DataGridView1.Columns("reponse3_offre").Visible = True
                DataGridView1.Width = 1465
                bt_relances_offres_fermer.Location = New Point(1372, 340)
                Label19.Location = New Point(1432, 42)
                Label18.Location = New Point(1383, 42)
                Me.Width = 1518

            End If
            Dim cptt As Integer = 0
            Dim d1 As Date
            ' Today at midnight; a record date counts as due when it is on or before this value.
            d1 = Date.Now.Date
            ' Number of rows inserted into the grid; it bounds the copy into data5, the greying
            ' loops and every icon loop.
            Dim cpt_date As Integer = 0
            Dim blanc As Integer = 4
            ' Row index for inserts, -1 while no row has been added. Only the side-8 passes
            ' advance it; the other passes insert at its current value.
            Dim cpt_date2 As Integer = -1
            Dim cpt_couleurs As Integer = 0
            Dim couleur_cases As Integer = 0
            ' Set to 1 once the current offer has a row, so later passes for the same offer only
            ' recolor that row instead of inserting it again.
            Dim cle_bleu As Integer = 0


            cptt = 0
            ' supprimer les caracteres de separation "/" dans le tableau data 
            While (cptt <= cpt)
                ' Indexes 0 to cpt inclusive are cleaned, the same range the record scans cover; a
                ' field emptied here is what the later data5 = "" tests look for.
                If data(cptt) = "/" Then
                    data(cptt) = ""
                End If
                cptt = cptt + 1
            End While

            ' Scan for one reminder: side 8 tests field 8 and side 10 tests field 12. Because of
            ' cle_bleu a record gets at most one row, whichever pass finds it due first.
            If nbr_relance = 1 Then

                DataGridView1.Columns("date3_offre").Visible = False
                DataGridView1.Columns("reponse3_offre").Visible = False
                cpt_date2 = -1
                blanc = 0
                ' traitements pour rechercher les dates de relances
                cpt_info = 0
                ' cptt points at offset 6 of a 13-value record spanning data(cptt-6) to
                ' data(cptt+6), which maps onto grid columns 0 to 12. Below, field k means
                ' data(cptt-6+k). With records at 0..12 and 13..25, cptt takes 6 then 19, and the
                ' loop ends once cptt passes cpt.
                cptt = 6

                While cptt <= cpt

                    ' cle_bleu is cleared for each record, and cpt_couleurs = 8 makes the tinted
                    ' cells columns 7 and 8.
                    cle_bleu = 0
                    cpt_couleurs = 8
                    'TRAITEMENTS COTé 8
                    ' condition pour ne pas traiter les offres de type site
                    If data(cptt - 1) <> "Site" Then

                        ' Side 8 only goes on when field 7 is none of RF, OUI, REFUS or NON. The
                        ' next test also requires field 9 to be neither OUI nor REFUS.
                        If data(cptt + 1) <> "RF" And data(cptt + 1) <> "OUI" And data(cptt + 1) <> "REFUS" And data(cptt + 1) <> "NON" Then

                            ' TRAITEMENTS 1
                            If data(cptt + 3) <> "OUI" And data(cptt + 3) <> "REFUS" Then
                                ' When field 8 equals field 12 this pass is skipped, leaving the
                                ' record to the side-10 pass, which tests field 12 itself.
                                If data(cptt + 2) <> data(cptt + 6) Then
                                    Dim resultat As String = data(cptt + 2)
                                    ' Convert.ToDateTime parses with the current culture. An empty
                                    ' or malformed field 8 throws FormatException, which ends the
                                    ' whole load in the Catch.
                                    Dim d2 As Date = Convert.ToDateTime(resultat)
                                    Dim dt As DateTime = data(cptt + 2)
                                    Dim datepart As New TimeSpan(relance, 0, 0, 0)
                                    Dim result As DateTime = dt.Add(datepart)
                                    Dim NewDate As DateTime

                                    NewDate = result

                                    ' Due when today is on or after field 8: a field-8 date equal
                                    ' to today qualifies, a later one does not.
                                    If d1 >= d2 Then
                                        ' Each side-8 hit takes the next index, so the first hit
                                        ' goes to row 0 (from -1), the second to row 1, and so on.
                                        cpt_date2 = cpt_date2 + 1
                                        cle_bleu = 1
                                        cpt_date = cpt_date + 1
                                        ' The 13 record values fill columns 0 to 12 in order;
                                        ' columns 13 and 14 get their images further down.
                                        DataGridView1.Rows.Insert(cpt_date2, data(cptt - 6), data(cptt - 5), data(cptt - 4), data(cptt - 3), data(cptt - 2), data(cptt - 1), data(cptt - 0), data(cptt + 1), data(cptt + 2), data(cptt + 3), data(cptt + 4), data(cptt + 5), data(cptt + 6))
                                        ' Column 8 is the field-8 date that made the row due;
                                        ' column 7 beside it is tinted too.
                                        DataGridView1(cpt_couleurs - 1, cpt_date2).Style.BackColor = Color.DarkTurquoise
                                        DataGridView1(cpt_couleurs, cpt_date2).Style.BackColor = Color.Yellow
                                    End If
                                    ' insertion des données pour le type jaune

                                End If
                            End If
                        End If

                    End If
                    'TRAITEMENTS COTé 10
                    'tests pour ne pas tenir compte de la premiere iteration en considerant qu'il n'y a pas de relance
                    ' ni si Rencontre a fait, ....
                    cpt_couleurs = 10
                    ' Side 10 skips Site records, field 9 equal to RF, NON, OUI or REFUS, and
                    ' field 7 equal to OUI or REFUS; it then tests field 12.
                    If data(cptt - 1) <> "Site" Then
                        If data(cptt + 3) <> "RF" And data(cptt + 1) <> "OUI" And data(cptt + 1) <> "REFUS" And data(cptt + 3) <> "NON" Then
                            If data(cptt + 3) <> "OUI" And data(cptt + 3) <> "REFUS" Then
                                ' Field 12 goes through the same parsing and exception path as
                                ' field 8 above.
                                Dim resultat As String = data(cptt + 6)
                                Dim d2 As Date = Convert.ToDateTime(resultat)
                                Dim dt As DateTime = data(cptt + 6)
                                Dim datepart As New TimeSpan(relance, 0, 0, 0)
                                Dim result As DateTime = dt.Add(datepart)
                                Dim NewDate As DateTime

                                NewDate = result
                                If d1 >= d2 Then
                                    ' If side 8 has inserted nothing yet, the index starts at 0
                                    ' instead of advancing.
                                    If cpt_date2 = -1 Then
                                        cpt_date2 = 0
                                    End If
                                    ' dans le cas ou une date de relance coté 8, avait deja fait apparaitre l'offre à traiter, inutile alors 
                                    ' de reécrire cette ligne et de la mettre physiquement dans le tableau,
                                    ' il faut juste la surligner pour bien signaler qu'il faut la relancer aussi !
                                    If cle_bleu <> 1 Then
                                        cle_bleu = 1
                                        cpt_date = cpt_date + 1
                                        DataGridView1.Rows.Insert(cpt_date2, data(cptt - 6), data(cptt - 5), data(cptt - 4), data(cptt - 3), data(cptt - 2), data(cptt - 1), data(cptt - 0), data(cptt + 1), data(cptt + 2), data(cptt + 3), data(cptt + 4), data(cptt + 5), data(cptt + 6))
                                        DataGridView1(cpt_couleurs - 1, cpt_date2).Style.BackColor = Color.DarkTurquoise
                                        ' Here the tinted cells are column 9 and column 12
                                        ' (cpt_couleurs + 2).
                                        DataGridView1(cpt_couleurs + 2, cpt_date2).Style.BackColor = Color.Yellow
                                    Else
                                        ' cle_bleu is only 1 here when side 8 inserted this record
                                        ' in the same iteration, so row cpt_date2 is that record's
                                        ' row and gets the side-10 colors as well.
                                        DataGridView1(cpt_couleurs - 1, cpt_date2).Style.BackColor = Color.DarkTurquoise
                                        DataGridView1(cpt_couleurs + 2, cpt_date2).Style.BackColor = Color.Yellow

                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' Step to the next 13-value record.
                    cptt = cptt + 13
                End While
            End If


            ' Scan for two reminders, with passes on fields 8, 10 and 12. Every pass also skips
            ' records whose field 11 is OUI or REFUS, and as above a record gets at most one row.
            If nbr_relance = 2 Then


                cpt_date2 = -1
                cpt_date = 0
                cptt = 6

                While cptt <= cpt

                    cle_bleu = 0
                    cpt_couleurs = 8
                    If data(cptt - 1) <> "Site" Then
                        ' Side 8 requires field 7 to be none of RF, OUI, REFUS or NON and fields 9
                        ' and 11 to be neither OUI nor REFUS. It then skips the record when field
                        ' 8 equals field 12.
                        If data(cptt + 1) <> "RF" And data(cptt + 1) <> "OUI" And data(cptt + 1) <> "REFUS" And data(cptt + 1) <> "NON" Then
                            If data(cptt + 3) <> "OUI" And data(cptt + 3) <> "REFUS" Then
                                ' ajout pour ne pas traiter les ref a 2
                                If data(cptt + 5) <> "OUI" And data(cptt + 5) <> "REFUS" Then
                                    'traitement for cote 8
                                    ' condition pour ne pas traiter les offres de type site

                                    If data(cptt + 2) <> data(cptt + 6) Then
                                        Dim resultat As String = data(cptt + 2)
                                        ' Same parsing and due test as the one-reminder side 8; an
                                        ' empty or malformed field 8 throws and ends the load.
                                        Dim d2 As Date = Convert.ToDateTime(resultat)
                                        Dim dt As DateTime = data(cptt + 2)
                                        Dim datepart As New TimeSpan(relance, 0, 0, 0)
                                        Dim result As DateTime = dt.Add(datepart)
                                        Dim NewDate As DateTime

                                        NewDate = result

                                        If d1 >= d2 Then
                                            cpt_date2 = cpt_date2 + 1
                                            cle_bleu = 1
                                            cpt_date = cpt_date + 1
                                            DataGridView1.Rows.Insert(cpt_date2, data(cptt - 6), data(cptt - 5), data(cptt - 4), data(cptt - 3), data(cptt - 2), data(cptt - 1), data(cptt - 0), data(cptt + 1), data(cptt + 2), data(cptt + 3), data(cptt + 4), data(cptt + 5), data(cptt + 6))
                                            DataGridView1(cpt_couleurs - 1, cpt_date2).Style.BackColor = Color.DarkTurquoise
                                            ' Columns 7 and 8 are tinted as in the one-reminder
                                            ' scan.
                                            DataGridView1(cpt_couleurs, cpt_date2).Style.BackColor = Color.Yellow
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If

                    'traitements for cote 10
                    cpt_couleurs = 10
                    If data(cptt - 1) <> "Site" Then
                        ' Side 10 skips field 9 equal to RF, NON, OUI or REFUS, field 7 equal to
                        ' OUI or REFUS, field 11 equal to OUI or REFUS, and field 10 equal to
                        ' field 12. It then parses and tests field 10.
                        If data(cptt + 3) <> "RF" And data(cptt + 1) <> "OUI" And data(cptt + 1) <> "REFUS" And data(cptt + 3) <> "NON" Then
                            If data(cptt + 3) <> "OUI" And data(cptt + 3) <> "REFUS" Then
                                ' ajout pour ne pas traiter les ref a 2
                                If data(cptt + 5) <> "OUI" And data(cptt + 5) <> "REFUS" Then
                                    If data(cptt + 4) <> data(cptt + 6) Then
                                        Dim resultat As String = data(cptt + 4)
                                        Dim d2 As Date = Convert.ToDateTime(resultat)
                                        Dim dt As DateTime = data(cptt + 4)
                                        Dim datepart As New TimeSpan(relance, 0, 0, 0)
                                        Dim result As DateTime = dt.Add(datepart)
                                        Dim NewDate As DateTime

                                        NewDate = result
                                        If d1 >= d2 Then
                                            ' dans le cas ou une date de relance coté 8, avait deja fait apparaitre l'offre à traiter, inutile alors 
                                            ' de reécrire cette ligne et de la mettre physiquement dans le tableau,
                                            ' il faut juste la surligner pour bien signaler qu'il faut la relancer aussi !
                                            If cpt_date2 = -1 Then
                                                ' The index starts at 0 if side 8 inserted nothing
                                                ' yet. It is not advanced, so a new row here pushes
                                                ' the row at that index down one, as in the
                                                ' one-reminder scan.
                                                cpt_date2 = 0
                                            End If
                                            If cle_bleu <> 1 Then
                                                cle_bleu = 1
                                                cpt_date = cpt_date + 1
                                                DataGridView1.Rows.Insert(cpt_date2, data(cptt - 6), data(cptt - 5), data(cptt - 4), data(cptt - 3), data(cptt - 2), data(cptt - 1), data(cptt - 0), data(cptt + 1), data(cptt + 2), data(cptt + 3), data(cptt + 4), data(cptt + 5), data(cptt + 6))
                                                DataGridView1(cpt_couleurs - 1, cpt_date2).Style.BackColor = Color.DarkTurquoise
                                                ' The tint here covers columns 9 and 10, the
                                                ' field-10 date, where the one-reminder side 10 used
                                                ' 9 and 12.
                                                DataGridView1(cpt_couleurs, cpt_date2).Style.BackColor = Color.Yellow
                                            Else
                                                ' Only side 8 can have set cle_bleu before this
                                                ' point, so row cpt_date2 is the row it inserted for
                                                ' this record in this iteration.
                                                DataGridView1(cpt_couleurs - 1, cpt_date2).Style.BackColor = Color.DarkTurquoise
                                                DataGridView1(cpt_couleurs, cpt_date2).Style.BackColor = Color.Yellow

                                            End If
                                        End If
                                    End If
                                End If

                            End If
                        End If
                    End If


                    'traitements for cote 12
                    cpt_couleurs = 12
                    If data(cptt - 1) <> "Site" Then
                        ' Side 12 needs field 11 to be none of RF, OUI, REFUS or NON and fields 7
                        ' and 9 to be neither OUI nor REFUS. Unlike sides 8 and 10 it has no
                        ' equality check and parses field 12 directly.
                        If data(cptt + 5) <> "RF" And data(cptt + 5) <> "OUI" And data(cptt + 5) <> "REFUS" And data(cptt + 5) <> "NON" Then
                            If data(cptt + 1) <> "OUI" And data(cptt + 1) <> "REFUS" Then
                                If data(cptt + 3) <> "OUI" And data(cptt + 3) <> "REFUS" Then

                                    Dim resultat As String = data(cptt + 6)
                                    Dim d2 As Date = Convert.ToDateTime(resultat)
                                    Dim dt As DateTime = data(cptt + 6)
                                    Dim datepart As New TimeSpan(relance, 0, 0, 0)
                                    Dim result As DateTime = dt.Add(datepart)
                                    Dim NewDate As DateTime

                                    NewDate = result

                                    If d1 >= d2 Then
                                        If cpt_date2 = -1 Then
                                            cpt_date2 = 0
                                        End If
                                        ' dans le cas ou une date de relance coté 8 u10, avait deja fait apparaitre l'offre à traiter, inutile alors 
                                        ' de reécrire cette ligne et de la mettre physiquement dans le tableau,
                                        ' il faut juste la surligner pour bien signaler qu'il faut la relancer aussi !
                                        If cle_bleu <> 1 Then
                                            ' cle_bleu is not set after this insert. Side 12 is
                                            ' the last pass before the next record clears it, so
                                            ' nothing later reads it.
                                            cpt_date = cpt_date + 1
                                            DataGridView1.Rows.Insert(cpt_date2, data(cptt - 6), data(cptt - 5), data(cptt - 4), data(cptt - 3), data(cptt - 2), data(cptt - 1), data(cptt - 0), data(cptt + 1), data(cptt + 2), data(cptt + 3), data(cptt + 4), data(cptt + 5), data(cptt + 6))
                                            ' Columns 11 and 12 are tinted for the field-12 date.
                                            DataGridView1(cpt_couleurs - 1, cpt_date2).Style.BackColor = Color.DarkTurquoise
                                            DataGridView1(cpt_couleurs, cpt_date2).Style.BackColor = Color.Yellow
                                        Else
                                            ' cle_bleu = 1 means side 8 or side 10 already gave
                                            ' this record row cpt_date2, so only the side-12
                                            ' colors are added to it.
                                            DataGridView1(cpt_couleurs - 1, cpt_date2).Style.BackColor = Color.DarkTurquoise
                                            DataGridView1(cpt_couleurs, cpt_date2).Style.BackColor = Color.Yellow

                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If

                    cptt = cptt + 13
                End While


            End If

            Dim I As Integer
            For I = 0 To cpt_date - 1
                ' Il faut remplir data5 avec les dates qui ont été insérées avec les relances en question
                For J = 0 To 12
                    data5(I, J) = DataGridView1(J, I).Value

                Next

            Next
            Dim couleur As System.Drawing.Color
            Dim hex_value As String
            Dim int_value As Integer
            Dim t2 As Integer
            Dim s As String
            ' Greying for one reminder. The checks run in order, and a later one overwrites colors
            ' set by an earlier check or by the scan. So an OUI or REFUS greys columns 6 to 12
            ' even where turquoise or yellow was set.
            If nbr_relance = 1 Then

                t2 = cpt_date - 1
                'rendre gris les cases ou on n'a pas à mettre des RF pour la relance 1
                For T = 0 To t2
                    ' Columns 0 to 6 are greyed on every inserted row. That includes column 6,
                    ' whose color the icon steps further down compare against LightGreen and Red.
                    DataGridView1.Rows(T).Cells(0).Style.BackColor = Color.LightGray
                    DataGridView1.Rows(T).Cells(1).Style.BackColor = Color.LightGray
                    DataGridView1.Rows(T).Cells(2).Style.BackColor = Color.LightGray
                    DataGridView1.Rows(T).Cells(3).Style.BackColor = Color.LightGray
                    DataGridView1.Rows(T).Cells(4).Style.BackColor = Color.LightGray
                    DataGridView1.Rows(T).Cells(5).Style.BackColor = Color.LightGray
                    DataGridView1.Rows(T).Cells(6).Style.BackColor = Color.LightGray
                    I = 7
                    couleur = DataGridView1.Rows(T).Cells(I).Style.BackColor
                    int_value = couleur.ToArgb()
                    ' An unset style color is Color.Empty, whose ToArgb is 0 and formats as
                    ' "000000". A set opaque color such as Yellow formats as eight digits,
                    ' "FFFFFF00". So "000000" means the scan left this cell untinted.
                    s = int_value.ToString("X6")
                    ' data5(T, T + 7 - T) is simply data5(T, 7). An empty field 7 on an untinted
                    ' cell greys columns 7 and 8.
                    If data5(T, T + 7 - T) = "" And s = "000000" Then
                        DataGridView1.Rows(T).Cells(I).Style.BackColor = Color.LightGray
                        DataGridView1.Rows(T).Cells(I + 1).Style.BackColor = Color.LightGray
                    End If
                    couleur = DataGridView1.Rows(T).Cells(I + 2).Style.BackColor
                    int_value = couleur.ToArgb()
                    s = int_value.ToString("X6")
                    ' Same test on field 9 for columns 9 and 10.
                    If data5(T, T + 9 - T) = "" And s = "000000" Then
                        DataGridView1.Rows(T).Cells(I + 2).Style.BackColor = Color.LightGray
                        DataGridView1.Rows(T).Cells(I + 3).Style.BackColor = Color.LightGray
                    End If
                    ' si le type de contact est un site 
                    If data5(T, T + 5 - T) = "Site" Then
                        ' A Site record greys columns 9 and 12.
                        DataGridView1(I + 2, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 5, T).Style.BackColor = Color.LightGray

                    End If

                    ' si la cellule est un NON on éteind les autres cellules

                    If data5(T, T + 7 - T) = "NON" Then

                        ' NON in field 7 greys columns 7 and 8; the field-9 check that follows
                        ' greys 9 and 10.
                        DataGridView1(I, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 1, T).Style.BackColor = Color.LightGray


                    End If
                    If data5(T, T + 9 - T) = "NON" Then

                        DataGridView1(I + 2, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 3, T).Style.BackColor = Color.LightGray


                    End If
                    ' si la cellule est un RF on éteind les autres cellules

                    If data5(T, T + 7 - T) = "RF" Then

                        DataGridView1(I, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 1, T).Style.BackColor = Color.LightGray


                    End If
                    If data5(T, T + 9 - T) = "RF" Then

                        DataGridView1(I + 2, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 3, T).Style.BackColor = Color.LightGray


                    End If

                    ' si la cellule est un OUI on éteind les autres cellules

                    If data5(T, T + 7 - T) = "OUI" Then

                        ' OUI in field 7 or 9 greys the whole span from column 6 to 12 (I - 1 to I
                        ' + 5), overriding any tint the scan set on this row.
                        DataGridView1(I - 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 2, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 3, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 4, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 5, T).Style.BackColor = Color.LightGray


                    End If
                    If data5(T, T + 9 - T) = "OUI" Then

                        DataGridView1(I - 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 2, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 3, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 4, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 5, T).Style.BackColor = Color.LightGray


                    End If
                    ' si la cellule est un REFUS on éteind les autres cellules

                    If data5(T, T + 7 - T) = "REFUS" Then

                        ' REFUS greys the same span, columns 6 to 12, as OUI does.
                        DataGridView1(I - 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 2, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 3, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 4, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 5, T).Style.BackColor = Color.LightGray


                    End If
                    If data5(T, T + 9 - T) = "REFUS" Then

                        DataGridView1(I - 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 2, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 3, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 4, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 5, T).Style.BackColor = Color.LightGray


                    End If

                Next
            End If

            ' Same greying for two reminders, with a third pair: field 11 controls columns 11 and
            ' 12, and a Site record greys columns 9 to 12.
            If nbr_relance = 2 Then

                t2 = cpt_date - 1
                'rendre gris les cases ou on n'a pas à mettre des RF pour la relance 1
                For T = 0 To t2
                    DataGridView1.Rows(T).Cells(0).Style.BackColor = Color.LightGray
                    DataGridView1.Rows(T).Cells(1).Style.BackColor = Color.LightGray
                    DataGridView1.Rows(T).Cells(2).Style.BackColor = Color.LightGray
                    DataGridView1.Rows(T).Cells(3).Style.BackColor = Color.LightGray
                    DataGridView1.Rows(T).Cells(4).Style.BackColor = Color.LightGray
                    DataGridView1.Rows(T).Cells(5).Style.BackColor = Color.LightGray
                    DataGridView1.Rows(T).Cells(6).Style.BackColor = Color.LightGray
                    I = 7
                    couleur = DataGridView1.Rows(T).Cells(I).Style.BackColor
                    int_value = couleur.ToArgb()
                    s = int_value.ToString("X6")
                    If data5(T, T + 7 - T) = "" And s = "000000" Then
                        DataGridView1.Rows(T).Cells(I).Style.BackColor = Color.LightGray
                        DataGridView1.Rows(T).Cells(I + 1).Style.BackColor = Color.LightGray
                    End If
                    couleur = DataGridView1.Rows(T).Cells(I + 2).Style.BackColor
                    int_value = couleur.ToArgb()
                    s = int_value.ToString("X6")
                    If data5(T, T + 9 - T) = "" And s = "000000" Then
                        DataGridView1.Rows(T).Cells(I + 2).Style.BackColor = Color.LightGray
                        DataGridView1.Rows(T).Cells(I + 3).Style.BackColor = Color.LightGray
                    End If
                    couleur = DataGridView1.Rows(T).Cells(I + 4).Style.BackColor
                    int_value = couleur.ToArgb()
                    s = int_value.ToString("X6")
                    ' An empty field 11 on an untinted column 11 greys columns 11 and 12.
                    If data5(T, T + 11 - T) = "" And s = "000000" Then
                        DataGridView1.Rows(T).Cells(I + 4).Style.BackColor = Color.LightGray
                        DataGridView1.Rows(T).Cells(I + 5).Style.BackColor = Color.LightGray
                    End If
                    ' si le type de contact est un site 
                    If data5(T, T + 5 - T) = "Site" Then
                        DataGridView1(I + 2, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 3, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 4, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 5, T).Style.BackColor = Color.LightGray

                    End If

                    ' si la cellule est un NON on éteind les autres cellules

                    If data5(T, T + 7 - T) = "NON" Then

                        DataGridView1(I, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 1, T).Style.BackColor = Color.LightGray


                    End If
                    If data5(T, T + 9 - T) = "NON" Then

                        DataGridView1(I + 2, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 3, T).Style.BackColor = Color.LightGray


                    End If
                    If data5(T, T + 11 - T) = "NON" Then

                        DataGridView1(I + 4, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 5, T).Style.BackColor = Color.LightGray


                    End If
                    ' si la cellule est un RF on éteind les autres cellules

                    If data5(T, T + 7 - T) = "RF" Then

                        DataGridView1(I, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 1, T).Style.BackColor = Color.LightGray


                    End If
                    If data5(T, T + 9 - T) = "RF" Then

                        DataGridView1(I + 2, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 3, T).Style.BackColor = Color.LightGray


                    End If
                    If data5(T, T + 11 - T) = "RF" Then

                        DataGridView1(I + 4, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 5, T).Style.BackColor = Color.LightGray


                    End If
                    ' si la cellule est un OUI on éteind les autres cellules

                    If data5(T, T + 7 - T) = "OUI" Then

                        DataGridView1(I - 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 2, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 3, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 4, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 5, T).Style.BackColor = Color.LightGray


                    End If
                    If data5(T, T + 9 - T) = "OUI" Then

                        DataGridView1(I - 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 2, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 3, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 4, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 5, T).Style.BackColor = Color.LightGray


                    End If
                    ' OUI or REFUS in any of fields 7, 9 or 11 greys columns 6 to 12.
                    If data5(T, T + 11 - T) = "OUI" Then

                        DataGridView1(I - 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 2, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 3, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 4, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 5, T).Style.BackColor = Color.LightGray


                    End If
                    ' si la cellule est un REFUS on éteind les autres cellules

                    If data5(T, T + 7 - T) = "REFUS" Then

                        DataGridView1(I - 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 2, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 3, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 4, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 5, T).Style.BackColor = Color.LightGray


                    End If
                    If data5(T, T + 9 - T) = "REFUS" Then

                        DataGridView1(I - 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 2, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 3, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 4, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 5, T).Style.BackColor = Color.LightGray


                    End If
                    If data5(T, T + 11 - T) = "REFUS" Then

                        DataGridView1(I - 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 1, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 2, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 3, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 4, T).Style.BackColor = Color.LightGray
                        DataGridView1(I + 5, T).Style.BackColor = Color.LightGray


                    End If

                Next
            End If


            ' Called before the icon loops, which compare column 0 against data_doc up to index
            ' cpt_doc.
            Lire_Doc()

            ' chargement de l'image déjà utilisée pour remettre dans le tableau
            Dim img_doc = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Rouge.png")

            ' Image.FromFile throws if a file is missing from the images folder under the
            ' application directory, sending the load to the Catch.
            Dim img_doc_recup = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Vert.png")

            ' Column 13 defaults to the red image on every inserted row; the next loop switches it
            ' to green when column 0 matches an entry of data_doc.
            For i = 0 To cpt_date - 1
                DataGridView1.Rows(i).Cells(13).Value = img_doc
            Next
            ' mettre à jour l'image des pdf dans la premiere colonne
            For i = 0 To cpt_date - 1
                ' j runs to cpt_doc inclusive, so cpt_doc acts as the last index, not a count.
                For j = 0 To cpt_doc
                    If DataGridView1.Rows(i).Cells(0).Value = data_doc(j) Then
                        DataGridView1.Rows(i).Cells(13).Value = img_doc_recup
                    End If
                Next

            Next

            'afficher une croix dans doc_reponse
            Dim img_doc_reponse = Image.FromFile(My.Application.Info.DirectoryPath & "/images/Rond_Croix.png")
            ' Column 14 starts as the cross image; the two blocks below replace it on rows whose
            ' column 6 has a given color.
            For i = 0 To cpt_date - 1
                DataGridView1.Rows(i).Cells(14).Value = img_doc_reponse
            Next

            'prechargement avec des petits ronds pour les points d'interrogation
            'offres sorties oui
            Lire_DOC_OUI()
            ' MAJ du tableau pour les ronds d'interogation

            For i = 0 To cpt_date - 1
                ' For a set color, hex_value holds eight digits, and FF90EE90 is the ARGB value of
                ' Color.LightGreen.
                couleur = DataGridView1.Rows(i).Cells(6).Style.BackColor
                int_value = couleur.ToArgb()
                hex_value = int_value.ToString("X6")

                ' A LightGreen column 6 sets the red image. It becomes green if column 0 matches
                ' data_doc at an index up to cpt_doc_oui.
                If hex_value = "FF90EE90" Then
                    DataGridView1.Rows(i).Cells(14).Value = img_doc
                End If

                ' recherche de la ligne et de la colonne sur laquelle doit figurer l'image
                For j = 0 To cpt_doc_oui
                    ' Cells(0).Value.ToString() needs a value in column 0; Nothing there throws
                    ' and ends the load.
                    If hex_value = "FF90EE90" And DataGridView1.Rows(i).Cells(0).Value.ToString() = data_doc(j) Then
                        DataGridView1.Rows(i).Cells(14).Value = img_doc_recup
                    End If
                Next
            Next


            'offres sorties REFUS
            Lire_DOC_REFUS()
            ' MAJ du tableau pour les ronds d'interogation

            For i = 0 To cpt_date - 1
                couleur = DataGridView1.Rows(i).Cells(6).Style.BackColor
                int_value = couleur.ToArgb()
                hex_value = int_value.ToString("X6")
                ' FFFF0000 is the ARGB value of Color.Red. The same red-then-green logic applies,
                ' matched against data_doc up to cpt_doc_refus.
                If hex_value = "FFFF0000" Then
                    DataGridView1.Rows(i).Cells(14).Value = img_doc
                End If

                ' recherche de la ligne et de la colonne sur laquelle doit figurer l'image
                For j = 0 To cpt_doc_refus
                    If hex_value = "FFFF0000" And DataGridView1.Rows(i).Cells(0).Value.ToString() = data_doc(j) Then
                        DataGridView1.Rows(i).Cells(14).Value = img_doc_recup
                    End If
                Next
            Next

            'start de la temporisation de l'apparition de la boite de message personnalisee
            Timer1.Enabled = True


            'Animation Fade-in 
            Me.Opacity = 0.1

        Catch ex As Exception
            Dim message As String
            ' ex.ToString gives the exception type, message and stack trace, so the log holds the
            ' full detail.
            message = "! Erreur dans le code : log_Relances_Lister_01 !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            ' The path is relative to the current working directory. OpenMode.Output replaces any
            ' earlier log of the same name, and file number 1 must not already be open or FileOpen
            ' itself throws.
            FileOpen(1, "erreurs/log_Relances_Lister_01.txt", OpenMode.Output)
            Print(1, message)
            FileClose(1)
            ' The log file is closed before the sound and erreur() run, so it is complete even if
            ' either of them fails.
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try
    End Sub

End Class
