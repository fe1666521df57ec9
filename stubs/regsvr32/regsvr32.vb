' Stand-in for Windows' regsvr32.exe: COM registration has no meaning here (CreateObject finds the stand-in classes by ProgId), so it only ends.
Module regsvr32
    Function Main(args As String()) As Integer
        Return 0
    End Function
End Module
