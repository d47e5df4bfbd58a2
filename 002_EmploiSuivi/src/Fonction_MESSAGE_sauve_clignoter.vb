Module Fonction_MESSAGE_sauve_clignoter
    Public Function message_sauve_clignotement()
        'Fonction qui faire clignoter le Bouton sauvegardez ou sauvegardez avant d'aller sur les differentes pages.
        Menu_Base.Label88.ForeColor = Color.Yellow
        Menu_Base.bt_sauvegarde.ForeColor = Color.Yellow
        Menu_Base.Timer2.Interval = 200 ' fréquence de clignotement ms
        ' Resetting Tag to 0 on each call restarts the blink count, even if Timer2 is already
        ' running.
        Menu_Base.Timer2.Tag = 0 'Définir le nombre de clignotement
        Menu_Base.Timer2.Start()
        Return True
    End Function
End Module
