''' <summary>
''' Loads each line of the current code's _OUI.fic file into data_doc from index 0 and keeps the
''' last index in cpt_doc_oui; any failure is logged, signalled by a sound and passed to erreur().
''' </summary>
Module FONCTION_DOC_OUI_Lire
    Public Function Lire_DOC_OUI()
        Try

            nom_fichier = "files" & "/" & numero_code & "/" & numero_code & "_OUI.fic"

            'Liste des documents
            i = -1
            cpt_doc = 0

            FileOpen(1, nom_fichier, OpenMode.Input)
            While Not EOF(1)
                i = i + 1
                data_doc(i) = LineInput(1)
            End While
            FileClose(1)

            ' i is the last filled index, not a line count: three lines give 2.
            cpt_doc_oui = i

            If cpt_doc_oui = -1 Then
                cpt_doc_oui = 0
            End If
        Catch ex As Exception
            FileClose(1)
            Dim e As String = "! Erreur dans le code : log_Fonction_Doc_Oui_Lire  !" + vbNewLine + vbNewLine + "Description :" + vbNewLine + ex.ToString
            FileOpen(1, "erreurs/log_Fonction_offres_charger.txt", OpenMode.Output)
            Print(1, e)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try

        Return True
    End Function
End Module
