' Shows the text block for one offer number in a read-only style form, fading the form in on load
' and out on close. On load, the shared data_doc table filled by Lire_Doc is scanned for the offer
' number, and every entry from there up to the next "NUMERO" marker becomes one line of the text
' box. The text can be copied whole to the clipboard or printed; printing copies it into
' StringToPrint, which the PrintPage handler consumes page by page. Both close paths run
' AnimateWindow before closing the form.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices


Public Class Doc_Affichage

    ''' <summary>
    ''' Text still waiting to be printed; it is reset from the text box before each print and
    ''' shortened after every page.
    ''' </summary>
    Dim StringToPrint As String

    Public Property MaxLength As Integer

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start(url_emploi_suivi)
    End Sub
    Private Sub Doc_Affichage_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Label1.Text = "N° d'Offre : " & numero_doc_offre.ToString

        ' Lire_Doc must run first, because the search below reads data_doc and cpt_doc, which it
        ' is expected to fill.
        Lire_Doc()


        tout = ""

        ' RECHERCHE MON N° OFFRE DANS MON CSV_DOC
        For i = 1 To cpt_doc

            ' If the number is never found, tout stays empty and the text box is blank.
            If data_doc(i).ToString = numero_doc_offre.ToString Then

                For j = i To cpt_doc

                    ' Entries are copied starting with the number itself. The next "NUMERO" entry
                    ' marks the start of another offer, so the GoTo leaves both loops at once. For
                    ' example, with entries 5, "A", "B", "NUMERO", the text becomes three lines:
                    ' 5, A and B.
                    If data_doc(j) <> "NUMERO" Then
                        tout = tout & data_doc(j).ToString & vbCrLf
                    Else
                        GoTo Fin_Recherche

                    End If

                Next

            End If

        Next

Fin_Recherche:
        ' AFFICHAGE MON N° OFFRE EN QUESTION DANS MON TourCh_Doc_Emploi_Suivi

        TextBox1.Text = tout


        '-- CONTROLE DE ANIMATION DU TIMER 1 --------------------------------------------------------

        Timer1.Enabled = True


        '-- OPACITE OU EFFACEMENT PROGRESSIF DE L'OPACITE ------------------------------------------

        Me.Opacity = 0.1

        '--------------------------------------------------------------------------------------------

    End Sub

    ' FERMER IMPRESSION

    Private Sub bt_sauver_Click(sender As Object, e As EventArgs) Handles bt_Fermer.Click


        ' ====== PHASE DE DESTRUCTION =======
        ' Premièrement me réfère au fonction AnimateWindow avec le self.Handle.ToInt32()
        AnimateWindow(Me.Handle.ToInt32(), 1000&, winHide Or winBlend) : Me.Close()

    End Sub


    Private Sub bt_copier_Click(sender As Object, e As EventArgs) Handles bt_copier.Click


        ' Select all, copy, then deselect, so the whole text reaches the clipboard without leaving
        ' a visible selection.
        TextBox1.SelectAll() ' SÉLECTIONNER TOUT LE TEXTE

        TextBox1.Copy() ' COPIER LE TEXTE

        TextBox1.DeselectAll() ' DÉSÉLECTIONNER


    End Sub

    Private Sub FermerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FermerToolStripMenuItem.Click


        ' ====== PHASE DE DESTRUCTION =======
        ' Premièrement me réfère au fonction AnimateWindow avec le self.Handle.ToInt32()
        AnimateWindow(Me.Handle.ToInt32(), 1000&, winHide Or winBlend) : Me.Close()

    End Sub

    Private Sub AideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem.Click

        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Afficher Doc")

    End Sub

    '-----------------------------------------------------
    ' Pour Les ANIMATION 
    '-------------------------------

    ' LES PETITS EFFECTS DE LA FORM

    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Private Const AW_BLEND As Integer = &H80000
    Dim winHide As Integer = &H10000
    Dim winBlend As Integer = AW_BLEND

    Private Sub ExportExcelToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub ExportPdfToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label12_Click(sender As Object, e As EventArgs) Handles Label12.Click

    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ImprimerToolStripMenuItem1.Click

        bt_Fermer.Visible = False
        MenuStrip1.Visible = False


        ' The page handler consumes StringToPrint, so it must be refilled here before each Print
        ' call.
        StringToPrint = TextBox1.Text

        PrintDocument1.Print()

        bt_Fermer.Visible = True
        MenuStrip1.Visible = True

        ' The sound plays only when son equals 1.
        If son = 1 Then
            My.Computer.Audio.Play("sons/Impression_terminee.wav")
        End If

        Menu_Base.Label89.Text = "! IMPRESSION RÉUSSIE !"
        duree = 8


        sauve_reussie_clignotement()


    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim CharactersFit As Integer
        Dim LinesFit As Integer
        Dim PrintMe As String
        Dim sf As New StringFormat()

        Dim PrintFont As Font = TextBox1.Font
        Dim PaperMargins As New RectangleF(e.MarginBounds.Left, _
                                           e.MarginBounds.Top, _
                                           e.MarginBounds.Width, _
                                           e.MarginBounds.Height)
        ' The measuring area is one font line shorter than the margins, so the text counted as
        ' fitting stays clear of the bottom margin.
        Dim PaperSize As New SizeF(e.MarginBounds.Width, _
                                   e.MarginBounds.Height - _
                                   PrintFont.GetHeight(e.Graphics))

        ' Word trimming makes the measured cut fall on a word boundary rather than inside a word.
        sf.Trimming = StringTrimming.Word

        e.Graphics.MeasureString(StringToPrint, _
                                 PrintFont, _
                                 PaperSize, _
                                 sf, _
                                 CharactersFit, _
                                 LinesFit)

        PrintMe = StringToPrint.Substring(0, _
                                          CharactersFit)


        e.Graphics.DrawString(PrintMe, _
                              PrintFont, _
                              Brushes.Black, _
                              PaperMargins, _
                              sf)


        ' Whatever did not fit is kept for the next page. For example, with 5000 characters of
        ' which 3000 fit, page one draws characters 0 to 2999, 2000 remain, and HasMorePages asks
        ' for another page.
        If CharactersFit < StringToPrint.Length Then
            StringToPrint = StringToPrint.Substring(CharactersFit)
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

    End Sub

    Private Sub PrintDocument1_PrintPage_1(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        ' TEMPS

        ' Augmenter l'Opacite de ma FORM ! Valeur de REDUCTION

        Me.Opacity = Me.Opacity + 0.1

        ' ARRET DU TIMER1 lors ou il atteint le Max (l'opacité=1)

        If Me.Opacity = 1 Then
            ' Stopping the timer ends the fade-in once the form is fully opaque.
            Timer1.Enabled = False
        End If

    End Sub

End Class
