''' <summary>
''' The class body is empty and declares no members here.
''' </summary>
Class PrintControl

End Class
