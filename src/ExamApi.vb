' Turns a patient's inputs into a chain of exam-service requests and flattens returned exam rows
' into per-type detail entries. FetchCheckExam validates the inputs through IsValidArgsCheck. That
' call also fills an ExamCheckRecord with the key, institution number, year and service type. The
' same record then goes to every ExamRequestApiSend call, so changes made during retries carry
' into later requests. After the first personal-info request, ApiResultCheck turns known error
' texts into user messages. Every failure reaches the caller as ExamValidException.
' GetGumjinSebuDataList and GetGumjinSebuData separately map exam rows to pairs of row and detail
' type code.
Imports pelnodexModCommon.modCommon
Imports talteVio.modEMRJupsu
Imports Newtonsoft.Json
''' <summary>
''' 일반 건강검진대상자 조회 정리
''' </summary>
Public Class HsApi

    ''' <summary>
    ''' View올 취득, 문진표 화면정보 제공서비스 샘플
    ''' </summary>
    Public Shared Function GetGumjinSebuDataList(ByVal GumjinDataList As ExamGumjinDataList) As List(Of GumjinSebuDataList)
        ' Rows whose pattern code GetGumjinSebuData does not recognise give Nothing and are
        ' skipped. D1 and D2 rows add two entries each, so the result length need not match
        ' GumjinRows, and an empty GumjinRows gives an empty list.
        Dim res = New List(Of GumjinSebuDataList)
        Dim Counter As Integer
        For Counter = 0 To GumjinDataList.GumjinRows.Count - 1

            Dim data = GetGumjinSebuData(GumjinDataList.GumjinRows(Counter))
            If Not data Is Nothing Then
                res.AddRange(data)
            End If
        Next
        Return res
    End Function

    ''' <summary>
    ''' View올 취득, 문진표 화면정보 제공서비스 샘플
    ''' </summary>
    Public Shared Function GetGumjinSebuData(ByVal gj As ExamGumjinRow) As List(Of GumjinSebuDataList)
        Dim res As List(Of GumjinSebuDataList)
        Dim datas = New List(Of GumjinSebuDataList)
        Dim Canser As GumjinSebuDataList = New GumjinSebuDataList
        Dim SebuDataD2 As GumjinSebuDataList = New GumjinSebuDataList
        ' Each recognised pattern code maps to one or two fixed detail codes. For example, a "D2"
        ' row yields two entries, with codes "05" and "17", both pointing at the same row. Unknown
        ' codes return Nothing rather than an empty list.
        Select Case gj.HcTargetPatternCode
            Case "A0" ' 영유이
                Canser = GetSebuData(gj, "01")
                datas.Add(Canser)
            Case "D1" ' 1회폐암 ,수면위내시경
                Canser = GetSebuData(gj, "04")
                SebuDataD2 = GetSebuData(gj, "15")
                datas.Add(Canser)
                datas.Add(SebuDataD2)
            Case "D2" ' 2회폐암 수면위내시경
                Canser = GetSebuData(gj, "05")
                SebuDataD2 = GetSebuData(gj, "17")
                datas.Add(Canser)
                datas.Add(SebuDataD2)
            Case "D3" ' 2회유방암
                Canser = GetSebuData(gj, "06")
                datas.Add(Canser)
            Case "D4" ' 2회간암
                Canser = GetSebuData(gj, "08")
                datas.Add(Canser)
            Case "D5" ' 2회-자궁경부암
                Canser = GetSebuData(gj, "07")
                datas.Add(Canser)
            Case "D7" ' 1회폐암
                Canser = GetSebuData(gj, "04")
                datas.Add(Canser)
            Case Else
                Return Nothing
        End Select
        res = datas
        Return res
    End Function

    Public Shared Function GetSebuData(ByVal gj As ExamGumjinRow, ByVal SebuYuhyung As String) As GumjinSebuDataList

        ' Pairs the row with the code without examining the row itself.
        Return New GumjinSebuDataList() With {.Gj = gj, .SebuYuhyung = SebuYuhyung}
    End Function

    ''' <summary>
    ''' An empty string means no known error was found, so callers treat "" as success. The login
    ''' text is searched in the whole response, while the IP and institution texts are matched only
    ''' inside the ERROR_MSG element.
    ''' </summary>
    Private Shared Function ApiResultCheck(ByVal XmlData$) As String
        'API호출시 오류가 나는 원인은 신청기관이 아닌경우
        If XmlData = "" Then
            Return ""
        Else
            Dim ErrMsg = ExtractXmlValue(XmlData, "ERROR_MSG")
            If XmlData.Contains("로그인정보가 없습니다") Then
                Return "로그인정보가 없습니다. 건강검진업무포털에 당일 로그인한 기록이 필요합니다."
            ElseIf ErrMsg.Contains("허용된 IP가 아닙니다.") Then
                Return "허용된 IP가 아닙니다. 건강관리포털시스템에 공인IP 등록이 필요합니다."
            ElseIf Not ErrMsg.Contains("검진대상자가 아닙니다.") AndAlso ErrMsg.Contains("서비스 신청기관이 아닙니다.") Then
                Return "서비스 신청기관이 아닙니다. 건강관리포털시스템에 검진대상자 API 신청이 필요합니다."
            Else
                Return ""
            End If
        End If

    End Function

    ''' <summary>
    ''' Returns the first failing check's message, or "" when all pass. The first four checks return
    ''' before ecRecord is touched; later steps fill ecRecord as they go.
    ''' </summary>
    Private Shared Function IsValidArgsCheck(args As CheckExamArgs,
                                             ByRef ecRecord As ExamCheckRecord) As String
        Dim Err As String = ""
        If args.Jinchal = "" Then Return "진료실을 선택해주세요."
        If args.Jumin = "" Then Return "주민번호가 입력되지 않았습니다."
        If args.Suname = "" Then Return "수진자명이 입력되지 않았습니다."
        If args.Ymd = "" Then Return "일자를 확인해주세요."
        Dim Kw = KwamokSeek(myCon, args.Jinchal, args.Ymd)
        ' The comparison is on strings, so any code sorting at or above "80" is rejected.
        If Kw >= "80" Then Return "양방으로만 검진자격확인이 가능합니다."
        Dim Saup = JinchalSaupSeek(args.Jinchal, args.Ymd, "")
        ecRecord.Saup = Saup
        ' Saup codes "01" to "04" select the matching numbered key from the base list; any other
        ' value falls back to the single key in BaseListR.
        Select Case Saup
            Case "01"
                ecRecord.Key = clsBaseList.Seeks("검진실", "검진API인증키1", "bl_myung")
            Case "02"
                ecRecord.Key = clsBaseList.Seeks("검진실", "검진API인증키2", "bl_myung")
            Case "03"
                ecRecord.Key = clsBaseList.Seeks("검진실", "검진API인증키3", "bl_myung")
            Case "04"
                ecRecord.Key = clsBaseList.Seeks("검진실", "검진API인증키4", "bl_myung")
            Case Else
                ecRecord.Key = Trim(BaseListR.검진실.자격확인API인증키 & "")
        End Select
        ' A blank configured institution number falls back to the per-Saup record's value.
        ecRecord.YoyangNo = If(Trim(BaseListR.검진실.검진기관기호 & "") = "",
                                WKSREC(Saup).Yoyangno, BaseListR.검진실.검진기관기호)
        Dim Jumin = NaiGaesan2(args.Ymd, args.Jumin, ecRecord.Sex)
        ' Compares strings: when the first three characters returned by NaiGaesan2 sort at or
        ' below "006", the year becomes "0000". Otherwise it is the first four characters of Ymd,
        ' so Ymd "20240315" gives "2024".
        If Left(Jumin, 3) <= "006" Then ecRecord.YY = "0000" Else ecRecord.YY = Left(args.Ymd, 4)
        ecRecord.ServiceType = ServiceTypeRead(Jumin)
        ' Key and institution number are checked only after every field is filled, so these two
        ' failures still leave ecRecord populated.
        If ecRecord.YoyangNo = "" Then Return "요양기호를 확인해주세요."
        If ecRecord.Key = "" Then Return "자격확인 인증키가 등록되지 않았습니다."
        Return Err
    End Function

    ''' <summary>
    ''' 검진자격확인,검진정보 제공서비스 호출하여 결과 받아오기
    ''' </summary>
    Public Shared Async Function FetchCheckExam(args As CheckExamArgs) As Task(Of CheckExamResult)
        Dim Err As String = ""
        Dim ecRecord = New ExamCheckRecord
        Dim result As New CheckExamResult
        ' suclient.ini [NHIS] ExamApiUrl may name another address of the service.
        ecRecord.ExamUrl = IniFile_Read(BasePath & "\suclient.ini", "NHIS", "ExamApiUrl")
        If ecRecord.ExamUrl = "" Then ecRecord.ExamUrl = "https://sis.nhis.or.kr/openapi/hpte100/provideHccInfo.do"
        Err = IsValidArgsCheck(args, ecRecord) '입력값 체크
        If Err <> "" Then Throw New ExamValidException(Err)

        ' The outcome of this first "1" request is read through ExamResultMsg, so the error check
        ' has to follow it directly.
        result.InjukDataList = Await ExamRequestApiSend(Of ExamInjukDataList)("1", args, ecRecord).ConfigureAwait(False)

        Err = ApiResultCheck(ExamResultMsg) '결과메시지 체크
        If Err <> "" Then Throw New ExamValidException(Err)
        '인적정보제공 서비스
        If result.InjukDataList.InjukRows.Count = 0 Then '결과없는 경우 서비스유형 반대로 돌려서 다시 수신
            If ecRecord.ServiceType = "1" Then
                ecRecord.ServiceType = "2"
            Else
                ecRecord.ServiceType = "1"
            End If
            result.InjukDataList = Await ExamRequestApiSend(Of ExamInjukDataList)("1", args, ecRecord)
        End If
        If result.InjukDataList.InjukRows.Count = 0 Then
            If ecRecord.YY <> "0000" Then ecRecord.YY = Val(ecRecord.YY) - 1
            result.InjukDataList = Await ExamRequestApiSend(Of ExamInjukDataList)("1", args, ecRecord)
        End If
        If result.InjukDataList.InjukRows.Count = 0 Then '결과없는 경우 서비스유형 반대로 돌려서 다시 수신
            If ecRecord.ServiceType = "1" Then
                ecRecord.ServiceType = "2"
            Else
                ecRecord.ServiceType = "1"
            End If
            result.InjukDataList = Await ExamRequestApiSend(Of ExamInjukDataList)("1", args, ecRecord)
        End If
        ' Reached only when all four attempts returned no rows.
        If result.InjukDataList.InjukRows.Count = 0 Then Throw New ExamValidException("해당 환자의 인적정보로 조회되지 않습니다. 인적정보를 다시 확인해주세요.")
        '검진자격확인서비스
        result.GumjinDataList = Await ExamRequestApiSend(Of ExamGumjinDataList)("2", args, ecRecord)
        '수검내역조회
        result.SugumDataList = Await ExamRequestApiSend(Of ExamSugumDataList)("3", args, ecRecord)
        ' 받아온 인적사항 API의 서비스타입으로 다시적용
        result.ServiceType = ecRecord.ServiceType
        Return result
    End Function

End Class

''' <summary>
''' Inputs to FetchCheckExam; each of the four must be non-empty or validation stops with a message.
''' </summary>
Public Class CheckExamArgs
    Public Property Jinchal As String
    Public Property Jumin As String
    Public Property Ymd As String
    Public Property Suname As String
End Class

''' <summary>
''' Holds the three service responses plus the service type that produced the personal-info result.
''' </summary>
Public Class CheckExamResult
    Public Property InjukDataList As ExamInjukDataList
    Public Property GumjinDataList As ExamGumjinDataList
    Public Property SugumDataList As ExamSugumDataList
    Public Property ServiceType As String
End Class

''' <summary>
''' One pairing of an exam row with a detail type code, as built by GetSebuData.
''' </summary>
Public Class GumjinSebuDataList
    Public Property Gj As ExamGumjinRow
    Public Property SebuYuhyung As String
End Class
