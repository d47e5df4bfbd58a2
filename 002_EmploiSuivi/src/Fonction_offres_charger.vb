''' <summary>
''' Loads each line of the file at chemin_offres into the shared data array and sets cpt to the last
''' filled index; on any exception it writes a log file, plays a sound and calls erreur.
''' </summary>
Module Fonction_offres_charger
    Public Function chargement_offres()
        Try
            nom_fichier = chemin_offres
            ' Starting at -1 puts the first line in data(0), and an empty file leaves cpt at -1.
            i = -1
            cpt = 0
            FileOpen(1, nom_fichier, OpenMode.Input)
            Do While Not EOF(1)
                i = i + 1
                data(i) = LineInput(1).ToString
            Loop
            FileClose(1)
            cpt = i
        Catch ex As Exception
            FileClose(1)
            Dim str1 As String = "! Erreur dans le code : log_Fonction_offres_charger !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            FileOpen(1, "erreurs/log_Fonction_offres_charger.txt", OpenMode.Output)
            Print(1, str1)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Call erreur()
        End Try
        Return True
    End Function
End Module
