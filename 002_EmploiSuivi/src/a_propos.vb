' Shows an about window that fades in, displays the last line of version.txt, and offers buttons
' that open a licence form, launch sys_info.exe or open web pages. On load, opacity drops to 0.1
' and Timer1 raises it tick by tick, while AnimateWindow fades the window out on closing. Hovering
' the donation button fills and shows the shared AIDE form, and flagson lets its sound play once
' per hover until MouseLeave resets it.
Imports System.Windows.Forms
Imports System.Windows.Forms.Timer

Public Class a_propos
    Const AW_BLEND As Integer = &H80000
    Private Declare Function AnimateWindow Lib "user32" ( _
                        ByVal hwnd As Integer, ByVal dwTime As Integer, _
                        ByVal dwFlags As Integer) As Boolean
    ''' <summary>
    ''' winHide is Or-ed with AW_BLEND so AnimateWindow hides the window with a fade rather than a
    ''' slide.
    ''' </summary>
    Dim winHide As Integer = &H10000
    Dim winBlend As Integer = AW_BLEND

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles bt_propos_ok.Click
        ' The fade lasts 1000 ms before Close runs, so the window disappears gradually.
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
        Close()
    End Sub

    Private Sub licence_affichage_Click(sender As Object, e As EventArgs) Handles version_affichage.Click
    End Sub
    Private Sub a_propos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim path As String = "version.txt"
        Dim l As String = ""
        ' Each pass overwrites l, so only the last line of the file is kept; an empty file leaves
        ' the label blank.
        FileOpen(1, path, OpenMode.Input)
        ' Boucle jusqu'à ce qu’on atteigne la fin du fichier  
        While Not EOF(1)
            l = (LineInput(1))
        End While ' Ferme le fichier. 
        FileClose(1)
        Me.version_affichage.Text = l
        'ANIMATION
        Timer1.Enabled = True
        ' Starting at 0.1, each tick adds 0.1, so the form reaches full opacity after nine ticks
        ' and Timer1_Tick then disables the timer.
        Me.Opacity = 0.1
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles bt_propos_licence.Click
        A_PROPOS_Licence.Show()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles bt_propos_info_system.Click
        ' Using disposes only the Process object after Start; the launched program keeps running.
        Using p As New Process
            ' Indique le programme à exécuter 
            p.StartInfo.FileName = "sys_info.exe"
            p.Start()
        End Using
    End Sub

    Private Sub Panel3_Paint(sender As Object, e As PaintEventArgs) Handles Panel3.Paint

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles bt_propos_me_contacter.Click
        Process.Start(url_emploi_suivi)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs)
        System.Diagnostics.Process.Start("http://auteur.example/sites/cv/")
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles bt_propos_site_sospc.Click
        System.Diagnostics.Process.Start("https://sospc.name/")
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles bt_propos_forum_sospc.Click
        System.Diagnostics.Process.Start("https://forumsospc.fr/")
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles bt_propos_facebook.Click
        System.Diagnostics.Process.Start("https://www.facebook.com/veilletechexemple/")
    End Sub

    Private Sub Button2_Click_2(sender As Object, e As EventArgs) Handles Button2.Click
        System.Diagnostics.Process.Start("http://auteur.example/sites/cv/")
    End Sub

    Private Sub a_propos_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button_Don.Click
        System.Diagnostics.Process.Start("https://www.paypal.me/DonExemple")
    End Sub

    Private Sub button_DonMouseMove(sender As Object, e As MouseEventArgs) Handles Button_Don.MouseMove
        AIDE.RichTextBox1.Text = "- Une petite aide serait bienvenue. Je ne cherche pas à m'enrichir; bien sûr; mais une petite contribution (même 1€)" + " me motiverait à améliorer EMPLOI Suivi, à y ajouter d'autres options utiles. Merci à vous de penser au temps de développement que ce logiciel a nécessité..."
        ' flagson keeps repeated MouseMove events within one hover from replaying the sound.
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.BackColor = Color.Green
        AIDE.Show()
    End Sub
    Private Sub button_DoneLeave(sender As Object, e As EventArgs) Handles Button_Don.MouseLeave
        ' Clearing the text and flagson here lets the next hover show the message again and replay
        ' the sound.
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
        ' Restores the yellow background after the green used for the donation hint.
        AIDE.BackColor = Color.Yellow
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.Opacity += 1 / 10
        ' The timer stops once opacity reaches 1, ending the fade-in.
        If Me.Opacity = 1 Then Me.Timer1.Enabled = False
    End Sub
End Class
