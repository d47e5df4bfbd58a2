''' <summary>
''' Loads the current user's code from files/flag_code.fic, then up to nine lines of that user's
''' parameters file into the shared data array, then the whole offers file into the shared offres
''' text with its line and block counts. It then calls chargement_offres and rewrites status markers
''' in data to fixed spellings. Every file goes through channel 1, so each must be closed before the
''' next open. Any exception is logged to erreurs/log_Fonction_nbr_offres.txt.
''' </summary>
Module Fonction_NBR_nbr_offres
    ''' <summary>
    ''' Reads the user code, loads the parameters, counts offers in blocks of 13 lines, then
    ''' normalises status values in data.
    ''' </summary>
    Public Function nombre_offres_offres()
        Dim cpt As Integer

        Try
            Dim XX As Integer
            Dim ligne As String = ""
            ' Only the first line of flag_code.fic is read; it becomes numero_code, which names
            ' the user's folder and file prefix, e.g. code 7 gives files/7/7_parametres.fic.
            FileOpen(1, "files/flag_code.fic", OpenMode.Input)
            ligne = LineInput(1)
            FileClose(1)
            numero_code = ligne
            chemin_parametres = "files/" & numero_code & "/" & numero_code & "_parametres.fic"
            nom_fichier = chemin_parametres
            FileOpen(1, nom_fichier, OpenMode.Input)
            ' The local cpt starts at 0, so parameter lines land in data(1) to data(9); reading
            ' stops after the ninth line or at end of file.
            Do While Not EOF(1)
                cpt = cpt + 1
                data(cpt) = LineInput(1)
                If cpt = 9 Then
                    Exit Do
                End If
            Loop
            FileClose(1)
            ' data(7) and data(8) are converted from text to Integer; a non-numeric value raises
            ' an exception that jumps to the Catch block.
            Dim cpt_lig As Integer = data(7)
            Dim affichage_ligne As Integer = data(8)
            If IO.File.Exists(nom_fichier) = False Then GoTo fin
            chemin_offres = "files/" & numero_code & "/" & numero_code & "_offres.fic"
            nom_fichier = chemin_offres
            cpt = 0
            ' One offer every 13 lines: 0 lines → 0, 13 → 1, 26 → 2.
            cpt_offres = 0
            ' XX counts every line, while cpt counts within the current block and resets at 13, so
            ' a trailing partial block is ignored: 25 lines give 1 offer.
            XX = 0
            offres = ""
            FileOpen(1, nom_fichier, OpenMode.Input)
            Do While Not EOF(1)
                cpt = cpt + 1
                XX = XX + 1

                If cpt = 13 Then
                    cpt_offres = cpt_offres + 1
                    cpt = 0
                End If
                offres = offres & LineInput(1) & vbNewLine
            Loop
            FileClose(1)
            If XX = 0 Then
                cpt_offres = 0
            End If
            ' This is the total line count, e.g. 26 for two offers.
            cpt_modif_offres = XX ' enregistre la derniere ligne du fic offres...(au lieu de cpt_offres
fin:        chargement_offres()
            ' Variables_Public.cpt is named in full because the local cpt hides the shared one;
            ' the loop starts at data(0).
            For cpt = 0 To Variables_Public.cpt
                If data(cpt) = "/" Then
                    data(cpt) = ""
                End If
                ' Only the upper, capitalised and lower spellings match; a mixed form such as
                ' "oUi" is left unchanged.
                If data(cpt) = "NON" Or data(cpt) = "Non" Or data(cpt) = "non" Then
                    data(cpt) = "NON"
                End If
                If data(cpt) = "OUI" Or data(cpt) = "Oui" Or data(cpt) = "oui" Then
                    data(cpt) = "OUI"
                End If
                If data(cpt) = "REFUS" Or data(cpt) = "Refus" Or data(cpt) = "refus" Then
                    data(cpt) = "REFUS"
                End If
                If data(cpt) = "X" Or data(cpt) = "x" Then
                    data(cpt) = "X"
                End If
            Next cpt
        Catch ex As Exception
            ' Channel 1 may still be open from the failed read and must be freed before it is
            ' reused for the log.
            FileClose(1)
            Dim aa As String
            aa = "! Erreur dans le code : log_Fonction_nbr_offres !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            ' OpenMode.Output replaces the log, so only the latest error is kept.
            FileOpen(1, "erreurs/log_Fonction_nbr_offres.txt", OpenMode.Output)
            Print(1, aa)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            erreur()
        End Try
       ' True is returned even after an error, so the result does not show failure.
       Return (True)

    End Function
End Module
