' Shows the text of one refusal document for the offer number in shared state, and lets the user
' print it, copy it or close the window. On load it builds the text from the shared data_doc
' array, puts it in TextBox1 and starts a fade-in timer. Printing copies the box text into
' StringToPrint, which PrintPage then uses up one page at a time. Both close paths fade the window
' out before closing it.
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

Public Class DOC_REFUS_Affichage
    ''' <summary>
    ''' Text still waiting to be printed; PrintPage shortens it after each page.
    ''' </summary>
    Dim StringToPrint As String
    Property MaxLength As Integer

    Private Declare Function AnimateWindow Lib "user32" (ByVal hwnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    Private Const AW_BLEND As Integer = &H80000
    '(effect "fondu")| AW_BLEND 524288 (effect "fondu") 
    Dim winHide As Integer = &H10000        'Caché

    Dim winBlend As Integer = AW_BLEND      'Fusioner

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Opacity starts at 0.1 on load, so it reaches 1 after nine ticks, and the timer then
        ' stops.
        Me.Opacity = Me.Opacity + 0.1
        If Me.Opacity = 100 / 100 Then
            Me.Timer1.Enabled = False
        End If
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As  _
   Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim linesPerPage As Integer
        Dim PageToPrint As String
        Dim fmt As New StringFormat
        Dim fnt As Font = TextBox1.Font

        '****                  BLOC A SAUVEGARDER !!!!!!!!!!!!!!!!!!
        '*****        BLOC A SAUVEGARDER (Appliquer aussitôt en Prod)
        ' The whole area of the page
        Dim layoutArea As New RectangleF(e.MarginBounds.Left, _
          e.MarginBounds.Top, e.MarginBounds.Width, _
          e.MarginBounds.Height)

        Dim countediteration = 0
        ' Find out how many lines we can fit on the page
        Dim layoutSize As New SizeF(e.MarginBounds.Width, _
  e.MarginBounds.Height - fnt.GetHeight(e.Graphics))

        fmt.Trimming = StringTrimming.Word
        ' Measures against the margin height less one line. It returns in countediteration how
        ' many characters fit, cut at a word boundary.
        e.Graphics.MeasureString(StringToPrint, fnt, layoutSize, _
            fmt, countediteration, linesPerPage)
        '***** *********************************************
        '******************************************************

        ' Get the text we can fit on the page
        PageToPrint = StringToPrint.Substring(0, countediteration)

        ' Print the page
        e.Graphics.DrawString(PageToPrint, fnt, Brushes.Black, _
  layoutArea, fmt)

        ' If text is left, it is kept and HasMorePages raises PrintPage again. For example, 5000
        ' characters with 1800 fitting leaves 3200 for page two.
        If countediteration < StringToPrint.Length Then
            ' Remove the printed text so we can print the rest on another
            StringToPrint = StringToPrint.Substring(countediteration)
            ' page
            e.HasMorePages = True
        Else
            ' No more text
            e.HasMorePages = False
        End If

    End Sub

    Private Sub ImprimerToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ImprimerToolStripMenuItem1.Click

        ' The close button and the menu are hidden while Print runs and shown again after it.
        bt_Fermer.Visible = False
        MenuStrip1.Visible = False

        ' Reloaded before every print, because the previous print used up StringToPrint.
        StringToPrint = TextBox1.Text

        PrintDocument1.Print()

        bt_Fermer.Visible = True
        MenuStrip1.Visible = True

        If (son = 1) Then
            My.Computer.Audio.Play("sons/Impression_terminee.wav")
        End If

        Menu_Base.Label89.Text = "! IMPRESSION RÉUSSIE !"

        ' Sets the shared duree before the shared blink routine is called.
        duree = 8
        sauve_reussie_clignotement()

    End Sub

    Private Sub AideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem.Click
        ' SOURCE : ===>  https://www.developpez.net/forums/d1380560/applications/visual-basic/aide/comment-integrer-fichier-aide/
        ' exemple fichier chm
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Afficher Doc")
    End Sub

    Private Sub FermerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FermerToolStripMenuItem.Click
        ' Hide together with blend fades the window out over 1000 ms before Close.
        AnimateWindow(Me.Handle.ToInt32, 1000, Me.winHide Or Me.winBlend)
        Me.Close()
    End Sub

    Private Sub bt_Fermer_Click(sender As Object, e As EventArgs) Handles bt_Fermer.Click
        AnimateWindow(Me.Handle.ToInt32, 1000, Me.winHide Or Me.winBlend)
        Me.Close()
    End Sub

    Private Sub bt_copier_Click(sender As Object, e As EventArgs) Handles bt_copier.Click
        TextBox1.SelectAll()
        TextBox1.Copy()
        ' Deselects so the whole-text selection used for copying is not left on screen.
        TextBox1.DeselectAll()

    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start(url_emploi_suivi)
    End Sub

    Private Sub DOC_REFUS_Affichage_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Label1.Text = "N° d'Offre : " & numero_doc_offre.ToString
        tout = ""
        Dim borne_sup As Integer = cpt_doc_refus
        ' Scans entries 1 to cpt_doc_refus for the offer number. From a match, it appends that
        ' entry and the following ones until "NUMERO". For example, "42","A","B","NUMERO" gives
        ' "42","A","B" on separate lines.
        For i = 1 To borne_sup
            If data_doc(i).ToString = numero_doc_offre.ToString Then
                For j = i To cpt_doc_refus
                    ' GoTo leaves both loops at the first "NUMERO", so the scan stops there.
                    If data_doc(j) = "NUMERO" Then
                        GoTo fin_recherche
                    Else
                        tout = tout + data_doc(j).ToString + vbCrLf
                    End If
                Next
            End If
        Next
fin_recherche:

        TextBox1.Text = tout

        Me.Timer1.Enabled = True
        Me.Opacity = 10 / 100

    End Sub


End Class
