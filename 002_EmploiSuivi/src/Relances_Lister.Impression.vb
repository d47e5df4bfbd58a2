' Holds the print, preview, page setup, close, help and info handlers of the form that lists
' follow-ups, all printing DataGridView1 through a new PrintControl.ControlPrint. PageSetupDialog1
' is the shared state: the page setup handler hands it a document, and the preview and print
' handlers copy its printer and page settings into their own new document, so choices made in page
' setup carry over. Preview and print hide the export buttons, the close button and the menu while
' they run. Both restore them on success and on error, and on error they also write a log file and
' play a sound.
Imports VB = Microsoft.VisualBasic
Imports System
Imports System.media
Imports System.Data.OleDb
Imports System.Drawing.Color
Imports System.Drawing.Bitmap
Imports WindowWash.Blur
Imports BlurEffect
Imports System.ComponentModel
Imports System.Windows.Media.Effects
Imports System.Windows.Forms.DataVisualization.Charting
Imports OfficeOpenXml
Imports OfficeOpenXml.Core
Imports OfficeOpenXml.Table
Imports System.Drawing.Drawing2D
Imports OfficeOpenXml.Drawing.Chart.ChartEx
Imports System.Printing
Imports System.Drawing.Printing
Imports System.Drawing

Partial Public Class Relances_Lister
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The Win32 AnimateWindow call fades the window out over 1000 milliseconds, with hide and
    ''' blend combined by Or.
    ''' </summary>
    Private Sub Relances_Lister_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed 'fermeture avec fondu
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
    End Sub

    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click
    End Sub

    Private Sub AperçuImpressionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AperçuImpressionToolStripMenuItem.Click
        Try
            bt_relances_offres_export_excel.Visible = False 'cache le bouton
            bt_relances_offres_export_pdf.Visible = False
            bt_relances_offres_fermer.Visible = False 'cache le bouton
            MenuStrip1.Visible = False

            ' A new ControlPrint is built on every call, so the only settings it gets from earlier
            ' runs are those copied from PageSetupDialog1 below.
            Dim pdoc As New PrintControl.ControlPrint(DataGridView1) 'Control à imprimer

            PrintPreviewDialog1.Document = pdoc
            pdoc.PrinterSettings = PageSetupDialog1.PrinterSettings 'Permission Imprimante du PageSetupDialog
            pdoc.DefaultPageSettings = PageSetupDialog1.PageSettings 'Permission Imprimante du PageSetupDialog

            PrintPreviewDialog1 = PrintPreviewDialog1
            ' ShowDialog blocks until the preview window is closed, so the controls are shown
            ' again only after the user leaves the preview.
            PrintPreviewDialog1.ShowDialog()

            bt_relances_offres_export_excel.Visible = True ' affiche le bouton
            bt_relances_offres_export_pdf.Visible = True
            bt_relances_offres_fermer.Visible = True ' affiche le bouton
            MenuStrip1.Visible = True
        Catch ex As Exception
            ' The visibility is restored here too, so an exception does not leave the form without
            ' its buttons and menu.
            bt_relances_offres_export_excel.Visible = True ' affiche le bouton
            bt_relances_offres_export_pdf.Visible = True
            bt_relances_offres_fermer.Visible = True ' affiche le bouton
            MenuStrip1.Visible = True
            Dim message_erreur_log As String = "Erreur dans le code : log_Relances_Lister_04   -   " & ex.ToString
            ' OpenMode.Output overwrites the file, so it keeps only the latest error of this kind,
            ' and file number 1 is closed right after the write.
            FileOpen(1, "erreurs/log_Relances_Lister_04.txt", OpenMode.Output)
            Print(1, message_erreur_log)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    Private Sub ImprimerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImprimerToolStripMenuItem.Click
        Try
            bt_relances_offres_export_excel.Visible = False 'cache le bouton
            bt_relances_offres_export_pdf.Visible = False
            bt_relances_offres_fermer.Visible = False 'cache le bouton
            MenuStrip1.Visible = False

            Dim pdoc As New PrintControl.ControlPrint(DataGridView1) 'Control à imprimer

            pdoc.PrinterSettings = PageSetupDialog1.PrinterSettings 'Permission Imprimante du PageSetupDialog
            pdoc.DefaultPageSettings = PageSetupDialog1.PageSettings 'Permission Imprimante du PageSetupDialog

            ' Print sends the grid straight to the printer with the copied settings, without
            ' showing a print dialog.
            pdoc.Print() 'Imprime

            bt_relances_offres_export_excel.Visible = True 'affiche le bouton
            bt_relances_offres_export_pdf.Visible = True
            bt_relances_offres_fermer.Visible = True 'affiche le bouton
            MenuStrip1.Visible = True

            ' The success sound plays only when son equals 1, while the error sound in the Catch
            ' block plays whatever son holds.
            If son = 1 Then
                My.Computer.Audio.Play("sons/Impression_Terminee.wav")
            End If
            Menu_Base.Label89.Text = "! IMPRESSION RÉUSSIE !"
            ' duree is set before sauve_reussie_clignotement is called, so the value is in place
            ' when that routine runs.
            duree = 8
            Call sauve_reussie_clignotement()
        Catch ex As Exception
            bt_relances_offres_export_excel.Visible = True 'affiche le bouton
            bt_relances_offres_export_pdf.Visible = True
            bt_relances_offres_fermer.Visible = True 'affiche le bouton
            MenuStrip1.Visible = True
            Dim message_erreur_log As String = "! Erreur dans le code : log_Relances_Lister_05 !" & vbNewLine & vbNewLine & "Description :" & vbNewLine & ex.ToString
            FileOpen(1, "erreurs/log_Relances_Lister_05.txt", OpenMode.Output)
            Print(1, message_erreur_log)
            FileClose(1)
            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
        End Try
    End Sub

    Private Sub ParamètresImpressionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ParamètresImpressionToolStripMenuItem.Click

        Dim pdoc As New PrintControl.ControlPrint(DataGridView1) 'Control à imprimer

        ' After the dialog closes, PageSetupDialog1 keeps the settings the user chose, and the
        ' preview and print handlers read them from it.
        PageSetupDialog1.Document = pdoc ' Affectation d'un objet ControlPrint qui ici est un DataGridView

        ' Choisir et voir les réglages de son imprimante
        PageSetupDialog1.ShowDialog()

    End Sub

    Private Sub FermerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FermerToolStripMenuItem.Click
        ' The window fades first and is then closed, and closing raises FormClosed, which calls
        ' AnimateWindow again.
        AnimateWindow(Me.Handle.ToInt32, 1000, winHide Or winBlend)
        Me.Close()
    End Sub

    Private Sub AideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AideToolStripMenuItem.Click
        ' Opens the help file at a relative path, at its keyword index for the entry given as the
        ' last argument.
        Help.ShowHelp(Me, "Aides\Emploi Suivi Aide.chm", HelpNavigator.KeywordIndex, "Lister les Relances")
    End Sub

    Private Sub bt_infos_relances_Click(sender As Object, e As EventArgs) 'boutton infos
        ' Shows the info form without blocking, so this form stays usable while it is open.
        Relances_Infos.Show() 'apelle la form d information l image de l'attente ou du Délai

    End Sub

End Class
