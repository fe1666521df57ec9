''' <summary>
''' Integer-backed values for no selection (0), patient (1) and guardian (2).
''' </summary>
Friend Enum SignType As Integer
    NOT_SELECTED = 0
    PATIENT = 1
    GUARDIAN = 2
End Enum
