' pelnodexModels: imported by the code; no member is used.
Namespace pelnodexModels
    Public Module modEnums
    End Module
    Public Class CommonModel
    End Class
    Public Class Inside
    End Class
    Public Class Model
    End Class
End Namespace
