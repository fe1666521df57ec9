' pelnodexSetup: imported by the code; no member is used.
Namespace pelnodexSetup
    Public Class clsSetup
    End Class
End Namespace
