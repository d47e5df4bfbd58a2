''' <summary>
''' Counts the follow-ups that are due today on the stored offers and stores the total in
''' cpt_saisies. It reads the account code, loads that account's parameter file for the personal
''' fields, the delay in days (relance) and the number of follow-ups per offer (nbr_relance). It
''' then loads the offers as 13-entry records in data and normalises them. Each pass adds the delay
''' to a stored date and counts a hit once today has reached it.
''' </summary>
Module Fonction_NBR_nbr_suivis


    Public Function nombre_suivis()
        Try


            Dim date_string2, date_global As Date

            Dim date_string1 As DateTime
            ' Only the date part is kept, so comparisons are by whole days and a deadline that
            ' falls today already counts as reached.
            date_global = DateTime.Now.Date

            Dim Delta As TimeSpan
            Dim TotalDelta As Date

            Dim date_string As DateTime

            ' Chargement codenumber de connexion du compte
            flag_code_input()
            relance = 0
            nbr_relance = 0
            ' Charger les parametres offres montant et relance ----------------------------------------------
            ' Charge le fichier de données personnels si la table de connexion ok

            ' Chargement des Parametres--------------------------------------------------------------------------

            chemin_parametres = "files/" & numero_code & "/" & numero_code & "_parametres.fic"
            ' Both the folder and the file name come from numero_code, so flag_code_input must run
            ' first; for example, code 12 gives files/12/12_parametres.fic.
            nom_fichier = chemin_parametres

            ' récupération des données perso nom prenom numero plus le montant du suivi
            charger_parametres()
            ' These values are copied out here because data is read as offer records once
            ' chargement_offres has run.
            nom = data(1)
            prenom = data(2)
            numero = data(6)
            relance = data(7)
            nbr_relance = data(8)

            tout = "" ' initialisation du fichier

            Dim navc = 0

            chargement_offres()

            Dim limite = cpt

            navc = 0
            ' Makes the exact comparisons below match: "/" placeholders become empty, and the
            ' three listed casings of NON, OUI and REFUS become upper case, while other mixes such
            ' as "nOn" stay as they are.
            While navc <= limite

                If data(navc) = "/" Then

                    data(navc) = ""

                End If

                If data(navc) = "NON" Or data(navc) = "Non" Or data(navc) = "non" Then
                    data(navc) = "NON"

                End If
                If data(navc) = "OUI" Or data(navc) = "Oui" Or data(navc) = "oui" Then
                    data(navc) = "OUI"

                End If
                If data(navc) = "REFUS" Or data(navc) = "Refus" Or data(navc) = "refus" Then
                    data(navc) = "REFUS"

                End If


                navc = navc + 1
            End While

            cpt_saisies = 0
            ' jj starts at -1 and each due follow-up adds 1, so cpt_saisies = jj + 1 gives the
            ' count; with no hits it is 0.
            jj = -1
            pplig = 0
            ' When nbr_relance is neither 1 nor 2, neither block runs and cpt_saisies stays 0.
            ' Within a record that starts at r, this first pass uses i = r + 6: it tests entry 5
            ' for "Site" or "RF", entry 7 as the status and entry 8 as the send date.
            If nbr_relance = 1 Then
                Dim cpt1 = -1
                date_global = DateTime.Now.Date

                ' calcul relance pour la societe

                For i As Integer = 6 To cpt Step 13


                    If data(i - 1) = "Site" Then
                        GoTo ici_effectue

                    End If

                    ' Together with the inner test, only a status of exactly "RF" reaches the date
                    ' check, and only when the entry before it is not also "RF".
                    If data(i + 1) <> "NON" And data(i + 1) <> "OUI" And data(i + 1) <> "REFUS" And data(i + 1) <> "" Then

                        If data(i + 1) = "RF" And data(i - 1) <> "RF" Then

                            ' The implicit String-to-Date conversion throws on text it cannot
                            ' parse, which jumps to the Catch and leaves cpt_saisies at the 0 set
                            ' above.
                            date_string2 = data(i + 2) ' date envoi

                            Delta = New TimeSpan(relance, 0, 0, 0)
                            TotalDelta = date_string2.Add(Delta)
                            date_string1 = CType(TotalDelta, DateTime)

                            ' Example: with relance = 7 and a send date ten days ago, the deadline
                            ' fell three days ago, so today is past it and one follow-up is
                            ' counted.
                            If (date_global >= date_string1) Then
                                cpt1 = cpt1 + 1
                                jj = jj + 1

                            End If
                        End If
                    End If
ici_effectue:

                Next

                ' The second pass shifts by two entries (i = r + 8): the status is entry 9, and in
                ' this block the date is data(i + 4), the last entry of the record.
                For i As Integer = 8 To cpt Step 13

                    If data(i - 1) = "Site" Then
                        GoTo ici_effectue_4

                    End If


                    If data(i + 1) <> "NON" And data(i + 1) <> "OUI" And data(i + 1) <> "REFUS" And data(i + 1) <> "" Then

                        If data(i + 1) = "RF" And data(i - 1) <> "RF" Then

                            date_string2 = data(i + 4) ' date spontanee


                            Delta = New TimeSpan(relance, 0, 0, 0)
                            TotalDelta = date_string2.Add(Delta)
                            date_string1 = CType(TotalDelta, DateTime)

                            If (date_global >= date_string1) Then
                                cpt1 = cpt1 + 1
                                jj = jj + 1

                            End If
                        End If
                    End If

ici_effectue_4:
                Next

                ' "Site" records with an empty status count when today has reached both the event
                ' date data(i + 2) and the send date data(i) plus the delay; for example, an event
                ' yesterday and a send date eight days ago with relance = 7 both qualify.
                For i As Integer = 6 To cpt Step 13

                    ' Si pas de date d'envoi : suivis non actif
                    If (data(i + 1) = "" And data(i - 1) = "Site") Then

                        date_string = data(i + 2) ' date de l'évènement
                        date_string = Convert.ToDateTime(date_string)
                        date_string2 = data(i) ' date envoi

                        Delta = New TimeSpan(relance, 0, 0, 0)
                        TotalDelta = date_string2.Add(Delta)
                        date_string1 = CType(TotalDelta, DateTime)

                        If (date_global >= date_string And date_global >= date_string1) Then
                            cpt1 = cpt1 + 1
                            jj = jj + 1
                        End If
                    End If
                Next

            End If

            ' This block repeats the send-date pass, then runs the second pass reading data(i + 2)
            ' (entry 10), then a third pass at i = r + 10 whose date is entry 12, and then counts
            ' "Site" records in the same way.
            If nbr_relance = 2 Then
                ' si 2 relances par offre
                Dim cpt1 = -1
                date_global = DateTime.Now.Date

                ' calcul relance pour la societe

                For i As Integer = 6 To cpt Step 13


                    If data(i - 1) = "Site" Then
                        GoTo ici_effectue_1

                    End If

                    If data(i + 1) <> "NON" And data(i + 1) <> "OUI" And data(i + 1) <> "REFUS" And data(i + 1) <> "" Then

                        If data(i + 1) = "RF" And data(i - 1) <> "RF" Then

                            date_string2 = data(i + 2) ' date envoi


                            Delta = New TimeSpan(relance, 0, 0, 0)
                            TotalDelta = date_string2.Add(Delta)
                            date_string1 = CType(TotalDelta, DateTime)

                            If (date_global >= date_string1) Then
                                cpt1 = cpt1 + 1
                                jj = jj + 1

                            End If
                        End If
                    End If
ici_effectue_1:
                Next

                For i As Integer = 8 To cpt Step 13

                    If data(i - 1) = "Site" Then
                        GoTo ici_effectue_2

                    End If

                    If data(i + 1) <> "NON" And data(i + 1) <> "OUI" And data(i + 1) <> "REFUS" And data(i + 1) <> "" Then

                        If data(i + 1) = "RF" And data(i - 1) <> "RF" Then

                            date_string2 = data(i + 2) ' date spontanee


                            Delta = New TimeSpan(relance, 0, 0, 0)
                            TotalDelta = date_string2.Add(Delta)
                            date_string1 = CType(TotalDelta, DateTime)

                            If (date_global >= date_string1) Then
                                cpt1 = cpt1 + 1
                                jj = jj + 1

                            End If
                        End If
                    End If
ici_effectue_2:
                Next

                For i As Integer = 10 To cpt Step 13

                    If data(i - 1) = "Site" Then
                        GoTo ici_effectue_3

                    End If

                    If data(i + 1) <> "NON" And data(i + 1) <> "OUI" And data(i + 1) <> "REFUS" And data(i + 1) <> "" Then

                        If data(i + 1) = "RF" And data(i - 1) <> "RF" Then

                            date_string2 = data(i + 2) ' date relance 1


                            Delta = New TimeSpan(relance, 0, 0, 0)
                            TotalDelta = date_string2.Add(Delta)
                            date_string1 = CType(TotalDelta, DateTime)

                            If (date_global >= date_string1) Then
                                cpt1 = cpt1 + 1
                                jj = jj + 1

                            End If
                        End If
                    End If
ici_effectue_3:
                Next


                ' relance offre sans relance



                For i As Integer = 6 To cpt Step 13

                    ' Si pas de date d'envoi : suivis non actif
                    If (data(i + 1) = "" And data(i - 1) = "Site") Then

                        date_string = data(i + 2) ' date de l'évènement
                        date_string = Convert.ToDateTime(date_string)
                        date_string2 = data(i) ' date envoi

                        Delta = New TimeSpan(relance, 0, 0, 0)
                        TotalDelta = date_string2.Add(Delta)
                        date_string1 = CType(TotalDelta, DateTime)

                        If (date_global >= date_string And date_global >= date_string1) Then
                            cpt1 = cpt1 + 1
                            jj = jj + 1
                        End If
                    End If
                Next


            End If


            ' A record can match in several passes and each match adds one, so this value counts
            ' due follow-ups rather than records.
            cpt_saisies = jj + 1
        Catch ex As Exception

            Dim erreur = "! Erreur dans le code : log_Fonction_nbr_suivis !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString()
            ' Output mode replaces any earlier content, so the file holds only the latest failure.
            FileOpen(1, "erreurs/log_Fonction_nbr_societes.txt", OpenMode.Output)
            Print(1, erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()

        End Try
        Return True
    End Function

End Module
