''' <summary>
''' Reads the companies file at chemin_societes, which must already be set, into the shared tout
''' text, one new line per file line, and counts the lines in the shared i. Failures are logged to
''' erreurs/log_Fonction_societe_charger.txt.
''' </summary>
Module Fonction_SOCIETES_charger
    Public Function lire_fichier_societe()
        Try

            nom_fichier = chemin_societes
                tout = ""
                i = 0
                FileOpen(1, nom_fichier, OpenMode.Input)
                Do While Not EOF(1)
                    i = i + 1
                    tout = tout & LineInput(1) & vbNewLine
                Loop
                FileClose(1)
                ' A file of exactly one line, even a non-blank one, leaves tout empty, as does an
                ' empty file.
                If i = 1 Then
                    tout = ""
                End If
        Catch ex As Exception
            FileClose(1)
            Dim aa As String
            aa = "! Erreur dans le code : log_Fonction_societe_charger !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            FileOpen(1, "erreurs/log_Fonction_societe_charger.txt", OpenMode.Output)
            Print(1, aa)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try
        Return (True)
    End Function

End Module
