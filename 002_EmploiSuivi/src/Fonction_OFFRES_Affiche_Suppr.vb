''' <summary>
''' Fills the OFFRES_Supprimer grid with one row per 13-entry offer record taken from data. Before
''' each row, "/" placeholders in entries 0, 2, 7, 9 and 11 are blanked. When entry 8 equals entry
''' 12, only the first eight entries are shown; otherwise all thirteen are. Errors are logged and
''' reported through Message_Erreur.
''' </summary>
Module Fonction_OFFRES_Affiche_Suppr
    Public Function Affichage_Suppressions()
        Try


            ' This starts at -1 and rises before each insert, so rows go in at 0, 1, 2 and so on,
            ' in record order.
            Dim cpt_eff As Integer = -1
            For i = 0 To cpt
                ' The scan also stops early at the first record whose first and last entries are
                ' equal.
                If data(i) = data(i + 12) Then
                    Exit For
                End If
                If data(i + 7) = "/" Then
                    data(i + 7) = ""
                End If
                If data(i + 9) = "/" Then
                    data(i + 9) = ""
                End If
                If data(i + 11) = "/" Then
                    data(i + 11) = ""
                End If
                If data(i) = "/" Then
                    data(i) = ""
                End If
                If data(i + 2) = "/" Then
                    data(i + 2) = ""
                End If

                cpt_eff = cpt_eff + 1
                If data(i + 8) = data(i + 12) Then
                    OFFRES_Supprimer.DataGridView1.Rows.Insert(cpt_eff, data(i), data(i + 1), data(i + 2), data(i + 3), data(i + 4), data(i + 5), data(i + 6), data(i + 7))
                Else
                    OFFRES_Supprimer.DataGridView1.Rows.Insert(cpt_eff, data(i), data(i + 1), data(i + 2), data(i + 3), data(i + 4), data(i + 5), data(i + 6), data(i + 7), data(i + 8), data(i + 9), data(i + 10), data(i + 11), data(i + 12))
                End If

                ' Together with the step of 1 from Next, this moves i forward 13 places to the
                ' start of the next record.
                i = i + 12
            Next

        Catch ex As Exception

        Dim erreur = "! Erreur dans le code : log_Fonction_Affiche_Suppr  !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString()
        FileOpen(1, "erreurs/log_Fonction_Affiche_Suppr.txt", OpenMode.Output)
        Print(1, erreur)
        FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
        Return True
    End Function
End Module
