' pelnodexVarSetup: the setup and user records shared by the maker's programs.
Namespace pelnodexVarSetup
    Public Class clsVarSetup
        ''' <summary>Server setup (setup table, su_kwamok '00'); filled by modCommon.SetupLoad.</summary>
        Public Structure SuRec
            Public DBDir As String, JinryoDir As String, MisDir As String, DBEtc As String
            Public ARinterlockP As String, DdocdocUsePC As String, JuyoKwamok As String, GumsaWanPatientSeen As String
            Public AutoRegist As Boolean, IbwonYn As Boolean, HanbangYn As Boolean, PBarcodeMsg As Boolean
            Public UsePatientBarcodePrint As Boolean, YeyakNotAuto As Boolean
            Public Setup5 As String, Setup33 As String, Setup62 As String, Setup63 As String, Setup86 As String
            Public Setup119 As String, Setup122 As String, Setup138 As String, Setup139 As String, Setup153 As String
            Public Setup168 As String, Setup189 As String, Setup199 As String, Setup219 As String, Setup220 As String
            Public Setup221 As String, Setup222 As String, Setup237 As String, Setup243 As String
        End Structure

        ''' <summary>Per-site (사업장) setup (setup table, su_kwamok = site code '01'..).</summary>
        Public Structure KwaSuRec
            Public Yoyangno As String, SangHo As String, TelNo As String, SaupNo As String, Daepyo As String
            Public kSetup10 As String, kSetup11 As String
        End Structure

        ''' <summary>Logged-in user; a* = "1" when the program permission allows it (authReadFromID).</summary>
        Public Structure userRecord
            Public ID As String, Name As String
            Public aInsert As String, aUpdate As String, aDelete As String, aPrint As String
            Public plogAuto As Long
        End Structure
    End Class

    ''' <summary>Imported by the code; holds nothing it uses.</summary>
    Public Module modVarSetup
    End Module
End Namespace
