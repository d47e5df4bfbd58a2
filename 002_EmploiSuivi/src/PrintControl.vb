''' <summary>
''' Impression d'un contrôle (la grille) sur la page.
''' </summary>
Class PrintControl

    Public Class ControlPrint
        Inherits System.Drawing.Printing.PrintDocument

        Private ctrl As Control

        Public Sub New(ctrl As Control)
            Me.ctrl = ctrl
        End Sub

        ' Les formulaires donnent PageSetupDialog1.PageSettings, vide tant qu'aucune mise en page
        ' n'a été choisie : .NET prend alors la page par défaut de l'imprimante, Mono la laisse vide.
        Protected Overrides Sub OnBeginPrint(e As System.Drawing.Printing.PrintEventArgs)
            If DefaultPageSettings Is Nothing Then DefaultPageSettings = New System.Drawing.Printing.PageSettings(PrinterSettings)
            MyBase.OnBeginPrint(e)
        End Sub

        ' Dessine le contrôle dans une image puis l'image dans les marges de la page.
        Protected Overrides Sub OnPrintPage(e As System.Drawing.Printing.PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            Using bmp As New Bitmap(ctrl.Width, ctrl.Height)
                ctrl.DrawToBitmap(bmp, New Rectangle(0, 0, ctrl.Width, ctrl.Height))
                Dim zone As Rectangle = e.MarginBounds
                Dim echelle As Double = Math.Min(1, Math.Min(zone.Width / bmp.Width, zone.Height / bmp.Height))
                e.Graphics.DrawImage(bmp, zone.Left, zone.Top, CInt(bmp.Width * echelle), CInt(bmp.Height * echelle))
            End Using
            e.HasMorePages = False
        End Sub
    End Class

End Class
