' Stand-in for the COM component prjeXec.clseXec (prjeXec.dll) that starts the auto-updater: CreateObject finds it by its ProgId.
Namespace prjeXec

    <Runtime.InteropServices.ProgId("prjeXec.clseXec")>
    Public Class clseXec
        ''' <summary>Starts the command line "program arguments" when the program is there.</summary>
        Public Sub exec(commandLine As String)
            Dim p As Integer = commandLine.IndexOf(".exe ", StringComparison.OrdinalIgnoreCase)
            Dim file As String = If(p < 0, commandLine, commandLine.Substring(0, p + 4))
            If Not IO.File.Exists(file) Then Return
            Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo(file, If(p < 0, "", commandLine.Substring(p + 5))) With {.UseShellExecute = False})
        End Sub
    End Class

End Namespace
