' pelnodexCalculateStructure: record structures of patient, insurance, visit and receipt rows.
Namespace pelnodexCalculateStructure
    ''' <summary>
    ''' Has no members of its own; the record structures are nested in it, so importing
    ''' clsCalculateStructure brings them into scope, as UserCertificateList does for jsRecord.
    ''' </summary>
    Public Class clsCalculateStructure
        ''' <summary>Patient master row (wj).</summary>
        Public Structure wjRecord
            ''' <summary>
            ''' Being a Structure, a wjRecord is copied on each assignment and each ByVal pass, so
            ''' setting a field on a copy leaves the original unchanged.
            ''' </summary>
            Public Auto As Long
            Public Chart As String, Suname As String, cSuname As String, Jumin As String, Sex As String, birthDay As String
            Public Tel As String, hpTel As String, HpNo As String, Email As String, Post As String, Juso As String, Bunji As String
            Public Fymd As String, Lymd As String, Chamgo As String, Memo As String, Rtf As String
            Public Kwamok As String, Jinchal As String, pDoctor As String, Xray As String, ibDC As String, weDC As String
            Public Gongje As String, Mansung As String, Marry As String, bigupChk As String, Black As String, Um As String
            Public Wekuk As String, Hanbang As String, Pregnant As String, motherJumin As String, motherName As String
            Public ptSeq As String, MediHomeNoSend As String
            Public Etc2 As String, Etc4 As String, Etc8 As String, Etc9 As String, Etc10 As String, Etc13 As String
            Public Etc14 As String, Etc15 As String, Etc20 As String, Etc21 As String, Etc22 As String, Etc25 As String
        End Structure

        ''' <summary>Receipt key (sn/sd): site, in/out-patient, chart, type, room, date, day.</summary>
        Public Structure reSnRecord
            ''' <summary>
            ''' clsChPrint.chPrint reads these same members by name from its rtn argument: it slices
            ''' Ymd as yyyyMMdd, turns Saup into an index into wks and uses the rest to match the
            ''' history rows.
            ''' </summary>
            Public Saup As String, Weibgu As String, Chart As String, Yuhyung As String, Jinchal As String
            Public Ymd As String, Dd As String
        End Structure

        ''' <summary>Visit key (jr).</summary>
        Public Structure jrRecord
            ''' <summary>
            ''' Carries the Chart, Yuhyung, Jinchal and Ymd of reSnRecord, without the site,
            ''' in/out-patient and day parts.
            ''' </summary>
            Public Chart As String, Yuhyung As String, Jinchal As String, Ymd As String
        End Structure

        ''' <summary>Certificate row (js); only passed through.</summary>
        Public Structure jsRecord
            ''' <summary>
            ''' UserCertificateList.SearchList reads only Code, keeps the non-empty ones and limits
            ''' its js query to them with an IN list.
            ''' </summary>
            Public Code As String
        End Structure

        ''' <summary>Insurance row (bh).</summary>
        Public Structure bhRecord
            Public Yuhyung As String, Jongbl As String, Piboname As String
        End Structure
    End Class

    ' Namespaces and types the code imports without using a member.
    Public Class clsCalculate
        Public Class clsCalcfunc
        End Class
        Public Class clsKwanri
        End Class
        Public Class clsTuyakDlg
        End Class
    End Class
    Public Module modCalculate
    End Module
    Public Module modCalculateGlobal
    End Module
    Public Class CalculateRepository
    End Class
    Public Class cCalculateStructure
    End Class
    Public Class ClsCalculateStructureQuery
    End Class
    Namespace modCalculateStructure
        Public Class SijuCalculate
        End Class
        Public Class StackPercent
        End Class
        Public Class SurgeryCalcurate
        End Class
        Public Class UserData
        End Class
    End Namespace
End Namespace
