''' <summary>Chaque fenêtre du programme se construit et s'ouvre : ses ressources sont là.</summary>
<Collection("Ui")>
Public Class FormesTests

    <Fact>
    Public Sub Chaque_fenetre_s_ouvre()
        Ui.Run(Sub()
                   Connecte()
                   Dim types = GetType(Menu_Base).Assembly.GetTypes().Where(Function(t) GetType(Form).IsAssignableFrom(t) AndAlso Not t.IsAbstract).OrderBy(Function(t) t.Name).ToList()
                   Assert.True(types.Count >= 30, types.Count.ToString())
                   For Each t In types
                       Dim fenetre = CType(Activator.CreateInstance(t), Form)
                       fenetre.Show()
                       Ui.Attendre(20)
                       Assert.True(fenetre.Visible, t.Name)
                       fenetre.Hide()
                       ' Fermer la connexion ou la fenêtre principale arrête le programme.
                       If t IsNot GetType(CODE_Acceuil) AndAlso t IsNot GetType(Menu_Base) Then fenetre.Dispose()
                   Next
               End Sub)
    End Sub

End Class
