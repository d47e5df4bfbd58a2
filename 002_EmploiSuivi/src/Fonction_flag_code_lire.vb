''' <summary>
''' Reads the first line of files/flag_code.fic into numero_code, which nombre_suivis uses to build
''' the account's paths. Failures are logged and reported.
''' </summary>
Module Fonction_flag_code_lire
    Public Function flag_code_input()

        Try


            FileOpen(1, "files/flag_code.fic", OpenMode.Input)
            line = LineInput(1)
            FileClose(1)
            numero_code = line


        Catch ex As Exception
            ' Closes file number 1 in case the failure came after FileOpen, so the same number can
            ' be reused for the log.
            FileClose(1)

            Dim erreur = "! Erreur dans le code : log_Fonction_flag_code !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString()
            FileOpen(1, "erreurs/log_Fonction_flag_code.txt", OpenMode.Output)
            Print(1, erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
        Return True
    End Function
End Module
