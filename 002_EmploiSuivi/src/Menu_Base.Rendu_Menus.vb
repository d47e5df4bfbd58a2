' Provides a menu renderer nested in the Menu_Base form that paints every menu item flat blue,
' lighter when selected, and draws each separator as a blue band crossed by a black line over a
' white line.
Partial Class Menu_Base
    Inherits System.Windows.Forms.Form

    Public Class MenuRendererDark
        Inherits ToolStripProfessionalRenderer

        Dim ColorUnsel As Color
        Dim ColorSel As Color

        Public Sub New()
            ColorUnsel = Color.DodgerBlue
            ColorSel = Color.LightSkyBlue
        End Sub

        Protected Overrides Sub OnRenderMenuItemBackground(ByVal e As ToolStripItemRenderEventArgs)
            Dim r As New Rectangle(Point.Empty, e.Item.Size)
            ' IIf returns Object, converted back to Color here; the whole item area from its own
            ' origin is filled either way.
            Dim c As Color = IIf(e.Item.Selected, ColorSel, ColorUnsel)
            Using brush As SolidBrush = New SolidBrush(c)
                e.Graphics.FillRectangle(brush, r)
            End Using
        End Sub

        Protected Overrides Sub OnRenderSeparator(ByVal e As ToolStripSeparatorRenderEventArgs)
            ' The base separator is drawn first, then covered by the full blue fill, so only the
            ' two lines below stay visible.
            MyBase.OnRenderSeparator(e)
            Using brush As Brush = New SolidBrush(Color.DodgerBlue)
                Dim rect As New Rectangle(0, 0, e.Item.Width, e.Item.Height)
                e.Graphics.FillRectangle(brush, rect)
            End Using

            ' Lines start 32 pixels in, so a 200-pixel-wide separator gets 168-pixel lines on rows
            ' 3 and 4.
            Dim rect2 As New Rectangle(32, 3, e.Item.Width - 32, 1)
            e.Graphics.FillRectangle(Brushes.Black, rect2)
            Dim rect3 As New Rectangle(32, 4, e.Item.Width - 32, 1)
            e.Graphics.FillRectangle(Brushes.White, rect3)
        End Sub
    End Class

End Class
