Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

''' <summary>
''' Fait tourner le code des tests sur un seul fil d'interface (les instances par défaut des
''' formulaires de My.Forms sont propres à chaque fil) et répond aux boîtes de message modales.
''' </summary>
Public Module Ui

    Private ReadOnly travaux As New BlockingCollection(Of Action)
    Private fil As Thread
    Private minuterie As System.Windows.Forms.Timer

    ''' <summary>Textes des boîtes de message fermées par le test, dans l'ordre.</summary>
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>Réponses à donner aux prochaines boîtes ; vide : le premier bouton (OK, Oui).</summary>
    Public ReadOnly Reponses As New Queue(Of DialogResult)

    Public Sub Run(action As Action)
        SyncLock travaux
            If fil Is Nothing Then
                fil = New Thread(AddressOf Boucle) With {.IsBackground = True}
                fil.SetApartmentState(ApartmentState.STA)
                fil.Start()
            End If
        End SyncLock
        Dim fini As New ManualResetEventSlim(False)
        Dim erreur As ExceptionDispatchInfo = Nothing
        travaux.Add(Sub()
                        Try
                            Messages.Clear()
                            Reponses.Clear()
                            action()
                        Catch ex As Exception
                            erreur = ExceptionDispatchInfo.Capture(ex)
                        Finally
                            fini.Set()
                        End Try
                    End Sub)
        If Not fini.Wait(TimeSpan.FromMinutes(3)) Then Throw New TimeoutException("fil d'interface bloqué")
        If erreur IsNot Nothing Then erreur.Throw()
    End Sub

    Private Sub Boucle()
        minuterie = New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler minuterie.Tick, AddressOf RepondreAuxMessages
        minuterie.Start()
        For Each travail In travaux.GetConsumingEnumerable()
            travail()
        Next
    End Sub

    ''' <summary>Laisse tourner la boucle des messages (minuteries, fondus) pendant ms.</summary>
    Public Sub Attendre(ms As Integer)
        Dim fin = Date.Now.AddMilliseconds(ms)
        While Date.Now < fin
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    Private Sub RepondreAuxMessages(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.GetType().Name <> "MessageBoxForm" OrElse Not f.Visible Then Continue For
            Messages.Add(f.Text & ": " & TexteDe(f))
            Dim voulu As DialogResult? = If(Reponses.Count > 0, Reponses.Dequeue(), CType(Nothing, DialogResult?))
            Dim boutons = f.Controls.OfType(Of Button)().ToList()
            Dim bouton = If(voulu.HasValue, boutons.FirstOrDefault(Function(b) b.DialogResult = voulu.Value OrElse b.Text.Replace("&", "") = voulu.Value.ToString()), boutons.OrderBy(Function(b) b.Left).FirstOrDefault())
            If bouton IsNot Nothing Then bouton.PerformClick() Else f.Close()
        Next
    End Sub

    Private Function TexteDe(f As Form) As String
        For Each champ In f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic)
            If champ.FieldType Is GetType(String) Then
                Dim valeur = TryCast(champ.GetValue(f), String)
                If valeur IsNot Nothing AndAlso valeur <> f.Text Then Return valeur
            End If
        Next
        Return ""
    End Function

    ''' <summary>Un dossier vide, nouveau, dans le dossier temporaire.</summary>
    Public Function DossierTemporaire() As String
        Dim d = IO.Path.Combine(IO.Path.GetTempPath(), "emploi_tests_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(d)
        Return d
    End Function

End Module
