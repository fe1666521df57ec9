Module ExtensionModule
    <Runtime.CompilerServices.Extension>
    Public Function YmdToString(ymd As String) As String
        If Not IsNumeric(ymd) OrElse ymd.Length <> 8 Then Return Nothing
        ' Digits are regrouped only, e.g. 20240131 becomes 2024-01-31.
        Return Format(Val(ymd), "0000-00-00")
    End Function
End Module
