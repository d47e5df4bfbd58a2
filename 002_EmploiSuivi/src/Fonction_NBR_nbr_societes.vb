''' <summary>
''' Counts the current code's companies: it reads the code from flag_code.fic, builds that code's
''' companies file path, then counts six-line records into cpt_societes while copying each line into
''' offres.
''' </summary>
Module Fonction_NBR_nbr_societes
    Public Function nombre_societes()

        Try

            Dim cpt As Integer


            Dim numero_societe_text As String = ""

            FileOpen(1, "files/flag_code.fic", OpenMode.Input)
            numero_societe_text = LineInput(1)
            FileClose(1)

            numero_code = numero_societe_text

            chemin_societes = "files/" & numero_code & "/" & numero_code & "_societes.fic"

            nom_fichier = chemin_societes
            cpt = 0
            cpt_societes = 0


            ' If the file is missing, returns True with cpt_societes at 0 and offres left
            ' untouched.
            If System.IO.File.Exists(nom_fichier) = True Then
            Else
                Return True
            End If

            offres = ""

            FileOpen(1, nom_fichier, OpenMode.Input)

            While Not EOF(1)

                cpt = cpt + 1
                ' Six lines per company, so 13 lines give 2; a partial trailing record is not
                ' counted.
                If cpt = 6 Then
                    cpt_societes = cpt_societes + 1

                    'Compteur Sociétés
                    cpt = 0

                End If

                offres = offres & LineInput(1) & vbCrLf
            End While

            FileClose(1)

        Catch ex As Exception
            ' Frees channel 1 so the log file can use it.
            FileClose(1)

            Dim log_erreur As String = "! Erreur dans le code : log_Fonction_nbr_societes !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString()

            FileOpen(1, "erreurs/log_Fonction_nbr_societes.txt", OpenMode.Output)

            Print(1, log_erreur)

            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Call erreur()

        End Try


        ' Returns True on every path, including errors.
        Return True
    End Function
End Module
