' pelnodexClass: imported by the code; no member is used.
Namespace pelnodexClass
    Public Module modClass
    End Module
End Namespace
