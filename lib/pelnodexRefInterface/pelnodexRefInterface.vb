' pelnodexRefInterface: imported by the code; no member is used.
Namespace pelnodexRefInterface
    Public Class iMedic
    End Class
    Public Module modRefInterface
    End Module
End Namespace
