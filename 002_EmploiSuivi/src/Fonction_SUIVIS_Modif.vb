''' <summary>
''' Colours the date and status cells of the SUIVIS_Modifier grid from the flat array data1, in
''' which each grid row owns 13 consecutive entries, so the record for row n starts at index 13n.
''' The single function reads the shared values nbr_relance, relance and cpt_data1 and the shared
''' counter i, then makes one pass per status column. In each pass a status of RF turns its cells
''' DarkTurquoise once today has reached both its date and that date plus relance days, and
''' LightGray before then. Records flagged Site get a separate pass on their first status. A final
''' pass runs after all the others, so it overrides them: it greys the fixed columns 0 to 6 and the
''' cells of NON statuses. Any exception stops the colouring where it stood, is written to a log
''' file, and is signalled by a sound and a call to erreur.
''' </summary>
Module Fonction_SUIVIS_Modif
    ''' <summary>
    ''' Takes no arguments and has no declared return type, so its value comes back as Object. It
    ''' returns True both after a full run and after a caught exception. Row indexes are computed
    ''' from the record position rather than looked up, so the grid must already hold one row per
    ''' 13-entry record.
    ''' </summary>
    Public Function Lister_Modifier_Suivis()
        Try
            Dim v_date As New Date
            ' Only the date part of now is kept, so the comparisons below work in whole days, and
            ' a due date equal to today already counts as reached.
            v_date = Date.Now.Date
            ' i is not declared here; it is shared state, and every pass below reuses it as its
            ' loop index.
            i = 0
            ' cptligne starts at -1 and is incremented at the top of each iteration, so the first
            ' record maps to grid row 0; each pass sets it back to -1.
            Dim cptligne As Integer = -1
            Dim column As Integer = 0

            Dim date_rap As Date
            Dim date_depart As Date
            Dim date_rap_an As Date

            Dim date_relance_string As String

            ' With one reminder the grid has two status pairs: record offsets 7 and 8 drive
            ' columns 7 and 8, and offsets 9 and 12 drive columns 9 and 12.
            If nbr_relance = 1 Then

                ' i starts at offset 6 of record 0 and steps by 13, so it lands on offset 6 of
                ' every record. i+1 is the status at offset 7, i+2 its date at offset 8, and i-1
                ' the Site flag at offset 5. And does not short-circuit, so every comparison is
                ' evaluated.
                For i = 6 To cpt_data1 Step 13
                    cptligne = cptligne + 1
                    ' Records whose status is NON, OUI or REFUS, or that are marked Site, keep the
                    ' colour they already had; an empty status on a row not marked Site is greyed.
                    If data1(i + 1) <> "NON" And data1(i + 1) <> "OUI" And data1(i + 1) <> "REFUS" And data1(i + 1) <> "" And data1(i - 1) <> "Site" Then


                        ' Of the statuses that reach this point, only RF is coloured; any other
                        ' non-empty value leaves the cells as they were.
                        If data1(i + 1) = "RF" Then

                            date_relance_string = data1(i + 2)
                            ' Convert.ToDateTime throws on text it cannot read as a date, which
                            ' skips every later pass and jumps to the Catch block.
                            date_rap = Convert.ToDateTime(date_relance_string)
                            ' The same offset-8 text is converted again implicitly, so in this
                            ' pass the start date and the due date are the same day.
                            date_depart = data1(i + 2)

                            ''Ajout des jour du délai relance
                            Dim v_periode As TimeSpan = New TimeSpan(relance, 0, 0, 0)
                            ' relance counts whole days; for example, a date of day 10 with
                            ' relance 7 gives day 17.
                            Dim result As Date = date_depart.Add(v_periode)

                            date_rap_an = result

                            ' Both dates come from the same field, so when relance is not negative
                            ' the test reduces to today being at least date plus relance. With
                            ' date day 10 and relance 7, the cells stay LightGray through day 16
                            ' and turn DarkTurquoise from day 17.
                            If v_date >= date_rap And v_date >= date_rap_an Then
                                column = 7
                                ' Columns 7 and 8 are always painted together, so both cells of
                                ' the pair share the colour.
                                SUIVIS_Modifier.DataGridView1.Item(column, cptligne).Style.BackColor = Color.DarkTurquoise
                                SUIVIS_Modifier.DataGridView1.Item(column + 1, cptligne).Style.BackColor = Color.DarkTurquoise
                            Else
                                column = 7
                                SUIVIS_Modifier.DataGridView1.Item(column, cptligne).Style.BackColor = Color.LightGray
                                SUIVIS_Modifier.DataGridView1.Item(column + 1, cptligne).Style.BackColor = Color.LightGray
                            End If
                        End If

                    ElseIf data1(i + 1) = "" And data(i - 1) <> "Site" Then
                        column = 7
                        SUIVIS_Modifier.DataGridView1.Item(column, cptligne).Style.BackColor = Color.LightGray
                        SUIVIS_Modifier.DataGridView1.Item(column + 1, cptligne).Style.BackColor = Color.LightGray
                    End If
                Next

                cptligne = -1
                ' Second pass: i lands on offset 8 of each record, so i+1 is the status at offset
                ' 9, i+4 its date at offset 12, and i-3 the Site flag at offset 5.
                For i = 8 To cpt_data1 Step 13
                    cptligne = cptligne + 1
                    If data1(i + 1) <> "NON" And data1(i + 1) <> "OUI" And data1(i + 1) <> "REFUS" And data1(i + 1) <> "" And data1(i - 3) <> "Site" Then


                        If data1(i + 1) = "RF" Then

                            ' With one reminder the date for this status is read from offset 12,
                            ' not from the entry right after the status as in the two-reminder
                            ' layout.
                            date_relance_string = data1(i + 4)
                            date_rap = Convert.ToDateTime(date_relance_string)
                            date_depart = data1(i + 4)

                            ''Ajout des jour du délai relance
                            Dim v_periode As TimeSpan = New TimeSpan(relance, 0, 0, 0)
                            Dim result As Date = date_depart.Add(v_periode)

                            date_rap_an = result

                            If v_date >= date_rap And v_date >= date_rap_an Then
                                column = 9
                                SUIVIS_Modifier.DataGridView1.Item(column, cptligne).Style.BackColor = Color.DarkTurquoise
                                ' The pair painted here is columns 9 and 12, skipping 10 and 11,
                                ' which matches the one-reminder layout.
                                SUIVIS_Modifier.DataGridView1.Item(column + 3, cptligne).Style.BackColor = Color.DarkTurquoise
                            Else
                                column = 9
                                SUIVIS_Modifier.DataGridView1.Item(column, cptligne).Style.BackColor = Color.LightGray
                                SUIVIS_Modifier.DataGridView1.Item(column + 3, cptligne).Style.BackColor = Color.LightGray
                            End If
                        End If

                        If data1(i + 1) = "" And data(i - 1) <> "Site" Then
                            column = 9
                            SUIVIS_Modifier.DataGridView1.Item(column, cptligne).Style.BackColor = Color.LightGray
                            SUIVIS_Modifier.DataGridView1.Item(column + 3, cptligne).Style.BackColor = Color.LightGray
                        End If
                    End If
                Next

                ' Third pass: it covers only records flagged Site whose first status is empty,
                ' which the first pass excluded.
                cptligne = -1
                For i = 6 To cpt_data1 Step 13
                    cptligne = cptligne + 1
                    If data1(i + 1) = "" And data1(i - 1) = "Site" Then

                        ' date_rap comes from offset 8 and date_depart from offset 6, so the
                        ' reminder delay is counted from a different field than the due date.
                        ' Example: offset 6 is day 3, offset 8 is day 12, relance is 7. Day 10
                        ' passes the second test but not the first, so the colour waits until day
                        ' 12.
                        date_rap = data1(i + 2)
                        date_rap = Convert.ToDateTime(date_rap)
                        date_depart = data1(i)

                        ''Ajout des jour du délai relance
                        Dim v_periode As TimeSpan = New TimeSpan(relance, 0, 0, 0)
                        Dim result As Date = date_depart.Add(v_periode)

                        date_rap_an = result

                        ' There is no Else, so a Site row that is not yet due keeps whatever
                        ' colour it already had.
                        If v_date >= date_rap And v_date >= date_rap_an Then
                            column = 7
                            SUIVIS_Modifier.DataGridView1.Item(column, cptligne).Style.BackColor = Color.DarkTurquoise
                            SUIVIS_Modifier.DataGridView1.Item(column + 1, cptligne).Style.BackColor = Color.DarkTurquoise
                        End If
                    End If

                Next
            End If

            ' The counters are reset so that the two-reminder block starts from record 0 and grid
            ' row 0, whatever the block above did.
            i = 0
            cptligne = -1
            column = 0

            ' With two reminders the grid has three status pairs: offsets 7 and 8 drive columns 7
            ' and 8, offsets 9 and 10 drive 9 and 10, and offsets 11 and 12 drive 11 and 12.
            If nbr_relance = 2 Then

                For i = 6 To cpt_data1 Step 13
                    cptligne = cptligne + 1
                    ' Same filter as the one-reminder first pass: only a status other than NON,
                    ' OUI, REFUS or empty, on a row not flagged Site, goes on to the RF check.
                    If data1(i + 1) <> "NON" And data1(i + 1) <> "OUI" And data1(i + 1) <> "REFUS" And data1(i + 1) <> "" And data1(i - 1) <> "Site" Then


                        If data1(i + 1) = "RF" Then

                            date_relance_string = data1(i + 2)
                            date_rap = Convert.ToDateTime(date_relance_string)
                            date_depart = data1(i + 2)

                            ''Ajout des jour du délai relance
                            Dim v_periode As TimeSpan = New TimeSpan(relance, 0, 0, 0)
                            Dim result As Date = date_depart.Add(v_periode)

                            date_rap_an = result

                            ' Same rule as before: with date day 10 and relance 7, the pair turns
                            ' DarkTurquoise from day 17 on.
                            If v_date >= date_rap And v_date >= date_rap_an Then
                                column = 7
                                SUIVIS_Modifier.DataGridView1.Item(column, cptligne).Style.BackColor = Color.DarkTurquoise
                                SUIVIS_Modifier.DataGridView1.Item(column + 1, cptligne).Style.BackColor = Color.DarkTurquoise
                            Else
                                column = 7
                                SUIVIS_Modifier.DataGridView1.Item(column, cptligne).Style.BackColor = Color.LightGray
                                SUIVIS_Modifier.DataGridView1.Item(column + 1, cptligne).Style.BackColor = Color.LightGray
                            End If
                        End If
                    ElseIf data1(i + 1) = "" And data(i - 1) <> "Site" Then
                        column = 7
                        SUIVIS_Modifier.DataGridView1.Item(column, cptligne).Style.BackColor = Color.LightGray
                        SUIVIS_Modifier.DataGridView1.Item(column + 1, cptligne).Style.BackColor = Color.LightGray
                    End If
                Next

                cptligne = -1
                ' In this layout the date sits right after the status, at offset 10 (i+2), rather
                ' than at offset 12.
                For i = 8 To cpt_data1 Step 13
                    cptligne = cptligne + 1
                    If data1(i + 1) <> "NON" And data1(i + 1) <> "OUI" And data1(i + 1) <> "REFUS" And data1(i + 1) <> "" And data1(i - 3) <> "Site" Then

                        If data1(i + 1) = "RF" Then


                            date_relance_string = data1(i + 2)
                            date_rap = Convert.ToDateTime(date_relance_string)
                            date_depart = data1(i + 2)

                            ''Ajout des jour du délai relance
                            Dim v_periode As TimeSpan = New TimeSpan(relance, 0, 0, 0)
                            Dim result As Date = date_depart.Add(v_periode)

                            date_rap_an = result

                            If v_date >= date_rap And v_date >= date_rap_an Then
                                column = 9
                                SUIVIS_Modifier.DataGridView1.Item(column + 1, cptligne).Style.BackColor = Color.DarkTurquoise
                                SUIVIS_Modifier.DataGridView1.Item(column, cptligne).Style.BackColor = Color.DarkTurquoise
                            Else
                                column = 9
                                SUIVIS_Modifier.DataGridView1.Item(column, cptligne).Style.BackColor = Color.LightGray
                                SUIVIS_Modifier.DataGridView1.Item(column + 1, cptligne).Style.BackColor = Color.LightGray
                            End If
                        End If
                    ElseIf data1(i + 1) = "" And data(i - 1) <> "Site" Then
                        column = 9
                        SUIVIS_Modifier.DataGridView1.Item(column, cptligne).Style.BackColor = Color.LightGray
                        SUIVIS_Modifier.DataGridView1.Item(column + 1, cptligne).Style.BackColor = Color.LightGray
                    End If
                Next

                cptligne = -1
                ' Third status: i lands on offset 10, so i+1 is offset 11, i+2 is offset 12, and
                ' i-5 is the Site flag at offset 5.
                For i = 10 To cpt_data1 Step 13
                    cptligne = cptligne + 1
                    If data1(i + 1) <> "NON" And data1(i + 1) <> "OUI" And data1(i + 1) <> "REFUS" And data1(i + 1) <> "" And data1(i - 5) <> "Site" Then


                        If data1(i + 1) = "RF" Then

                            date_relance_string = data1(i + 2)
                            date_rap = Convert.ToDateTime(date_relance_string)
                            date_depart = data1(i + 2)

                            ''Ajout des jour du délai relance
                            Dim v_periode As TimeSpan = New TimeSpan(relance, 0, 0, 0)
                            Dim result As Date = date_depart.Add(v_periode)

                            date_rap_an = result

                            If v_date >= date_rap And v_date >= date_rap_an Then
                                column = 11
                                SUIVIS_Modifier.DataGridView1.Item(column, cptligne).Style.BackColor = Color.DarkTurquoise
                                SUIVIS_Modifier.DataGridView1.Item(column + 1, cptligne).Style.BackColor = Color.DarkTurquoise
                            Else
                                column = 11
                                SUIVIS_Modifier.DataGridView1.Item(column, cptligne).Style.BackColor = Color.LightGray
                                SUIVIS_Modifier.DataGridView1.Item(column + 1, cptligne).Style.BackColor = Color.LightGray
                            End If
                        End If
                    ElseIf data1(i + 1) = "" And data(i - 1) <> "Site" Then
                        column = 11
                        SUIVIS_Modifier.DataGridView1.Item(column, cptligne).Style.BackColor = Color.LightGray
                        SUIVIS_Modifier.DataGridView1.Item(column + 1, cptligne).Style.BackColor = Color.LightGray
                    Else

                    End If
                Next

                cptligne = -1
                ' Same Site pass as in the one-reminder block; it touches only the first pair,
                ' columns 7 and 8.
                For i = 6 To cpt_data1 Step 13
                    cptligne = cptligne + 1
                    If data1(i + 1) = "" And data1(i - 1) = "Site" Then

                        date_rap = data1(i + 2)
                        date_rap = Convert.ToDateTime(date_rap)
                        date_depart = data1(i)

                        ''Ajout des jour du délai relance
                        Dim v_periode As TimeSpan = New TimeSpan(relance, 0, 0, 0)
                        Dim result As Date = date_depart.Add(v_periode)

                        date_rap_an = result

                        If v_date >= date_rap And v_date >= date_rap_an Then
                            column = 7
                            SUIVIS_Modifier.DataGridView1.Item(column, cptligne).Style.BackColor = Color.DarkTurquoise
                            SUIVIS_Modifier.DataGridView1.Item(column + 1, cptligne).Style.BackColor = Color.DarkTurquoise
                        End If
                    End If

                Next
            End If

            ''RAZ 1ère relance
            If nbr_relance = 1 Then
                'Ecrire les Status date relance 1 en Couleur gris par defaut
                cptligne = -1
                ' This pass runs after the date passes, so its grey wins over any turquoise
                ' painted above on the same cells.
                For i = 0 To cpt_data1 Step 13
                    cptligne = cptligne + 1
                    ' Columns 0 to 6 are greyed on every row, whatever the record holds.
                    SUIVIS_Modifier.DataGridView1.Item(0, cptligne).Style.BackColor = Color.LightGray
                    SUIVIS_Modifier.DataGridView1.Item(1, cptligne).Style.BackColor = Color.LightGray
                    SUIVIS_Modifier.DataGridView1.Item(2, cptligne).Style.BackColor = Color.LightGray
                    SUIVIS_Modifier.DataGridView1.Item(3, cptligne).Style.BackColor = Color.LightGray
                    SUIVIS_Modifier.DataGridView1.Item(4, cptligne).Style.BackColor = Color.LightGray
                    SUIVIS_Modifier.DataGridView1.Item(5, cptligne).Style.BackColor = Color.LightGray
                    SUIVIS_Modifier.DataGridView1.Item(6, cptligne).Style.BackColor = Color.LightGray
                    column = 7

                    ' Site rows have their second pair, columns 9 and 12, greyed here, because the
                    ' date pass for that pair skipped them.
                    If data1(i + 5) = "Site" Then
                        SUIVIS_Modifier.DataGridView1.Item(column + 2, cptligne).Style.BackColor = Color.LightGray
                        SUIVIS_Modifier.DataGridView1.Item(column + 5, cptligne).Style.BackColor = Color.LightGray
                    End If

                    ' A NON status at offset 7 greys the first pair; a NON at offset 9 greys the
                    ' second pair just below.
                    If data1(i + 7) = "NON" Then
                        SUIVIS_Modifier.DataGridView1.Item(column, cptligne).Style.BackColor = Color.LightGray
                        SUIVIS_Modifier.DataGridView1.Item(column + 1, cptligne).Style.BackColor = Color.LightGray
                    End If

                    If data1(i + 9) = "NON" Then
                        SUIVIS_Modifier.DataGridView1.Item(column + 2, cptligne).Style.BackColor = Color.LightGray
                        SUIVIS_Modifier.DataGridView1.Item(column + 5, cptligne).Style.BackColor = Color.LightGray
                    End If
                Next
            End If

            If nbr_relance = 2 Then
                'Ecrire les Status date relance en Couleur gris par defaut
                cptligne = -1
                ' Same reset for the three-pair layout: Site rows lose their colour on columns 9
                ' to 12, and a NON at offset 7, 9 or 11 greys its own pair.
                For i = 0 To cpt_data1 Step 13
                    cptligne = cptligne + 1
                    SUIVIS_Modifier.DataGridView1.Item(0, cptligne).Style.BackColor = Color.LightGray
                    SUIVIS_Modifier.DataGridView1.Item(1, cptligne).Style.BackColor = Color.LightGray
                    SUIVIS_Modifier.DataGridView1.Item(2, cptligne).Style.BackColor = Color.LightGray
                    SUIVIS_Modifier.DataGridView1.Item(3, cptligne).Style.BackColor = Color.LightGray
                    SUIVIS_Modifier.DataGridView1.Item(4, cptligne).Style.BackColor = Color.LightGray
                    SUIVIS_Modifier.DataGridView1.Item(5, cptligne).Style.BackColor = Color.LightGray
                    SUIVIS_Modifier.DataGridView1.Item(6, cptligne).Style.BackColor = Color.LightGray
                    column = 7

                    If data1(i + 5) = "Site" Then
                        SUIVIS_Modifier.DataGridView1.Item(column + 2, cptligne).Style.BackColor = Color.LightGray
                        SUIVIS_Modifier.DataGridView1.Item(column + 3, cptligne).Style.BackColor = Color.LightGray
                        SUIVIS_Modifier.DataGridView1.Item(column + 4, cptligne).Style.BackColor = Color.LightGray
                        SUIVIS_Modifier.DataGridView1.Item(column + 5, cptligne).Style.BackColor = Color.LightGray
                    End If

                    If data1(i + 7) = "NON" Then
                        SUIVIS_Modifier.DataGridView1.Item(column, cptligne).Style.BackColor = Color.LightGray
                        SUIVIS_Modifier.DataGridView1.Item(column + 1, cptligne).Style.BackColor = Color.LightGray
                    End If

                    If data1(i + 9) = "NON" Then
                        SUIVIS_Modifier.DataGridView1.Item(column + 2, cptligne).Style.BackColor = Color.LightGray
                        SUIVIS_Modifier.DataGridView1.Item(column + 3, cptligne).Style.BackColor = Color.LightGray
                    End If

                    If data1(i + 11) = "NON" Then
                        SUIVIS_Modifier.DataGridView1.Item(column + 4, cptligne).Style.BackColor = Color.LightGray
                        SUIVIS_Modifier.DataGridView1.Item(column + 5, cptligne).Style.BackColor = Color.LightGray
                    End If
                Next
            End If

        Catch ex As Exception

            ' The relative path resolves against the current working directory. OpenMode.Output
            ' overwrites the file, so only the latest error is kept.
            Dim chemin As String = "erreurs/log_Fonction_Lister_Modifier_Suivis.txt"
            Dim desc As String = "! Erreur dans le code : log_Fonction_Lister_Modifier_Suivis !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString

            ' File number 1 is fixed, so FileOpen fails if that number is already open when an
            ' error occurs.
            FileSystem.FileOpen(1, chemin, OpenMode.Output)
            Print(1, desc)
            FileSystem.FileClose(1)

            ' The sound path is also relative. Audio.Play returns without waiting for the clip to
            ' finish, so erreur runs while it plays.
            My.Computer.Audio.Play("sons/679.wav")

            ' erreur is called only after the log has been written and closed.
            erreur()

        End Try

        ' Reached after both the normal path and the Catch block, so callers cannot tell from the
        ' result whether the colouring finished.
        Return True
    End Function


End Module
