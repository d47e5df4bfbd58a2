''' <summary>
''' Petit rappel des Dons, ouvert par le Timer8 de Menu_Base : le bouton PayPal ouvre le même lien
''' que le bouton Don de A_PROPOS_Licence.
''' </summary>
Public Class Popup_Dons

    ''' <summary>
    ''' The window sits flush against the bottom-right corner of the primary screen's working area,
    ''' which leaves out the taskbar, so nothing covers it.
    ''' </summary>
    Private Sub Popup_Dons_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' En bas à droite de l'écran, comme Popup_Info.
        Location = New Point(Screen.PrimaryScreen.WorkingArea.Width - Width, Screen.PrimaryScreen.WorkingArea.Height - Height)
        Label12.Text = copyright
    End Sub

    Private Sub Button_Don_Click(sender As Object, e As EventArgs) Handles Button_Don.Click
        Try
            ' Process.Start with an address opens it in the default browser; any failure to launch
            ' it is written to the log in the Catch block.
            Process.Start("https://www.paypal.me/JeanMartinDon")
        Catch ex As Exception
            Dim description_erreur As String = "! Erreur dans le code : log_Popup_Dons_01 !" + vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            ' OpenMode.Output replaces the file, so only the latest error is kept, and the path is
            ' relative to the current directory; file number 1 must not already be open.
            FileOpen(1, "erreurs/log_Popup_Dons_01.txt", OpenMode.Output)
            Print(1, description_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    Private Sub quitter_choix_Click(sender As Object, e As EventArgs) Handles quitter_choix.Click
        Me.Close()
    End Sub

    Private Sub button_DonMouseMove(sender As Object, e As MouseEventArgs) Handles Button_Don.MouseMove
        AIDE.RichTextBox1.Text = "- Une petite aide serait bienvenue. Je ne cherche pas à m'enrichir; bien sûr; mais une petite contribution (même 1€) me motiverait à améliorer EMPLOI Suivi, à y ajouter d'autres options utiles. Merci à vous de penser au temps de développement que ce logiciel a nécessité..."
        ' MouseMove fires on every pointer movement, so flagson plays the sound once per hover;
        ' the leave handler resets it.
        If (flagson = 0) Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.BackColor = Color.Green
        AIDE.Show()
    End Sub

    Private Sub button_DoneLeave(sender As Object, e As EventArgs) Handles Button_Don.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
        ' AIDE is put back to Yellow on leave, so the green background shows only while this
        ' button is hovered.
        AIDE.BackColor = Color.Yellow
    End Sub

End Class
