Partial Public Class DOC_OUI_Affichage
    '
    ' Déclaration Animation Effet Fadeout à la Fermeture de la Fenêtre
    Const AW_BLEND As Integer = &H80000
    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    ''' <summary>
    ''' AW_HIDE; with AW_BLEND the window fades out over 1000 ms before Close runs.
    ''' </summary>
    Private winHide As Integer = &H10000
    Private winBlend As Integer = AW_BLEND
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        '
        ' Animation Effet Fadein à la Visualisation de la FENETRE.
        '
        Me.Opacity += 0.1
        ' Opacity is clamped at 1, so this exact test is still met after the repeated 0.1 steps,
        ' on the tick that would push it past 1.
        If Me.Opacity = 1 Then Timer1.Enabled = False
    End Sub


    Private Sub ImprimerToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ImprimerToolStripMenuItem1.Click
        bt_Fermer.Visible = False   'Inhibe la Fermeture de la FenetreQUESTION à Imprimer.
        MenuStrip1.Visible = False
        '
        StringToPrint = TextBox1.Text   '  Texte dans la Variable Globale StringToPrint.   
        '                                
        PrintDocument1.Print()          '  Imprime le Document.

        ' Print returns only after all pages are produced, so the controls reappear once printing
        ' ends.
        bt_Fermer.Visible = True        '  Ré-Autorise la Fermeture de la Fenêtre en cours.
        MenuStrip1.Visible = True
        If (son = 1) Then
            My.Computer.Audio.Play("sons/Impression_terminee.wav")
        End If
        Menu_Base.Label89.Text = "! IMPRESSION RÉUSSIE !"
        duree = 8
        Fonction_CLIGNO_sauvegarde_reussie.sauve_reussie_clignotement()
        '
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        '
        System.Diagnostics.Process.Start(url_emploi_suivi)
        '
    End Sub

    Private Sub AideToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AideToolStripMenuItem.Click
        '
        ' Affiche l'AIDE sur la Fonction utilisée.
        '
        System.Windows.Forms.Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", System.Windows.Forms.HelpNavigator.KeywordIndex, "Afficher Doc")
        '
    End Sub

    Private Sub bt_copier_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_copier.Click
        With TextBox1
            .SelectAll()
            .Copy()
            .DeselectAll()
        End With
    End Sub

    Private Sub bt_Fermer_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bt_Fermer.Click
        '
        ' Animation Effet Fadeout à la Fermeture de la Fenêtre
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
        Me.Close()
    End Sub

    Private Sub FermerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles FermerToolStripMenuItem.Click
        ' Animation Effet Fadeout à la Fermeture de la Fenêtre
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
        Me.Close()
    End Sub

    Private Sub DOC_OUI_Affichage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '
        ' Lecture du Document original (Avant Réponse) et affichage dans la TextBox.
        '
        Label1.Text = "N° d'Offre : " & numero_doc_offre.ToString

        ' tout is shared, so it is cleared first to avoid appending to a previous offer's text.
        tout = ""
        ' PARCOURT le FICHIER Des Documents déposés [OUI] (Documents initiaux).
        For i = 1 To cpt_doc_oui
            ' Only the first record whose number line matches is shown; the GoTo leaves both
            ' loops. If none matches, the box stays empty.
            If data_doc(i).ToString = numero_doc_offre.ToString Then
                ' Starts at i so the number line itself is the first line shown. Reading stops at
                ' the next "NUMERO" marker, or at cpt_doc_oui for the last record.
                For j = i To cpt_doc_oui
                    If data_doc(j) <> "NUMERO" Then
                        tout = tout & data_doc(j).ToString() & vbNewLine
                    Else
                        GoTo Fin_Lecture
                    End If
                Next
            End If
        Next
Fin_Lecture:

        TextBox1.Text = tout    'Met en TextBox, le Document Original.

        Timer1.Enabled = True
        ' Starts nearly transparent; with the Timer's default 100 ms interval, nine ticks bring it
        ' to opaque in about 0.9 s.
        Me.Opacity = 0.1
        '
    End Sub

    Private _MaxLength As Integer
    '
    ' Impression de la TexBox (TextBox1).
    '
    Public Property MaxLength As Integer
        Get
            Return _MaxLength
        End Get
        Set(ByVal valeur As Integer)
            _MaxLength = valeur
        End Set
    End Property
    Private StringToPrint As String

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        '
        Dim chars As Integer
        Dim lines As Integer
        Dim CurrentText As String
        Dim format As New System.Drawing.StringFormat
        Dim fnt As Font = TextBox1.Font
        Dim rect As New RectangleF(e.MarginBounds.Left, _
          e.MarginBounds.Top, _
          e.MarginBounds.Width, _
          e.MarginBounds.Height)
        ' One line height is taken off the measured height so the last line that fits is not cut
        ' at the bottom margin.
        Dim size As New SizeF(e.MarginBounds.Width, _
          (e.MarginBounds.Height - fnt.GetHeight(e.Graphics)))

        format.Trimming = StringTrimming.Word

        ' Détermine le Nombre de Caractères à imprimer.
        e.Graphics.MeasureString(StringToPrint, fnt, _
          size, format, chars, lines)

        ' Imprime.
        CurrentText = StringToPrint.Substring(0, chars)
        e.Graphics.DrawString(CurrentText, fnt, Brushes.Black, rect, format)

        If (chars < StringToPrint.Length) Then
            ' The unprinted rest is kept for the next PrintPage call, so StringToPrint must be set
            ' before each Print.
            StringToPrint = _
              StringToPrint.Substring(chars)
            e.HasMorePages = True
            Exit Sub
        Else
            e.HasMorePages = False
        End If
    End Sub
End Class
'   L'ACTION d'IMPRESSION de ce Code est Suite au Clic Bouton "Imprimer" sur la BarreIcones.
