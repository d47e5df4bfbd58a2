''' <summary>
''' Trait horizontal de la fenêtre de connexion : un contrôle plein dans sa couleur de fond.
''' </summary>
Public Class LigneHorizontale
    Inherits Control

    Public Sub New()
        Me.SetStyle(ControlStyles.Selectable, False)
        Me.TabStop = False
    End Sub

End Class
