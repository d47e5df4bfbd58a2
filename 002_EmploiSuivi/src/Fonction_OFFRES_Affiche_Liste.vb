''' <summary>
''' Colours the cells of the offers grid on the OFFRES_Lister form from follow-up dates and answers
''' held in the shared flat string array Variables_Public.data. Each data record takes 13
''' consecutive slots and maps to one grid row, in order. Variables_Public.nbr_relance selects one
''' of two field layouts, with one or two follow-up columns. The date passes run first and mark
''' cells that are due or pending. The status passes run afterwards and overwrite those cells with
''' gray, coral, green or red, so the later colour wins. Before the call, data, its upper bound
''' Variables_Public.cpt, the delay Variables_Public.relance and the grid rows must all be in place,
''' and the shared field Variables_Public.i serves as every loop counter.
''' </summary>
Module Fonction_OFFRES_Affiche_Liste

    ''' <summary>
    ''' Takes no parameters and works only through shared state and the grid. Any exception, such as
    ''' a bad date string, an index past the end of data or a row missing from the grid, stops every
    ''' remaining pass. Colours already applied stay, and the error goes to the log in the Catch
    ''' block.
    ''' </summary>
    Public Function Affichage_liste()

        Try
            ' Truncated to midnight, so a stored value with a time of day after midnight only
            ' counts as reached from the next day on.
            Dim today As Date = DateTime.Now.Date
            ' This is a public shared field, not a local. Each For loop below uses it as its
            ' counter, so other code that reads it sees it overwritten.
            Variables_Public.i = 0

            Dim dateToTimespan As TimeSpan
            Dim d1 As Date
            Dim d2 As Date
            Dim d3 As Date
            Dim ds2 As String
            Dim d22 As Date
            Dim d33 As Date


            ' Starts at -1 because each loop increments it before use, so the first record (slots
            ' 0 to 12) colours grid row 0. Each loop resets it so that record k always lands on
            ' row k.
            Dim num_ligne As Integer = -1
            Dim num_col As Integer = 0


            ' Layout with one follow-up. Per record at start s, slot s+5 is compared with "Site",
            ' s+7 and s+9 are answer fields and s+8 and s+12 hold their dates.
            If Variables_Public.nbr_relance = 1 Then
                ' i takes the value record start + 6 for every record. With cpt = 30, i runs 6
                ' then 19, touching rows 0 and 1. All data(...) offsets below are relative to this
                ' position.
                For Variables_Public.i = 6 To Variables_Public.cpt Step 13
                    num_ligne = num_ligne + 1
                    ' Slot s+5 equal to "Site" sends the record to the separate Site pass further
                    ' down instead of this one.
                    If Variables_Public.data(i - 1) <> "Site" Then
                        ' "RF" in the first answer field compares today with the date plus the
                        ' delay.
                        If Variables_Public.data(i + 1) = "RF" Then

                            ' The date string is parsed twice, by Convert.ToDateTime and by CDate,
                            ' both using the current culture. An empty or unparsable value throws
                            ' and ends the whole colouring.
                            ds2 = Variables_Public.data(i + 2)
                            d22 = Convert.ToDateTime(ds2)

                            d1 = CDate(Variables_Public.data(i + 2))
                            ' relance is taken as a whole number of days.
                            dateToTimespan = New TimeSpan(Variables_Public.relance, 0, 0, 0)
                            d2 = d1.Add(dateToTimespan)

                            d33 = d2

                            ' Example: with relance = 7 and a stored date D, d33 = D+7. On day D+3
                            ' the first test holds but the second fails, so columns 7 and 8 turn
                            ' Plum. From D+7 on they turn DarkTurquoise. With relance ≥ 0 the test
                            ' reduces to today >= d33.
                            If today >= d22 And today >= d33 Then
                                num_col = 7
                                OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.DarkTurquoise
                                OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.DarkTurquoise
                            Else
                                num_col = 7
                                OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.Plum
                                OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.Plum
                            End If

                        End If
                        ' An empty first answer on a non-Site record turns columns 7 and 8 yellow
                        ' once the stored date itself is reached. Before that date the cells keep
                        ' whatever colour they had.
                        If Variables_Public.data(i + 1) = "" And Variables_Public.data(i - 1) <> "Site" Then
                            ds2 = Variables_Public.data(i + 2)
                            d22 = Convert.ToDateTime(ds2)

                            d1 = CDate(Variables_Public.data(i + 2))
                            dateToTimespan = New TimeSpan(Variables_Public.relance, 0, 0, 0)
                            d2 = d1.Add(dateToTimespan)

                            d33 = d2
                            ' Only the raw date d22 is tested here; the delay is not added.
                            If today >= d22 Then
                                num_col = 7
                                OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.Yellow
                                OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.Yellow
                            End If
                        End If
                    End If
                Next
                num_ligne = -1
                ' Second answer: i = start + 8, so i-3 points back to the same "Site" slot s+5,
                ' i+1 is the answer at s+9 and i+4 is the date at s+12. Results colour columns 9
                ' and 12.
                For Variables_Public.i = 8 To Variables_Public.cpt Step 13
                    num_ligne = num_ligne + 1

                    If Variables_Public.data(i - 3) <> "Site" Then
                        If Variables_Public.data(i + 1) = "RF" Then

                            ds2 = Variables_Public.data(i + 4)
                            d22 = Convert.ToDateTime(ds2)

                            d1 = CDate(Variables_Public.data(i + 4))
                            dateToTimespan = New TimeSpan(Variables_Public.relance, 0, 0, 0)
                            d2 = d1.Add(dateToTimespan)

                            d33 = d2

                            ' Same rule as the first answer: DarkTurquoise once date + relance
                            ' days is reached, Plum before.
                            If today >= d22 And today >= d33 Then
                                num_col = 9
                                OFFRES_Lister.DataGridView1.Item(num_col + 3, num_ligne).Style.BackColor = Color.DarkTurquoise
                                OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.DarkTurquoise
                            Else
                                num_col = 9
                                OFFRES_Lister.DataGridView1.Item(num_col + 3, num_ligne).Style.BackColor = Color.Plum
                                OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.Plum
                            End If

                        End If
                        ' An empty second answer turns columns 9 and 12 yellow once the date at
                        ' s+12 is reached.
                        If Variables_Public.data(i + 1) = "" And Variables_Public.data(i - 3) <> "Site" Then
                            ds2 = Variables_Public.data(i + 4)
                            d22 = Convert.ToDateTime(ds2)

                            d1 = CDate(Variables_Public.data(i + 4))
                            dateToTimespan = New TimeSpan(Variables_Public.relance, 0, 0, 0)
                            d2 = d1.Add(dateToTimespan)

                            d33 = d2
                            If today >= d22 Then
                                num_col = 9
                                OFFRES_Lister.DataGridView1.Item(num_col + 3, num_ligne).Style.BackColor = Color.Yellow
                                OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.Yellow
                            End If
                        End If
                    End If
                Next

                ' Site records keep their date at s+6 with an empty s+7. Only column 7 is marked,
                ' DarkTurquoise as soon as that date itself is reached, with no delay added in
                ' this layout.
                num_ligne = -1
                For Variables_Public.i = 6 To Variables_Public.cpt Step 13
                    num_ligne = num_ligne + 1
                    If Variables_Public.data(i + 1) = "" And Variables_Public.data(i - 1) = "Site" Then
                        ds2 = Variables_Public.data(i)
                        d22 = Convert.ToDateTime(ds2)

                        d1 = CDate(Variables_Public.data(i))
                        dateToTimespan = New TimeSpan(Variables_Public.relance, 0, 0, 0)
                        d2 = d1.Add(dateToTimespan)

                        d33 = d2
                        If today >= d22 Then
                            num_col = 7
                            OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.DarkTurquoise
                        End If
                    End If
                Next
            End If

            ' Clears the counters between the two layouts. Each For below reassigns i and
            ' num_ligne again anyway.
            Variables_Public.i = 0
            num_ligne = -1
            num_col = 0

            ' Layout with two follow-ups. Three date passes at i = start + 6, 8 and 10 read the
            ' answers at s+7, s+9 and s+11, each followed by its date, and colour column pairs
            ' 7–8, 9–10 and 11–12.
            If Variables_Public.nbr_relance = 2 Then
                ' Same rules as the first pass of the other layout: "RF" gives Plum or
                ' DarkTurquoise against date + relance, and empty gives yellow against the date
                ' alone.
                For Variables_Public.i = 6 To Variables_Public.cpt Step 13
                    num_ligne = num_ligne + 1
                    If Variables_Public.data(i - 1) <> "Site" Then
                        If Variables_Public.data(i + 1) = "RF" Then

                            ds2 = Variables_Public.data(i + 2)
                            d22 = Convert.ToDateTime(ds2)

                            d1 = CDate(Variables_Public.data(i + 2))
                            dateToTimespan = New TimeSpan(Variables_Public.relance, 0, 0, 0)
                            d2 = d1.Add(dateToTimespan)

                            d33 = d2

                            If today >= d22 And today >= d33 Then
                                num_col = 7
                                OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.DarkTurquoise
                                OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.DarkTurquoise
                            Else
                                num_col = 7
                                OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.Plum
                                OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.Plum
                            End If

                        End If
                        If Variables_Public.data(i + 1) = "" And Variables_Public.data(i - 1) <> "Site" Then
                            ds2 = Variables_Public.data(i + 2)
                            d22 = Convert.ToDateTime(ds2)

                            d1 = CDate(Variables_Public.data(i + 2))
                            dateToTimespan = New TimeSpan(Variables_Public.relance, 0, 0, 0)
                            d2 = d1.Add(dateToTimespan)

                            d33 = d2
                            If today >= d22 Then
                                num_col = 7
                                OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.Yellow
                                OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.Yellow
                            End If
                        End If
                    End If
                Next
                num_ligne = -1
                ' In this layout the date comes right after the answer (i+2 = s+10), and the pair
                ' coloured is columns 9 and 10.
                For Variables_Public.i = 8 To Variables_Public.cpt Step 13
                    num_ligne = num_ligne + 1
                    If Variables_Public.data(i - 3) <> "Site" Then
                        If Variables_Public.data(i + 1) = "RF" Then

                            ds2 = Variables_Public.data(i + 2)
                            d22 = Convert.ToDateTime(ds2)

                            d1 = CDate(Variables_Public.data(i + 2))
                            dateToTimespan = New TimeSpan(Variables_Public.relance, 0, 0, 0)
                            d2 = d1.Add(dateToTimespan)

                            d33 = d2

                            If today >= d22 And today >= d33 Then
                                num_col = 9
                                OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.DarkTurquoise
                                OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.DarkTurquoise
                            Else
                                num_col = 9
                                OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.Plum
                                OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.Plum
                            End If

                        End If
                        If Variables_Public.data(i + 1) = "" And Variables_Public.data(i - 3) <> "Site" Then
                            ds2 = Variables_Public.data(i + 2)
                            d22 = Convert.ToDateTime(ds2)

                            d1 = CDate(Variables_Public.data(i + 2))
                            dateToTimespan = New TimeSpan(Variables_Public.relance, 0, 0, 0)
                            d2 = d1.Add(dateToTimespan)

                            d33 = d2
                            If today >= d22 Then
                                num_col = 9
                                OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.Yellow
                                OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.Yellow
                            End If
                        End If
                    End If
                Next
                num_ligne = -1
                ' Third answer: i = start + 10, so i-5 reaches the "Site" slot s+5, i+1 = s+11 and
                ' the date i+2 = s+12. The pass colours columns 11 and 12.
                For Variables_Public.i = 10 To Variables_Public.cpt Step 13
                    num_ligne = num_ligne + 1
                    If Variables_Public.data(i - 5) <> "Site" Then
                        If Variables_Public.data(i + 1) = "RF" Then

                            ds2 = Variables_Public.data(i + 2)
                            d22 = Convert.ToDateTime(ds2)

                            d1 = CDate(Variables_Public.data(i + 2))
                            dateToTimespan = New TimeSpan(Variables_Public.relance, 0, 0, 0)
                            d2 = d1.Add(dateToTimespan)

                            d33 = d2

                            If today >= d22 And today >= d33 Then
                                num_col = 11
                                OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.DarkTurquoise
                                OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.DarkTurquoise
                            Else
                                num_col = 11
                                OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.Plum
                                OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.Plum
                            End If

                        End If
                        If Variables_Public.data(i + 1) = "" And Variables_Public.data(i - 5) <> "Site" Then
                            ds2 = Variables_Public.data(i + 2)
                            d22 = Convert.ToDateTime(ds2)

                            d1 = CDate(Variables_Public.data(i + 2))
                            dateToTimespan = New TimeSpan(Variables_Public.relance, 0, 0, 0)
                            d2 = d1.Add(dateToTimespan)

                            d33 = d2
                            If today >= d22 Then
                                num_col = 11
                                OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.Yellow
                                OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.Yellow
                            End If
                        End If
                    End If
                Next

                ' Site pass for this layout. Unlike the one-follow-up layout, it waits for date +
                ' relance days.
                num_ligne = -1
                For Variables_Public.i = 6 To Variables_Public.cpt Step 13
                    num_ligne = num_ligne + 1
                    If Variables_Public.data(i + 1) = "" And Variables_Public.data(i - 1) = "Site" Then
                        ' Example: with relance = 7 and the date at s+6 equal to day D, column 7
                        ' turns DarkTurquoise from D+7; before that it is left unchanged.
                        d1 = CDate(Variables_Public.data(i))
                        dateToTimespan = New TimeSpan(Variables_Public.relance, 0, 0, 0)
                        d2 = d1.Add(dateToTimespan)

                        d3 = d2
                        If today >= d3 Then
                            num_col = 7
                            OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.DarkTurquoise
                        End If
                    End If
                Next
            End If

            ' Status pass for the one-follow-up layout, run after the date passes so its colours
            ' replace theirs. num_col stays 7, so the columns touched range from 6 to 12. The If
            ' blocks are independent and run in order, so a later match overwrites an earlier one.
            If Variables_Public.nbr_relance = 1 Then
                num_ligne = -1
                ' This pass reads the s+5, s+7 and s+9 slots only and parses no dates, so it
                ' cannot fail on a bad date string. It can still fail on a missing grid row.
                For Variables_Public.i = 6 To Variables_Public.cpt Step 13
                    num_ligne = num_ligne + 1
                    num_col = 7
                    ' Site records grey out columns 8, 9 and 12, the cells the answer passes would
                    ' use.
                    If Variables_Public.data(i - 1) = "Site" Then
                        OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.LightGray
                        OFFRES_Lister.DataGridView1.Item(num_col + 2, num_ligne).Style.BackColor = Color.LightGray
                        OFFRES_Lister.DataGridView1.Item(num_col + 5, num_ligne).Style.BackColor = Color.LightGray
                    End If
                    ' "NON" in the first answer turns its pair, columns 7 and 8, coral.
                    If Variables_Public.data(i + 1) = "NON" Then
                        OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.Coral
                        OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.Coral
                    End If
                    ' "NON" in the second answer turns columns 9 and 12 coral, the same pair its
                    ' date pass coloured.
                    If Variables_Public.data(i + 3) = "NON" Then
                        OFFRES_Lister.DataGridView1.Item(num_col + 2, num_ligne).Style.BackColor = Color.Coral
                        OFFRES_Lister.DataGridView1.Item(num_col + 5, num_ligne).Style.BackColor = Color.Coral
                    End If
                    ' "OUI" in either answer turns the whole span, columns 6 to 12, green,
                    ' covering any coral or gray set just above.
                    If Variables_Public.data(i + 1) = "OUI" Then
                        OFFRES_Lister.DataGridView1.Item(num_col - 1, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 2, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 3, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 4, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 5, num_ligne).Style.BackColor = Color.LightGreen
                    End If
                    If Variables_Public.data(i + 3) = "OUI" Then
                        OFFRES_Lister.DataGridView1.Item(num_col - 1, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 2, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 3, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 4, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 5, num_ligne).Style.BackColor = Color.LightGreen
                    End If
                    ' The "REFUS" tests come after the "OUI" tests, so a record with both shows
                    ' red across columns 6 to 12.
                    If Variables_Public.data(i + 1) = "REFUS" Then
                        OFFRES_Lister.DataGridView1.Item(num_col - 1, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 2, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 3, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 4, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 5, num_ligne).Style.BackColor = Color.Red
                    End If
                    If Variables_Public.data(i + 3) = "REFUS" Then
                        OFFRES_Lister.DataGridView1.Item(num_col - 1, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 2, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 3, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 4, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 5, num_ligne).Style.BackColor = Color.Red
                    End If
                Next
            End If

            ' Status pass for the two-follow-up layout. It follows the same order and rules as
            ' above, but with three answers at s+7, s+9 and s+11 paired with columns 7–8, 9–10 and
            ' 11–12.
            If Variables_Public.nbr_relance = 2 Then
                num_ligne = -1
                For Variables_Public.i = 6 To Variables_Public.cpt Step 13
                    num_ligne = num_ligne + 1
                    num_col = 7
                    ' Site records grey out every answer column, 8 to 12.
                    If Variables_Public.data(i - 1) = "Site" Then
                        OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.LightGray
                        OFFRES_Lister.DataGridView1.Item(num_col + 2, num_ligne).Style.BackColor = Color.LightGray
                        OFFRES_Lister.DataGridView1.Item(num_col + 3, num_ligne).Style.BackColor = Color.LightGray
                        OFFRES_Lister.DataGridView1.Item(num_col + 4, num_ligne).Style.BackColor = Color.LightGray
                        OFFRES_Lister.DataGridView1.Item(num_col + 5, num_ligne).Style.BackColor = Color.LightGray
                    End If
                    If Variables_Public.data(i + 1) = "NON" Then
                        OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.Coral
                        OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.Coral
                    End If
                    If Variables_Public.data(i + 3) = "NON" Then
                        OFFRES_Lister.DataGridView1.Item(num_col + 2, num_ligne).Style.BackColor = Color.Coral
                        OFFRES_Lister.DataGridView1.Item(num_col + 3, num_ligne).Style.BackColor = Color.Coral
                    End If
                    ' The third answer's "NON" colours its own pair, columns 11 and 12.
                    If Variables_Public.data(i + 5) = "NON" Then
                        OFFRES_Lister.DataGridView1.Item(num_col + 4, num_ligne).Style.BackColor = Color.Coral
                        OFFRES_Lister.DataGridView1.Item(num_col + 5, num_ligne).Style.BackColor = Color.Coral
                    End If
                    ' Any one "OUI" among the three answers turns columns 6 to 12 green.
                    If Variables_Public.data(i + 1) = "OUI" Then
                        OFFRES_Lister.DataGridView1.Item(num_col - 1, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 2, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 3, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 4, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 5, num_ligne).Style.BackColor = Color.LightGreen
                    End If
                    If Variables_Public.data(i + 3) = "OUI" Then
                        OFFRES_Lister.DataGridView1.Item(num_col - 1, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 2, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 3, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 4, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 5, num_ligne).Style.BackColor = Color.LightGreen
                    End If
                    If Variables_Public.data(i + 5) = "OUI" Then
                        OFFRES_Lister.DataGridView1.Item(num_col - 1, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 2, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 3, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 4, num_ligne).Style.BackColor = Color.LightGreen
                        OFFRES_Lister.DataGridView1.Item(num_col + 5, num_ligne).Style.BackColor = Color.LightGreen
                    End If
                    ' As in the other layout, red is applied last, so a "REFUS" in any answer
                    ' prevails over green.
                    If Variables_Public.data(i + 1) = "REFUS" Then
                        OFFRES_Lister.DataGridView1.Item(num_col - 1, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 2, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 3, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 4, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 5, num_ligne).Style.BackColor = Color.Red
                    End If
                    If Variables_Public.data(i + 3) = "REFUS" Then
                        OFFRES_Lister.DataGridView1.Item(num_col - 1, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 2, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 3, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 4, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 5, num_ligne).Style.BackColor = Color.Red
                    End If
                    If Variables_Public.data(i + 5) = "REFUS" Then
                        OFFRES_Lister.DataGridView1.Item(num_col - 1, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 1, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 2, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 3, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 4, num_ligne).Style.BackColor = Color.Red
                        OFFRES_Lister.DataGridView1.Item(num_col + 5, num_ligne).Style.BackColor = Color.Red
                    End If
                Next
            End If

        Catch ex As Exception

            ' ex.ToString includes the exception type, message and stack trace.
            Dim erreur As String = "! Erreur dans le code : log_Fonction_Afficher_Liste  !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            ' File number 1 is fixed, and OpenMode.Output truncates the file, so the log keeps
            ' only the latest error. The path is relative to the working directory, and the
            ' "erreurs" folder must already exist. An exception raised here is not caught by this
            ' function.
            FileOpen(1, "erreurs/log_Fonction_Afficher_Liste.txt", OpenMode.Output)
            Print(1, erreur)
            FileClose(1)

            ' Relative path as well, resolved against the working directory.
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
        ' Reached after the Catch block too, so the result is True on both success and failure.
        ' With no As clause the function returns it as Object, and callers cannot detect an error
        ' from it.
        Return True
    End Function

End Module
