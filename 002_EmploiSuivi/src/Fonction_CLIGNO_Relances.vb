Module Fonction_CLIGNO_Relances
    ''' <summary>
    ''' Colours both controls red and restarts Timer1 from a Tag of 0 on each call. The blinking
    ''' runs on its Tick.
    ''' </summary>
    Public Function relances_clignotement()

        '################################################
        ' texte clignote au chargement de la feuille
        '################################################

        Menu_Base.TextBox20.ForeColor = Color.Firebrick
        Menu_Base.bt_relances.ForeColor = Color.Firebrick

        Menu_Base.Timer1.Interval = 300 ' 300ms
        Menu_Base.Timer1.Tag = 0 ' compteur du nombre d'instances
        Menu_Base.Timer1.Start()

        Return True
    End Function
End Module
