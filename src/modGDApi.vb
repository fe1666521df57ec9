Module modGDApi
    ''' <summary>
    ''' Callback signature passed to gdl_init; the reply arrives as an unmanaged pointer plus a byte
    ''' length, not as a String.
    ''' </summary>
    Public Delegate Function gdl_fncb(ByVal pjson As IntPtr, ByVal nlen As Integer) As Integer
    Public Delegate Sub fntextboxdisplay(ByVal json As String)

    '문자셋 및 병원코드 설정
    Public Declare Function gdl_init Lib "gdbridge.dll" Alias "gdl_init" (ByVal nchartcode As Integer, ByVal phospitalcode As System.Text.StringBuilder, ByVal ninittype As Integer, ByVal cb As gdl_fncb) As Integer

    '서버로 요청 전문 전송(GDBridge 가 제공하는 서버로 전문을 보냅니다. ( 동기식 ).
    Public Declare Function gdl_sendrequest Lib "gdbridge.dll" Alias "gdl_sendrequest" (ByVal pjson As System.Text.StringBuilder, ByVal nlen As Integer) As IntPtr

    '서버로 부터 받은 결과에 대한 응답 전송(수신받은 json 전문에서 jobid, responsestatus, status, responseErrorStatus 값 수정).
    '최초 요청전문의 jobid 는 변경 할 수 없습니다. 변경 요청시 전문 파싱오류 입니다.
    Public Declare Function gdl_sendresponse Lib "gdbridge.dll" Alias "gdl_sendresponse" (ByVal pjson As System.Text.StringBuilder, ByVal nlen As Integer) As Integer

    '요청 전문에서 jobid 가져오기
    Public Declare Function gdl_getjobid Lib "gdbridge.dll" Alias "gdl_getjobid" (ByVal pid As System.Text.StringBuilder, ByRef nlen As Integer) As Integer

    '요청 전문 전체 가져오기
    Public Declare Function gdl_getrequestmessage Lib "gdbridge.dll" Alias "gdl_getrequestmessage" (ByVal pjson As System.Text.StringBuilder, ByVal nlen As Integer) As Integer
    '에러 메세지 가져오기
    Public Declare Function gdl_geterrorstring Lib "gdbridge.dll" Alias "gdl_geterrorstring" (ByVal uncode As Integer, ByVal pstring As System.Text.StringBuilder, ByVal nlen As Integer) As Integer

    ''' <summary>
    ''' 라인 기존 정보 확인
    ''' </summary>
    ''' <returns>
    ''' 1:설문완료
    '''2:현재자 대기 취소
    '''3: 설문 도중 취소
    '''4: 미터치, 대기 취소
    '''5: 미터치, 설문 도중 취소
    '''6: 미처리, 비정상 취소 이후</returns>
    Friend Function JsonLineReadAll(ByVal LineStr As String) As Integer
        Dim dt As New DataTable

        ' Splits an array of objects on "},{", so only the first piece keeps a leading "{" and
        ' only the last a trailing "}"; the checks below strip those.
        Dim ArrayStr() As String = Split(LineStr, "},{")
        Dim DtlString As String = ""
        Dim detlSpltStr(1) As String
        ' Stays empty when no object has an eventId key, which makes the function return 0.
        Dim returnvalue As String = ""

        For Each DtlString In ArrayStr
            ' Line feeds and carriage returns are removed here, unlike JsonLineRead, which also strips NUL.
            DtlString = Replace(DtlString, ChrW(&HA), "")
            DtlString = Replace(DtlString, Chr(&HD), "")
            If Left(DtlString, 1) = "{" Then
                DtlString = Mid(DtlString, 2)
            End If
            If Right(DtlString, 1) = "}" And DtlString.Length > 0 Then
                DtlString = Mid(DtlString, 1, DtlString.Length - 1)
            End If
            ' Fields are cut at every comma and key from value at every colon, so a value
            ' containing either is split apart.
            Dim Items() As String = Split(DtlString, ",")
            For i = 0 To Items.Length - 1
                detlSpltStr = Split(Items(i), ":")
                If Not detlSpltStr(0) = """comPurposeList""" Then
                    ' Keys are compared with their surrounding quotes included.
                    If detlSpltStr(0) = """eventId""" Then
                        detlSpltStr(1) = Replace(detlSpltStr(1), """", "")
                        returnvalue = detlSpltStr(1)
                        ' Leaves only the inner loop, so when several objects carry an eventId,
                        ' the last one read wins.
                        Exit For
                    End If
                End If
            Next
        Next

        ' Maps the raw eventId to the codes in the summary, e.g. "100" gives 3; any other or
        ' missing value gives 0.
        Select Case returnvalue
            Case "0"
                Return 1
            Case "2" '현재자 대기 도중 취소
                Return 2
            Case "100" '설문 도중 취소
                Return 3
            Case "102"
                Return 4
            Case "200"
                Return 5
            Case "202"
                Return 6
            Case Else
                Return 0
        End Select
    End Function
    ''' <param name="LineStr">Json String</param>
    ''' <param name="Variable">필드명</param>
    Friend Function JsonLineRead(ByVal LineStr As String, ByVal Variable() As String, Optional eventId As Integer = Nothing, Optional ByRef purposes As Integer = Nothing,
                           Optional CommaSplitIndex As Integer = -1) As DataTable
        Dim dt As New DataTable

        ' Values are placed by position, not by key, so Variable must list the fields in the same
        ' order as the JSON.
        For Each fieldData As String In Variable
            dt.Columns.Add(fieldData)
        Next
        ' CR, LF and NUL are removed first so that "}" really is the last character when the
        ' braces are trimmed.
        LineStr = Replace(LineStr, Chr(&HD), "")
        LineStr = Replace(LineStr, ChrW(&HA), "")
        LineStr = Replace(LineStr, vbNullChar, "")

        If Right(LineStr, 1) = "}" And LineStr.Length > 0 Then
            LineStr = Mid(LineStr, 1, LineStr.Length - 1)
        End If
        If Left(LineStr, 1) = "{" Then
            LineStr = Mid(LineStr, 2)
        End If

        dt.NewRow()
        ' Splits on a comma followed by a quote. Example: "a":"1,2","b":"3" gives "a":"1,2" and
        ' b":"3", read as 1,2 and 3.
        Dim Items() As String = Split(LineStr, ",""")
        Dim ReadValue() As String

        Dim readCount As Integer = 0
        ' One slot per name in Variable; more JSON fields than names raises an index error.
        ReDim Preserve ReadValue(Variable.Count - 1)
        For Each item As String In Items
            ' Only the first colon separates key from value, and a field with no colon
            ' fails on DataSet(1).
            Dim DataSet() As String = Split(item, ":", 2)
            Dim itemCount As Integer = DataSet.Length
            ' With eventId 1, a first field that is not cellphone leaves slot 0 empty, is stored
            ' with its quotes, and sets purposes to 1.
            If eventId = 1 Then
                If Not DataSet(0) = """cellphone""" And readCount = 0 Then
                    readCount = readCount + 1
                    ReadValue(readCount) = DataSet(1)
                    readCount = readCount + 1
                    purposes = 1
                Else
                    DataSet(1) = Replace(DataSet(1), """", "")
                    ReadValue(readCount) = DataSet(1)
                    readCount = readCount + 1
                End If
            ElseIf eventId = 3 Then
                DataSet(1) = Replace(DataSet(1), """", "")
                ReadValue(readCount) = DataSet(1)
                readCount = readCount + 1
            Else
                DataSet(1) = Replace(DataSet(1), """", "")
                ReadValue(readCount) = DataSet(1)
                readCount = readCount + 1
            End If
        Next
        dt.Rows.Add(ReadValue)
        Return dt
    End Function
End Module
