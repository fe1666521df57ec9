' pelnodexRefInterface: the interface records shared with the partner-app links.
Namespace pelnodexRefInterface
    Public Class iMedic
    End Class
    Public Module modRefInterface
        ''' <summary>MediHome's answer to a sent notification: its kind (0-7 are notifications), "OK" or an error, and the mhalimresult row.</summary>
        Public Class MedihomeResult
            Public ResultType As Integer
            Public Result As String = ""
            Public MharAuto As Long
        End Class
    End Module
End Namespace
