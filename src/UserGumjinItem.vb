''' <summary>
''' Empty class with no members, state or behavior.
''' </summary>
Public Class UserGumjinItem

End Class
