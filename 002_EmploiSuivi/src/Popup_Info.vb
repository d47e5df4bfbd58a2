''' <summary>
''' Shows a notice that rises from below the bottom-right corner of the primary screen, displays
''' four counts, then fades out and closes. Load places it and calls four routines before reading
''' the cpt_ counters into text boxes. On each tick, Timer1 raises it 2 px until the stop row and
''' counts ticks in pop. After 250 ticks it lowers opacity until the form closes.
''' </summary>
Public Class Popup_Info

    ''' <summary>
    ''' Tick counter that stays at 250 once it gets there, and that value keeps the fade running.
    ''' </summary>
    Dim pop As Integer = 0

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        If Me.Opacity = 0.0 Then
            Me.Close()
        End If

        If pop = 250 Then

            Me.Opacity -= 0.02
        Else

        End If
        ' Rises 2 px per tick and stops once it reaches or passes the stop row.
        If Me.Location.Y > Screen.PrimaryScreen.WorkingArea.Height - 160 Then

            ' With a 1080 px screen and a 1040 px work area, the form starts at Y 1080 and stops
            ' at 880 after 100 ticks.
            Me.Location = New Point(
            x:=Me.Location.X,
            y:=Me.Location.Y - 2)
        Else
        End If
        If pop <> 250 Then

            pop += 1
        Else
        End If
    End Sub

    Private Sub Popup_Info_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The top edge sits on the screen bottom, so the form begins out of view.
        Location = New Point((Screen.PrimaryScreen.Bounds.Width - 300), Screen.PrimaryScreen.Bounds.Height)

        nombre_offres_offres()
        nombre_relances()
        nombre_suivis()
        nombre_societes()

        If cpt_offres = 0 Then
            T_Offres.ForeColor = Color.White
            T_Offres.Text = cpt_offres
        Else
            T_Offres.ForeColor = Color.White
            T_Offres.Text = cpt_offres
        End If
        ' Only nonzero reminders and follow-ups get a highlight colour, while offers and companies
        ' stay white either way.
        If cpt_relances = 0 Then
            T_Relances.ForeColor = Color.White
            T_Relances.Text = cpt_relances
        Else
            T_Relances.ForeColor = Color.Red
            T_Relances.Text = cpt_relances
        End If
        If cpt_saisies = 0 Then
            T_Suivis.ForeColor = Color.White
            T_Suivis.Text = cpt_saisies
        Else
            T_Suivis.ForeColor = Color.Cyan
            T_Suivis.Text = cpt_saisies
        End If
        If cpt_societes = 0 Then
            T_Societes.ForeColor = Color.White
            T_Societes.Text = cpt_societes
        Else
            T_Societes.ForeColor = Color.White
            T_Societes.Text = cpt_societes
        End If


    End Sub

    Private Sub T_Suivis_TextChanged(sender As Object, e As EventArgs) Handles T_Suivis.TextChanged


    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged


    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start(url_emploi_suivi)

    End Sub

    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs)


        Me.Close()
    End Sub

    Private Sub quitter_choix_Click(sender As Object, e As EventArgs) Handles quitter_choix.Click

        Me.Close()
    End Sub
End Class
