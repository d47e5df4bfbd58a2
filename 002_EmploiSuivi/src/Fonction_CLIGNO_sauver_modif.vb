''' <summary>
''' Colors OFFRES_Modifiers.Label15 yellow and starts Timer1 at a 300 ms interval with its Tag reset
''' to 0.
''' </summary>
Module Fonction_CLIGNO_sauver_modif

    Public Function modif_clignotement()


        OFFRES_Modifiers.Label15.ForeColor = Color.Yellow
        OFFRES_Modifiers.Timer1.Interval = 300
        OFFRES_Modifiers.Timer1.Tag = 0
        OFFRES_Modifiers.Timer1.Start()
        Return True
    End Function

End Module
