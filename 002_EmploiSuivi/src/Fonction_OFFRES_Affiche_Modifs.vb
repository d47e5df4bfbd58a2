''' <summary>
''' Colours the cells of the OFFRES_Modifiers grid from a flat string array holding 13 fields per
''' offer, so record k (data(13k) to data(13k+12)) maps to grid row k. It reads shared state (data,
''' cpt, nbr_relance, relance) and does nothing unless nbr_relance is 1 or 2, which sets how many
''' status/date column pairs are checked. A first phase colours status cells by date: Plum or
''' DarkTurquoise for "RF" entries depending on whether relance days have passed, Yellow for empty
''' entries whose date has come, and DarkTurquoise for rows marked "Site". A second phase then
''' paints outcomes over those colours: LightGray, Coral for "NON", LightGreen for "OUI" and Red for
''' "REFUS". Any exception stops the colouring, is logged to a file and reported through erreur(),
''' and True is returned either way.
''' </summary>
Module Fonction_OFFRES_Affiche_Modifs
    Function Affichage_Modifications()
        Try
            ' Date.Now.Date is today at midnight, so a stored date with no time part counts as
            ' reached on its own day.
            Dim Date_Auj = Date.Now.Date

            ' i is not declared in this function; every loop below reuses it as its index into
            ' data.
            i = 0
            Dim Date_Relance As Date
            Dim interval As TimeSpan
            Dim Date_Relance_Treizieme As Date
            Dim Data_Date_Var_Tt As String
            Dim Datefin_Var_Tt As Date
            Dim Date_fin_Tt As Date
            Dim Date_fin_13 As Date

            ' y is the grid row. It starts at -1 and is bumped at the top of each pass, so the
            ' first record lands in row 0, the next in row 1, and so on. It goes back to -1 before
            ' every loop because each loop walks all records again. It also rises on records that
            ' are skipped, so row and record stay aligned.
            Dim y As Integer = -1
            Dim z = 0

            ' With nbr_relance = 1, two status/date pairs are checked: status field 7 with date
            ' field 8 into columns 7 and 8, then status field 9 with date field 12 into columns 9
            ' and 12. Site rows are handled by the third loop.
            If nbr_relance = 1 Then

                ' Stepping by 13 from 6 lands on field 6 of each record. Example: the second
                ' record gives i = 19, with its Site marker at data(18), status at data(20) and
                ' date at data(21), and it colours row 1. The loop runs while i <= cpt, so data
                ' must reach past cpt by the largest offset each loop reads.
                For i = 6 To cpt Step 13

                    y = y + 1

                    ' Rows whose field 5 holds "Site" are skipped in this loop.
                    If data(i - 1) <> "Site" Then

                        ' For an "RF" status, the date in field 8 is converted twice: by
                        ' Convert.ToDateTime for the comparison and by an implicit String-to-Date
                        ' conversion for the relance offset. An empty or unparsable string throws
                        ' and jumps to the Catch, leaving every later cell uncoloured.
                        If data(i + 1) = "RF" Then
                            Data_Date_Var_Tt = data(i + 2)
                            Datefin_Var_Tt = Convert.ToDateTime(Data_Date_Var_Tt)
                            Date_Relance = data(i + 2)

                            ' relance is taken as a number of whole days. Example: with relance =
                            ' 7 and field date D, the two cells are Plum until today reaches D + 7
                            ' days and DarkTurquoise from then on.
                            interval = New TimeSpan(relance, 0, 0, 0)
                            Date_Relance_Treizieme = Date_Relance.Add(interval)
                            Date_fin_13 = Date_Relance_Treizieme

                            ' With relance at zero or more, D + relance is never before D, so the
                            ' second comparison alone decides; with a negative relance the first
                            ' one decides.
                            If (Date_Auj >= Datefin_Var_Tt And Date_Auj >= Date_fin_13) Then

                                z = 7
                                OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.DarkTurquoise
                                OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.DarkTurquoise
                            Else
                                z = 7
                                OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.Plum
                                OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.Plum
                            End If

                        End If

                        ' An empty status turns Yellow only once its date is reached; before that
                        ' its cells keep whatever colour they already had. The enclosing If
                        ' already guarantees the Site test.
                        If data(i + 1) = "" And data(i - 1) <> "Site" Then

                            Data_Date_Var_Tt = data(i + 2)
                            Datefin_Var_Tt = Convert.ToDateTime(Data_Date_Var_Tt)
                            Date_Relance = data(i + 2)

                            interval = New TimeSpan(relance, 0, 0, 0)
                            Date_Relance_Treizieme = Date_Relance.Add(interval)
                            Date_fin_13 = Date_Relance_Treizieme

                            ' Only the field date itself is compared here, so relance does not
                            ' change when Yellow appears.
                            If Date_Auj >= Datefin_Var_Tt Then
                                z = 7
                                OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.Yellow
                                OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.Yellow
                            End If

                        End If

                    End If
                Next i

                ' Starting at 8 puts i on field 8, so i - 3 is field 5 (Site), i + 1 is field 9
                ' (status) and i + 4 is field 12 (date).
                y = -1
                For i = 8 To cpt Step 13
                    y = y + 1

                    If data(i - 3) <> "Site" Then

                        ' Colours go to columns 9 and 12 (z + 3) rather than to an adjacent pair.
                        If data(i + 1) = "RF" Then
                            Data_Date_Var_Tt = data(i + 4)
                            Datefin_Var_Tt = Convert.ToDateTime(Data_Date_Var_Tt)
                            Date_Relance = data(i + 4)

                            interval = New TimeSpan(relance, 0, 0, 0)
                            Date_Relance_Treizieme = Date_Relance.Add(interval)
                            Date_fin_13 = Date_Relance_Treizieme

                            If (Date_Auj >= Datefin_Var_Tt And Date_Auj >= Date_fin_13) Then

                                z = 9
                                OFFRES_Modifiers.DataGridView1(z + 3, y).Style.BackColor = Color.DarkTurquoise
                                OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.DarkTurquoise
                            Else
                                z = 9
                                OFFRES_Modifiers.DataGridView1(z + 3, y).Style.BackColor = Color.Plum
                                OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.Plum
                            End If

                        End If

                        If data(i + 1) = "" And data(i - 3) <> "Site" Then
                            Data_Date_Var_Tt = data(i + 4)
                            Datefin_Var_Tt = Convert.ToDateTime(Data_Date_Var_Tt)
                            Date_Relance = data(i + 4)

                            interval = New TimeSpan(relance, 0, 0, 0)
                            Date_Relance_Treizieme = Date_Relance.Add(interval)
                            Date_fin_13 = Date_Relance_Treizieme

                            If Date_Auj >= Datefin_Var_Tt Then
                                z = 9
                                OFFRES_Modifiers.DataGridView1(z + 3, y).Style.BackColor = Color.Yellow
                                OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.Yellow
                            End If

                        End If

                    End If

                Next i

                y = -1
                ' Site rows with an empty field 7 are coloured from the date in field 6 alone.
                ' Column 7 turns DarkTurquoise once today reaches that date, and the relance
                ' offset computed below does not enter the comparison.
                For i = 6 To cpt Step 13 'MODIFS EFFECTUEES !

                    y = y + 1

                    If data(i + 1) = "" And data(i - 1) = "Site" Then

                        Data_Date_Var_Tt = data(i)
                        Datefin_Var_Tt = Convert.ToDateTime(Data_Date_Var_Tt)
                        Date_Relance = data(i)

                        interval = New TimeSpan(relance, 0, 0, 0)
                        Date_Relance_Treizieme = Date_Relance.Add(interval)
                        Date_fin_13 = Date_Relance_Treizieme

                        If Date_Auj >= Datefin_Var_Tt Then
                            z = 7
                            OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.DarkTurquoise
                        End If


                    End If
                Next i
                'END MODIFS EFFECTUEES'

            End If

            i = 0
            y = -1 : z = 0

            ' With nbr_relance = 2, three pairs are checked, each into adjacent columns: fields
            ' 7/8 into columns 7/8, fields 9/10 into columns 9/10 and fields 11/12 into columns
            ' 11/12. A fourth loop then handles the Site rows.
            If nbr_relance = 2 Then

                For i = 6 To cpt Step 13

                    y = y + 1

                    If data(i - 1) <> "Site" Then

                        If data(i + 1) = "RF" Then
                            Data_Date_Var_Tt = data(i + 2)
                            Datefin_Var_Tt = Convert.ToDateTime(Data_Date_Var_Tt)
                            Date_Relance = data(i + 2)

                            interval = New TimeSpan(relance, 0, 0, 0)
                            Date_Relance_Treizieme = Date_Relance.Add(interval)
                            Date_fin_13 = Date_Relance_Treizieme

                            If (Date_Auj >= Datefin_Var_Tt And Date_Auj >= Date_fin_13) Then

                                z = 7
                                OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.DarkTurquoise
                                OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.DarkTurquoise
                            Else
                                z = 7
                                OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.Plum
                                OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.Plum
                            End If

                        End If

                        If data(i + 1) = "" And data(i - 1) <> "Site" Then

                            Data_Date_Var_Tt = data(i + 2)
                            Datefin_Var_Tt = Convert.ToDateTime(Data_Date_Var_Tt)
                            Date_Relance = data(i + 2)

                            interval = New TimeSpan(relance, 0, 0, 0)
                            Date_Relance_Treizieme = Date_Relance.Add(interval)
                            Date_fin_13 = Date_Relance_Treizieme

                            If Date_Auj >= Datefin_Var_Tt Then
                                z = 7
                                OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.Yellow
                                OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.Yellow
                            End If

                        End If

                    End If
                Next i

                y = -1
                ' Here i + 2 is field 10, so the date comes from field 10 rather than field 12.
                ' The colours go to the adjacent columns 9 and 10.
                For i = 8 To cpt Step 13
                    y = y + 1

                    If data(i - 3) <> "Site" Then
                        If data(i + 1) = "RF" Then


                            Data_Date_Var_Tt = data(i + 2)
                            Datefin_Var_Tt = Convert.ToDateTime(Data_Date_Var_Tt)
                            Date_Relance = data(i + 2)

                            interval = New TimeSpan(relance, 0, 0, 0)
                            Date_Relance_Treizieme = Date_Relance.Add(interval)
                            Date_fin_13 = Date_Relance_Treizieme

                            If (Date_Auj >= Datefin_Var_Tt And Date_Auj >= Date_fin_13) Then
                                z = 9
                                OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.DarkTurquoise
                                OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.DarkTurquoise
                            Else
                                z = 9
                                OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.Plum
                                OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.Plum
                            End If


                        End If

                        If data(i + 1) = "" And data(i - 3) <> "Site" Then


                            Data_Date_Var_Tt = data(i + 2)
                            Datefin_Var_Tt = Convert.ToDateTime(Data_Date_Var_Tt)
                            Date_Relance = data(i + 2)

                            interval = New TimeSpan(relance, 0, 0, 0)
                            Date_Relance_Treizieme = Date_Relance.Add(interval)
                            Date_fin_13 = Date_Relance_Treizieme

                            If Date_Auj >= Datefin_Var_Tt Then
                                z = 9
                                OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.Yellow
                                OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.Yellow
                            End If


                        End If
                    End If


                Next i

                y = -1
                ' Starting at 10 puts i on field 10: i - 5 is field 5 (Site), i + 1 is field 11
                ' (status) and i + 2 is field 12 (date), coloured into columns 11 and 12.
                For i = 10 To cpt Step 13

                    y = y + 1

                    If data(i - 5) <> "Site" Then

                        If data(i + 1) = "RF" Then

                            Data_Date_Var_Tt = data(i + 2)
                            Datefin_Var_Tt = Convert.ToDateTime(Data_Date_Var_Tt)
                            Date_Relance = data(i + 2)

                            interval = New TimeSpan(relance, 0, 0, 0)
                            Date_Relance_Treizieme = Date_Relance.Add(interval)
                            Date_fin_13 = Date_Relance_Treizieme

                            If (Date_Auj >= Datefin_Var_Tt And Date_Auj >= Date_fin_13) Then
                                z = 11
                                OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.DarkTurquoise
                                OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.DarkTurquoise
                            Else
                                z = 11
                                OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.Plum
                                OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.Plum
                            End If
                        End If

                        If data(i + 1) = "" And data(i - 5) <> "Site" Then

                            Data_Date_Var_Tt = data(i + 2)
                            Datefin_Var_Tt = Convert.ToDateTime(Data_Date_Var_Tt)
                            Date_Relance = data(i + 2)

                            interval = New TimeSpan(relance, 0, 0, 0)
                            Date_Relance_Treizieme = Date_Relance.Add(interval)
                            ' The shifted date goes into Date_fin_Tt here, but the Yellow test
                            ' below compares only the field date, as in the other loops.
                            Date_fin_Tt = Date_Relance_Treizieme

                            If Date_Auj >= Datefin_Var_Tt Then
                                z = 11
                                OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.Yellow
                                OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.Yellow
                            End If

                        End If


                    End If
                Next i

                y = -1
                ' Unlike the nbr_relance = 1 case, the Site date in field 6 is shifted by relance
                ' days before the comparison. Example: with relance = 7 and field 6 = D, column 7
                ' turns DarkTurquoise from D + 7 on. Only the implicit conversion parses the date
                ' here, and a bad value still lands in the Catch.
                For i = 6 To cpt Step 13

                    y = y + 1

                    If data(i + 1) = "" And data(i - 1) = "Site" Then

                        Date_Relance = data(i)

                        interval = New TimeSpan(relance, 0, 0, 0)
                        Date_Relance_Treizieme = Date_Relance.Add(interval)
                        Date_fin_13 = Date_Relance_Treizieme

                        If Date_Auj >= Date_fin_13 Then
                            z = 7
                            OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.DarkTurquoise

                        End If

                    End If
                Next i

            End If

            ' This second phase runs after every date colour, so on any cell it touches its colour
            ' replaces the first phase's. Within a pass, later tests also win: Red from "REFUS"
            ' beats LightGreen from "OUI", which beats Coral and LightGray. z stays at 7, so the
            ' spans run from column 6 (z - 1) to column 12 (z + 5).
            If nbr_relance = 1 Then ' Affichage des offres refusees / acceptées etc...
                y = -1

                For i = 6 To cpt Step 13


                    y = y + 1
                    z = 7

                    ' Site rows get columns 8, 9 and 12 greyed, which are the status cells the
                    ' first phase never colours for them. Column 7 keeps its date colour.
                    If data(i - 1) = "Site" Then
                        OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.LightGray ' modif 4
                        OFFRES_Modifiers.DataGridView1(z + 2, y).Style.BackColor = Color.LightGray ' modif 5
                        OFFRES_Modifiers.DataGridView1(z + 5, y).Style.BackColor = Color.LightGray ' acceptation poste
                    End If

                    ' "NON" in field 7 marks columns 7 and 8, and "NON" in field 9 marks columns 9
                    ' and 12. These match the column pairs the first phase used for those fields.
                    If data(i + 1) = "NON" Then
                        OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.Coral
                        OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.Coral
                    End If
                    If data(i + 3) = "NON" Then
                        OFFRES_Modifiers.DataGridView1(z + 2, y).Style.BackColor = Color.Coral
                        OFFRES_Modifiers.DataGridView1(z + 5, y).Style.BackColor = Color.Coral
                    End If


                    ' "OUI" in either status field greens the whole span from column 6 to 12,
                    ' including the column before the first status.
                    If data(i + 1) = "OUI" Then
                        OFFRES_Modifiers.DataGridView1(z - 1, y).Style.BackColor = Color.LightGreen ' colonne Modif date Application
                        OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 2, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 3, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 4, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 5, y).Style.BackColor = Color.LightGreen
                    End If
                    If data(i + 3) = "OUI" Then
                        OFFRES_Modifiers.DataGridView1(z - 1, y).Style.BackColor = Color.LightGreen ' colonne Modif date Application
                        OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 2, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 3, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 4, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 5, y).Style.BackColor = Color.LightGreen
                    End If

                    ' Red is written last, so a row holding both "OUI" and "REFUS" ends up Red
                    ' across columns 6 to 12.
                    If data(i + 1) = "REFUS" Then
                        OFFRES_Modifiers.DataGridView1(z - 1, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 2, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 3, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 4, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 5, y).Style.BackColor = Color.Red
                    End If
                    If data(i + 3) = "REFUS" Then
                        OFFRES_Modifiers.DataGridView1(z - 1, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 2, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 3, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 4, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 5, y).Style.BackColor = Color.Red
                    End If

                Next i


            End If


            ' Same layering with three status fields (7, 9, 11), each "NON" colouring its own
            ' adjacent column pair.
            If nbr_relance = 2 Then  ' Affichage des offres refusees / acceptées etc...
                y = -1
                For i = 6 To cpt Step 13

                    y = y + 1
                    z = 7
                    ' Site rows have columns 8 to 12 greyed. Column 7 keeps the colour set from
                    ' the relance-shifted date.
                    If data(i - 1) = "Site" Then    'LES OFFRES REFUSEES AVANT MODIFICATIONS
                        OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.LightGray  ' modif 4
                        OFFRES_Modifiers.DataGridView1(z + 2, y).Style.BackColor = Color.LightGray  ' modif 4
                        OFFRES_Modifiers.DataGridView1(z + 3, y).Style.BackColor = Color.LightGray  ' modif 4
                        OFFRES_Modifiers.DataGridView1(z + 4, y).Style.BackColor = Color.LightGray  ' modif 4
                        OFFRES_Modifiers.DataGridView1(z + 5, y).Style.BackColor = Color.LightGray

                    End If
                    If data(i + 1) = "NON" Then
                        OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.Coral

                        OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.Coral
                    End If
                    If data(i + 3) = "NON" Then
                        OFFRES_Modifiers.DataGridView1(z + 2, y).Style.BackColor = Color.Coral
                        OFFRES_Modifiers.DataGridView1(z + 3, y).Style.BackColor = Color.Coral
                    End If
                    If data(i + 5) = "NON" Then
                        OFFRES_Modifiers.DataGridView1(z + 4, y).Style.BackColor = Color.Coral
                        OFFRES_Modifiers.DataGridView1(z + 5, y).Style.BackColor = Color.Coral
                    End If

                    ' Any "OUI" among fields 7, 9 and 11 greens columns 6 to 12, and the Red
                    ' blocks that follow override it.
                    If data(i + 1) = "OUI" Then
                        OFFRES_Modifiers.DataGridView1(z - 1, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 2, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 3, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 4, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 5, y).Style.BackColor = Color.LightGreen
                    End If
                    If data(i + 3) = "OUI" Then
                        OFFRES_Modifiers.DataGridView1(z - 1, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 2, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 3, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 4, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 5, y).Style.BackColor = Color.LightGreen
                    End If
                    If data(i + 5) = "OUI" Then
                        OFFRES_Modifiers.DataGridView1(z - 1, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 2, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 3, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 4, y).Style.BackColor = Color.LightGreen
                        OFFRES_Modifiers.DataGridView1(z + 5, y).Style.BackColor = Color.LightGreen
                    End If

                    If data(i + 1) = "REFUS" Then
                        OFFRES_Modifiers.DataGridView1(z - 1, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 2, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 3, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 4, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 5, y).Style.BackColor = Color.Red
                    End If
                    If data(i + 3) = "REFUS" Then
                        OFFRES_Modifiers.DataGridView1(z - 1, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 2, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 3, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 4, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 5, y).Style.BackColor = Color.Red
                    End If
                    If data(i + 5) = "REFUS" Then
                        OFFRES_Modifiers.DataGridView1(z - 1, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 1, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 2, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 3, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 4, y).Style.BackColor = Color.Red
                        OFFRES_Modifiers.DataGridView1(z + 5, y).Style.BackColor = Color.Red
                    End If

                Next i
            End If
        Catch ex As Exception

            ' ex.ToString() carries the exception type, message and stack trace.
            Dim texte As String = "! Erreur dans le code : log_Fonction_Afficher_Modifications  !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString()
            ' OpenMode.Output creates or truncates the file, so it holds only the latest error;
            ' the relative path resolves against the process's current directory.
            FileOpen(1, "erreurs/log_Fonction_Afficher_Modifications.txt", OpenMode.Output)
            Print(1, texte)
            FileClose(1)
            ' Audio.Play starts the sound in the background, so erreur() runs without waiting for
            ' it to end.
            My.Computer.Audio.Play("sons/679.wav")
            erreur()

        End Try
        ' True is returned whether or not the colouring finished, so the result does not signal an
        ' error. With no As clause, the function hands it back as an Object.
        Return True
    End Function

End Module
