''' <summary>
''' Colors a Menu_Base text box and button navy, then starts Timer5 at a 300 ms interval with its
''' Tag reset to 0, and returns True.
''' </summary>
Module Fonction_CLIGNO_Saisies


    Public Function saisies_clignotement()


        Menu_Base.TextBox3.ForeColor = Color.Navy
        Menu_Base.Button24.ForeColor = Color.Navy

        Menu_Base.Timer5.Interval = 300
        Menu_Base.Timer5.Tag = 0
        Menu_Base.Timer5.Start()
        Return True
    End Function
End Module
