''' <summary>
''' Hides the main form's menu panel and always returns True.
''' </summary>
Module Fonction_Menu_Hide
    Public Function hide_menu()
        Menu_Base.Panel_Menu.Hide()
        Return True
    End Function
End Module
