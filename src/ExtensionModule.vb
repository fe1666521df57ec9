Module ExtensionModule
    <Runtime.CompilerServices.Extension>
    Public Function YmdToString(ymd As String) As String
        ' Its digits: a screening row shown in frmExamCheck2 holds its period as "yyyy년 MM월 dd일".
        ymd = Text.RegularExpressions.Regex.Replace(ymd & "", "\D", "")
        If Not IsNumeric(ymd) OrElse ymd.Length <> 8 Then Return Nothing
        ' Digits are regrouped only, e.g. 20240131 becomes 2024-01-31.
        Return Format(Val(ymd), "0000-00-00")
    End Function
End Module
