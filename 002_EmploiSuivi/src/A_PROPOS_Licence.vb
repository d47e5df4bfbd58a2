''' <summary>
''' A licence window whose close button fades the form out with the Win32 AnimateWindow call before
''' closing it, while other buttons pass web addresses to Process.Start. Hovering over the donation
''' button fills the shared AIDE panel with a message, colours it green and shows it. The flagson
''' flag makes the hover sound play only once per hover. Leaving the button clears, hides and
''' recolours the panel.
''' </summary>
Public Class A_PROPOS_Licence
    'La procedure pour faire disparaitre en fondu la fenetre
    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Const AW_BLEND As Integer = &H80000 'constante du style FADE
    ''' <summary>
    ''' &amp;H10000 is the AW_HIDE flag; combined with AW_BLEND, AnimateWindow fades the window out
    ''' instead of in.
    ''' </summary>
    Dim winHide As Integer = &H10000 'la methode hide
    Dim winBlend As Integer = AW_BLEND 'la methode Blend
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles bt_licence_fermer.Click
        'effet fadeout
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
        ' The fade blocks for 1000 ms, so the form is already invisible when Close runs.
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles bt_licence_me_contacter.Click

        Process.Start("http://forum.example/")
    End Sub

    Private Sub Licence_fenetre_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Licence_fenetre_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        'effet fadeout
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
    End Sub

    Private Sub RichTextBox8_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox8.TextChanged

    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button_Don.Click

        Process.Start("https://www.paypal.me/JeanMartinDon")
    End Sub

    Private Sub RichTextBox9_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox9.TextChanged

    End Sub

    Private Sub button_DonMouseMove(sender As Object, e As MouseEventArgs) Handles Button_Don.MouseMove
        AIDE.RichTextBox1.Text = "- Une petite aide serait bienvenue. Je ne cherche pas à m'enrichir; bien sûr; mais une petite contribution (même 1€) me motiverait à améliorer EMPLOI Suivi, à y ajouter d'autres options utiles. Merci à vous de penser au temps de développement que ce logiciel a nécessité..."
        ' MouseMove fires repeatedly, so flagson keeps later events silent until MouseLeave sets
        ' it back to 0.
        If (flagson = 0) Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.BackColor = Color.Green
        AIDE.Show()
    End Sub

    ''' <summary>
    ''' Undoes everything the hover handler set, so the next hover starts from an empty yellow panel
    ''' with the sound enabled again.
    ''' </summary>
    Private Sub button_DoneLeave(sender As Object, e As EventArgs) Handles Button_Don.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
        AIDE.BackColor = Color.Yellow
    End Sub


End Class
