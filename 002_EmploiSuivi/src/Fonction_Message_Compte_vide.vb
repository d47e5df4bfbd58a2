''' <summary>
''' Warns the user when the current account has no stored companies or no stored offers. When
''' flag_choix is 1 it counts companies first, and if there are none it plays a sound, shows a
''' message and falls back to offer mode by setting flag_choix to 0 and flag_vide to 1. Offers are
''' then loaded, and in offer mode a cpt of -1 gives the second warning. Failures are written to a
''' log file and reported through Message_Erreur.
''' </summary>
Module Fonction_Message_Compte_vide
    Public Function Message_Donnees_Vides()
        Try


            If flag_choix = 1 Then
                nombre_societes()
                If cpt_societes = 0 Then
                    My.Computer.Audio.Play("sons/button-31.wav")
                    MsgBox("INFORMATION:" & vbLf & "- Il n'y a pas encore de SOCIÉTÉS de Mémorisées sur votre COMPTE." & vbLf & "- Veuillez saisir une ou de Nouvelles Offres ou Une ou ou des Sociétés.", , "INFORMATION")
                    flag_choix = 0
                    flag_vide = 1
                End If
            End If
            chargement_offres()

            ' This test also passes after the company fallback above, so an empty company list can
            ' be followed at once by the empty-offers warning.
            If flag_choix = 0 Then

                If cpt = -1 Then

                    My.Computer.Audio.Play("sons/button-31.wav")
                    MsgBox("INFORMATION:" & vbLf & "- Il n'y a pas encore d'Offres de Mémorisées sur votre COMPTE." & vbLf & "- Veuillez saisir une ou de Nouvelles Offres", , "INFORMATION")
                    flag_choix = 0
                    flag_vide = 1

                End If

            End If

        Catch ex As Exception

            Dim erreur = "! Erreur dans le code : log_Message_Donnes_Vides !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString()
            ' OpenMode.Output overwrites the log, so it keeps only the latest error.
            FileOpen(1, "erreurs/log_Message_Donnes_Vides_01.txt", OpenMode.Output)
            Print(1, erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
        Return True
    End Function
End Module
