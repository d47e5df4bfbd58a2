Module Fonction_Cligno_Label110
    ''' <summary>
    ''' Sets the colour before starting Timer6; always returns True, so callers cannot detect
    ''' failure.
    ''' </summary>
    Public Function label110_clignotement()
        Menu_Base.Label110.ForeColor = Color.Firebrick
        Menu_Base.Timer6.Interval = 300    'donne le temps de passage dans la boucle du timer (plus petit plus rapide)
        Menu_Base.Timer6.Tag = 0                  'variable temporaire pour le passage dans la boucle
        Menu_Base.Timer6.Start()               'activation du timer clignotement curseur
        Return True
    End Function
End Module
