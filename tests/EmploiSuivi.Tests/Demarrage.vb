<Collection("Ui")>
Public Class Demarrage
    <Fact>
    Public Sub Ouvre()
        Ui.Run(Sub()
                   Dim f As New CODE_Acceuil()
                   f.Show()
                   Ui.Attendre(200)
                   Assert.True(f.Visible)
                   f.Hide()
               End Sub)
    End Sub
End Class
