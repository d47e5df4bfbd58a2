''' <summary>
''' Reads the file at chemin_parametres into the shared array data, one line per slot from index 1,
''' with i left as the line count; failures are logged.
''' </summary>
Module Fonction_Parametres_Charger
    Public Function charger_parametres()
        Try
            i = 0
            nom_fichier = chemin_parametres
            FileOpen(1, nom_fichier, OpenMode.Input)
            While Not EOF(1)
                ' A three-line file fills data(1) to data(3) and leaves i at 3; an empty file
                ' leaves i at 0.
                i = i + 1
                data(i) = LineInput(1)
            End While
            FileClose(1)
        Catch ex As Exception
            ' Frees file number 1 so the log file below can open with it.
            FileClose(1)
            Dim description As String

            description = "! Erreur dans le code : log_Fonction_Parametres_Charger !" + vbCrLf + vbCrLf _
                        + "Description :" + vbCrLf + ex.ToString
            FileOpen(1, "erreurs/" + "log_Fonction_Parametres_Charger.txt", OpenMode.Output)
            Print(1, description)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
        Return True
    End Function

End Module
