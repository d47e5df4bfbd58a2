' Colors the cells of the follow-up grid on the SUIVIS_Lister form from the flat string array
' data1, where each block of 13 consecutive entries is one record and record k (starting at index
' 13k) fills grid row k. nbr_relance picks the layout: with 1, two follow-up slots map to columns
' 7–8 and 9/12; with 2, three slots map to columns 7–8, 9–10 and 11–12. A slot turns DarkTurquoise
' once an RF status, or an untouched Site record, is at least relance days old, and LightGray in
' the other handled cases. A final pass per layout then grays the fixed columns and the slots
' marked NON, overriding earlier colors where they overlap. The shared values i, cpt_data1,
' relance and nbr_relance must be set before the call, and i is left changed afterwards.
Imports System.Drawing.Color

Module Fonction_SUIVIS_Lister

    ''' <summary>
    ''' Returns True whether or not an exception occurred, so the result can't signal failure;
    ''' errors are reported through the log file and Message_Erreur.erreur instead. Any nbr_relance
    ''' other than 1 or 2 leaves the grid untouched.
    ''' </summary>
    Public Function Affichage_Suivis() As Object
        Try
            ' Only the date part is kept so comparisons are by whole day: a deadline falling on
            ' today already counts as reached.
            Dim datenow As Date = Date.Now.Date
            ' i is not declared in this function, so it is shared state; every For loop below
            ' reuses it and leaves it past cpt_data1 when done.
            i = 0
            ' y is the grid row; each pass restarts it at -1 and increments it at the top of the
            ' loop, so the record at index 0 lands on row 0, the one at index 13 on row 1, and so
            ' on.
            Dim y As Integer = -1
            Dim x As Integer = 0

            ' One-follow-up layout: slot 1 has its status at record offset 7 and its date at
            ' offset 8, slot 2 its status at offset 9 and its date at offset 12; offset 5 holds
            ' the "Site" marker.
            If nbr_relance = 1 Then
                ' First slot: i points at offset 6 of each record, so i+1 is the status, i+2 its
                ' date and i-1 the Site marker.
                For i = 6 To cpt_data1 Step 13
                    y = y + 1
                    ' Only statuses other than NON, OUI, REFUS and empty, on non-Site records, go
                    ' further; among those only RF is colored, and any other value leaves the
                    ' cells as they were.
                    If data1(i + 1) <> "NON" And data1(i + 1) <> "OUI" And data1(i + 1) <> "REFUS" And data1(i + 1) <> "" And data1(i - 1) <> "Site" Then
                        If data1(i + 1) = "RF" Then
                            Dim dataz As String = data1(i + 2)
                            ' The same text is converted twice, explicitly here and implicitly on
                            ' the next line; both parse with the current culture and throw on text
                            ' that isn't a date, which jumps to the Catch and stops all remaining
                            ' coloring.
                            Dim datez As Date = Convert.ToDateTime(dataz)

                            Dim datey As Date = data1(i + 2)
                            ' relance is a count of days; TimeSpan(days, 0, 0, 0) turns it into
                            ' that many whole days.
                            Dim eq As New TimeSpan(relance, 0, 0, 0) 'variable qui stock le nombre de jours - '
                            Dim dateEnCours As Date = datey.Add(eq)
                            Dim datex As Date = dateEnCours
                            ' For relance of zero or more the second test implies the first, so
                            ' the slot turns turquoise once today is at least relance days after
                            ' the RF date. Example: relance = 7 and an RF dated 10 days ago gives
                            ' a deadline 3 days ago, so turquoise; dated 3 days ago, the deadline
                            ' is 4 days ahead, so gray.
                            If datenow >= datez And datenow >= datex Then
                                x = 7
                                ' Columns 7 and 8 are the two cells of the first follow-up slot.
                                SUIVIS_Lister.DataGridView1(x, y).Style.BackColor = DarkTurquoise
                                SUIVIS_Lister.DataGridView1(x + 1, y).Style.BackColor = DarkTurquoise
                            Else
                                x = 7
                                SUIVIS_Lister.DataGridView1(x, y).Style.BackColor = LightGray
                                SUIVIS_Lister.DataGridView1(x + 1, y).Style.BackColor = LightGray
                            End If
                        End If
                    Else
                        ' An empty status on a non-Site record means no follow-up yet, so the slot
                        ' is grayed; NON, OUI and REFUS fall through here unchanged.
                        If data1(i + 1) = "" And data1(i - 1) <> "Site" Then
                            x = 7
                            SUIVIS_Lister.DataGridView1(x, y).Style.BackColor = LightGray
                            SUIVIS_Lister.DataGridView1(x + 1, y).Style.BackColor = LightGray
                        End If
                    End If
                Next i

                y = -1 'remise a zero de Y -'
                ' Second slot: i points at offset 8, so i+1 is offset 9 (status), i+4 offset 12
                ' (date) and i-3 offset 5 (Site marker).
                For i = 8 To cpt_data1 Step 13
                    y = y + 1
                    If data1(i + 1) <> "NON" And data1(i + 1) <> "OUI" And data1(i + 1) <> "REFUS" And data1(i + 1) <> "" And data1(i - 3) <> "Site" Then
                        If data1(i + 1) = "RF" Then
                            Dim dataz As String = data1(i + 4)
                            Dim datez As Date = Convert.ToDateTime(dataz)

                            Dim datey As Date = data1(i + 4)
                            Dim eq As New TimeSpan(relance, 0, 0, 0) 'variable qui stock le nombre de jours - '
                            Dim dateEnCours As Date = datey.Add(eq)
                            Dim datex As Date = dateEnCours
                            If datenow >= datez And datenow >= datex Then
                                x = 9
                                ' In this layout the second slot is drawn in columns 9 and 12.
                                SUIVIS_Lister.DataGridView1(x, y).Style.BackColor = DarkTurquoise
                                SUIVIS_Lister.DataGridView1(x + 3, y).Style.BackColor = DarkTurquoise
                            Else
                                x = 9
                                SUIVIS_Lister.DataGridView1(x, y).Style.BackColor = LightGray
                                SUIVIS_Lister.DataGridView1(x + 3, y).Style.BackColor = LightGray
                            End If
                        End If
                        If data1(i + 1) = "" And data(i - 1) <> "Site" Then
                            x = 9
                            SUIVIS_Lister.DataGridView1(x, y).Style.BackColor = LightGray
                            SUIVIS_Lister.DataGridView1(x + 3, y).Style.BackColor = LightGray
                        End If
                    End If
                Next i

                y = -1 'remise a zero de Y -'
                ' Pass for Site records whose first status is still empty: the first slot turns
                ' turquoise once due. Nothing is grayed here, so a row not yet due keeps whatever
                ' color it already had.
                For i = 6 To cpt_data1 Step 13
                    y = y + 1
                    If data1(i + 1) = "" And data1(i - 1) = "Site" Then 'si c'est un employeur mais la personne n'a pas encore été contactée
                        Dim datez As Date = data1(i + 2) ' La date - '
                        ' Convert.ToDateTime on a value already of type Date returns it unchanged;
                        ' the parsing happened in the implicit conversion on the line above.
                        datez = Convert.ToDateTime(datez)

                        ' The deadline is built from offset 6, not from the offset 8 date read
                        ' above, so turquoise needs both today >= the offset 8 date and today >=
                        ' the offset 6 date plus relance days.
                        Dim datey As Date = data1(i) 'on stock la date dans la variable datey
                        Dim eq As New TimeSpan(relance, 0, 0, 0) 'variable qui stock le nombre de jours - '
                        Dim dateEnCours As Date = datey.Add(eq)
                        Dim datex As Date = dateEnCours

                        If datenow >= datez And datenow >= datex Then
                            x = 7
                            SUIVIS_Lister.DataGridView1(x, y).Style.BackColor = DarkTurquoise
                            SUIVIS_Lister.DataGridView1(x + 1, y).Style.BackColor = DarkTurquoise
                        End If
                    End If
                Next i
            End If '<-- fin si il y a une relance de 1 

            i = 0 'remise a 0 de la variable - '
            y = -1 'remise a zero de Y -'
            x = 0 'remise a zéro de X -'
            ' Two-follow-up layout: three slots with statuses at offsets 7, 9 and 11 and dates at
            ' offsets 8, 10 and 12, colored in the column pairs 7–8, 9–10 and 11–12.
            If nbr_relance = 2 Then

                For i = 6 To cpt_data1 Step 13
                    y = y + 1
                    If data1(i + 1) <> "NON" And data1(i + 1) <> "OUI" And data1(i + 1) <> "REFUS" And data1(i + 1) <> "" And data1(i - 1) <> "Site" Then
                        If data1(i + 1) = "RF" Then
                            Dim dataz As String = data1(i + 2)
                            Dim datez As Date = Convert.ToDateTime(dataz)

                            Dim datey As Date = data1(i + 2)
                            Dim eq As New TimeSpan(relance, 0, 0, 0) 'variable qui stock le nombre de jours - '
                            Dim dateEnCours As Date = datey.Add(eq)
                            Dim datex As Date = dateEnCours
                            If datenow >= datez And datenow >= datex Then
                                x = 7
                                SUIVIS_Lister.DataGridView1(x, y).Style.BackColor = DarkTurquoise
                                SUIVIS_Lister.DataGridView1(x + 1, y).Style.BackColor = DarkTurquoise
                            Else
                                x = 7
                                SUIVIS_Lister.DataGridView1(x, y).Style.BackColor = LightGray
                                SUIVIS_Lister.DataGridView1(x + 1, y).Style.BackColor = LightGray
                            End If
                        End If
                    Else
                        If data1(i + 1) = "" And data1(i - 1) <> "Site" Then
                            x = 7
                            SUIVIS_Lister.DataGridView1(x, y).Style.BackColor = LightGray
                            SUIVIS_Lister.DataGridView1(x + 1, y).Style.BackColor = LightGray
                        End If
                    End If
                Next i

                y = -1 'remise a zero de Y -'
                ' Here the second slot reads its date at i+2 (offset 10), whereas the
                ' one-follow-up layout reads offset 12.
                For i = 8 To cpt_data1 Step 13
                    y = y + 1
                    If data1(i + 1) <> "NON" And data1(i + 1) <> "OUI" And data1(i + 1) <> "REFUS" And data1(i + 1) <> "" And data1(i - 3) <> "Site" Then
                        If data1(i + 1) = "RF" Then
                            Dim dataz As String = data1(i + 2)
                            Dim datez As Date = Convert.ToDateTime(dataz)

                            Dim datey As Date = data1(i + 2)
                            Dim eq As New TimeSpan(relance, 0, 0, 0) 'variable qui stock le nombre de jours - '
                            Dim dateEnCours As Date = datey.Add(eq)
                            Dim datex As Date = dateEnCours
                            If datenow >= datez And datenow >= datex Then
                                x = 9
                                SUIVIS_Lister.DataGridView1(x + 1, y).Style.BackColor = DarkTurquoise
                                SUIVIS_Lister.DataGridView1(x, y).Style.BackColor = DarkTurquoise
                            Else
                                x = 9
                                SUIVIS_Lister.DataGridView1(x, y).Style.BackColor = LightGray
                                SUIVIS_Lister.DataGridView1(x + 1, y).Style.BackColor = LightGray
                            End If
                        End If
                    Else
                        If data1(i + 1) = "" And data(i - 1) <> "Site" Then
                            x = 9
                            SUIVIS_Lister.DataGridView1(x, y).Style.BackColor = LightGray
                            SUIVIS_Lister.DataGridView1(x + 1, y).Style.BackColor = LightGray
                        End If
                    End If
                Next i

                y = -1 'remise a zero de Y -'
                ' Third slot: i points at offset 10, so i+1 is offset 11, i+2 offset 12, and i-5
                ' reaches back to the Site marker at offset 5.
                For i = 10 To cpt_data1 Step 13
                    y = y + 1
                    If data1(i + 1) <> "NON" And data1(i + 1) <> "OUI" And data1(i + 1) <> "REFUS" And data1(i + 1) <> "" And data1(i - 5) <> "Site" Then
                        If data1(i + 1) = "RF" Then
                            Dim dataz As String = data1(i + 2)
                            Dim datez As Date = Convert.ToDateTime(dataz)

                            Dim datey As Date = data1(i + 2)
                            Dim eq As New TimeSpan(relance, 0, 0, 0) 'variable qui stock le nombre de jours - '
                            Dim dateEnCours As Date = datey.Add(eq)
                            Dim datex As Date = dateEnCours

                            If datenow >= datez And datenow >= datex Then
                                x = 11
                                SUIVIS_Lister.DataGridView1(x, y).Style.BackColor = DarkTurquoise
                                SUIVIS_Lister.DataGridView1(x + 1, y).Style.BackColor = DarkTurquoise
                            Else
                                x = 11
                                SUIVIS_Lister.DataGridView1(x, y).Style.BackColor = LightGray
                                SUIVIS_Lister.DataGridView1(x + 1, y).Style.BackColor = LightGray
                            End If
                        End If
                    Else
                        If data1(i + 1) = "" And data(i - 1) <> "Site" Then
                            x = 11
                            SUIVIS_Lister.DataGridView1(x, y).Style.BackColor = LightGray
                            SUIVIS_Lister.DataGridView1(x + 1, y).Style.BackColor = LightGray
                        Else
                        End If
                    End If
                Next i

                y = -1 'remise a zero de Y -'
                ' Same Site-record pass as in the one-follow-up layout; only the first slot,
                ' columns 7–8, is checked.
                For i = 6 To cpt_data1 Step 13
                    y = y + 1
                    If data1(i + 1) = "" And data1(i - 1) = "Site" Then 'si c'est un employeur mais la personne n'a pas encore été contactée
                        Dim datez As Date = data1(i + 2) ' La date - '
                        datez = Convert.ToDateTime(datez)

                        Dim datey As Date = data1(i) 'on stock la date dans la variable datey
                        Dim eq As New TimeSpan(relance, 0, 0, 0) 'variable qui stock le nombre de jours - '
                        Dim dateEnCours As Date = datey.Add(eq)
                        Dim datex As Date = dateEnCours

                        If datenow >= datez And datenow >= datex Then
                            x = 7
                            SUIVIS_Lister.DataGridView1(x, y).Style.BackColor = DarkTurquoise
                            SUIVIS_Lister.DataGridView1(x + 1, y).Style.BackColor = DarkTurquoise
                        End If
                    End If
                Next i
            End If '<-- fin si il y a une relance de 2 

            ' Runs after all turquoise passes, so its grays win wherever both touch a cell:
            ' columns 0 to 6 are grayed on every row and therefore never show turquoise.
            If nbr_relance = 1 Then
                'Met toutes les celules de chaques lignes en GRIS !
                y = -1
                ' Steps over record starts (indexes 0, 13, 26 and so on), so i+5, i+7 and i+9
                ' address the Site marker and the two slot statuses directly.
                For i = 0 To cpt_data1 Step 13
                    y = y + 1
                    'Col REF
                    SUIVIS_Lister.DataGridView1(0, y).Style.BackColor = LightGray
                    SUIVIS_Lister.DataGridView1(1, y).Style.BackColor = LightGray 'Date - '

                    SUIVIS_Lister.DataGridView1(2, y).Style.BackColor = LightGray 'Ville - '
                    SUIVIS_Lister.DataGridView1(3, y).Style.BackColor = LightGray 'Code postal - '

                    SUIVIS_Lister.DataGridView1(4, y).Style.BackColor = LightGray 'OpenJob -'
                    SUIVIS_Lister.DataGridView1(5, y).Style.BackColor = LightGray 'STatut-'
                    SUIVIS_Lister.DataGridView1(6, y).Style.BackColor = LightGray 'STatut-'


                    x = 7 'Position 1 - COLONNES - '
                    ' A Site record gets its second slot (columns 9 and 12) grayed regardless of
                    ' dates; the offset 8 pass above skips Site records, so no turquoise is lost.
                    If data1(i + 5) = "Site" Then
                        SUIVIS_Lister.DataGridView1(x + 2, y).Style.BackColor = LightGray 'Position 1 - COLONNES - '
                        SUIVIS_Lister.DataGridView1(x + 5, y).Style.BackColor = LightGray 'Position 1 - COLONNES - '
                    End If

                    ' NON at offset 7 grays the first slot; the next check does the same for NON
                    ' at offset 9 and the second slot.
                    If data1(i + 7) = "NON" Then
                        SUIVIS_Lister.DataGridView1(x, y).Style.BackColor = LightGray 'Position 1 - COLONNES - '
                        SUIVIS_Lister.DataGridView1(x + 1, y).Style.BackColor = LightGray 'Position 1 - COLONNES - '
                    End If

                    If data1(i + 9) = "NON" Then
                        SUIVIS_Lister.DataGridView1(x + 2, y).Style.BackColor = LightGray 'Position 1 - COLONNES - '
                        SUIVIS_Lister.DataGridView1(x + 5, y).Style.BackColor = LightGray 'Position 1 - COLONNES - '
                    End If
                Next i

            End If '<-- fin si il y a une relance de 1 

            ' Same final gray pass for the three-slot layout, again overriding earlier colors on
            ' the cells it touches.
            If nbr_relance = 2 Then
                'Met toutes les celules de chaques lignes en GRIS !
                y = -1
                ' Record starts again, so i+5, i+7, i+9 and i+11 are the Site marker and the three
                ' slot statuses.
                For i = 0 To cpt_data1 Step 13
                    y = y + 1
                    'Col REF
                    SUIVIS_Lister.DataGridView1(0, y).Style.BackColor = LightGray
                    SUIVIS_Lister.DataGridView1(1, y).Style.BackColor = LightGray 'Date - '

                    SUIVIS_Lister.DataGridView1(2, y).Style.BackColor = LightGray 'Ville - '
                    SUIVIS_Lister.DataGridView1(3, y).Style.BackColor = LightGray 'Code postal - '

                    SUIVIS_Lister.DataGridView1(4, y).Style.BackColor = LightGray 'OpenJob -'
                    SUIVIS_Lister.DataGridView1(5, y).Style.BackColor = LightGray 'STatut-'
                    SUIVIS_Lister.DataGridView1(6, y).Style.BackColor = LightGray 'STatut-'


                    x = 7 'Position 1 - COLONNES - '
                    ' A Site record has its second and third slots (columns 9 to 12) grayed; each
                    ' status at offset 7, 9 or 11 equal to NON grays its matching column pair
                    ' below.
                    If data1(i + 5) = "Site" Then

                        SUIVIS_Lister.DataGridView1(x + 2, y).Style.BackColor = LightGray 'Position 1 - COLONNES - '
                        SUIVIS_Lister.DataGridView1(x + 3, y).Style.BackColor = LightGray 'Position 1 - COLONNES - '
                        SUIVIS_Lister.DataGridView1(x + 4, y).Style.BackColor = LightGray 'Position 1 - COLONNES - '
                        SUIVIS_Lister.DataGridView1(x + 5, y).Style.BackColor = LightGray 'Position 1 - COLONNES - '
                    End If

                    If data1(i + 7) = "NON" Then
                        SUIVIS_Lister.DataGridView1(x, y).Style.BackColor = LightGray 'Position 1 - COLONNES - '
                        SUIVIS_Lister.DataGridView1(x + 1, y).Style.BackColor = LightGray 'Position 1 - COLONNES - '
                    End If

                    If data1(i + 9) = "NON" Then
                        SUIVIS_Lister.DataGridView1(x + 2, y).Style.BackColor = LightGray 'Position 1 - COLONNES - '
                        SUIVIS_Lister.DataGridView1(x + 3, y).Style.BackColor = LightGray 'Position 1 - COLONNES - '
                    End If

                    If data1(i + 11) = "NON" Then
                        SUIVIS_Lister.DataGridView1(x + 4, y).Style.BackColor = LightGray 'Position 1 - COLONNES - '
                        SUIVIS_Lister.DataGridView1(x + 5, y).Style.BackColor = LightGray 'Position 1 - COLONNES - '
                    End If
                Next i

            End If


        Catch ex As Exception
            ' On any exception the log is opened in Output mode, which replaces its previous
            ' content, so the file holds only the latest error; a sound is then played and the
            ' shared error message shown. File number 1 is fixed, so it must not already be open
            ' when this runs.
            Dim texte_erreur As String = "! Erreur dans le code : log_Fonction_Afficher_Suivis !" & Chr(13) & Chr(10) & Chr(13) & Chr(10) & "Description :" & Chr(13) & Chr(10) & ex.ToString : FileOpen(1, "erreurs/log_Fonction_Afficher_Suivis.txt", OpenMode.Output) : Print(1, texte_erreur) : FileClose(1) : My.Computer.Audio.Play("sons/679.wav") : Call Message_Erreur.erreur()
        End Try

        ' Reached after the Catch as well, so callers always receive True, boxed as Object.
        Return True
    End Function



End Module
