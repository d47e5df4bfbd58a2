''' <summary>
''' Form that moves itself to a fixed position, 400 across and 260 down, whenever it loads.
''' </summary>
Public Class AIDE
    Private Sub AIDE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Location = New Point(400, 260)

    End Sub


    Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged

    End Sub
End Class
