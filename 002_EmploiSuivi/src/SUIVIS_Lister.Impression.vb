Partial Public Class SUIVIS_Lister
    Inherits System.Windows.Forms.Form

    ' -------------------------------------------------------------------------------------------------
    ' MENU CONTEXTUEL
    '---------------------------------------------------------------------------------------------------


    ' APERCU AVANT IMPRESSION
    Private Sub AperçuImpressionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AperçuImpressionToolStripMenuItem.Click
        ' The buttons and the menu stay hidden while the grid is being printed.
        Try
            ' on cache les autres boutons 
            Me.bt_lister_suivis_export_excel.Visible = False ' bouton export excel    
            Me.bt_lister_suivis_export_pdf.Visible = False ' bouton export pdf
            Me.bt_modif_suivis_fermer.Visible = False ' bouton fermer
            Me.MenuStrip1.Visible = False

            Dim OBJ As New PrintControl.ControlPrint(CType(Me.DataGridView1, Control)) ' création de l'objet obj avec le datagridview + paramètre impression 
            Me.PrintPreviewDialog1.Document = OBJ ' apércu du document OBJ

            ' The preview reuses the page options stored in PageSetupDialog1, so paper and
            ' orientation chosen from the settings menu apply here.
            OBJ.PrinterSettings = Me.PageSetupDialog1.PrinterSettings ' recup param imprimate page
            OBJ.DefaultPageSettings = Me.PageSetupDialog1.PageSettings ' chg param page
            With PrintPreviewDialog1
                Me.PrintPreviewDialog1 = PrintPreviewDialog1
                ' ShowDialog blocks until the preview window is closed, so the buttons and menu
                ' only come back after that.
                .ShowDialog() ' afficher un apperçu
            End With

            ' on remet tous les bouton à visible
            Me.bt_lister_suivis_export_excel.Visible = True ' bouton export excel    
            Me.bt_lister_suivis_export_pdf.Visible = True ' bouton export pdf
            Me.bt_modif_suivis_fermer.Visible = True ' bouton fermer
            Me.MenuStrip1.Visible = True

        Catch ex As Exception
            Me.bt_lister_suivis_export_excel.Visible = True ' bouton export excel    
            Me.bt_lister_suivis_export_pdf.Visible = True ' bouton export pdf
            Me.bt_modif_suivis_fermer.Visible = True ' bouton fermer
            Me.MenuStrip1.Visible = True
            Dim result As String = "Erreur dans le code : log_Lister_Suivis_04" & "   -   " & ex.ToString()

            ' OpenMode.Output replaces the file each time, so only the last error from the preview
            ' is kept.
            FileOpen(1, "erreurs/log_Lister_Suivis_04.txt", OpenMode.Output)
            Print(1, result)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
            Exit Sub
        End Try
    End Sub

    ' IMPRIMER
    Private Sub ImprimerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimerToolStripMenuItem.Click
        Try
            ' on cache les autres boutons 
            Me.bt_lister_suivis_export_excel.Visible = False ' bouton export excel    
            Me.bt_lister_suivis_export_pdf.Visible = False ' bouton export pdf
            Me.bt_modif_suivis_fermer.Visible = False ' bouton fermer
            Me.MenuStrip1.Visible = False

            Dim OBJ As New PrintControl.ControlPrint(CType(Me.DataGridView1, Control))
            OBJ.PrinterSettings = Me.PageSetupDialog1.PrinterSettings
            OBJ.DefaultPageSettings = Me.PageSetupDialog1.PageSettings
            ' Reached only after the page options have been copied, so the printout matches the
            ' preview.
            OBJ.Print()

            ' on remet tous les bouton à visible
            Me.bt_lister_suivis_export_excel.Visible = True ' bouton export excel    
            Me.bt_lister_suivis_export_pdf.Visible = True ' bouton export pdf
            Me.bt_modif_suivis_fermer.Visible = True ' bouton fermer
            Me.MenuStrip1.Visible = True

            ' impression réussite : son et petit message bas à gauche
            If son = 1 Then
                My.Computer.Audio.Play("sons/Impression_Terminee.wav")
            End If
            Menu_Base.Label89.Text = "! IMPRESSION RÉUSSIE !"
            duree = 8
            Call sauve_reussie_clignotement()

        Catch ex As Exception
            Me.bt_lister_suivis_export_excel.Visible = True ' bouton export excel    
            Me.bt_lister_suivis_export_pdf.Visible = True ' bouton export pdf
            Me.bt_modif_suivis_fermer.Visible = True ' bouton fermer
            Me.MenuStrip1.Visible = True
            Dim result As String = "! " & "Erreur dans le code : log_Lister_Suivis_05" & " !" & vbCrLf & vbCrLf & "Description :" & vbCrLf & ex.ToString()

            ' OpenMode.Output replaces the file each time, so only the last print error is kept.
            FileOpen(1, "erreurs/log_Lister_Suivis_05.txt", OpenMode.Output)
            Print(1, result)
            FileClose(1)

            My.Computer.Audio.Play("sons/679.wav")
            Message_Erreur.erreur()
            Exit Sub
        End Try
    End Sub

    ' PARAMETRES IMPRESSION (orientation, format papier...)
    Private Sub ParamètresImpressionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ParamètresImpressionToolStripMenuItem.Click
        Dim OBJ As New PrintControl.ControlPrint(CType(Me.DataGridView1, Control)) ' création de l'objet obj avec le datagridview + paramètre impression 
        ' Assigning the document lets the dialog edit this print object's page options; the
        ' preview and print handlers then read them back from PageSetupDialog1.
        Me.PageSetupDialog1.Document = OBJ
        Me.PageSetupDialog1.ShowDialog()
    End Sub

End Class
