Module Fonction_Menu_Show

    '¤¤¤¤¤¤¤¤¤¤¤ AFFICHAGE DU PANEL MENU a partir de la commande Alt
    Public Function show_menu()

        ' Show already makes the panel visible; always returns True.
        Menu_Base.Panel_Menu.Show()
        Menu_Base.Panel_Menu.Visible = True

        Return True
    End Function
End Module
