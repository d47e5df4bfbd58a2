''' <summary>
''' Plays a page sound, then widens Menu_Base.Panel_Anim one pixel at a time from 0 to 713 on the
''' calling thread, refreshing after each step, and then hides it.
''' </summary>
Module Fonction_Panel_Anim
    Public Function anim_panel_anim()


        My.Computer.Audio.Play("sons/Page_Livre03.wav")

        Menu_Base.Panel_Anim.Width = 0
        Menu_Base.Panel_Anim.Show()


        While Menu_Base.Panel_Anim.Width < 713


            Menu_Base.Panel_Anim.BackColor = Color.Silver
            Menu_Base.Panel_Anim.Width = Menu_Base.Panel_Anim.Width + 1
            Menu_Base.Panel_Anim.Refresh()

        End While
        Menu_Base.Panel_Anim.Hide()
        Return True
    End Function
End Module
