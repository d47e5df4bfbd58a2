''' <summary>
''' Statistiques du Compte, comptées dans son fichier des offres : chaque offre (13 lignes) est
''' comptée une fois, selon ses réponses (champs 7, 9 et 11) : REFUS, sinon OUI, sinon NON, sinon
''' en attente ; REFUS l'emporte sur OUI comme dans les couleurs des listes.
''' </summary>
Public Class Statistiques
    ''' <summary>
    ''' Win32 AnimateWindow, declared with the window handle as a 32-bit integer, gives the close
    ''' handler its one-second fade-out.
    ''' </summary>
    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Private Const AW_BLEND As Integer = &H80000
    ''' <summary>
    ''' winHide is the Win32 hide flag; combined with the blend flag in Fermer_Click, it makes the
    ''' window fade away instead of fading in.
    ''' </summary>
    Private winHide As Integer = &H10000
    Private winBlend As Integer = AW_BLEND

    Private Sub Statistiques_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            MenuStrip1.Renderer = New OFFRES_Lister.MenuRendererDark()
            Label12.Text = copyright

            ' Label7 reads data(1) and data(2) right after the parameters are loaded and before
            ' nombre_offres_offres fills the same array with offers, so the name must be read
            ' first.
            flag_code_input()
            charger_parametres()
            Label7.Text = data(1) + "  " + data(2)

            ' Charge les offres dans data, réponses mises en majuscules.
            nombre_offres_offres()

            Dim total, oui, refus, non, attente As Integer
            ' Each offer takes 13 consecutive entries, and k is its first one, with its answers at
            ' k+7, k+9 and k+11. For example, cpt = 25 gives k = 0 and k = 13, which is two
            ' offers; the second one reads data(20), data(22) and data(24).
            For k As Integer = 0 To cpt Step 13
                total += 1
                Dim reponses() As String = {data(k + 7), data(k + 9), data(k + 11)}
                ' Contains matches whole strings exactly. Each offer lands in one counter only, so
                ' oui + refus + non + attente always equals total, and an offer holding both OUI
                ' and REFUS counts as a refusal.
                If reponses.Contains("REFUS") Then
                    refus += 1
                ElseIf reponses.Contains("OUI") Then
                    oui += 1
                ElseIf reponses.Contains("NON") Then
                    non += 1
                Else
                    attente += 1
                End If
            Next

            ' The integer counters are turned into text by implicit conversion when assigned to
            ' Text.
            T_Offres.Text = total
            T_Oui.Text = oui
            T_Refus.Text = refus
            T_Non.Text = non
            T_Attente.Text = attente
        Catch ex As Exception
            Dim description_erreur As String = "! Erreur dans le code : log_Statistiques_01 !" + vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            ' The log opens in Output mode, so each new error replaces the previous log file.
            FileOpen(1, "erreurs/log_Statistiques_01.txt", OpenMode.Output)
            Print(1, description_erreur)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    Private Sub Fermer_Click(sender As Object, e As EventArgs) Handles bt_fermer.Click, FermerToolStripMenuItem.Click
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
        Me.Close()
    End Sub

    Private Sub AideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem.Click
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Statistiques")
    End Sub

    Private Sub label_MouseMove(sender As Object, e As MouseEventArgs) Handles Label1.MouseMove, Label2.MouseMove, Label3.MouseMove, Label4.MouseMove, Label5.MouseMove
        Select Case sender.Name
            Case "Label1" : AIDE.RichTextBox1.Text = "- Nombre d'Offres Mémorisées sur votre COMPTE."
            Case "Label2" : AIDE.RichTextBox1.Text = "- Offres ayant reçu une Réponse Positive [OUI]."
            Case "Label3" : AIDE.RichTextBox1.Text = "- Offres dont la Candidature a été Refusée [REFUS]."
            Case "Label4" : AIDE.RichTextBox1.Text = "- Offres sans Réponse de Retour [NON]."
            Case "Label5" : AIDE.RichTextBox1.Text = "- Offres sans Réponse Saisie (OUI, NON, REFUS) : en Attente."
        End Select
        ' MouseMove fires over and over while the pointer stays on a label, and flagson limits the
        ' help sound to once per hover; label_MouseLeave sets it back to 0.
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If
        AIDE.Show()
    End Sub

    Private Sub label_MouseLeave(sender As Object, e As EventArgs) Handles Label1.MouseLeave, Label2.MouseLeave, Label3.MouseLeave, Label4.MouseLeave, Label5.MouseLeave
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()
    End Sub

End Class
