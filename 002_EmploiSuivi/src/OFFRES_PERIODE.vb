Public Class OFFRES_PERIODE
    Private Const AW_BLEND As Integer = &H80000 'utilisé pour un effet de fondu
    ''' <summary>
    ''' With AW_BLEND, this flag makes AnimateWindow fade the window out over the given 1000 ms.
    ''' </summary>
    Private winHide As Integer = &H10000 'utilisé para cacher la fenetre
    Private winBlend As Integer = AW_BLEND 'mode de l'animation utilisé pour fermer la fenetre

    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean

    Private Sub OFFRES_PERIODE_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        MonthCalendar1.SelectionStart = Today 'Permet d'avoir la date sur le calendrier a la date du jour  

        ' The placeholder makes valider reject until a start date is clicked.
        Label2.Text = "00/00/0000"
        ' This height shows only the first calendar. The second one starts at y 221 and sits below
        ' the visible area.
        Me.Size = New Point(606, 257)
        MonthCalendar1.TitleBackColor = Color.RoyalBlue
        MonthCalendar1.TrailingForeColor = Color.Red
        MonthCalendar1.TitleForeColor = Color.Yellow
        MonthCalendar1.Font = New Font("Arial", _
           10, _
           FontStyle.Regular)
    End Sub
    Private Sub MonthCalendar1_DateChanged(ByVal sender As System.Object, ByVal e As _
System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar1.DateChanged

        ' The label holds the chosen date as text, and date_debut copies that text for later CDate
        ' parsing.
        Label2.Text = MonthCalendar1.SelectionRange.Start

        date_debut = Label2.Text.ToString

        MonthCalendar2.SelectionStart = Today 'Permet d'avoir la date sur le calendrier a la date du jour  

        ' Enlarging the form uncovers the second calendar, which stays hidden until a start date
        ' is chosen.
        Me.Size = New Point(606, 508)
        MonthCalendar2.TitleBackColor = Color.RoyalBlue
        MonthCalendar2.TrailingForeColor = Color.Red
        MonthCalendar2.TitleForeColor = Color.Yellow
        MonthCalendar2.Font = New Font("Arial", _
           10, _
           FontStyle.Regular)
    End Sub
    Private Sub MonthCalendar2_DateChanged(ByVal sender As System.Object, ByVal e As _
System.Windows.Forms.DateRangeEventArgs) Handles MonthCalendar2.DateChanged

        Label4.Text = MonthCalendar2.SelectionRange.Start

        date_fin = Label4.Text.ToString
    End Sub

    Private Sub fermer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fermer.Click


        'animation
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)

        Close()      ' Cette action va provoquer l'appel de l'EVENT formclosing


    End Sub

    Private Sub valider_Click(sender As Object, e As EventArgs) Handles valider.Click
        ' The placeholder or empty text means no start date was picked, and the list is not
        ' opened.
        If Label2.Text = "00/00/0000" Or Label2.Text = "" Then
            My.Computer.Audio.Play("sons/button-31.wav")
            MessageBox.Show("Erreur:" + vbLf + "- Vous n'avez pas Sélectionné de DATE de DÉBUT de Période" + vbLf + vbLf + "- Veuillez recommencer...")
            Label2.Text = "00/00/0000"
            Exit Sub
        End If
        If Label4.Text = "00/00/0000" Or Label4.Text = "" Then
            My.Computer.Audio.Play("sons/button-31.wav")
            MessageBox.Show("Erreur:" + vbLf + "- Vous n'avez pas Sélectionné de DATE de FIN de Période" + vbLf + vbLf + "- Veuillez recommencer...")
            Label4.Text = "00/00/0000"
            Exit Sub
        End If

        'Récupérer tous les Enregistrements Existants dans la Table OFFRES 
        Dim k As Integer
        tout = ""

        'récuperer les offres
        chargement_offres()

        ' jj counts the offers in the period. Zero blocks opening the list. It is set before the
        ' test below, so that with no offers at all it is zero and not what another routine left.
        jj = 0

        ' When cpt is -1 there are no offers, so the loop is skipped.
        If cpt <> -1 Then

            k = -1

            ' Offers are stored flat in data, 13 fields per offer, so i walks from one offer's
            ' first field to the next. Field 6 is the offer date, and cpt is the last index used.
            For i = 0 To cpt Step 13
                ' Both bounds are inclusive. If the start date is after the end date, nothing
                ' matches and the "no offers" warning is shown.
                If CDate(data(i + 6)) >= CDate(date_debut) And CDate(data(i + 6)) <= CDate(date_fin) Then
                    k = k + 1
                    jj = jj + 1
                End If
            Next

        End If
        If jj = 0 Then
            My.Computer.Audio.Play("sons/button-31.wav")
            MessageBox.Show("Erreur:" + vbLf + "- Il n'y a pas d'OFFRES pour cette PÉRIODE choisie !" + vbLf + vbLf + "- Veuillez Choisir une autre PÉRIODE...")
            Exit Sub
        End If

        OFFRES_Lister_periode.Show()

        'animation
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)

        ' The list form is shown first, so it is already open when this form fades and closes.
        Close()  ' Cette action va provoquer l'appel de l'EVENT formclosing

    End Sub


    '###########################################################################################################################################################
    ' AFFICHAGE MESSAGE D'AIDE
    '###########################################################################################################################################################
    Private Sub label35MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label35.MouseMove 'déplacement souris

        AIDE.RichTextBox1.Text = "- Sélectionnez la DATE de DÉBUT de la Période Choisie."

        ' MouseMove fires repeatedly while hovering, so flagson makes the help sound play once per
        ' hover. MouseLeave resets it to 0.
        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If

        AIDE.Show()

    End Sub
    Private Sub label35eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label35.MouseLeave 'sortie souris
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub
    Private Sub label6MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label6.MouseMove 'déplacement souris

        AIDE.RichTextBox1.Text = "- Sélectionnez la DATE de FIN de la Période Choisie."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If

        AIDE.Show()

    End Sub
    Private Sub label6eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label6.MouseLeave 'sortie souris
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    Private Sub label8MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label8.MouseMove 'déplacement souris

        AIDE.RichTextBox1.Text = "- Affichage Automatique de la DATE de DÉBUT Sélectionnée."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If

        AIDE.Show()

    End Sub
    Private Sub label8eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label8.MouseLeave 'sortie souris
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

    Private Sub label7MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label7.MouseMove 'déplacement souris

        AIDE.RichTextBox1.Text = "- Affichage Automatique de la DATE de FIN Sélectionnée."

        If flagson = 0 Then
            My.Computer.Audio.Play("sons/aide.wav")
            flagson = 1
        End If

        AIDE.Show()

    End Sub
    Private Sub label7eLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label7.MouseLeave 'sortie souris
        AIDE.RichTextBox1.Text = ""
        flagson = 0
        AIDE.Hide()

    End Sub

End Class
