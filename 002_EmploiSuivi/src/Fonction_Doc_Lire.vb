''' <summary>
''' Fills data_doc from index 0 with the lines of the current code's _Offre_Document.fic file and
''' sets cpt_doc to the last index filled; errors are written over an error log file, with a sound
''' and a call to erreur().
''' </summary>
Module Fonction_Doc_Lire
    Public Function Lire_Doc()
        Try

            nom_fichier = "files" & "/" & numero_code & "/" & numero_code & "_Offre_Document.fic"

            i = -1
            cpt_doc = 0

            FileOpen(1, nom_fichier, OpenMode.Input)
            While Not EOF(1)
                i = i + 1
                data_doc(i) = LineInput(1)
            End While
            FileClose(1)

            cpt_doc = i

            If cpt_doc = -1 Then
                cpt_doc = 0
            End If
        Catch ex As Exception
            Dim e As String = "! Erreur dans le code : log_Fonction_Doc_Lire  !" + vbNewLine + vbNewLine + "Description :" + vbNewLine + ex.ToString
            FileClose(1)
            FileOpen(1, "erreurs/log_Fonction_offres_charger.txt", OpenMode.Output)
            Print(1, e)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try

        ' True comes back even after an error.
        Return True
    End Function
End Module
