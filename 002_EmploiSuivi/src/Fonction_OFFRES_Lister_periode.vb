''' <summary>
''' Colours the cells of DataGridView1 on the OFFRES_Lister_periode form from the flat string array
''' data, where each record takes 13 consecutive entries: its date at offset 6, a marker at offset
''' 5, response values at offsets 7, 9 and 11, and dates at offsets 8, 10 and 12. Grid rows are
''' matched to records by counting, in array order, the records whose date lies between
''' Variables_Public.date_debut and date_fin inclusive, so the grid must already hold exactly those
''' records in that order. Variables_Public.nbr_relance (1 or 2) selects the passes that run.
''' Reminder passes compare today with stored dates, shifted by Variables_Public.relance days, and a
''' later status pass overwrites cells from the OUI, NON, REFUS and Site values. Variables_Public.i
''' is the shared scan cursor, bounded by Variables_Public.cpt.
''' </summary>
Module Fonction_OFFRES_Lister_periode

    ''' <summary>
    ''' Works only through side effects on the grid; each pass restarts the cursor and the row
    ''' counter, walks data in steps of 13 and recomputes the same date filter. If nbr_relance is
    ''' neither 1 nor 2, nothing is coloured and the function still returns True.
    ''' </summary>
    Public Function Lister_periode()
        Try
            Dim sdate As Date
            ' Today at midnight, so comparisons with stored dates that carry no time part work on
            ' whole days.
            sdate = Date.Now.Date
            Dim dateLimite As Date
            Dim span As TimeSpan
            Dim dateEnd As Date
            Dim dateEnd2 As Date
            Dim datee3 As String
            Dim date_courante As Date
            Dim date_relance As Date

            Dim element As Integer
            Dim z As Integer

            ' The cursor is shared module state, so it is reset here and again before every pass
            ' rather than relying on its value from an earlier call.
            Variables_Public.i = 0
            ' Starts at -1 so the first record inside the period raises it to 0, the first grid
            ' row; records outside the period never move it.
            element = -1
            z = 0


            ' ****** coloriage relance 60 jours *******

            If Variables_Public.nbr_relance = 1 Then

                ' Index 6 is the date of record 0; adding 13 reaches the same field of the next
                ' record (19, 32, ...), so in this pass i always points at a record's date.
                Variables_Public.i = 6
                While Variables_Public.i <= Variables_Public.cpt

                    ' Inclusive on both ends: a record dated exactly date_debut or date_fin is
                    ' counted. CDate throws on text that can't be read as a date, which jumps
                    ' straight to the Catch and leaves the remaining rows uncoloured.
                    If CDate(data(i)) >= Variables_Public.date_debut And CDate(data(i)) <= Variables_Public.date_fin Then

                        element += 1
                        ' Offset 5 of the record; records marked "Site" are skipped here and
                        ' handled by the third pass of this block.
                        If data(i - 1) <> "Site" Then

                            ' Offset 7, the first response of the record; "RF" selects the
                            ' reminder test on the date stored at offset 8.
                            If data(i + 1) = "RF" Then

                                ' * calcul rappel relance *
                                datee3 = data(i + 2)
                                date_courante = Convert.ToDateTime(datee3) ' date du rappel

                                dateLimite = CDate(data(i + 2))

                                ' The span is in whole days, taken from Variables_Public.relance;
                                ' a negative value would move the date earlier.
                                span = New TimeSpan(Variables_Public.relance, 0, 0, 0)

                                ' ajout des deux dates 
                                dateEnd = dateLimite.Add(span)

                                date_relance = dateEnd



                                ' With the date at offset 8 on day D and relance 60, date_relance
                                ' is D+60: from day D+60 onward both tests hold and columns 7 and
                                ' 8 turn turquoise; on any earlier day the Else paints them plum.
                                ' With a non-negative relance the second test implies the first.
                                If (sdate >= date_courante And sdate >= date_relance) Then
                                    z = 7
                                    'colorier en bleu si le rappel date ne dépasse pas la date courante
                                    OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.DarkTurquoise

                                    ' Column 7 with z+1 = column 8; the row is the running count
                                    ' element, not the array index.
                                    OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.DarkTurquoise

                                Else
                                    z = 7
                                    ' colorier en rose
                                    OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.Plum
                                    OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.Plum
                                End If
                            End If


                            ' Exclusive with the "RF" test above since offset 7 can't be both; the
                            ' "Site" test repeats the enclosing condition.
                            If data(i + 1) = "" And data(i - 1) <> "Site" Then

                                datee3 = data(i + 2)

                                date_courante = Convert.ToDateTime(datee3)

                                dateLimite = CDate(data(i + 2))
                                span = New TimeSpan(Variables_Public.relance, 0, 0, 0)
                                ' ajout des deux dates 
                                dateEnd = dateLimite.Add(span)
                                dateEnd2 = dateEnd

                                ' Equivalent to sdate >= date_courante: columns 7 and 8 turn
                                ' yellow as soon as today reaches the date at offset 8 itself;
                                ' dateEnd2 is computed but does not enter this test. Before that
                                ' day the cells are left unchanged.
                                If Not (sdate < date_courante) Then
                                    z = 7
                                    'colorier en jaune
                                    OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.Yellow
                                    OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.Yellow

                                End If

                            End If

                        End If

                    End If


                    ' Fixed stride of 13; the loop stops once i passes cpt, so cpt must be at
                    ' least the index of the last record's date for that record to be visited.
                    Variables_Public.i = Variables_Public.i + 13

                End While

                element = -1
                ' Starting at 8 makes i point at offset 8 of each record, so the record's date is
                ' at i-2 and its marker at i-3 (index 5+13k, the same field the first pass
                ' tested).
                Variables_Public.i = 8
                While Variables_Public.i <= Variables_Public.cpt

                    ' Same period filter as the first pass, read two entries back so element stays
                    ' aligned with the grid rows counted there.
                    If CDate(data(i - 2)) >= Variables_Public.date_debut And CDate(data(i - 2)) <= Variables_Public.date_fin Then


                        element += 1

                        If data(i - 3) <> "Site" Then

                            ' i+1 is offset 9 of the record, its second response value.
                            If data(i + 1) = "RF" Then

                                ' * calcul rappel relance *
                                datee3 = data(i + 4)
                                ' i+4 is offset 12 of the record; that date drives the reminder
                                ' test for columns 9 and 12.
                                date_courante = Convert.ToDateTime(datee3) ' date du rappel

                                dateLimite = CDate(data(i + 4))

                                span = New TimeSpan(Variables_Public.relance, 0, 0, 0)

                                ' ajout des deux dates 
                                dateEnd = dateLimite.Add(span)
                                date_relance = dateEnd

                                ' Same rule as the first pass: turquoise from date + relance days
                                ' onward, plum before; the cells painted are column 12 (z+3) and
                                ' column 9.
                                If (sdate >= date_courante And sdate >= date_relance) Then

                                    z = 9
                                    'colorier en bleu si le rappel date ne dépasse pas la date courante
                                    OFFRES_Lister_periode.DataGridView1(z + 3, element).Style.BackColor = Color.DarkTurquoise

                                    OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.DarkTurquoise

                                Else
                                    z = 9

                                    ' colorier en rose

                                    OFFRES_Lister_periode.DataGridView1(z + 3, element).Style.BackColor = Color.Plum
                                    OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.Plum

                                End If

                            End If


                            ' For an empty second response the yellow test uses the offset 12 date
                            ' without the relance span.
                            If data(i + 1) = "" And data(i - 3) <> "Site" Then

                                datee3 = data(i + 4)

                                date_courante = Convert.ToDateTime(datee3)

                                dateLimite = CDate(data(i + 4))
                                span = New TimeSpan(Variables_Public.relance, 0, 0, 0)
                                ' ajout des deux dates 
                                dateEnd = dateLimite.Add(span)
                                dateEnd2 = dateEnd


                                ' Yellow from the day the offset 12 date is reached; otherwise
                                ' columns 9 and 12 keep whatever the earlier pass left.
                                If Not (sdate < date_courante) Then
                                    z = 9
                                    'colorier en jaune
                                    OFFRES_Lister_periode.DataGridView1(z + 3, element).Style.BackColor = Color.Yellow
                                    OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.Yellow

                                End If

                            End If

                        End If

                    End If


                    Variables_Public.i = Variables_Public.i + 13

                End While

                element = -1
                ' Third pass, back on the record's date (offset 6), handling only records marked
                ' "Site" at offset 5 with an empty first response.
                Variables_Public.i = 6
                While Variables_Public.i <= Variables_Public.cpt

                    If CDate(data(i)) >= Variables_Public.date_debut And CDate(data(i)) <= Variables_Public.date_fin Then

                        element += 1
                        ' Both the marker and an empty offset 7 are required; "Site" records with
                        ' any response text are left alone here.
                        If data(i + 1) = "" And data(i - 1) = "Site" Then
                            datee3 = data(i)
                            ' For these records the reference date is the record's own date, not a
                            ' reminder date.
                            date_courante = Convert.ToDateTime(datee3)

                            dateLimite = CDate(data(i))
                            span = New TimeSpan(Variables_Public.relance, 0, 0, 0)
                            ' ajout des deux dates 
                            dateEnd = dateLimite.Add(span)
                            dateEnd2 = dateEnd


                            ' Colours from the record date itself onward; with today earlier than
                            ' the record date, column 7 keeps its previous colour.
                            If Not (sdate < date_courante) Then
                                z = 7

                                ' Only column 7 is set; the status pass later paints columns 8, 9
                                ' and 12 of "Site" rows light gray.
                                OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.DarkTurquoise

                            End If


                        End If

                    End If


                    Variables_Public.i = Variables_Public.i + 13

                End While

            End If

            ' Resets shared state before the nbr_relance = 2 passes so they start from record 0
            ' and grid row 0.
            Variables_Public.i = 0
            element = -1
            z = 0

            '******** coloriage relance 30 jours 

            If Variables_Public.nbr_relance = 2 Then

                ' Same layout and filter as the first pass of the other block; offsets 7 and 8
                ' drive columns 7 and 8.
                Variables_Public.i = 6
                While Variables_Public.i <= Variables_Public.cpt

                    If CDate(data(i)) >= Variables_Public.date_debut And CDate(data(i)) <= Variables_Public.date_fin Then

                        element += 1
                        If data(i - 1) <> "Site" Then

                            If data(i + 1) = "RF" Then

                                ' * calcul rappel relance *
                                datee3 = data(i + 2)
                                date_courante = Convert.ToDateTime(datee3) ' date du rappel

                                dateLimite = CDate(data(i + 2))

                                span = New TimeSpan(Variables_Public.relance, 0, 0, 0)

                                ' ajout des deux dates 
                                dateEnd = dateLimite.Add(span)
                                date_relance = dateEnd


                                ' Example with relance 30 and a reminder date of day D: turquoise
                                ' from day D+30, plum on days D to D+29 and also before D.
                                If (sdate >= date_courante And sdate >= date_relance) Then
                                    z = 7
                                    'colorier en bleu si le rappel date ne dépasse pas la date courante
                                    OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.DarkTurquoise

                                    OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.DarkTurquoise

                                Else
                                    z = 7
                                    ' colorier en rose

                                    OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.Plum
                                    OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.Plum

                                End If
                            End If

                            ' si la date de relance est null : else
                            If data(i + 1) = "" And data(i - 1) <> "Site" Then

                                datee3 = data(i + 2)

                                date_courante = Convert.ToDateTime(datee3)

                                dateLimite = CDate(data(i + 2))
                                span = New TimeSpan(Variables_Public.relance, 0, 0, 0)
                                ' ajout des deux dates 
                                dateEnd = dateLimite.Add(span)
                                dateEnd2 = dateEnd

                                If Not (sdate < date_courante) Then
                                    z = 7
                                    'colorier en jaune
                                    OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.Yellow
                                    OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.Yellow

                                End If

                            End If

                        End If

                    End If


                    Variables_Public.i = Variables_Public.i + 13

                End While

                element = -1
                ' i points at offset 8 again (date at i-2, marker at i-3), but this pass reads the
                ' response at offset 9 and its date at offset 10 (i+2).
                Variables_Public.i = 8
                While Variables_Public.i <= Variables_Public.cpt

                    If CDate(data(i - 2)) >= Variables_Public.date_debut And CDate(data(i - 2)) <= Variables_Public.date_fin Then

                        element += 1
                        If data(i - 3) <> "Site" Then

                            If data(i + 1) = "RF" Then

                                ' * calcul rappel relance *
                                datee3 = data(i + 2)
                                date_courante = Convert.ToDateTime(datee3) ' date du rappel

                                dateLimite = CDate(data(i + 2))

                                span = New TimeSpan(Variables_Public.relance, 0, 0, 0)

                                ' ajout des deux dates 
                                dateEnd = dateLimite.Add(span)
                                date_relance = dateEnd

                                'On colorie la 2eme relance
                                If (sdate >= date_courante And sdate >= date_relance) Then
                                    z = 9
                                    'colorier en bleu si le rappel date ne dépasse pas la date courante
                                    OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.DarkTurquoise

                                    OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.DarkTurquoise

                                Else
                                    z = 9

                                    ' colorier en rose

                                    OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.Plum
                                    OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.Plum
                                End If
                            End If

                            ' si la date de relance est null : else
                            If data(i + 1) = "" And data(i - 3) <> "Site" Then

                                datee3 = data(i + 2)

                                date_courante = Convert.ToDateTime(datee3)

                                dateLimite = CDate(data(i + 2))
                                span = New TimeSpan(Variables_Public.relance, 0, 0, 0)
                                ' ajout des deux dates 
                                dateEnd = dateLimite.Add(span)
                                dateEnd2 = dateEnd

                                If Not (sdate < date_courante) Then
                                    z = 9
                                    'colorier en jaune
                                    OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.Yellow
                                    OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.Yellow

                                End If


                            End If

                        End If

                    End If


                    Variables_Public.i = Variables_Public.i + 13

                End While


                element = -1
                ' Starting at 10 puts i on offset 10 of each record, so the date is at i-4 and the
                ' marker at i-5 (index 5+13k), keeping this pass on the same records and rows as
                ' the two before it.
                Variables_Public.i = 10
                While Variables_Public.i <= Variables_Public.cpt

                    ' Filter on the record date four entries back; any record excluded here was
                    ' excluded in the earlier passes too, so element matches their row numbers.
                    If CDate(data(i - 4)) >= Variables_Public.date_debut And CDate(data(i - 4)) <= Variables_Public.date_fin Then

                        element += 1
                        If data(i - 5) <> "Site" Then

                            'colorier la 3 ème relance
                            If data(i + 1) = "RF" Then

                                ' * calcul rappel relance *
                                datee3 = data(i + 2)
                                date_courante = Convert.ToDateTime(datee3) ' date du rappel

                                dateLimite = CDate(data(i + 2))

                                span = New TimeSpan(Variables_Public.relance, 0, 0, 0)

                                ' ajout des deux dates 
                                dateEnd = dateLimite.Add(span)
                                date_relance = dateEnd

                                ' Example with relance 30 and an offset 12 date of day D: columns
                                ' 11 and 12 turn turquoise from day D+30 and plum on any earlier
                                ' day.
                                If (sdate >= date_courante And sdate >= date_relance) Then
                                    z = 11
                                    'colorier en bleu si le rappel date ne dépasse pas la date courante
                                    OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.DarkTurquoise

                                    OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.DarkTurquoise

                                Else
                                    z = 11

                                    ' colorier en rose

                                    OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.Plum
                                    OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.Plum

                                End If
                            End If

                            ' Empty third response: columns 11 and 12 turn yellow from the offset
                            ' 12 date onward.
                            If data(i + 1) = "" And data(i - 5) <> "Site" Then


                                datee3 = data(i + 2)


                                date_courante = Convert.ToDateTime(datee3)

                                dateLimite = CDate(data(i + 2))
                                span = New TimeSpan(Variables_Public.relance, 0, 0, 0)
                                ' ajout des deux dates 
                                dateEnd = dateLimite.Add(span)
                                dateEnd2 = dateEnd

                                If Not (sdate < date_courante) Then
                                    z = 11
                                    'colorier en jaune
                                    OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.Yellow
                                    OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.Yellow

                                End If

                            End If

                        End If

                    End If


                    Variables_Public.i = Variables_Public.i + 13

                End While


                element = -1
                ' Last reminder pass of this block, again for "Site" records with an empty first
                ' response, using the record's own date.
                Variables_Public.i = 6
                While Variables_Public.i <= Variables_Public.cpt

                    If CDate(data(i)) >= Variables_Public.date_debut And CDate(data(i)) <= Variables_Public.date_fin Then


                        element += 1
                        If data(i + 1) = "" And data(i - 1) = "Site" Then

                            dateLimite = CDate(data(i))
                            span = New TimeSpan(Variables_Public.relance, 0, 0, 0)
                            ' ajout des deux dates 
                            dateEnd = dateLimite.Add(span)
                            dateEnd2 = dateEnd


                            ' Unlike the matching pass for nbr_relance = 1, the span is part of
                            ' the test: with the record dated day D and relance 30, column 7 turns
                            ' turquoise from day D+30 and is left unchanged before.
                            If Not (sdate < dateEnd2) Then
                                z = 7
                                OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.DarkTurquoise

                            End If


                        End If

                    End If


                    Variables_Public.i = Variables_Public.i + 13

                End While
            End If


            'coloriage ligne suivi si aucune relance : 60 jours
            If Variables_Public.nbr_relance = 1 Then

                element = -1
                Variables_Public.i = 6
                While Variables_Public.i <= Variables_Public.cpt

                    If CDate(data(i)) >= Variables_Public.date_debut And CDate(data(i)) <= Variables_Public.date_fin Then

                        element += 1

                        ' Base column 7; the writes below cover columns 6 (z-1) to 12 (z+5).
                        z = 7
                        ' "Site" rows get columns 8, 9 and 12 in light gray; column 7 keeps the
                        ' turquoise from the reminder pass unless a later test below overwrites
                        ' it.
                        If data(i - 1) = "Site" Then
                            OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.LightGray

                            OFFRES_Lister_periode.DataGridView1(z + 2, element).Style.BackColor = Color.LightGray

                            OFFRES_Lister_periode.DataGridView1(z + 5, element).Style.BackColor = Color.LightGray

                        End If


                        ' NON in the first response (offset 7) marks columns 7 and 8 coral; NON in
                        ' the second (offset 9) marks columns 9 and 12.
                        If data(i + 1) = "NON" Then
                            OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.Coral

                            OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.Coral
                        End If
                        If data(i + 3) = "NON" Then

                            OFFRES_Lister_periode.DataGridView1(z + 2, element).Style.BackColor = Color.Coral

                            OFFRES_Lister_periode.DataGridView1(z + 5, element).Style.BackColor = Color.Coral

                        End If

                        ' OUI in either response paints the whole span of columns 6 to 12 light
                        ' green, overwriting any gray or coral set just above.
                        If data(i + 1) = "OUI" Then
                            OFFRES_Lister_periode.DataGridView1(z - 1, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 2, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 3, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 4, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 5, element).Style.BackColor = Color.LightGreen

                        End If
                        If data(i + 3) = "OUI" Then
                            OFFRES_Lister_periode.DataGridView1(z - 1, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 2, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 3, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 4, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 5, element).Style.BackColor = Color.LightGreen

                        End If

                        ' The REFUS tests come last, so a row that has both OUI and REFUS among
                        ' its responses ends up red across columns 6 to 12.
                        If data(i + 1) = "REFUS" Then
                            OFFRES_Lister_periode.DataGridView1(z - 1, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 2, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 3, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 4, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 5, element).Style.BackColor = Color.Red
                        End If

                        If data(i + 3) = "REFUS" Then
                            OFFRES_Lister_periode.DataGridView1(z - 1, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 2, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 3, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 4, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 5, element).Style.BackColor = Color.Red
                        End If

                    End If


                    Variables_Public.i = Variables_Public.i + 13

                End While

            End If

            'coloriage ligne suivi si aucune relance : 30 jours

            If Variables_Public.nbr_relance = 2 Then

                ' Same walk and filter for the nbr_relance = 2 layout, with three responses at
                ' offsets 7, 9 and 11.
                element = -1
                Variables_Public.i = 6
                While Variables_Public.i <= Variables_Public.cpt

                    If CDate(data(i)) >= Variables_Public.date_debut And CDate(data(i)) <= Variables_Public.date_fin Then

                        element += 1

                        z = 7
                        ' "Site" rows get columns 8 to 12 in light gray.
                        If data(i - 1) = "Site" Then
                            OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.LightGray

                            OFFRES_Lister_periode.DataGridView1(z + 2, element).Style.BackColor = Color.LightGray
                            OFFRES_Lister_periode.DataGridView1(z + 3, element).Style.BackColor = Color.LightGray

                            OFFRES_Lister_periode.DataGridView1(z + 4, element).Style.BackColor = Color.LightGray

                            OFFRES_Lister_periode.DataGridView1(z + 5, element).Style.BackColor = Color.LightGray

                        End If


                        ' Each NON colours only the pair of columns of its own response: offset 7
                        ' gives columns 7-8, offset 9 gives 9-10, offset 11 gives 11-12.
                        If data(i + 1) = "NON" Then
                            OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.Coral

                            OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.Coral
                        End If
                        If data(i + 3) = "NON" Then

                            OFFRES_Lister_periode.DataGridView1(z + 2, element).Style.BackColor = Color.Coral

                            OFFRES_Lister_periode.DataGridView1(z + 3, element).Style.BackColor = Color.Coral

                        End If

                        If data(i + 5) = "NON" Then

                            OFFRES_Lister_periode.DataGridView1(z + 4, element).Style.BackColor = Color.Coral

                            OFFRES_Lister_periode.DataGridView1(z + 5, element).Style.BackColor = Color.Coral

                        End If

                        ' OUI in any of the three responses paints columns 6 to 12 light green;
                        ' the three tests give the same result, so one OUI is enough.
                        If data(i + 1) = "OUI" Then
                            OFFRES_Lister_periode.DataGridView1(z - 1, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 2, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 3, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 4, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 5, element).Style.BackColor = Color.LightGreen

                        End If
                        If data(i + 3) = "OUI" Then
                            OFFRES_Lister_periode.DataGridView1(z - 1, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 2, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 3, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 4, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 5, element).Style.BackColor = Color.LightGreen

                        End If

                        If data(i + 5) = "OUI" Then
                            OFFRES_Lister_periode.DataGridView1(z - 1, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 2, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 3, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 4, element).Style.BackColor = Color.LightGreen

                            OFFRES_Lister_periode.DataGridView1(z + 5, element).Style.BackColor = Color.LightGreen

                        End If

                        ' Red is applied after green in the same iteration, so any REFUS among the
                        ' three responses makes the row red whatever else it holds.
                        If data(i + 1) = "REFUS" Then
                            OFFRES_Lister_periode.DataGridView1(z - 1, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 2, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 3, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 4, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 5, element).Style.BackColor = Color.Red
                        End If

                        If data(i + 3) = "REFUS" Then
                            OFFRES_Lister_periode.DataGridView1(z - 1, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 2, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 3, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 4, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 5, element).Style.BackColor = Color.Red
                        End If


                        ' The third response (offset 11) is checked last; its REFUS paints the
                        ' same full range as the first two.
                        If data(i + 5) = "REFUS" Then
                            OFFRES_Lister_periode.DataGridView1(z - 1, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 1, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 2, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 3, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 4, element).Style.BackColor = Color.Red

                            OFFRES_Lister_periode.DataGridView1(z + 5, element).Style.BackColor = Color.Red
                        End If

                    End If


                    Variables_Public.i = Variables_Public.i + 13

                End While

            End If

        Catch ex As Exception

            ' The message embeds ex.ToString, which carries the exception type, text and stack
            ' trace.
            Dim enr As String = "! Erreur dans le code : log_Fonction_OFFRES_Lister_periode  !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString
            ' OpenMode.Output replaces the file on each failure, so only the latest error is kept.
            ' The path is relative to the current directory, and file number 1 must not already be
            ' open elsewhere.
            FileOpen(1, "erreurs/log_Fonction_Lister_Periode.txt", OpenMode.Output)
            Print(1, enr)
            FileClose(1)
            ' Audio.Play plays in the background by default, so the error dialog below is shown
            ' without waiting for the sound.
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()

        End Try

        ' Reached both after success and after a caught exception, so the return value can't tell
        ' the caller whether the colouring finished; a failure is reported only through the log
        ' file, the sound and the error dialog.
        Return True
    End Function

End Module
