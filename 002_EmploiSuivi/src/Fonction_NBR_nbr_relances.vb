''' <summary>
''' Counts the entries that are due a follow-up and leaves the total in cpt_relances. It first calls
''' flag_code_input, then reads the parameters file named from numero_code into data(1..9), taking
''' the delay in days from the seventh line read and the mode from the eighth. It then calls
''' chargement_offres and walks data() up to cpt in strides of 13, one stride per record. Mode 1
''' runs two passes and mode 2 runs three, each pass testing a different status/answer/date group of
''' every record. On any exception it closes file 1, rewrites an error log, plays a sound and calls
''' ERREUR; True is returned either way.
''' </summary>
Module Fonction_NBR_nbr_relances
    Public Function nombre_relances()
        Try

            '                       MODULE DE LA FONCTION NBR RELANCES

            '############################################################################################################
            '############################################################################################################

            '#################################################
            '#  renseignement date                            #
            '#################################################

            '####################################################################################
            ' lance la fonction de lecture du code
            Call flag_code_input()

            ' Initialisations

            Dim jours As Integer = 0
            ' Mode read from the parameters file: 1 or 2 selects which passes run, and any other
            ' value runs none, so cpt_relances stays 0.
            Dim flag_go_relances As Integer = 0
            Dim incr As Integer

            ' remets le tableau à zero
            For incr = 1 To 10
                ' Clears data(1..10) so that lines missing from a short parameters file read as ""
                ' rather than as leftovers from an earlier call.
                data(incr) = ""
            Next
            incr = 0

            '###########################
            ' lecture du fichier code  #
            '###########################

            chemin_parametres = "files/" & numero_code & "/" & numero_code & "_parametres.fic"
            nom_fichier = chemin_parametres

            ' Uses file number 1, which the Catch block also closes; this keeps the handle from
            ' staying open when a later step throws.
            FileOpen(1, nom_fichier, OpenMode.Input) ' ouvre le fichier pour lecture

            While EOF(1) <> True ' mise dans tableau DATA()
                incr = incr + 1
                data(incr) = LineInput(1)
                ' Stops after 9 lines, so extra lines in the file are ignored and data(10) stays
                ' "".
                If incr = 9 Then Exit While
            End While

            FileClose(1)

            '##########################
            ' flags de reglage        #
            '##########################

            jours = data(7)
            ' Both values are strings converted implicitly to Integer. An empty or non-numeric
            ' line throws, which jumps straight to the Catch block before any counting is done.
            flag_go_relances = data(8)

            '#########################################################
            ' chargement offres
            '#########################################################

            chargement_offres()

            ' Initialisations
            Dim incr_data As Integer = 0

            '*******************************************************************************************
            '* recupération date du jour : Aujour=(jour)
            '*                             traité une seule fois pour gain de temps
            '*    lors des lectures de ligne suivantes on récupere la date de la case courante.
            '*    on teste si une date est déjà rentrée et si "OUI" ou "NON" choisi
            '*    Calcul du temps écoule depuis derniere date sauf REFUS et OUI

            Dim chaine_date As String
            Dim date1, date2 As DateTime
            Dim aujourd_hui As Date

            Dim ts As TimeSpan
            Dim calcul, date_relance_calcul As DateTime

            Dim Result As Integer
            Dim Jour As Integer

            '###########################
            ' date du jour             #
            '###########################

            aujourd_hui = DateTime.Now.Date
            incr_data = 0
            incr = 4
            Result = -1

            '######################################
            ' compteur de relances               #
            '######################################

            Jour = 0
            ' cpt_relances is not declared here. It is reset on every call, so it holds only the
            ' count from the latest run.
            cpt_relances = 0
            '###############################################################
            ' remplace les caracteres autre que oui, non ou refus !!!!!!
            '###############################################################

            For incr_data = 0 To cpt
                ' Only these three spellings of each answer are made uppercase (e.g. "Oui" becomes
                ' "OUI", but "oUi" is left as is). The comparisons below test only the uppercase
                ' forms, so other spellings count as no answer. A lone "/" becomes "", which the
                ' date parsing below cannot convert.
                If data(incr_data) = "/" Then data(incr_data) = ""
                If data(incr_data) = "NON" Or data(incr_data) = "Non" Or data(incr_data) = "non" Then data(incr_data) = "NON"
                If data(incr_data) = "OUI" Or data(incr_data) = "Oui" Or data(incr_data) = "oui" Then data(incr_data) = "OUI"
                If data(incr_data) = "REFUS" Or data(incr_data) = "Refus" Or data(incr_data) = "refus" Then data(incr_data) = "REFUS"
            Next

            ' A single record can add up to two to the count in this mode, one for each pass whose
            ' conditions it meets.
            If flag_go_relances = 1 Then
                '#################################################################
                ' Condition 1 Intervention Positionnée sur UTILISATEUR           #
                '#################################################################
                For incr_data = 6 To cpt Step 13
                    ' Worked for the first record (incr_data = 6): it is skipped if data(5) is
                    ' "Site" or the status data(7) is RF/OUI/NON/REFUS. It is also skipped if
                    ' answer data(9) or data(11) is OUI or REFUS. Otherwise the date is taken from
                    ' data(8).
                    If data(incr_data - 1) <> "Site" And data(incr_data + 1) <> "RF" And data(incr_data + 1) <> "OUI" And data(incr_data + 1) <> "NON" And data(incr_data + 1) <> "REFUS" Then
                        If data(incr_data + 3) <> "OUI" And data(incr_data + 3) <> "REFUS" And data(incr_data + 5) <> "OUI" And data(incr_data + 5) <> "REFUS" Then

                            '######################################################
                            ' date de relance  nbr jours defini dans parametres  #
                            '######################################################
                            chaine_date = data(incr_data + 2)
                            ' Convert.ToDateTime throws a FormatException on "" or on text that is
                            ' not a date. That aborts the whole count into the Catch block, with
                            ' cpt_relances holding only what was counted so far.
                            date1 = Convert.ToDateTime(chaine_date)
                            date2 = CDate(data(incr_data + 2))
                            ts = New TimeSpan(jours, 0, 0, 0)
                            calcul = date2.Add(ts)
                            ' date_relance_calcul is the read date plus jours days, e.g. 03/05
                            ' with jours = 7 gives 10/05. The test below compares today with
                            ' date1, the unshifted date.
                            date_relance_calcul = calcul

                            '############################
                            ' test date jour - date
                            '############################

                            If DateTime.Compare(aujourd_hui, date1) >= 0 Then
                                ' aujourd_hui has no time part, so a date1 that carries a time
                                ' later today compares as greater and is not counted.
                                Jour = 7
                                cpt_relances = cpt_relances + 1
                            End If

                        End If
                    End If
                Next

                For incr_data = 8 To cpt Step 13
                    ' Worked for the first record (incr_data = 8): the "Site" test is still on
                    ' data(5) and the status is data(9). Only the answer data(7) is checked, and
                    ' the date comes from data(12).
                    If data(incr_data - 3) <> "Site" And data(incr_data + 1) <> "RF" And data(incr_data + 1) <> "OUI" And data(incr_data + 1) <> "NON" And data(incr_data + 1) <> "REFUS" Then
                        If data(incr_data - 1) <> "OUI" And data(incr_data - 1) <> "REFUS" Then

                            '######################################################
                            ' date de relance  nbr jours defini dans parametres  #
                            '######################################################
                            chaine_date = data(incr_data + 4)
                            date1 = Convert.ToDateTime(chaine_date)
                            date2 = CDate(data(incr_data + 4))
                            ts = New TimeSpan(jours, 0, 0, 0)
                            calcul = date2.Add(ts)
                            date_relance_calcul = calcul

                            '############################
                            ' test date jour - date
                            '############################

                            If DateTime.Compare(aujourd_hui, date1) >= 0 Then
                                Jour = 9
                                cpt_relances = cpt_relances + 1
                            End If

                        End If
                    End If
                Next

            End If

            ' In this mode a single record can add up to three to the count, one per pass.
            If flag_go_relances = 2 Then
                '#################################################################
                ' Condition 2 Intervention Positionnée sur UTILISATEUR           #
                '#################################################################
                For incr_data = 6 To cpt Step 13
                    If data(incr_data - 1) <> "Site" And data(incr_data + 1) <> "RF" And data(incr_data + 1) <> "OUI" And data(incr_data + 1) <> "NON" And data(incr_data + 1) <> "REFUS" Then
                        If data(incr_data + 3) <> "OUI" And data(incr_data + 3) <> "REFUS" And data(incr_data + 5) <> "OUI" And data(incr_data + 5) <> "REFUS" Then

                            '######################################################
                            ' date de relance  nbr jours defini dans parametres  #
                            '######################################################
                            chaine_date = data(incr_data + 2)
                            date1 = Convert.ToDateTime(chaine_date)
                            date2 = CDate(data(incr_data + 2))
                            ts = New TimeSpan(jours, 0, 0, 0)
                            calcul = date2.Add(ts)
                            date_relance_calcul = calcul

                            '############################
                            ' test date jour - date
                            '############################

                            If DateTime.Compare(aujourd_hui, date1) >= 0 Then
                                Jour = 7
                                cpt_relances = cpt_relances + 1
                            End If

                        End If
                    End If
                Next

                For incr_data = 8 To cpt Step 13
                    If data(incr_data - 3) <> "Site" And data(incr_data + 1) <> "RF" And data(incr_data + 1) <> "OUI" And data(incr_data + 1) <> "NON" And data(incr_data + 1) <> "REFUS" Then
                        ' Worked for the first record (incr_data = 8): the status is data(9) and
                        ' the answers are data(7) and data(11). Unlike the matching pass in mode
                        ' 1, the date comes from data(10), not data(12).
                        If data(incr_data - 1) <> "OUI" And data(incr_data - 1) <> "REFUS" And data(incr_data + 3) <> "OUI" And data(incr_data + 3) <> "REFUS" Then

                            '######################################################
                            ' date de relance  nbr jours defini dans parametres  #
                            '######################################################
                            chaine_date = data(incr_data + 2)
                            date1 = Convert.ToDateTime(chaine_date)
                            date2 = CDate(data(incr_data + 2))
                            ts = New TimeSpan(jours, 0, 0, 0)
                            calcul = date2.Add(ts)
                            date_relance_calcul = calcul

                            '############################
                            ' test date jour - date
                            '############################

                            If DateTime.Compare(aujourd_hui, date1) >= 0 Then
                                Jour = 9
                                cpt_relances = cpt_relances + 1
                            End If

                        End If
                    End If
                Next

                For incr_data = 10 To cpt Step 13
                    ' Worked for the first record (incr_data = 10): "Site" is data(5), the status
                    ' is data(11), the answers are data(9) and data(7), and the date is data(12).
                    If data(incr_data - 5) <> "Site" And data(incr_data + 1) <> "RF" And data(incr_data + 1) <> "OUI" And data(incr_data + 1) <> "NON" And data(incr_data + 1) <> "REFUS" Then
                        If data(incr_data - 1) <> "OUI" And data(incr_data - 1) <> "REFUS" And data(incr_data - 3) <> "OUI" And data(incr_data - 3) <> "REFUS" Then

                            '######################################################
                            ' date de relance  nbr jours defini dans parametres  #
                            '######################################################
                            chaine_date = data(incr_data + 2)
                            date1 = Convert.ToDateTime(chaine_date)
                            date2 = CDate(data(incr_data + 2))
                            ts = New TimeSpan(jours, 0, 0, 0)
                            calcul = date2.Add(ts)
                            date_relance_calcul = calcul

                            '############################
                            ' test date jour - date
                            '############################

                            If DateTime.Compare(aujourd_hui, date1) >= 0 Then
                                Jour = 11
                                cpt_relances = cpt_relances + 1
                            End If

                        End If
                    End If
                Next
            End If


        Catch ex As Exception
            ' Closes the handle in case the exception was thrown while the parameters file was
            ' still open, so that file number 1 is free for the log below.
            FileClose(1)

            Dim message_err As String = "! Erreur dans le code : log_Fonction_nbr_relances !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString


            ' création et écriture du message d'erreur dans un fichier
            FileOpen(1, "erreurs/log_Fonction_nbr_relances.txt", OpenMode.Output)
            Print(1, message_err)
            FileClose(1)

            ' signale par un son la faute
            My.Computer.Audio.Play("sons/679.wav")

            ' Runs after the log is written and the sound is played.
            ERREUR()
        End Try
        ' Reached after both success and failure, so the caller cannot tell them apart from the
        ' return value. cpt_relances is the only result.
        Return True
    End Function
End Module
