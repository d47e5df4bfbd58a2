''' <summary>
''' Shows a blocking OK-only message box naming the erreurs folder under the application directory
''' and asking the user to send its log*.txt files. It always returns True.
''' </summary>
Module Message_Erreur

    Function erreur()
        MsgBox(" ! ERREUR IMPORTANTE !" & vbLf & "* UNE ERREUR DANS LE PROGRAMME S'EST PRODUITE:" & vbLf & "  o Veuillez aller dans le Dossier :" & vbLf & "    " & My.Application.Info.DirectoryPath & "/erreurs/" & vbLf & "    et me faire parvenir le contenu du ou des fichiers log*.txt." & vbLf &
               vbLf & "Soit en me contactant sur :" & vbLf & "    le Site EMPLOI Suivi ou le FORUM EMPLOI Suivi ou  Directement à cette Adresse :" & vbLf & "    contact@auteur.example" & vbLf &
               vbLf & "- Veuillez appuyez sur le Bouton [OK] pour continuer...", MsgBoxStyle.OkOnly, "INFORMATION IMPORTANT sur ERREUR")
        Return True
    End Function

End Module
