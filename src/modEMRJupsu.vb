' Shared state and helpers for patient reception. Most functions build a MySQL statement with
' EscapeSqlText-escaped values, run it through My_SELECT or My_EXECUTE on myCon in the WSREC.DBDir
' database, and return the first row's trimmed column or an empty default. Module fields such as
' SnRec, CSet, jUsrR, USERMYUNG and ExamResultMsg are written by one call and read by others.
' Message2Read and Message2ReadRestrict turn a stored nmessage2 row into a pass flag plus errGubun
' and errMsg. SendSMSMediHome queues a brsmslist row; SMSSendData then forwards each pending row
' to a MySQL relay and, only after that succeeds, to an MSSQL queue, marking each step done.
Option Strict Off
Option Explicit On
Imports pelnodexModCommon.modCommon
Imports pelnodexRefInterface.modRefInterface
Imports pelnodexModCommon
Imports pelnodexModComSpread.modComSpread
Imports pelnodexVarSetup.clsVarSetup
Imports System.Net.Http
Module modEMRJupsu

    Public sw As New Stopwatch

    ''' <summary>
    ''' Module-wide record shared across calls: SaupQuery reads its Jinchal and writes its Saup, so
    ''' Jinchal must be filled before SaupQuery runs. Several lookups below declare a local SnRec()
    ''' row array, which hides this field inside those functions.
    ''' </summary>
    Public SnRec As pelnodexCalculateStructure.clsCalculateStructure.reSnRecord
    ''' <summary>
    ''' Holds four capture settings. CapSetRead is the only code in this module that fills it, and
    ''' it stores 0 for any key that is missing or not numeric.
    ''' </summary>
    Public Structure CapSet
        Dim Devices As Integer
        Dim Sizes As Integer
        Dim Colors As Integer
        Dim Sources As Integer
    End Structure

    ''' <summary>
    ''' ImmGetContext returns the input context handle of a window. That handle is passed as himc to
    ''' ImmSetConversionStatus, with a conversion mode from the IME_CMODE_* constants below as dw1
    ''' and a sentence mode such as IME_SMODE_NONE as dw2.
    ''' </summary>
    Public Declare Function ImmSetConversionStatus Lib "imm32.dll" (ByVal himc As Integer, ByVal dw1 As Integer, ByVal dw2 As Integer) As Integer
    Public Declare Function ImmGetContext Lib "imm32.dll" (ByVal hwnd As Integer) As Integer
    Public Declare Function GetDC Lib "user32" (ByVal hwnd As Integer) As Integer
    ''' <summary>
    ''' ANSI SendMessage with a String lParam. Paired with LB_FINDSTRING it asks a list box for the
    ''' first item that begins with the given text. wParam is the index after which the search
    ''' starts, and -1 searches from the top. It returns that item's index, or LB_ERR when nothing
    ''' matches.
    ''' </summary>
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As String) As Integer
    Public Const IME_CMODE_NATIVE As Short = &H1S
    ''' <summary>
    ''' Hangeul mode uses the same bit as native mode (1). Alphanumeric mode is 0, so switching back
    ''' to Latin input clears the native bit.
    ''' </summary>
    Public Const IME_CMODE_HANGEUL As Short = IME_CMODE_NATIVE
    Public Const IME_CMODE_ALPHANUMERIC As Short = &H0S
    Public Const IME_SMODE_NONE As Short = &H0S
    Public Const LB_FINDSTRING As Short = &H18FS

    Public RECODE As String
    Public REMYUNG As String
    ''' <summary>
    ''' USERMYUNG and USERAUTHOR are cleared at the start of UserCheck and refilled from
    ''' member.user_name and member.user_part, so after a failed check both are empty.
    ''' </summary>
    Public USERMYUNG As String
    Public USERAUTHOR As String
    Public CSet As CapSet
    Public JRTABLE As String
    Public JYTABLE As String
    ' Page chart
    Public Declare Function GetSystemMetrics Lib "user32" (ByVal nIndex As Integer) As Integer

    'Multi monitor constants
    Public Const SM_XVIRTUALSCREEN As Short = 76
    Public Const SM_YVIRTUALSCREEN As Short = 77
    Public Const SM_CXVIRTUALSCREEN As Short = 78
    Public Const SM_CYVIRTUALSCREEN As Short = 79
    ''' <summary>
    ''' Through GetSystemMetrics, SM_CMONITORS gives the number of display monitors. The
    ''' SM_*VIRTUALSCREEN values give the origin and size of the rectangle that spans all monitors.
    ''' </summary>
    Public Const SM_CMONITORS As Short = 80
    Public Const SM_SAMEDISPLAYFORMAT As Short = 81
    Public Const MONITOR_DEFAULTTONULL As Short = &H0S
    Public Const MONITOR_DEFAULTTOPRIMARY As Short = &H1S
    Public Const MONITOR_DEFAULTTONEAREST As Short = &H2S
    Public Const MONITORINFOF_PRIMARY As Short = &H1S

    Public notAutoSeek As String
    Public Const mrfCode As String = "0000000001"
    Public clsCareObject As Object

    ''' <summary>
    ''' Field names match wj columns used elsewhere in this module (wj_chart, wj_suname, wj_sex,
    ''' wj_birthday, wj_hptel) without the underscore. wjauto is the only numeric field.
    ''' </summary>
    Public Structure delBeforeWj
        Dim wjauto As Integer
        Dim wjchart As String
        Dim wjsuname As String
        Dim wjcsuname As String
        Dim wjjumin As String
        Dim wjtel As String
        Dim wjpost As String
        Dim wjbunji As String
        Dim wjgongje As String
        Dim wjfymd As String
        Dim wjlymd As String
        Dim wjchamgo As String
        Dim wjkwamok As String
        Dim wjjinchal As String
        Dim wjxray As String
        Dim wjibdc As String
        Dim wjwedc As String
        Dim wjmansung As String
        Dim wjusername As String
        Dim wjhptel As String
        Dim wjemail As String
        Dim wjhanbang As String
        Dim wjetc1 As String
        Dim wjetc2 As String
        Dim wjetc3 As String
        Dim wjum As String
        Dim wjblack As String
        Dim wjmemo As String
        Dim wjwekuk As String
        Dim wjbirthday As String
        Dim wjetc4 As String
        Dim wjetc5 As String
        Dim wjetc6 As String
        Dim wjetc7 As String
        Dim wjetc8 As String
        Dim wjptseq As String
        Dim wjjuso As String
        Dim wjetc9 As String
        Dim wjetc10 As String
        Dim wjetc11 As String
        Dim wjetc12 As String
        Dim wjetc13 As String
        Dim wjetc14 As String
        Dim wjetc15 As String
        Dim wjenctype As String
        Dim wjsex As String
        Dim wjrtf As String
        Dim wjmemortf As String
        Dim wjetc16 As String
        Dim wjetc17 As String
        Dim wjetc18 As String
        Dim wjetc19 As String
        Dim wjetc20 As String
        Dim wjetc21 As String
        Dim wjetc22 As String
        Dim wjetc23 As String
        Dim wjetc24 As String
        Dim wjetc25 As String
    End Structure

    ''' <summary>
    ''' Writes into ForeYmd the calendar day before NextYmd, both as yyyyMMdd. NextYmd needs at
    ''' least eight digits; its parts are converted implicitly, so non-digits raise a conversion
    ''' error. Day 2 or later just drops by one, so day 10 becomes 09 in the same month. Day 01
    ''' moves to the last day of the previous month through NalsuGaesan. For month 01 the year also
    ''' rolls back, giving month 12 day 31 of the prior year.
    ''' </summary>
    Public Sub YmdGaesan(ByRef ForeYmd As String, ByRef NextYmd As String)
        Dim vYY As Integer
        Dim vMM As Short
        Dim vDD As Short

        Dim YY As Integer
        Dim mm As Short
        Dim DD As Short

        Dim sYY As String
        Dim sMM As String
        Dim sDD As String

        vYY = Left(NextYmd, 4)
        vMM = Mid(NextYmd, 5, 2)
        vDD = Mid(NextYmd, 7, 2)

        ' A result of 0 or less means the input is the first day of a month (or day 00), so the
        ' answer lies in the previous month.
        Select Case vDD - 1
            Case Is <= 0
                mm = vMM - 1
                If mm < 1 Then
                    mm = "12"
                    YY = vYY - 1
                    ' ForeYmd briefly holds only yyyyMM so that NalsuGaesan can be given the year
                    ' and month; it is rebuilt in full at the end.
                    ForeYmd = YY & mm
                    DD = NalsuGaesan(Left(ForeYmd, 4), Mid(ForeYmd, 5, 2))
                Else
                    YY = vYY
                    sMM = Format(Val(mm), "00")
                    sYY = CStr(YY)
                    ' Example: month 03 gives mm 2 and sMM '02', and NalsuGaesan returns 28 or 29
                    ' depending on the year, so the result ends in 0228 or 0229.
                    DD = NalsuGaesan(sYY, sMM)
                End If
            Case Else
                mm = vMM
                YY = vYY
                DD = vDD - 1
        End Select


        sMM = Format(Val(mm), "00")
        sDD = Format(Val(DD), "00")
        sYY = CStr(YY)
        ' Every part is reformatted with two-digit padding, so month 2 and day 9 come out as '02'
        ' and '09', and a four-digit year always yields eight characters.
        ForeYmd = (sYY & Format(Val(sMM), "00")) & Format(Val(sDD), "00")
    End Sub

    ''' <summary>
    ''' Copies the doctor_saup of the doctor row for SnRec.Jinchal into SnRec.Saup. With no match,
    ''' SnRec.Saup keeps whatever it held. With several rows the first one returned is used, since
    ''' the query has no ORDER BY.
    ''' </summary>
    Public Sub SaupQuery()
        Dim SnQry As String
        Dim jTable As DataTable
        Dim jRec() As DataRow

        SnQry = " SELECT doctor_saup  FROM doctor WHERE doctor_code = '" & EscapeSqlText(SnRec.Jinchal) & "'  "
        jTable = My_SELECT(myCon, SnQry, WSREC.DBDir)

        With jTable
            If .Rows.Count > 0 Then
                jRec = jTable.Select()

                SnRec.Saup = jRec(0).Item("doctor_saup") & ""
            End If
        End With
    End Sub

    ''' <summary>
    ''' Puts the trimmed jh_saupmyung for the trimmed Saupkiho into Saupmyung. When nothing matches,
    ''' Saupmyung is left as the caller passed it, so a caller that needs a blank must clear it
    ''' first.
    ''' </summary>
    Public Sub JhMyungQuery(ByRef Saupkiho As String, ByRef Saupmyung As String)
        Dim SnQry As String
        Dim jTable As DataTable

        Dim jRec() As DataRow

        SnQry = " SELECT jh_saupmyung FROM jh WHERE jh_saupkiho  = '" & EscapeSqlText(Trim(Saupkiho)) & "' "
        jTable = My_SELECT(myCon, SnQry, WSREC.DBDir)

        With jTable
            If .Rows.Count > 0 Then
                jRec = jTable.Select()

                Saupmyung = Trim(jRec(0).Item("jh_saupmyung") & "")
            End If
        End With

        jTable = Nothing
    End Sub

    ''' <summary>
    ''' Returns the number of days in month Cmm of year Cyy as a string; February of a leap year
    ''' gives '29'. The yyyyMM01 digits are formatted as 0000-00-00 into a date, one month is added
    ''' and one day subtracted to reach the month's last day, and Day() reads it. Cmm must have two
    ''' digits: a one-digit month shifts the digits, so the formatted text becomes a different date
    ''' or an invalid one that makes CDate throw.
    ''' </summary>
    Public Function NalsuGaesan(ByRef Cyy As String, ByRef Cmm As String) As String
        Dim Nal1 As String
        Nal1 = CStr(CDate(Format(Val(Cyy & Cmm & "01"), "0000-00-00")))
        NalsuGaesan = Microsoft.VisualBasic.Day(CDate(CStr(DateAdd(DateInterval.Day, -1, DateAdd(DateInterval.Month, 1, CDate(CStr(Microsoft.VisualBasic.Year(CDate(Nal1))) & "-" & CStr(Microsoft.VisualBasic.Month(CDate(Nal1))) & "-1"))))))
    End Function

    ''' <summary>
    ''' Reads Devices, Sizes, Colors and Sources from the 'Jup Capture Setting' section of
    ''' CapSet.ini under BasePath into CSet. Each value is tested with IsNumeric first, so a missing
    ''' file, a missing key or a text value stores 0 instead of raising. A numeric value with
    ''' decimals is rounded by CInt.
    ''' </summary>
    Public Sub CapSetRead()
        Dim sFile As String
        Dim Section As String
        Dim AppValue As String
        Dim Temp As String

        AppValue = "Devices"
        sFile = BasePath & "\CapSet.ini"
        Section = "Jup Capture Setting"
        Temp = IniFile_Read(sFile, Section, AppValue)

        If IsNumeric(Temp) Then
            CSet.Devices = CInt(Temp)
        Else
            CSet.Devices = 0
        End If

        AppValue = "Sizes"
        Temp = IniFile_Read(sFile, Section, AppValue)

        If IsNumeric(Temp) Then
            CSet.Sizes = CInt(Temp)
        Else
            CSet.Sizes = 0
        End If

        AppValue = "Colors"
        Temp = IniFile_Read(sFile, Section, AppValue)

        If IsNumeric(Temp) Then
            CSet.Colors = CInt(Temp)
        Else
            CSet.Colors = 0
        End If
        AppValue = "Sources"
        Temp = IniFile_Read(sFile, Section, AppValue)

        If IsNumeric(Temp) Then
            CSet.Sources = CInt(Temp)
        Else
            CSet.Sources = 0
        End If
    End Sub
    ''' <summary>
    ''' Calls TableCreate for the table named 'sn' plus the current four-digit year, passing 'sunap'
    ''' as the second argument. The ten exam and exam-log tables follow only when the 검진실 option
    ''' 검진사용 is on. snbatch is created only when Setup199 is 'Y' and TableExist reports it missing.
    ''' patientchecklist and birthinfolist are passed to TableCreate on every call.
    ''' </summary>
    Friend Sub KichoTableCreate()
        Dim sYmd As String

        sYmd = Format(Today, "yyyyMMdd")

        ' Only the year part of today's yyyyMMdd goes into the name, so the target table changes
        ' once a year.
        TableCreate(myCon, "sunap", WSREC.DBDir, "sn" & sYmd.Substring(0, 4))

        If BaseListR.검진실.검진사용 = True Then
            TableCreate(myCon, "", "exam", "exam_injuk")
            TableCreate(myCon, "", "examlog", "exam_injuklog")
            TableCreate(myCon, "", "exam", "exam_gumjin")
            TableCreate(myCon, "", "examlog", "exam_gumjinlog")
            TableCreate(myCon, "", "exam", "exam_sugum")
            TableCreate(myCon, "", "examlog", "exam_sugumlog")
            TableCreate(myCon, "", "exam", "exam_jupsu")
            TableCreate(myCon, "", "examlog", "exam_jupsulog")
            TableCreate(myCon, "", "exam", "exam_gumjinorder")
            TableCreate(myCon, "", "examlog", "exam_gumjinorderlog")
        End If

        If WSREC.Setup199 = "Y" Then
            If Not TableExist(myCon, "", WSREC.DBDir, "snbatch") Then
                TableCreate(myCon, "", WSREC.DBDir, "snbatch")
            End If
        End If

        TableCreate(myCon, "", WSREC.DBDir, "patientchecklist")
        TableCreate(myCon, "", WSREC.DBDir, "birthinfolist")
    End Sub
    ''' <summary>
    ''' Fills pi_yoyangkiho where it is still empty, using the Yoyangno of the WKSREC entry whose
    ''' index is the row's pi_saup. Saups whose Val is 0, or that are not numeric, are skipped; a
    ''' numeric saup beyond WKSREC's upper bound would throw on the index. The UPDATE repeats the
    ''' empty-kiho condition, so rows already filled are never overwritten and a second run changes
    ''' nothing new.
    ''' </summary>
    Private Sub PIInfoConv()
        Dim sQry As String
        Dim jTable As DataTable
        Dim iRow As DataRow
        Dim nSaup As String
        Dim upQry As String

        sQry = " SELECT DISTINCT pi_saup FROM piinformation "
        sQry = sQry & " WHERE pi_yoyangkiho = '' "

        jTable = My_SELECT(myCon, sQry, WSREC.DBDir)

        If jTable.Rows.Count > 0 Then
            For Each iRow In jTable.Rows
                nSaup = Trim(iRow("pi_saup") & "")

                If Val(nSaup) > 0 Then
                    upQry = " UPDATE piinformation SET "
                    upQry = upQry & " pi_yoyangkiho = '" & EscapeSqlText(WKSREC(CInt(nSaup)).Yoyangno) & "' "
                    upQry = upQry & " WHERE pi_saup = '" & EscapeSqlText(nSaup) & "' "
                    upQry = upQry & " AND pi_yoyangkiho = '' "
                    My_EXECUTE(myCon, upQry, WSREC.DBDir)
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Registers prjeXec.dll silently with regsvr32 and waits for it to finish (third Shell
    ''' argument True). The next line creates the prjeXec.clseXec COM object from that library,
    ''' which is why registration must complete first. That object is then asked to run
    ''' prjAutoReg.exe under BasePath with the arguments 'N prjJupsu.exe'.
    ''' </summary>
    Friend Sub DllReg()
        Shell("regsvr32.exe /s """ & BasePath & "\prjeXec.dll""", vbNormalFocus, True)

        CreateObject("prjeXec.clseXec").exec(BasePath & "\prjAutoReg.exe N prjJupsu.exe")
    End Sub

    ''' <summary>
    ''' Index 2 of the argument array holds the user ID. An array that is Nothing or has fewer than
    ''' three elements leaves jUsrR untouched. Otherwise the ID is stored in jUsrR, and
    ''' authReadFromID is called with jUsrR and the label '접수실'.
    ''' </summary>
    Friend Sub LoginCheck(ByVal reAgu() As String)

        If reAgu Is Nothing Then Exit Sub
        If reAgu.Count() <= 2 Then Exit Sub

        jUsrR.ID = reAgu(2)
        authReadFromID(jUsrR, "접수실")
    End Sub

    ''' <summary>
    ''' Looks up the br name whose code is '03' followed by Yewe; Yewe '1' searches br_code '031'.
    ''' Returns an empty string when nothing matches. BonGubunSeek does the same with the prefix
    ''' '08', so the two-digit prefix selects a group of codes inside br.
    ''' </summary>
    Public Function YeweMyungSeek(ByRef Yewe As String) As String
        Dim Sn_Qry As String
        Dim SnTable As DataTable
        Dim SnRec() As DataRow

        Sn_Qry = " SELECT br_myung FROM br "
        Sn_Qry = Sn_Qry & " WHERE br_code = '03" & EscapeSqlText(Yewe) & "' "
        SnTable = My_SELECT(myCon, Sn_Qry, WSREC.DBDir)

        If SnTable.Rows.Count = 0 Then
            YeweMyungSeek = ""
        Else
            SnRec = SnTable.Select()
            YeweMyungSeek = Trim(SnRec(0).Item("br_myung") & "")
        End If
    End Function

    ''' <summary>
    ''' Returns bo_myung for an exact bo_kiho match, or an empty string. Only the first row is read
    ''' if several match.
    ''' </summary>
    Public Function SisulMyungSeek(ByRef SisulKiho As String) As String
        Dim Sn_Qry As String
        Dim SnTable As DataTable
        Dim SnRec() As DataRow

        Sn_Qry = " SELECT bo_myung FROM bo "
        Sn_Qry = Sn_Qry & " WHERE bo_kiho = '" & EscapeSqlText(SisulKiho) & "' "
        SnTable = My_SELECT(myCon, Sn_Qry, WSREC.DBDir)

        If SnTable.Rows.Count = 0 Then
            SisulMyungSeek = ""
        Else
            SnRec = SnTable.Select()
            SisulMyungSeek = Trim(SnRec(0).Item("bo_myung") & "")
        End If
    End Function

    Public Function BonGubunSeek(ByRef sCode As String) As String
        Dim Sn_Qry As String
        Dim SnTable As DataTable
        Dim SnRec() As DataRow

        Sn_Qry = " SELECT br_myung FROM br "
        Sn_Qry = Sn_Qry & " WHERE br_code = '08" & EscapeSqlText(sCode) & "' "
        SnTable = My_SELECT(myCon, Sn_Qry, WSREC.DBDir)

        If SnTable.Rows.Count = 0 Then
            BonGubunSeek = ""
        Else
            SnRec = SnTable.Select()
            BonGubunSeek = Trim(SnRec(0).Item("br_myung") & "")
        End If
    End Function

    ''' <summary>
    ''' Checks one stored nmessage2 row for the exact date Ymd, the Encryptsql form of Jumin, Saup,
    ''' Yuhyung and cSuname, and also Jinchal when this saup's kSetup10 is 'M'. Every blocking rule
    ''' sets errGubun 'N' and errMsg and returns False. A missing row returns False with errGubun
    ''' 'Y' and a question asking whether to register anyway. cSuname is overwritten with the stored
    ''' name. Saup must be numeric and within WKSREC's bounds, because it indexes WKSREC.
    ''' </summary>
    Public Function Message2Read(ByVal Ymd As String, ByVal Jumin As String, ByVal Saup As String, ByVal Jinchal As String, ByVal Yuhyung As String, ByRef cSuname As String, ByRef errGubun As String, ByRef errMsg As String) As Boolean
        Dim sSQL As String
        Dim DR() As DataRow
        Dim DT As DataTable
        Dim Gaip As String
        Dim Jaggek As String
        Dim Juha As String
        Dim yY As String
        Dim yK1 As String
        Dim yK2 As String
        Dim sY As String
        Dim jY As String
        Dim eY As String
        Dim ekgSangsil As String
        Dim gi As String
        Dim ho As String
        Dim myYkiho1 As String
        Dim sYoyang As String
        Dim Dept As String

        sSQL = " SELECT * FROM nmessage2 "

        sSQL = sSQL & " WHERE msg2_ymd = '" & EscapeSqlText(Ymd) & "' "
        sSQL = sSQL & " AND msg2_jumin = " & Encryptsql(Jumin) & " "
        sSQL = sSQL & " AND msg2_saup = '" & EscapeSqlText(Saup) & "' "
        sSQL = sSQL & " AND msg2_yuhyung = '" & EscapeSqlText(Yuhyung) & "' "
        sSQL = sSQL & " AND msg2_suname = '" & EscapeSqlText(cSuname) & "' "
        If UCase(WKSREC(CInt(Saup)).kSetup10) = "M" Then
            sSQL = sSQL & " AND msg2_jinchal = '" & EscapeSqlText(Jinchal) & "' "
        End If
        ' Only DR(0) is read and there is no ORDER BY, so when several rows match, the database
        ' decides which one is used.
        DT = My_SELECT(myCon, sSQL, WSREC.DBDir)
        If DT.Rows.Count = 0 Then
            errGubun = "Y"
            errMsg = "의료급여환자는 2007년 7월 1일 부터 자격조회를 필히 수행하여야 합니다.!!" & vbCrLf & "그래도 접수하시겠습니까?"
            Message2Read = False
        Else
            DR = DT.Select()
            cSuname = Trim(DR(0).Item("msg2_suname") & "")
            Gaip = Trim(DR(0).Item("msg2_dprtyn") & "")
            eY = Trim(DR(0).Item("msg2_resymd") & "")
            ekgSangsil = Trim(DR(0).Item("msg2_specialcode") & "")
            yK1 = Trim(DR(0).Item("msg2_ykiho1") & "")
            yY = Trim(DR(0).Item("msg2_ykiho2") & "")
            gi = Trim(DR(0).Item("msg2_requestyn") & "")
            jY = Trim(DR(0).Item("msg2_etc3") & "")
            ho = Trim(DR(0).Item("msg2_etc5") & "")
            Juha = Trim(DR(0).Item("msg2_etc11") & "")
            sY = Trim(DR(0).Item("msg2_etc17") & "")
            myYkiho1 = Trim(DR(0).Item("msg2_etc40") & "")
            ' jY keeps its value only when it lies between '01' and '10' as text; otherwise it
            ' becomes '00', which blocks in the last 'M' rule below. Because this is a string
            ' comparison, a one-character '1' also passes.
            If Not (Trim(jY) >= "01" And Trim(jY) <= "10") Then jY = "00"
            ' sY is blanked unless its Val is 1 to 5. The rules below compare it with two-digit
            ' codes, so a stored '1' survives this line but matches no Case '01'.
            If Val(sY) < 1 Or Val(sY) > 5 Then sY = ""
            sYoyang = Trim(WKSREC(CInt(Saup)).Yoyangno)
            ' From the cutoff yyyymmdd on, a departed flag blocks only together with sY '01';
            ' before the cutoff, Gaip 'Y' alone blocks. These are plain string comparisons of
            ' yyyyMMdd text, which sort like dates when Ymd has eight digits.
            If Trim(Ymd) >= "20140701" Then
                If Trim(Gaip) = "Y" And Trim(sY) = "01" Then
                    errMsg = cSuname & "님은 현재 출국중입니다.!! 진료를 할수없습니다.!!"
                    errGubun = "N"
                    Message2Read = False
                    Exit Function
                End If
            Else
                If UCase(Gaip) = "Y" Then
                    errMsg = cSuname & "님은 현재 출국중입니다.!! 진료를 할수없습니다.!!"
                    errGubun = "N"
                    Message2Read = False
                    Exit Function
                End If
            End If
            ' Type '05' gets the selected-institution rules. Every other type gets the loss and
            ' restriction rules in the Else branch further down.
            If Trim(Yuhyung) = "05" Then
                ' Referral codes B005 or B006 after this cutoff require Juha (msg2_etc11) to be
                ' filled. This test runs before the kSetup10 split, so it applies in both
                ' branches.
                If Trim(Ymd) >= "20100301" And (UCase(ekgSangsil) = "B005" Or UCase(ekgSangsil) = "B006") And Trim(Juha) = "" Then
                    errMsg = "2010년 3월 1일부터 선택의료기관환자 진료의뢰를 받은경우(`B005`, `B006`)에는 선택의료기관기호를 선택하여야 합니다.!!"
                    errGubun = "N"
                    Message2Read = False
                    Exit Function
                End If
                ' The kSetup10 <> 'M' branch and the 'M' branch run the same three tests on
                ' ekgSangsil. Only the 'M' branch adds a final Else that looks at ho and jY when
                ' none of the listed codes applies.
                If UCase(WKSREC(CInt(Saup)).kSetup10) <> "M" Then
                    If UCase(ekgSangsil) = "M001" Or UCase(ekgSangsil) = "M002" Or UCase(ekgSangsil) = "B001" Or UCase(ekgSangsil) = "B002" Then
                        ' Codes M001, M002, B001 and B002 pass only when either stored ykiho field
                        ' equals this saup's Yoyangno. Otherwise the row is blocked, and the
                        ' message chosen depends on whether ho is 'Y'.
                        If Trim(yK1) = Trim(sYoyang) OrElse Trim(yY) = Trim(sYoyang) Then
                            GoTo goodLoginLog
                        ElseIf UCase(ho) <> "Y" Then
                            errMsg = "의료급여(1,2종) 환자중 선택의료급여기관 적용자(조건부연장승인자), " & vbCrLf & "선택의료급여기관 자발적 참여자는 선택하지않은 다른 의료급여기관에서 " & vbCrLf & "진료의뢰서없이 진료시 환자본인이 진료비 전체(100%)를 부담하여야 합니다."
                            errGubun = "N"
                            Message2Read = False
                            Exit Function
                        Else
                            errMsg = "의료급여(1,2종) 환자중 선택의료급여기관 적용자(조건부연장승인자), " & vbCrLf & "선택의료급여기관 자발적 참여자는 선택하지않은 다른 의료급여기관에 " & vbCrLf & "진료의뢰되어 진료시 `B005`, `B006`, `B007`, `B008`, `B009, `B099`를 선택하여야 합니다."
                            errGubun = "N"
                            Message2Read = False
                            Exit Function
                        End If
                    ElseIf UCase(ekgSangsil) = "B005" Or UCase(ekgSangsil) = "B006" Or UCase(ekgSangsil) = "B007" Or UCase(ekgSangsil) = "B008" Or UCase(ekgSangsil) = "B009" Or UCase(ekgSangsil) = "B099" Then
                        ' Passes when ho is 'Y' or the code is B009 or B099. For example, B005
                        ' with an empty ho is blocked, while B009 with an empty ho passes.
                        If Not (UCase(ho) <> "Y" And UCase(ekgSangsil) <> "B009" And UCase(ekgSangsil) <> "B099") Then
                            GoTo goodLoginLog
                        Else
                            errMsg = "의료급여(1,2종) 환자중 선택의료급여기관 적용자(조건부연장승인자), " & vbCrLf & "선택의료급여기관 자발적 참여자는 선택하지않은 다른 의료급여기관에 " & vbCrLf & "진료의뢰되어 진료시 `진료의뢰여부`를 선택하여야 합니다."
                            errGubun = "N"
                            Message2Read = False
                            Exit Function
                        End If
                    ElseIf Trim(ekgSangsil) = "" And Trim(eY) <> "" And Trim(eY) <= Trim(Ymd) Then
                        errMsg = "급여제한일자에 해당하는 환자는 선택의료급여기관을 선택하지 않으면 " & vbCrLf & "환자본인이 진료비 전체(100%)를 부담하여야 합니다."
                        errGubun = "N"
                        Message2Read = False
                        Exit Function
                    End If
                Else
                    If UCase(ekgSangsil) = "M001" Or UCase(ekgSangsil) = "M002" Or UCase(ekgSangsil) = "B001" Or UCase(ekgSangsil) = "B002" Then
                        If Trim(yK1) = Trim(sYoyang) OrElse Trim(yY) = Trim(sYoyang) Then
                            GoTo goodLoginLog
                        ElseIf UCase(ho) <> "Y" Then
                            errMsg = "의료급여(1,2종) 환자중 선택의료급여기관 적용자(조건부연장승인자), " & vbCrLf & "선택의료급여기관 자발적 참여자는 선택하지않은 다른 의료급여기관에서 " & vbCrLf & "진료의뢰서없이 진료시 환자본인이 진료비 전체(100%)를 부담하여야 합니다."
                            errGubun = "N"
                            Message2Read = False
                            Exit Function
                        Else
                            errMsg = "의료급여(1,2종) 환자중 선택의료급여기관 적용자(조건부연장승인자), " & vbCrLf & "선택의료급여기관 자발적 참여자는 선택하지않은 다른 의료급여기관에 " & vbCrLf & "진료의뢰되어 진료시 `B005`, `B006`, `B007`, `B008`, `B009, `B099`를 선택하여야 합니다."
                            errGubun = "N"
                            Message2Read = False
                            Exit Function
                        End If
                    ElseIf UCase(ekgSangsil) = "B005" Or UCase(ekgSangsil) = "B006" Or UCase(ekgSangsil) = "B007" Or UCase(ekgSangsil) = "B008" Or UCase(ekgSangsil) = "B009" Or UCase(ekgSangsil) = "B099" Then
                        If Not (UCase(ho) <> "Y" And UCase(ekgSangsil) <> "B009" And UCase(ekgSangsil) <> "B099") Then
                            GoTo goodLoginLog
                        Else
                            errMsg = "의료급여(1,2종) 환자중 선택의료급여기관 적용자(조건부연장승인자), " & vbCrLf & "선택의료급여기관 자발적 참여자는 선택하지않은 다른 의료급여기관에 " & vbCrLf & "진료의뢰되어 진료시 `진료의뢰여부`를 선택하여야 합니다."
                            errGubun = "N"
                            Message2Read = False
                            Exit Function
                        End If
                    ElseIf Trim(ekgSangsil) = "" And Trim(eY) <> "" And Trim(eY) <= Trim(Ymd) Then
                        errMsg = "급여제한일자에 해당하는 환자는 선택의료급여기관을 선택하지 않으면 " & vbCrLf & "환자본인이 진료비 전체(100%)를 부담하여야 합니다."
                        errGubun = "N"
                        Message2Read = False
                        Exit Function
                    Else
                        ' In the 'M' branch, when none of the listed codes applies, ho 'Y' passes
                        ' at once. Otherwise jY '00' blocks, and that includes any value outside
                        ' '01'-'10' after the normalising above.
                        If Trim(ho) = "Y" Then GoTo goodLoginLog
                        If Trim(jY) = "00" Then
                            errMsg = "의료급여(1,2종) 환자가 2차 이상의 의료급여기관에서 " & vbCrLf & "진료의뢰서없이 진료시 `진료의뢰예외사항`에 적용되지 않으면 " & vbCrLf & "환자본인이 진료비 전체(100%)를 부담하여야 합니다."
                            errGubun = "N"
                            Message2Read = False
                            Exit Function
                        End If
                    End If
                End If
            Else
                ' For types other than '05' after the cutoff, sY decides. Codes '01', '03', '04'
                ' and '05' block. Code '02' only sets errMsg and falls through, so the function
                ' returns True with a non-empty errMsg and errGubun as the caller passed it. Any
                ' other value blocks only when eY has passed and myYkiho1 is not '1'.
                If Trim(Ymd) >= "20140701" Then
                    Select Case Trim(sY)
                        Case "01"
                            errMsg = "건강보험 자격상실자로, " & vbCrLf & "환자본인이 진료비 전체(100%)를 부담하여야 합니다."
                            errGubun = "N"
                            Message2Read = False
                            Exit Function
                        Case "02"
                            errMsg = "급여제한 된 대상자로, " & vbCrLf & "환자본인이 진료비 전체(100%)를 부담하여야 합니다." & vbCrLf & "단, 청구는 가능합니다."
                        Case "03"
                            errMsg = "외국인,재외국민 급여제한 된 대상자로, " & vbCrLf & "환자본인이 진료비 전체(100%)를 부담하여야 합니다."
                            errGubun = "N"
                            Message2Read = False
                            Exit Function
                        Case "04"
                            errMsg = "사망으로 인한 자격 상실자로, " & vbCrLf & "진료를 할 수 없습니다."
                            errGubun = "N"
                            Message2Read = False
                            Exit Function
                        Case "05"
                            errMsg = "국외 이민으로 인한 자격 상실자로, " & vbCrLf & "환자본인이 진료비 전체(100%)를 부담하여야 합니다."
                            errGubun = "N"
                            Message2Read = False
                            Exit Function
                        Case Else
                            If Trim(eY) <> "" And Trim(eY) <= Trim(Ymd) And Trim(myYkiho1) <> "1" Then
                                errMsg = "상실일자에 해당하는 환자는, " & vbCrLf & "환자본인이 진료비 전체(100%)를 부담하여야 합니다."
                                errGubun = "N"
                                Message2Read = False
                                Exit Function
                            End If
                    End Select
                Else
                    ' Before the cutoff only the restriction date matters, and there is no
                    ' myYkiho1 exemption.
                    If Trim(eY) <> "" And Trim(eY) <= Trim(Ymd) Then
                        errMsg = "상실일자에 해당하는 환자는, " & vbCrLf & "환자본인이 진료비 전체(100%)를 부담하여야 합니다."
                        errGubun = "N"
                        Message2Read = False
                        Exit Function
                    End If
                End If
            End If
' Every path that is not blocked, including each GoTo from the checks above, ends here and returns
' True.
goodLoginLog:
            Message2Read = True
        End If
    End Function

    ''' <summary>
    ''' Looks back in time: it takes the newest nmessage2 row dated on or before Ymd (ORDER BY
    ''' msg2_ymd DESC, first row). A missing row returns True with errGubun 'N' and an empty errMsg,
    ''' where Message2Read would return False. cSuname is passed by value and never changed.
    ''' Gongsang '7' exempts the row from the loss checks. Here ekgSangsil holds msg2_etc17, the
    ''' field Message2Read keeps in sY.
    ''' </summary>
    Public Function Message2ReadRestrict(ByVal Ymd As String, ByVal Jumin As String, ByVal Saup As String, ByVal Jinchal As String, ByVal Yuhyung As String, ByVal cSuname As String, ByVal Gongsang As String, ByRef errGubun As String, ByRef errMsg As String) As Boolean
        Dim sSQL As String
        Dim DR() As DataRow
        Dim DT As DataTable
        Dim Gaip As String
        Dim eY As String
        Dim ekgSangsil As String
        Dim myYkiho1 As String
        Dim Dept As String

        sSQL = " SELECT * FROM nmessage2 "

        sSQL = sSQL & " WHERE msg2_ymd <= '" & EscapeSqlText(Ymd) & "' "
        sSQL = sSQL & " AND msg2_jumin = " & Encryptsql(Jumin) & " "
        sSQL = sSQL & " AND msg2_saup = '" & EscapeSqlText(Saup) & "' "
        sSQL = sSQL & " AND msg2_yuhyung = '" & EscapeSqlText(Yuhyung) & "' "
        sSQL = sSQL & " AND msg2_suname = '" & EscapeSqlText(cSuname) & "' "
        If UCase(WKSREC(CInt(Saup)).kSetup10) = "M" Then
            sSQL = sSQL & " AND msg2_jinchal = '" & EscapeSqlText(Jinchal) & "' "
        End If
        sSQL = sSQL & " ORDER BY msg2_ymd DESC "
        DT = My_SELECT(myCon, sSQL, WSREC.DBDir)
        If DT.Rows.Count = 0 Then
            errGubun = "N"
            errMsg = ""
            Message2ReadRestrict = True

            Exit Function
        Else
            DR = DT.Select()
            Gaip = Trim(DR(0).Item("msg2_dprtyn") & "")
            eY = Trim(DR(0).Item("msg2_resymd") & "")
            ekgSangsil = Trim(DR(0).Item("msg2_etc17") & "")
            myYkiho1 = Trim(DR(0).Item("msg2_etc40") & "")

            ' Only codes whose Val is 1 or 2 are kept. Anything else is blanked and then handled
            ' by Case Else below.
            If Val(ekgSangsil) < 1 Or Val(ekgSangsil) > 2 Then ekgSangsil = ""
            If Trim(Ymd) >= "20140701" Then
                If Trim(Gaip) = "Y" And Trim(ekgSangsil) = "01" Then
                    errMsg = cSuname & "님은 현재 출국중입니다.!! 진료를 할수없습니다.!!"
                    errGubun = "N"
                    Message2ReadRestrict = False
                    Exit Function
                End If
            Else
                If UCase(Gaip) = "Y" Then
                    errMsg = cSuname & "님은 현재 출국중입니다.!! 진료를 할수없습니다.!!"
                    errGubun = "N"
                    Message2ReadRestrict = False
                    Exit Function
                End If
            End If
            If Trim(Ymd) >= "20140701" Then
                Select Case Trim(ekgSangsil)
                    Case "01"

                        ' Gongsang '7' turns a code '01' loss into a pass instead of a block.
                        If Trim(Gongsang) = "7" Then GoTo goodLoginLog

                        errMsg = "건강보험 자격상실자로, " & vbCrLf & "환자본인이 진료비 전체(100%)를 부담하여야 합니다."
                        errGubun = "N"
                        Message2ReadRestrict = False
                        Exit Function
                    Case "02"
                        errMsg = "급여제한 대상자로, " & vbCrLf & "환자본인이 진료비 전체(100%)를 부담하여야 합니다." & vbCrLf & "단, 청구는 가능합니다."
                        ' Code '02' returns False with errGubun 'Y', the value Message2Read uses
                        ' when it asks the user to confirm. The other blocking codes use 'N'.
                        errGubun = "Y"
                        Message2ReadRestrict = False
                        Exit Function
                    Case "03"
                        errMsg = "외국인,재외국민 급여제한 된 대상자로, " & vbCrLf & "환자본인이 진료비 전체(100%)를 부담하여야 합니다."
                        errGubun = "N"
                        Message2ReadRestrict = False
                        Exit Function
                    Case "04"
                        errMsg = "사망으로 인한 자격 상실자로, " & vbCrLf & "진료를 할 수 없습니다."
                        errGubun = "N"
                        Message2ReadRestrict = False
                        Exit Function
                    Case "05"
                        errMsg = "국외 이민으로 인한 자격 상실자로, " & vbCrLf & "환자본인이 진료비 전체(100%)를 부담하여야 합니다."
                        errGubun = "N"
                        Message2ReadRestrict = False
                        Exit Function
                    Case Else
                        ' The loss-date block needs eY on or before Ymd and no exemption from
                        ' either Gongsang '7' or myYkiho1 '1'.
                        If Trim(eY) <> "" And Trim(eY) <= Trim(Ymd) And Trim(Gongsang) <> "7" And Trim(myYkiho1) <> "1" Then
                            errMsg = "상실일자에 해당하는 환자는, " & vbCrLf & "환자본인이 진료비 전체(100%)를 부담하여야 합니다."
                            errGubun = "N"
                            Message2ReadRestrict = False
                            Exit Function
                        End If
                End Select
            Else
                If Trim(eY) <> "" And Trim(eY) <= Trim(Ymd) And Trim(Gongsang) <> "7" Then
                    errMsg = "상실일자에 해당하는 환자는, " & vbCrLf & "환자본인이 진료비 전체(100%)를 부담하여야 합니다."
                    errGubun = "N"
                    Message2ReadRestrict = False
                    Exit Function
                End If
            End If

goodLoginLog:
            Message2ReadRestrict = True
        End If
    End Function

    ''' <summary>
    ''' Makes sure today's opening time is stored, prompting for it when needed. It returns False
    ''' without prompting when LocalSeek finds no qualifying saup or today is before a fixed cutoff.
    ''' It returns True at once when openTimeRead finds a valid stored time. Otherwise it prompts,
    ''' with WSREC.Setup5 as the default answer, and saves the accepted time as four digits under
    ''' gh_saup '99' for today.
    ''' </summary>
    Public Function openTimeSeek() As Boolean
        Dim Snymd As String
        Dim Sn_Qry As String
        Dim Ghtable As DataTable
        Dim GhRec() As DataRow
        Dim newGh As Boolean

        Dim GhTime As String
        Dim Ghhh As String
        Dim Ghmm As String
        Dim sXnY As String

        If LocalSeek() = False Then
            openTimeSeek = False
            Exit Function
        End If

        Snymd = Format(Today, "yyyyMMdd")

        If Trim(Snymd) < "20100701" Then
            openTimeSeek = False
            Exit Function
        End If
        newGh = False
        If openTimeRead(Snymd) Then
            openTimeSeek = True

            Exit Function
        End If

        Do
            GhTime = InputBox(Snymd.Substring(0, 4) & "년 " & Snymd.Substring(4, 2) & "월 " & Snymd.Substring(6, 2) & "일 병원 개문(Open)시각을 입력하세요(24시각제).!!(Ex. 08:30)", "개문시각입력", WSREC.Setup5)
            ' Colons are stripped before the check for exactly four numeric characters, so '08:30'
            ' passes as '0830', while '8:30' becomes '830' and counts as invalid. Cancel or an
            ' empty answer returns an empty string, which also counts as invalid.
            If Not (IsNumeric(Replace(GhTime, ":", "")) And Len(Replace(GhTime, ":", "")) = 4) Then
                ' A second answer that is not a time either gives up for now.
                If newGh = True Then
                    openTimeSeek = False
                    Exit Function
                End If
                newGh = True
            Else
                GhTime = Replace(GhTime, ":", "")
                Ghhh = Left(GhTime, 2)
                Ghmm = Mid(GhTime, 3, 2)

                ' A well-formed but out-of-range time such as '2575' neither exits nor sets newGh,
                ' so the prompt simply appears again. Only two badly formed answers end the loop
                ' without saving.
                If Val(Ghhh) >= 0 And Val(Ghhh) <= 23 Then
                    If Val(Ghmm) >= 0 And Val(Ghmm) <= 59 Then Exit Do
                End If
            End If
        Loop

        ' REPLACE INTO is MySQL's insert that first deletes any row clashing on a primary or
        ' unique key, so saving again under the same key overwrites instead of failing. The time
        ' goes into gh_doctor and the other value columns stay empty. openTimeRead reads back the
        ' same saup '99' and date.
        sXnY = " REPLACE INTO gh "

        sXnY = sXnY & " ( gh_saup, gh_ymd, gh_doctor, gh_movesu, gh_jinsu, gh_username ) "
        sXnY = sXnY & " VALUES ( "
        sXnY = sXnY & " '99', '" & Snymd & "', '" & GhTime & "', '', '', '' ) "

        My_EXECUTE(myCon, sXnY, WSREC.DBDir)

        openTimeSeek = True
    End Function

    ''' <summary>
    ''' True as soon as one WKSREC entry, from index 1 upward, has a Yoyangno, kSetup10 'L' or 'C'
    ''' in any case, and kSetup11 'Y'. Index 0 is never examined, and an array with no such entry
    ''' gives False.
    ''' </summary>
    Private Function LocalSeek() As Boolean
        Dim i As Integer
        Dim SW As Boolean

        SW = False

        For i = 1 To UBound(WKSREC)
            With WKSREC(i)
                If Trim(.Yoyangno) <> "" Then
                    If UCase(.kSetup10) = "L" Or UCase(.kSetup10) = "C" Then
                        If UCase(.kSetup11) = "Y" Then
                            SW = True
                            Exit For
                        End If
                    End If
                End If
            End With
        Next i
        Return SW
    End Function

    ''' <summary>
    ''' True only when the stored gh_doctor value for saup '99' and Ymd, with colons removed, is
    ''' four numeric characters with hours 0-23 and minutes 0-59. A stored but malformed time
    ''' returns False, so openTimeSeek prompts again and overwrites it.
    ''' </summary>
    Private Function openTimeRead(ByRef Ymd As String) As Boolean
        Dim Sn_Qry As String
        Dim SnTable As DataTable
        Dim SnRec() As DataRow
        Dim DtText As String
        Dim ghHH As String
        Dim ghMM As String

        Sn_Qry = " SELECT * FROM gh "
        Sn_Qry = Sn_Qry & " WHERE gh_saup = '99' "
        Sn_Qry = Sn_Qry & " AND gh_ymd = '" & EscapeSqlText(Ymd) & "' "
        SnTable = My_SELECT(myCon, Sn_Qry, WSREC.DBDir)
        If SnTable.Rows.Count = 0 Then
            openTimeRead = False
        Else
            SnRec = SnTable.Select()
            DtText = Replace(Trim(SnRec(0).Item("gh_doctor") & ""), ":", "")
            If IsNumeric(DtText) And Len(DtText) = 4 Then
                ghHH = Left(DtText, 2)
                ghMM = Mid(DtText, 3, 2)
                If Val(ghHH) >= 0 And Val(ghHH) <= 23 Then
                    If Val(ghMM) >= 0 And Val(ghMM) <= 59 Then
                        openTimeRead = True
                    Else
                        openTimeRead = False
                    End If
                Else
                    openTimeRead = False
                End If
            Else
                openTimeRead = False
            End If
        End If
    End Function

    ''' <summary>
    ''' Returns the doctor_saup of the doctor active on Ymd and fills Kwamok with its doctor_kwamok.
    ''' Active means doctor_ymd is on or before Ymd and doctor_jungji is either empty or on or after
    ''' Ymd, all compared as yyyyMMdd strings. With several active rows the latest doctor_ymd wins.
    ''' No match returns '01' and clears Kwamok, rather than returning empty.
    ''' </summary>
    Public Function JinchalSaupSeek(ByRef Jinchal As String, ByRef Ymd As String, Optional ByRef Kwamok As String = "") As String
        Dim Sn_Qry As String
        Dim SnTable As DataTable
        Dim SnRec() As DataRow

        Sn_Qry = " SELECT doctor_saup, doctor_kwamok FROM doctor "
        Sn_Qry = Sn_Qry & " WHERE doctor_code = '" & EscapeSqlText(Jinchal) & "' "
        Sn_Qry = Sn_Qry & " AND (( doctor_jungji = '' AND doctor_ymd <= '" & EscapeSqlText(Ymd) & "' ) "
        Sn_Qry = Sn_Qry & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & EscapeSqlText(Ymd) & "' AND doctor_jungji >= '" & EscapeSqlText(Ymd) & "' )) "
        Sn_Qry = Sn_Qry & " ORDER BY doctor_ymd DESC "
        SnTable = My_SELECT(myCon, Sn_Qry, WSREC.DBDir)
        If SnTable.Rows.Count = 0 Then
            JinchalSaupSeek = "01"
            Kwamok = ""
            Exit Function
        End If
        SnRec = SnTable.Select()
        JinchalSaupSeek = Trim(SnRec(0).Item("doctor_saup") & "")
        Kwamok = Trim(SnRec(0).Item("doctor_kwamok") & "")
    End Function

    ''' <summary>
    ''' Returns the saup of the most recently started doctor active on Ymd whose doctor_kwamok is
    ''' below '80' as text, or an empty string. SunapChangeLoad uses the same '80' boundary: a
    ''' kwamok of '80' or above sets tCheck there.
    ''' </summary>
    Public Function yangbangSaupSeek(ByRef Ymd As String) As String
        Dim Sn_Qry As String
        Dim SnTable As DataTable
        Dim SnRec() As DataRow

        Sn_Qry = " SELECT doctor_saup FROM doctor "
        Sn_Qry = Sn_Qry & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & EscapeSqlText(Ymd) & "' ) "
        Sn_Qry = Sn_Qry & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & EscapeSqlText(Ymd) & "' AND doctor_jungji >= '" & EscapeSqlText(Ymd) & "' )) "
        Sn_Qry = Sn_Qry & " AND doctor_kwamok < '80' "
        Sn_Qry = Sn_Qry & " ORDER BY doctor_ymd DESC "
        SnTable = My_SELECT(myCon, Sn_Qry, WSREC.DBDir)
        If SnTable.Rows.Count = 0 Then
            yangbangSaupSeek = ""
            Exit Function
        End If
        SnRec = SnTable.Select()
        yangbangSaupSeek = Trim(SnRec(0).Item("doctor_saup") & "")
    End Function

    ''' <summary>
    ''' Tells whether piinformation holds a row for this Yoyangkiho and Jumin. Jumin is compared
    ''' through Encryptsql, so it is matched against the stored encrypted form. The decrypted column
    ''' in the SELECT list only gives the query a column; the row count alone decides the result.
    ''' </summary>
    Public Function PIInfoSeek(ByRef Yoyangkiho As String, ByRef Jumin As String) As Boolean
        Dim chk1SQL As String
        Dim chk1Table As DataTable

        chk1SQL = " SELECT " & Decryptsql("pi_jumin") & " FROM piinformation "
        chk1SQL = chk1SQL & " WHERE pi_yoyangkiho = '" & EscapeSqlText(Yoyangkiho) & "' "
        chk1SQL = chk1SQL & " AND pi_jumin = " & Encryptsql(Jumin) & " "

        chk1Table = My_SELECT(myCon, chk1SQL, WSREC.DBDir)
        If chk1Table.Rows.Count = 0 Then
            PIInfoSeek = False
        Else
            PIInfoSeek = True
        End If
        chk1Table.Dispose()
    End Function

    ''' <summary>
    ''' Same test as PIInfoSeek, limited to rows with pi_chk1 'T'. When the KHealth option 사용여부 and
    ''' its 개인정보재동의 setting are both on, pi_etc6 must also be '1', so a row without that flag then
    ''' counts as absent. TableCreate for piinformation is called before the query.
    ''' </summary>
    Public Function PIInfoSeek2(ByRef Yoyangkiho As String, ByRef Jumin As String) As Boolean
        Dim chk1SQL As String
        Dim chk1Table As DataTable

        TableCreate(myCon, "", WSREC.DBDir, "piinformation")

        chk1SQL = " SELECT " & Decryptsql("pi_jumin") & " FROM piinformation "
        chk1SQL = chk1SQL & " WHERE pi_yoyangkiho = '" & EscapeSqlText(Yoyangkiho) & "' "
        chk1SQL = chk1SQL & " AND pi_jumin = " & Encryptsql(Jumin) & " "
        chk1SQL = chk1SQL & " AND pi_chk1 = 'T' "

        If BaseListData.KHealth.사용여부 = True Then
            If BaseListData.KHealth.개인정보재동의 = True Then
                chk1SQL = chk1SQL & " AND pi_etc6 = '1' "
            End If
        End If

        chk1Table = My_SELECT(myCon, chk1SQL, WSREC.DBDir)
        If chk1Table.Rows.Count = 0 Then
            PIInfoSeek2 = False
        Else
            PIInfoSeek2 = True
        End If
        chk1Table.Dispose()
    End Function

    ''' <summary>
    ''' Like PIInfoSeek2, but it tests pi_chk2 'T' and never adds the pi_etc6 condition; its
    ''' arguments are taken by value.
    ''' </summary>
    Public Function PIInfoSeek3(ByVal Yoyangkiho As String, ByVal Jumin As String) As Boolean
        Dim chk1SQL As String
        Dim chk1Table As DataTable

        TableCreate(myCon, "", WSREC.DBDir, "piinformation")

        chk1SQL = " SELECT " & Decryptsql("pi_jumin") & " FROM piinformation "
        chk1SQL = chk1SQL & " WHERE pi_yoyangkiho = '" & EscapeSqlText(Yoyangkiho) & "' "
        chk1SQL = chk1SQL & " AND pi_jumin = " & Encryptsql(Jumin) & " "
        chk1SQL = chk1SQL & " AND pi_chk2 = 'T' "

        chk1Table = My_SELECT(myCon, chk1SQL, WSREC.DBDir)
        If chk1Table.Rows.Count = 0 Then
            PIInfoSeek3 = False
        Else
            PIInfoSeek3 = True
        End If
    End Function
    ''' <summary>
    ''' Checks that USERNAME exists in member. On success it fills USERMYUNG and USERAUTHOR and
    ''' returns True. On failure it shows a message naming the user and nProgram and returns False
    ''' with both fields empty.
    ''' </summary>
    Public Function UserCheck(ByVal nProgram As String) As Boolean
        Dim sSQL As String
        Dim jTable As DataTable
        Dim DR() As DataRow

        USERMYUNG = ""
        USERAUTHOR = ""
        sSQL = " SELECT user_name, user_part FROM member "
        sSQL = sSQL & " WHERE user_id = '" & EscapeSqlText(USERNAME) & "' "
        jTable = My_SELECT(myCon, sSQL, WSREC.DBDir)
        If jTable.Rows.Count = 0 Then
            Msg("사용자 '" & USERNAME & "'는 " & nProgram & " 사용권한이 없습니다.!!")
            UserCheck = False
            Exit Function
        Else
            DR = jTable.Select()
            USERMYUNG = Trim(DR(0).Item("user_name") & "")
            USERAUTHOR = Trim(DR(0).Item("user_part") & "")
            jTable = Nothing

            UserCheck = True
        End If
    End Function

    ''' <summary>
    ''' File.WriteAllBytes creates the file or replaces an existing one in full; the target folder
    ''' must already exist, because WriteAllBytes does not create it.
    ''' </summary>
    Public Sub blobToFile(ByVal ImageByteArray() As Byte, ByVal ImageFile As String)
        System.IO.File.WriteAllBytes(ImageFile, ImageByteArray)
    End Sub

    Private Function HexToBinaryMySql(ByVal tHex() As Byte, Optional ByVal rText As Object = Nothing) As Byte()
        Dim myTable As DataTable
        Dim Sn_Qry As String
        Dim txt As Object

        txt = tHex
        Try
            Sn_Qry = " SELECT 0x" & txt & " AS chars "

            myTable = My_SELECT(myCon, Sn_Qry, WSREC.DBDir)
            If myTable.Rows.Count > 0 Then
                txt = Trim(myTable.Select()(0).Item("chars") & "")
            End If
            myTable = Nothing
        Catch Exc As Exception

            Return DirectCast(txt, Byte())
        End Try
        Return DirectCast(txt, Byte())
    End Function

    ''' <summary>
    ''' Creates BasePath\temp and then BasePath\temp\form when they are missing. The order matters
    ''' because MkDir makes only the last folder of the path. Dir with the Directory attribute
    ''' returns an empty string when the folder is absent.
    ''' </summary>
    Public Sub MakeDirectory()
        If Dir(BasePath & "\temp", FileAttribute.Directory) = "" Then MkDir(BasePath & "\temp")
        If Dir(BasePath & "\temp\form", FileAttribute.Directory) = "" Then MkDir(BasePath & "\temp\form")
    End Sub

    ''' <summary>
    ''' Returns bh_yuhyung from the chart's latest bh row by bh_chymd, or an empty string when the
    ''' chart has none.
    ''' </summary>
    Public Function injukYuhyungSeek(ByRef Chart As String) As String
        Dim Sn_Qry As String
        Dim SnTable As DataTable
        Dim SnRec() As DataRow

        Sn_Qry = " SELECT bh_yuhyung FROM bh "
        Sn_Qry = Sn_Qry & " WHERE bh_chart = '" & EscapeSqlText(Chart) & "' "
        Sn_Qry = Sn_Qry & " ORDER BY bh_chymd DESC "
        SnTable = My_SELECT(myCon, Sn_Qry, WSREC.DBDir)

        If SnTable.Rows.Count = 0 Then
            injukYuhyungSeek = ""
        Else
            SnRec = SnTable.Select()
            injukYuhyungSeek = Trim(SnRec(0).Item("bh_yuhyung") & "")
        End If
    End Function

    ''' <summary>
    ''' Shows each column name of dT in its own message box and always returns an empty string.
    ''' </summary>
    Public Function TableInsert(ByVal dT As DataTable) As String
        Dim i As Short
        TableInsert = ""
        For i = 0 To dT.Columns.Count - 1
            MsgBox(dT.Columns.Item(i).ColumnName)
        Next i
    End Function

    ''' <summary>
    ''' Builds a parenthesised column list; columns chart and ymd give ' ( chart, ymd ) '. A table
    ''' with no columns returns an empty string, not empty parentheses.
    ''' </summary>
    Public Function TableLayout(ByVal dT As DataTable) As String
        Dim i As Short
        Dim rsRec As String
        TableLayout = ""

        rsRec = ""
        For i = 0 To dT.Columns.Count - 1
            If Trim(rsRec) = "" Then
                rsRec = dT.Columns.Item(i).ColumnName
            Else
                rsRec = rsRec & ", " & dT.Columns.Item(i).ColumnName
            End If
        Next i
        If Trim(rsRec) <> "" Then rsRec = " ( " & rsRec & " ) "
        TableLayout = rsRec
    End Function

    ''' <summary>
    ''' Sets tCheck when the doctor's kwamok on Snymd is '80' or above as text. It then loads
    ''' clsBill from pelnodexAccounting.dll through DllReflection and hands it the connection,
    ''' shared setup records, user record and all arguments in one late-bound call. An
    ''' argument-count or type mismatch therefore shows up only at run time.
    ''' </summary>
    Public Sub SunapChangeLoad(ByRef Saup As String, ByRef Weibgu As String, ByRef Chart As String, ByRef Yuhyung As String, ByRef Jinchal As String, ByRef Snymd As String, ByRef snAuto As Double)
        Dim tCheck As Boolean
        Dim errMsg As String
        Dim errGubun As String
        Dim BillObject As Object

        tCheck = False
        If KwamokSeek(myCon, Jinchal, Snymd) >= "80" Then tCheck = True

        BillObject = DllReflection("pelnodexAccounting.dll", "clsBill")
        BillObject.SunapChangModule(myCon, WSREC, WKSREC, jUsrR, Saup, Weibgu, Chart, Yuhyung, Jinchal, Snymd, snAuto, tCheck, BasePath)
    End Sub

    ''' <summary>
    ''' Turns a one-character code into its display label, with separate tables for Weib '2' and
    ''' Weib '1'. Any other Weib, or an unlisted code, gives an empty string; for example, Weib '1'
    ''' with code '9' returns empty because that table stops at '8'.
    ''' </summary>
    Public Function ChojaeMyungSeek(ByVal Weib As String, ByVal Chojae As String) As String
        ChojaeMyungSeek = ""

        If Weib = "2" Then
            Select Case Chojae
                Case "1"
                    ChojaeMyungSeek = "1.초진"
                Case "2"
                    ChojaeMyungSeek = "2.재진"
                Case "3"
                    ChojaeMyungSeek = "3.가초"
                Case "4"
                    ChojaeMyungSeek = "4.가재"
                Case "5"
                    ChojaeMyungSeek = "5.심초"
                Case "6"
                    ChojaeMyungSeek = "6.심재"
                Case "7"
                    ChojaeMyungSeek = "7.무료"
                Case "8"
                    ChojaeMyungSeek = "8.기타"
                Case "9"
                    ChojaeMyungSeek = "9.물리"
                Case "A"
                    ChojaeMyungSeek = "A.가족"
                Case Else
            End Select
        ElseIf Weib = "1" Then
            Select Case Chojae
                Case "1"
                    ChojaeMyungSeek = "1.일반평시"
                Case "2"
                    ChojaeMyungSeek = "2.일반야간"
                Case "3"
                    ChojaeMyungSeek = "3.ICU평시"
                Case "4"
                    ChojaeMyungSeek = "4.ICU야간"
                Case "5"
                    ChojaeMyungSeek = "5.격리평시"
                Case "6"
                    ChojaeMyungSeek = "6.격리야간"
                Case "7"
                    ChojaeMyungSeek = "7.NP외박"
                Case "8"
                    ChojaeMyungSeek = "8.무료입원"
                Case Else
            End Select
        End If
    End Function
    ''' <summary>
    ''' Returns '5', '6' or '0'. Gongsang '4' with type '04' or '05', and Gongsang '7' with type
    ''' '04' only, return '5' when Etc8 is '5'. Any other Gongsang applies the age rule: type '04'
    ''' or '05', Ymd at or after a cutoff, Age 75 or more, and Wj12 between '1' and '9'. When that
    ''' rule holds, Etc8 '6' gives '6'. The closing Select forces everything else, such as Etc8 '9',
    ''' to '0'.
    ''' </summary>
    Public Function bohunIndexCheck(ByVal Yuhyung As String, ByVal Ymd As String, ByVal Gongsang As String, ByVal Etc8 As String, ByVal Wj12 As String, ByVal Age As Integer) As String
        Dim result As String

        result = CStr(0)
        Select Case UCase(Gongsang)
            Case "4"
                If Trim(Yuhyung) = "04" Or Trim(Yuhyung) = "05" Then
                    If Trim(Etc8) = "5" Then
                        result = Etc8
                    ElseIf Trim(Etc8) = "9" Then
                        result = CStr(0)
                        Gongsang = "0"
                    End If
                End If
            Case "7"
                If Trim(Yuhyung) = "04" Then
                    If Trim(Etc8) = "5" Then
                        result = Etc8
                    ElseIf Trim(Etc8) = "9" Then
                        result = CStr(0)
                        Gongsang = "0"
                    End If
                End If
            Case Else
                ' Wj12 is compared as text, so '12' also falls between '1' and '9', while an empty
                ' value fails.
                If (Trim(Yuhyung) = "04" Or Trim(Yuhyung) = "05") And Trim(Ymd) >= "20090701" And Age >= 75 And (Trim(Wj12) >= "1" And Trim(Wj12) <= "9") Then
                    If Trim(Etc8) = "6" Then
                        result = Etc8
                    ElseIf Trim(Etc8) = "9" Then
                        result = CStr(0)
                    End If
                End If
        End Select

        Select Case Trim(result)
            Case "5", "6"
            Case Else
                result = CStr(0)
        End Select
        Return result
    End Function

    ''' <summary>
    ''' Gives a group code for the same inputs as bohunIndexCheck. Gongsang '4' gives '10', or '11'
    ''' when Etc8 is '5'. Gongsang '7' with type '04' gives '20' or '21'. The age rule gives '30';
    ''' otherwise the result is empty. The age rule here excludes Etc8 '6', the exact case in which
    ''' bohunIndexCheck returns '6', so '30' and '6' never come from the same inputs.
    ''' </summary>
    Public Function bohunGubunSeek(ByVal Yuhyung As String, ByVal Ymd As String, ByVal Gongsang As String, ByVal Etc8 As String, ByVal Wj12 As String, ByVal Age As Integer) As String
        Dim result As String

        result = ""

        Select Case UCase(Gongsang)
            Case "4"
                If Trim(Yuhyung) = "04" Or Trim(Yuhyung) = "05" Then
                    result = "10"
                    If Trim(Etc8) = "5" Then
                        result = "11"
                    End If
                End If
            Case "7"
                If Trim(Yuhyung) = "04" Then
                    result = "20"
                    If Trim(Etc8) = "5" Then
                        result = "21"
                    End If
                End If
            Case Else
                If (Trim(Yuhyung) = "04" Or Trim(Yuhyung) = "05") And Trim(Ymd) >= "20090701" And Age >= 75 And (Trim(Wj12) >= "1" And Trim(Wj12) <= "9") AndAlso Not Trim(Etc8) = "6" Then
                    result = "30"
                End If
        End Select

        Return result
    End Function

    ''' <summary>
    ''' Maps a group code back to an index value. '11' gives '5', and '10', '20' and '30' give '0'.
    ''' Any other code, including empty, gives '6' when the age rule holds for Wj12 and Age. Those
    ''' two parameters default to empty and 0, so when they are omitted the age rule never passes.
    ''' </summary>
    Public Function bohunIndexSeek(ByVal Yuhyung As String, ByVal Ymd As String, ByVal Gongsang As String, ByVal bohunGubun As String, Optional ByVal Wj12 As String = "", Optional ByVal Age As Integer = 0) As String
        Dim result As String

        result = "0"

        Select Case UCase(bohunGubun)
            Case "10"
                Gongsang = "4"
            Case "11"
                Gongsang = "4" : result = "5"
            Case "20"
                Gongsang = "7"
            Case "30"
            Case Else
                If (Trim(Yuhyung) = "04" Or Trim(Yuhyung) = "05") And Trim(Ymd) >= "20090701" And Age >= 75 And (Trim(Wj12) >= "1" And Trim(Wj12) <= "9") Then
                    result = "6"
                End If
        End Select

        Return result
    End Function

    ''' <summary>
    ''' Label for a one-character code; unlisted codes such as '3' return an empty string.
    ''' </summary>
    Public Function jongblNameSeek(ByVal Jongbl As String) As String
        Dim result As String

        result = ""
        Select Case Trim(Jongbl)
            Case "1"
                result = "1종"
            Case "2"
                result = "2종"
            Case "4"
                result = "행려"
            Case "7"
                result = "2종장애"
            Case "9"
                result = "외국인/노숙자"
        End Select

        Return result
    End Function

    ''' <summary>
    ''' Returns the long label for a two-digit type, or the short one when shortTrue is set.
    ''' Unlisted types return an empty string in both forms.
    ''' </summary>
    Public Function yuhyungNameSeek(ByVal Yuhyung As String, Optional ByVal shortTrue As Boolean = False) As String
        Dim result1 As String
        Dim result2 As String

        result1 = ""
        result2 = ""
        Select Case Trim(Yuhyung)
            Case "04"
                result1 = "건강보험" : result2 = "보험"
            Case "05"
                result1 = "의료급여" : result2 = "의급"
            Case "06"
                result1 = "일반환자" : result2 = "일반"
            Case "07"
                result1 = "자동차보험" : result2 = "자보"
            Case "08"
                result1 = "산재보험" : result2 = "산재"
            Case "09"
                result1 = "보험100%" : result2 = "100%"
            Case Else

        End Select

        If shortTrue = True Then Return result2
        Return result1
    End Function

    ''' <summary>
    ''' Returns the chart's wj_birthday and fills Sex and Suname from the same row. With no row all
    ''' three come back empty, so the return value alone cannot tell a missing chart from a blank
    ''' birthday.
    ''' </summary>
    Public Function wjBirthSeek(ByVal Chart As String, Optional ByRef Sex As String = "", Optional ByRef Suname As String = "") As String
        Dim sSQL As String
        Dim DT As DataTable
        Dim DR() As DataRow

        sSQL = " SELECT wj_birthday, wj_sex, wj_suname FROM wj "
        sSQL = sSQL & " WHERE wj_chart = '" & EscapeSqlText(Chart) & "' "
        DT = My_SELECT(myCon, sSQL, WSREC.DBDir)
        If DT.Rows.Count = 0 Then
            Sex = ""
            Suname = ""
            wjBirthSeek = ""
        Else
            DR = DT.Select()
            Sex = Trim(DR(0).Item("wj_sex") & "")
            Suname = Trim(DR(0).Item("wj_suname") & "")
            wjBirthSeek = Trim(DR(0).Item("wj_birthday") & "")
        End If
    End Function

    ''' <summary>
    ''' True when automatic login is due for the given SuClient.ini section. 자동로그인 must be '1',
    ''' 체크주기(분) at least 1 minute, and 최종시간 a parseable date. The due time is the stored time plus
    ''' the interval, so a stored 10:00:00 with 15 minutes becomes due at 10:15:00. Both sides are
    ''' formatted as 'yyyy-MM-dd HH:mm:ss', whose fixed-width fields make string order match time
    ''' order.
    ''' </summary>
    Public Function autoLoginCheck_sub(ByVal iniSection As String) As Boolean
        Dim INIfile As String
        Dim jAuto As String
        Dim iMinute As Long
        Dim jTime As String
        Dim tTime As String

        INIfile = BasePath & "\SuClient.ini"

        jAuto = Trim(IniFile_Read(INIfile, iniSection, "자동로그인"))
        If jAuto <> "1" Then Return False

        iMinute = Val(IniFile_Read(INIfile, iniSection, "체크주기(분)"))
        If iMinute < 1 Then Return False

        ' MouseHookStart runs once the first two settings pass but before the stored time is
        ' checked, so the hook is started even when the function then returns False.
        MouseHookStart()

        jTime = IniFile_Read(INIfile, iniSection, "최종시간")
        If IsDate(jTime) = False Then
            Return False
        End If

        tTime = Format(DateAdd("n", iMinute, jTime), "yyyy-MM-dd HH:mm:ss")

        If Format(Now, "yyyy-MM-dd HH:mm:ss") >= tTime Then
            Return True
        End If

        Return False
    End Function


    ''' <summary>
    ''' Tries the regular history table first. Only when WSREC.HanbangYn is set and nothing was
    ''' found does it try the hhistory variant; either check returning True is enough.
    ''' </summary>
    Public Function chartDataExist(ByVal chart As String, Optional ByVal Chymd As String = "", Optional ByVal Yuhyung As String = "") As Boolean
        Dim result As Boolean
        result = chartDataExistCheck(chart, Chymd, Yuhyung, False)
        If result = True Then Return True

        If WSREC.HanbangYn = True Then
            result = chartDataExistCheck(chart, Chymd, Yuhyung, True)
            If result = True Then Return True
        End If

        Return False
    End Function

    ''' <summary>
    ''' HistoryTableNameSeek picks the table for the chart, and 'hhistory' or 'history' is passed as
    ''' TableExist's second argument; a missing table means no data. Without Chymd, any history row
    ''' for the chart gives True. With Chymd, the history must hold a row of that Yuhyung on or
    ''' after Chymd. bhExist then decides: an earlier bh row for the same chart and type turns the
    ''' answer into False.
    ''' </summary>
    Private Function chartDataExistCheck(ByVal Chart As String, Optional ByVal Chymd As String = "", Optional ByVal Yuhyung As String = "", Optional ByVal tHanbang As Boolean = False) As Boolean
        Dim UseTable As String
        Dim Snq As String
        Dim iHan As String

        UseTable = HistoryTableNameSeek(Chart, tHanbang)
        iHan = IIf(tHanbang = True, "hhistory", "history")

        If Not TableExist(myCon, iHan, WSREC.DBDir, UseTable) Then
            chartDataExistCheck = False
            Exit Function
        End If

        'History 테이블 확인
        Snq = " SELECT dd_ymd FROM " & UseTable & " "
        Snq = Snq & " WHERE dd_chart = '" & EscapeSqlText(Chart) & "' "
        If Trim(Chymd) <> "" Then
            Snq = Snq & " AND dd_yuhyung = '" & EscapeSqlText(Yuhyung) & "' "
            Snq = Snq & " AND dd_ymd >= '" & EscapeSqlText(Chymd) & "' "
        End If
        ' LIMIT 1 because only existence matters.
        Snq = Snq & " LIMIT 1 "

        If My_SELECT(myCon, Snq, WSREC.DBDir).Rows.Count = 0 Then
            chartDataExistCheck = False
        Else
            If Trim(Chymd) <> "" Then
                If bhExist(Chart, Chymd, Yuhyung) = True Then
                    chartDataExistCheck = False
                Else
                    chartDataExistCheck = True
                End If
            Else
                chartDataExistCheck = True
            End If
        End If
    End Function

    ''' <summary>
    ''' True when the chart has any bh row of this Yuhyung dated before Chymd; the ORDER BY does not
    ''' change the row count.
    ''' </summary>
    Private Function bhExist(ByVal Chart As String, ByVal Chymd As String, ByVal Yuhyung As String) As Boolean
        Dim Snq As String
        Dim jTable As DataTable

        Snq = " SELECT * FROM bh "
        Snq = Snq & " WHERE bh_chart = '" & EscapeSqlText(Chart) & "' "
        Snq = Snq & " AND bh_yuhyung = '" & EscapeSqlText(Yuhyung) & "' "
        Snq = Snq & " AND bh_chymd < '" & EscapeSqlText(Chymd) & "' "
        Snq = Snq & " ORDER BY bh_chymd DESC "
        jTable = My_SELECT(myCon, Snq, WSREC.DBDir)
        If jTable.Rows.Count = 0 Then
            bhExist = False
        Else
            bhExist = True
        End If
    End Function

    ''' <summary>
    ''' Checks for a matching row in a monthly table named WSREC.JinryoDir plus Saup, then '.kb'
    ''' plus the yyyyMM of Ymd. Saup '01' in month MM of year YYYY reads JinryoDir01.kbYYYYMM. A
    ''' missing row shows a message and returns False.
    ''' </summary>
    Public Function PrescriptionExist(ByVal Saup As String, ByVal Weibgu As String, ByVal Chart As String, ByVal Yuhyung As String, ByVal Jinchal As String, ByVal Ymd As String) As Boolean
        Dim jTable As DataTable

        On Error GoTo dbError
        Dim Snq As String

        Snq = " SELECT * FROM " & WSREC.JinryoDir & Saup & ".kb" & Left(Ymd, 6) & " "
        Snq = Snq & " WHERE kb_saup = '" & EscapeSqlText(Saup) & "' "
        Snq = Snq & " AND kb_weibgu = '" & EscapeSqlText(Weibgu) & "' "
        Snq = Snq & " AND kb_chart= '" & EscapeSqlText(Chart) & "' "
        Snq = Snq & " AND kb_jinchal = '" & EscapeSqlText(Jinchal) & "' "
        Snq = Snq & " AND kb_ymd = '" & EscapeSqlText(Ymd) & "' "
        jTable = My_SELECT(myCon, Snq, WSREC.DBDir)
        If jTable.Rows.Count = 0 Then
            PrescriptionExist = False
            MsgBox("처방전이 없습니다.!!!", vbInformation, "가 람 정 보 (주) ")

            Exit Function
        End If

        PrescriptionExist = True

        Exit Function

' An error whose number equals the one compared here shows the same no-prescription message. Any
' other error leaves the function with its default False and no message.
dbError:
        If Err.Number = "-2147467259 " Then

            PrescriptionExist = False
            Msg("처방전이 없습니다.!!!")
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Scrolls viewport 0 so the given row and column become its first visible ones; it does not
    ''' change the active cell or give the control focus.
    ''' </summary>
    Public Sub SpreadCellFoces(ByVal sprObj As FarPoint.Win.Spread.FpSpread, ByVal Row As Integer, ByVal Col As Integer)

        sprObj.SetViewportLeftColumn(0, Col)
        sprObj.SetViewportTopRow(0, Row)
    End Sub

    ''' <summary>
    ''' Fills a fresh loginAccLogRecord from jUsrR, COMNAME, COMIP and the arguments, then writes it
    ''' with lalTableInsert. Auto and Ymd stay 0 and empty, because the insert supplies NULL and the
    ''' server's current time for those columns.
    ''' </summary>
    Public Sub lalRecordSetting(ByVal llAuto As Double, ByVal Program As String, ByVal Kind As String, ByVal kindName As String, ByVal Chart As String, ByVal Suname As String, ByVal Sex As String, ByVal birthDay As String)
        Dim lalR As loginAccLogRecord

        lalRecordClear(lalR)

        lalR.Auto = 0
        lalR.llAuto = llAuto
        lalR.Ymd = ""
        lalR.User = jUsrR.ID
        lalR.Name = jUsrR.Name
        lalR.Computer = COMNAME
        lalR.computerIP = COMIP
        lalR.Program = Program
        lalR.Kind = Kind
        lalR.kindName = kindName
        lalR.Chart = Chart
        lalR.Suname = Suname
        lalR.Sex = Sex
        lalR.birthDay = birthDay
        lalR.Etc1 = ""
        lalR.Etc2 = ""
        lalR.Etc3 = ""
        lalR.Etc4 = ""
        lalR.Etc5 = ""

        lalTableInsert(lalR)
    End Sub

    Public Structure loginAccLogRecord
        Dim Auto As Double
        Dim llAuto As Double
        Dim Ymd As String
        Dim User As String
        Dim Name As String
        Dim Computer As String
        Dim computerIP As String
        Dim Program As String
        Dim Kind As String
        Dim kindName As String
        Dim Chart As String
        Dim Suname As String
        Dim Sex As String
        Dim birthDay As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Etc4 As String
        Dim Etc5 As String
    End Structure

    ''' <summary>
    ''' Sets the numbers to 0 and every string to an empty string rather than Nothing.
    ''' </summary>
    Public Sub lalRecordClear(ByRef lalR As loginAccLogRecord)

        lalR.Auto = 0
        lalR.llAuto = 0
        lalR.Ymd = ""
        lalR.User = ""
        lalR.Name = ""
        lalR.Computer = ""
        lalR.computerIP = ""
        lalR.Program = ""
        lalR.Kind = ""
        lalR.kindName = ""
        lalR.Chart = ""
        lalR.Suname = ""
        lalR.Sex = ""
        lalR.birthDay = ""
        lalR.Etc1 = ""
        lalR.Etc2 = ""
        lalR.Etc3 = ""
        lalR.Etc4 = ""
        lalR.Etc5 = ""
    End Sub


    ''' <summary>
    ''' Writes one loginacclog row with REPLACE INTO. lal_auto receives NULL and lal_date the
    ''' server's current time as yyyyMMddHHmmss, so lalR.Auto and lalR.Ymd are not used. llAuto is
    ''' written unquoted as a number, and each text field is escaped. My_EXECUTE is called without a
    ''' database name here.
    ''' </summary>
    Public Sub lalTableInsert(ByVal lalR As loginAccLogRecord)
        Dim Snq As String

        Snq = " REPLACE INTO loginacclog "
        Snq = Snq & "  ( lal_auto, lal_llauto, lal_date, lal_user, lal_name, lal_computer, lal_computerip, lal_program, lal_kind, lal_kindname, lal_chart, lal_suname, lal_sex, lal_birthday, "
        Snq = Snq & "  lal_etc1, lal_etc2, lal_etc3, lal_etc4, lal_etc5 ) "
        Snq = Snq & " VALUES ( "
        Snq = Snq & " NULL, " & lalR.llAuto & ", DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '" & EscapeSqlText(lalR.User) & "', '" & EscapeSqlText(lalR.Name) & "', '" & EscapeSqlText(lalR.Computer) & "', '" & EscapeSqlText(lalR.computerIP) & "', '" & EscapeSqlText(lalR.Program) & "', '" & EscapeSqlText(lalR.Kind) & "', "
        Snq = Snq & " '" & EscapeSqlText(lalR.kindName) & "', '" & EscapeSqlText(lalR.Chart) & "', '" & EscapeSqlText(lalR.Suname) & "', '" & EscapeSqlText(lalR.Sex) & "', '" & EscapeSqlText(lalR.birthDay) & "', '" & EscapeSqlText(lalR.Etc1) & "', '" & EscapeSqlText(lalR.Etc2) & "', '" & EscapeSqlText(lalR.Etc3) & "', '" & EscapeSqlText(lalR.Etc4) & "', '" & EscapeSqlText(lalR.Etc5) & "' ) "

        My_EXECUTE(myCon, Snq)
    End Sub

    ''' <summary>
    ''' Checks the character length of an acceptance number for an insurer code. Each listed code
    ''' has an inclusive range: code '01' accepts 9 to 20 characters and code '03' exactly 13. Len
    ''' counts the raw text, so surrounding spaces count too. Codes '28' and '93' share one rule.
    ''' Any unlisted code, including empty, fails with a generic message. On failure errorMessage is
    ''' set and False returned; on success errorMessage is left untouched.
    ''' </summary>
    Public Function acceptNOLengthCheck(ByVal jaboKiho As String, ByVal jaboName As String, ByVal acceptNO As String, ByRef errorMessage As String) As Boolean
        Select Case Trim(jaboKiho)
            Case "01"                           '서울보증보험
                If Len(acceptNO) < 9 Or Len(acceptNO) > 20 Then
                    errorMessage = jaboName & "의 접수번호는 9자리 ~ 20자리여야 합니다.!!"
                    Return False
                End If
            Case "02"                           'LIG INSURANCE
                If Len(acceptNO) < 11 Or Len(acceptNO) > 19 Then
                    errorMessage = jaboName & "의 접수번호는 11자리 ~ 19자리여야 합니다.!!"
                    Return False
                End If
            Case "03"                           'KJ INSURANCE
                If Len(acceptNO) < 13 Or Len(acceptNO) > 13 Then
                    errorMessage = jaboName & "의 접수번호는 13자리여야 합니다.!!"
                    Return False
                End If
            Case "04"                           '현대해상화재보험
                If Len(acceptNO) < 15 Or Len(acceptNO) > 20 Then
                    errorMessage = jaboName & "의 접수번호는 15자리 ~ 20자리여야 합니다.!!"
                    Return False
                End If
            Case "05"                           '쌍용화재보험
                If Len(acceptNO) < 21 Or Len(acceptNO) > 21 Then
                    errorMessage = jaboName & "의 접수번호는 21자리여야 합니다.!!"
                    Return False
                End If
            Case "08"                           'LG 화재
                If Len(acceptNO) < 21 Or Len(acceptNO) > 21 Then
                    errorMessage = jaboName & "의 접수번호는 21자리여야 합니다.!!"
                    Return False
                End If
            Case "09"                           '제일화재보험
                If Len(acceptNO) < 14 Or Len(acceptNO) > 23 Then
                    errorMessage = jaboName & "의 접수번호는 14자리 ~ 23자리여야 합니다.!!"
                    Return False
                End If
            Case "10"                           '한화손해보험
                If Len(acceptNO) < 10 Or Len(acceptNO) > 15 Then
                    errorMessage = jaboName & "의 접수번호는 10자리 ~ 15자리여야 합니다.!!"
                    Return False
                End If
            Case "13"                           '흥국화재해산화재보험
                If Len(acceptNO) < 15 Or Len(acceptNO) > 20 Then
                    errorMessage = jaboName & "의 접수번호는 15자리 ~ 20자리여야 합니다.!!"
                    Return False
                End If
            Case "17"                           '동양
                If Len(acceptNO) < 9 Or Len(acceptNO) > 10 Then
                    errorMessage = jaboName & "의 접수번호는 9자리 ~ 10자리여야 합니다.!!"
                    Return False
                End If
            Case "21"                           '롯데손해보험
                If Len(acceptNO) < 9 Or Len(acceptNO) > 17 Then
                    errorMessage = jaboName & "의 접수번호는 9자리 ~ 17자리여야 합니다.!!"
                    Return False
                End If
            Case "22"                           '엘아이지손해보험
                If Len(acceptNO) < 16 Or Len(acceptNO) > 20 Then
                    errorMessage = jaboName & "의 접수번호는 16자리 ~ 20자리여야 합니다.!!"
                    Return False
                End If
            Case "23"                           '메리츠화재
                If Len(acceptNO) < 14 Or Len(acceptNO) > 16 Then
                    errorMessage = jaboName & "의 접수번호는 14자리 ~ 16자리여야 합니다.!!"
                    Return False
                End If
            Case "24"                           'AIG손해보험
                If Len(acceptNO) < 15 Or Len(acceptNO) > 15 Then
                    errorMessage = jaboName & "의 접수번호는 15자리여야 합니다.!!"
                    Return False
                End If
            Case "25"                           'ACE 화재
                If Len(acceptNO) < 16 Or Len(acceptNO) > 16 Then
                    errorMessage = jaboName & "의 접수번호는 16자리여야 합니다.!!"
                    Return False
                End If
            Case "28", "93"                           '악사손해보험
                If Len(acceptNO) <> 10 Then
                    errorMessage = jaboName & "의 접수번호는 10자리여야 합니다.!!"
                    Return False
                End If
            Case "30"                           '그린손해보험
                If Len(acceptNO) < 10 Or Len(acceptNO) > 10 Then
                    errorMessage = jaboName & "의 접수번호는 10자리여야 합니다.!!"
                    Return False
                End If
            Case "41"
                If Len(acceptNO) < 11 Or Len(acceptNO) > 11 Then
                    errorMessage = jaboName & "의 접수번호는 11자리여야 합니다.!!"
                    Return False
                End If
            Case "42"
                If Len(acceptNO) < 10 Or Len(acceptNO) > 18 Then
                    errorMessage = jaboName & "의 접수번호는 10자리 ~ 18자리여야 합니다.!!"
                    Return False
                End If
            Case "43"
                If Len(acceptNO) < 17 Or Len(acceptNO) > 17 Then
                    errorMessage = jaboName & "의 접수번호는 17자리여야 합니다.!!"
                    Return False
                End If
            Case "45"
                If Len(acceptNO) < 9 Or Len(acceptNO) > 9 Then
                    errorMessage = jaboName & "의 접수번호는 9자리여야 합니다.!!"
                    Return False
                End If
            Case "69"
                If Len(acceptNO) < 11 Or Len(acceptNO) > 19 Then
                    errorMessage = jaboName & "의 접수번호는 11자리 ~ 19자리여야 합니다.!!"
                    Return False
                End If
            Case Else
                errorMessage = "자동차보험코드가 없거나 잘 못 입력하셨습니다.!!"
                Return False
        End Select

        Return True
    End Function

    ''' <summary>
    ''' Returns the chart's wj_famnum, or Nothing when the chart is not in wj. An empty stored value
    ''' returns the next number from maxFanNum, which is only returned here and not written back to
    ''' wj.
    ''' </summary>
    Public Function FamNumSeek(pChart As String) As String
        TableCreate(myCon, "", WSREC.DBDir, "wj")

        Dim Sql = String.Format(" SELECT wj_famnum FROM wj WHERE wj_chart = '{0}'", EscapeSqlText(pChart))
        Dim dt = My_SELECT(myCon, Sql, WSREC.DBDir)

        If dt.Rows.Count = 0 Then Return Nothing
        If dt.Rows(0)("wj_famnum") <> "" Then
            Return dt.Rows(0)("wj_famnum")
        Else
            Return maxFanNum()
        End If
    End Function

    ''' <summary>
    ''' Next family number: the current maximum plus one, padded to five digits. A maximum of
    ''' '00042' gives '00043', and an empty table gives '00001' through IFNULL. Past 99999 the
    ''' result grows to six digits, because the format only pads.
    ''' </summary>
    Public Function maxFanNum() As String
        Dim Sql As String = " SELECT IFNULL(MAX(wj_famnum), 0) as maxno FROM wj "
        '1. wj 테이블에 처방번호에 사용할 wj_famnum이 추가됩니다. (숫자 5자리로 역시 0으로 채워졌습니다.)
        '처방전번호는 : 숫자 10자리 입니다.
        '앞 5자리는 wj_famnum 값,
        '뒤 5자리는 해당 프로그램에서 일자가 변경될 때  1부터 순차적으로 부여된 값입니다.
        Dim dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        If dt.Rows.Count = 0 Then Return "00001"

        Return Format(Val(CStr(Val(dt.Rows(0)("maxno")) + 1)), "00000")
    End Function
    ''' <summary>
    ''' Queues a text message to the chart's mobile number and then tries to send everything
    ''' pending. The text is the configured CIGWdrive prefix, or a fixed invitation, followed by the
    ''' URL. A chart missing from wj, or with an empty wj_hptel, returns False and queues nothing.
    ''' Once the row is inserted the function returns True, whatever SMSSendData manages to deliver.
    ''' </summary>
    Public Function SendSMSMediHome(URL As String, Chart As String) As Boolean
        Dim Sql As String
        Dim wjdt As DataTable
        Dim SMS As String
        Dim chuname As String = ""
        Dim chutel As String = ""

        If BaseListR.실손보험청구.CIGWdrive <> "" Then
            SMS = BaseListR.실손보험청구.CIGWdrive & vbNewLine & "URL :" & URL
        Else
            SMS = "모바일 접수 및 예약과 실손보험청구를 위한 모바일웹에 접속하시려면 URL을 터치해주세요! " & vbNewLine & "URL : " & URL
        End If

        wjdt = GetDataTable(String.Format(" SELECT wj_suname, wj_hptel FROM wj WHERE wj_chart = '{0}' ", EscapeSqlText(Chart)), WSREC.DBDir)
        If wjdt.Rows.Count = 0 Then Return False
        If Trim(wjdt.Rows(0)("wj_hptel")) = "" Then Return False
        chuname = wjdt.Rows(0)("wj_suname")
        chutel = wjdt.Rows(0)("wj_hpTel")

        ' The row is marked 'T' in both sms_click and sms_center, the two flags SMSSendData looks
        ' for. With sms_reserve '1', SMSSend_Center uses the server's current time for a long
        ' message and sets the transfer flag to 'N'. Sender name and number always come from
        ' WKSREC(1).
        Execute(" insert into brsmslist " _
                 & " (sms_auto, sms_saup, sms_num, sms_jogun, sms_jogun1, sms_sendymd, sms_reserve" _
                 & " , sms_chart, sms_name, sms_hptel, sms_dup, sms_msg, sms_regymd, sms_sender, sms_sendtel, sms_click, sms_center)" _
                 & " VALUES" _
                 & " (" _
                 & " '', " _
                 & " '01', " _
                 & " '1', " _
                 & " '', '', " _
                 & " '" & Format(Now(), "yyyyMMddHHmmss") & "', " _
                 & " '1', " _
                 & " '" & EscapeSqlText(Chart) & "', " _
                 & " '" & EscapeSqlText(chuname) & "', " _
                 & " '" & EscapeSqlText(chutel) & "', " _
                 & " '1', " _
                 & " '" & EscapeSqlText(SMS) & "', " _
                 & " '" & Format(Now(), "yyyyMMddHHmmss") & "'," _
                 & " '" & EscapeSqlText(WKSREC(1).SangHo) & "', " _
                 & " '" & EscapeSqlText(WKSREC(1).TelNo) & "', " _
                 & " 'T'," _
                 & " 'T'" _
                 & ")", WSREC.DBDir)

        SMSSendData()
        Return True
    End Function

    ''' <summary>
    ''' Forwards every brsmslist row still flagged 'T'. WSREC.Setup222 must hold at least an ID and
    ''' a password separated by a comma, which are used for the MSSQL login. Both the relay
    ''' connection (Server2Con) and the MSSQL connection must open, or the sub returns with nothing
    ''' sent. For each row SMSSend_Click runs first. Only when it succeeds is sms_click set to 'Y'
    ''' and SMSSend_Center tried, and that step's success sets sms_center to 'Y'.
    ''' </summary>
    Private Sub SMSSendData()
        Dim brRec As DataRow
        Dim sCon As MySql.Data.MySqlClient.MySqlConnection = New MySql.Data.MySqlClient.MySqlConnection
        Dim msCon As System.Data.SqlClient.SqlConnection = New System.Data.SqlClient.SqlConnection
        Dim brTable As DataTable
        Dim Sql As String
        Dim newSql As String
        Dim Snauto As Double

        Dim tempArg() As String = Split(WSREC.Setup222, ",")
        If UBound(tempArg) < 1 Then
            Msg("SMS관련 설정(ServerSetup 159번)을 확인하세요")
            Exit Sub
        End If

        Dim SMSID As String = tempArg(0)
        Dim SMSPWD As String = tempArg(1)


        If Server2Con(sCon) = False Then
            sCon = Nothing
            Exit Sub
        End If
        If MSSQLConnection2(msCon, WSREC.Setup220, Trim(WSREC.Setup221), SMSID, SMSPWD) = False Then
            msCon = Nothing
            Exit Sub
        End If

        TableExist(myCon, "", WSREC.DBDir, "brsmslist", True)
        'brsms 자료 읽음
        Sql = " SELECT * FROM brsmslist "
        Sql = Sql & vbLf & " WHERE sms_click ='T' "
        Sql = Sql & vbLf & " OR sms_center ='T' "
        brTable = My_SELECT(myCon, Sql)
        ' A row already at 'Y' in sms_click but still 'T' in sms_center is retried only at the
        ' center: SMSSend_Click returns True for it without sending, so the loop goes straight on
        ' to SMSSend_Center.
        If brTable.Rows.Count > 0 Then
            For Each brRec In brTable.Rows
                ' sms_auto identifies the row in both flag updates, where it is written unquoted.
                Snauto = brRec("sms_auto")

                If SMSSend_Click(brRec, sCon) = True Then
                    newSql = "UPDATE brsmslist SET "
                    newSql = newSql & vbNewLine & " sms_click ='Y' "
                    newSql = newSql & vbNewLine & " WHERE sms_auto = " & Snauto & " "

                    My_EXECUTE(myCon, newSql)

                    If SMSSend_Center(brRec, msCon) Then
                        newSql = "UPDATE brsmslist SET "
                        newSql = newSql & vbNewLine & " sms_center ='Y' "
                        newSql = newSql & vbNewLine & " WHERE sms_auto = " & Snauto & " "

                        My_EXECUTE(myCon, newSql)
                    End If
                End If
            Next
        End If

        brTable = Nothing

        If msCon.State = ConnectionState.Open Then msCon.Close()
        msCon = Nothing

        If sCon.State = ConnectionState.Open Then sCon.Close()
        sCon = Nothing
    End Sub

    ''' <summary>
    ''' Opens sCon to the relay with host, port, user and password only, and no database in the
    ''' string. SMSSend_Click names the database ('cpm') on each call. Any exception while building
    ''' or opening the connection returns False.
    ''' </summary>
    Private Function Server2Con(ByRef sCon As MySql.Data.MySqlClient.MySqlConnection) As Boolean
        Dim mBuffer As String
        Dim SrvName As String
        Dim MyDsn As String
        ' The relay's address and login come from suclient.ini [SMSRelay]; each default is the relay's own.
        Dim Ini = Function(k As String, d As String)
                      Dim v As String = IniFile_Read(BasePath & "\suclient.ini", "SMSRelay", k)
                      Return If(v = "", d, v)
                  End Function
        Dim mPort As String = Ini("Port", "3108")
        Dim mUID As String = Ini("Uid", "root")
        Dim mPWD As String = Ini("Pwd", "<DB_PASSWORD>")
        Dim mHost As String = Ini("Host", "203.0.113.10")


        Try
            mBuffer = "SERVER=" & mHost & ";"
            mBuffer = mBuffer & "PORT=" & mPort & ";"
            mBuffer = mBuffer & "UID=" & mUID & ";"
            mBuffer = mBuffer & "PWD=" & mPWD & ";"
            ' ALLOW USER VARIABLES=TRUE lets statements on this connection use @variables without
            ' the connector rejecting them as undefined parameters.
            mBuffer = mBuffer & "ALLOW USER VARIABLES=TRUE;"

            sCon.ConnectionString = mBuffer
            sCon.Open()
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Copies one queued row to the relay's smslist with REPLACE INTO. The sending site's details
    ''' come from the WKSREC entry indexed by sms_saup, or '01' when that is not numeric. Rows whose
    ''' sms_click is not 'T' are skipped but still report True. Branchno is WSREC.Setup219 from its
    ''' fifth character on. Any runtime error jumps to chkState and returns False, which SMSSendData
    ''' treats as not sent.
    ''' </summary>
    Private Function SMSSend_Click(ByVal dR As DataRow, ByVal svCon As MySql.Data.MySqlClient.MySqlConnection) As Boolean
        On Error GoTo chkState
        SMSSend_Click = True
        Dim TextSql As String
        Dim MsgSql As String
        Dim Branchno As String
        Dim snSaup As String

        Branchno = Mid(WSREC.Setup219, 5)

        If UCase(Trim(dR("sms_click") & "")) = "T" Then
            snSaup = dR("sms_saup")
            If Not IsNumeric(snSaup) Then snSaup = "01"
            With WKSREC(CInt(Val(snSaup)))
                ' sms_dup ({10}) is written without quotes; the other values are quoted, and
                ' sms_regymd takes the relay server's current time.
                MsgSql = String.Format(
                    " REPLACE INTO smslist ( sms_saupno, sms_daepyo, sms_sangho, sms_yoyangno, sms_branchno,
                      sms_sendymd, sms_reserve, sms_chart, sms_name, sms_hptel, sms_dup, sms_msg, 
                      sms_regymd, sms_sender, sms_sendtel )
                      VALUES( '{0}' ,'{1}' ,'{2}' ,
                      '{3}' , '{4}' , '{5}'  , '{6}' ,
                      '{7}' , '{8}' , '{9}', {10}, '{11}' ,
                      DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '{12}' , '{13}') ",
                     .SaupNo, .Daepyo, .SangHo, .Yoyangno, Branchno, GetStr(dR("sms_sendymd") & "", 0), GetStr(dR("sms_reserve") & "", 0),
                     Trim(dR("sms_chart") & ""), GetStr(dR("sms_name") & "", 0), GetStr(dR("sms_hptel") & "", 0), dR("sms_dup"),
                     GetStr(dR("sms_msg") & "", 0), GetStr(dR("sms_sender") & "", 0), GetStr(dR("sms_sendtel") & "", 0)
                )

                My_EXECUTE(svCon, MsgSql, "cpm")
            End With
        End If
        On Error GoTo 0
        Exit Function

chkState:
        SMSSend_Click = False
        On Error GoTo 0
        Exit Function
    End Function

    ''' <summary>
    ''' Writes one queued row into the MSSQL queue when sms_center is 'T'; otherwise it returns True
    ''' and does nothing. sms_reserve '1' maps to 'N' and '2' to 'Y'; other values leave smsTran
    ''' empty. Text whose HLen exceeds 90 goes to MMS_MSG with its first 20 characters as subject;
    ''' shorter text goes to SC_TRAN. Here Branchno is the third comma-separated field of Setup219,
    ''' unlike the fifth-character slice in SMSSend_Click. Any error returns False.
    ''' </summary>
    Private Function SMSSend_Center(ByVal dR As DataRow, ByVal msCon As System.Data.SqlClient.SqlConnection) As Boolean
        Dim smsQry As String
        Dim smsTran As String = ""

        On Error GoTo chkState
        SMSSend_Center = True
        If dR("sms_center") = "T" Then
            If dR("sms_reserve") = "1" Then
                smsTran = "N"
            ElseIf dR("sms_reserve") = "2" Then
                smsTran = "Y"
            End If

            Dim Branchno As String

            Dim tempArg() As String = Split(WSREC.Setup219, ",")
            ' Setup219 needs at least three comma-separated fields; without them nothing is sent.
            If UBound(tempArg) < 2 Then GoTo chkState
            Branchno = tempArg(2)

            Dim SMSFlag As Boolean = False
            If HLen(Trim(dR("sms_msg") & "")) > 90 Then
                SMSFlag = True
                smsQry = " INSERT INTO MMS_MSG (SUBJECT,PHONE,CALLBACK,STATUS,REQDATE,MSG,FILE_CNT,FILE_PATH1, EXPIRETIME, id, etc1, etc2) "
                ' Hyphens are removed from both phone numbers before they are written.
                smsQry &= String.Format(" VALUES ('{0}',  '{1}', ", Left(GetStr(Trim(dR("sms_msg") & ""), 0), 20), GetStr(Replace(dR("sms_hptel") & "", "-", ""), 0))
                smsQry &= String.Format(" '{0}', ", GetStr(Replace(dR("sms_sendtel") & "", "-", ""), 0))
                smsQry &= " '0', "
                If Trim(dR("sms_reserve") & "") = "1" Then
                    smsQry &= "  GetDate(), "
                Else
                    ' A queued time of 14 digits (yyyyMMddHHmmss) is reshaped by Format into
                    ' 'yyyy-MM-dd HH:mm:ss', the ODBC canonical form that CONVERT style 21 parses.
                    ' Reserve '1' uses the server's GetDate() instead.
                    smsQry &= String.Format(" CONVERT(datetime, '{0}', 21), ", Format(Val(Trim(dR("sms_sendymd"))), "0000-00-00 00:00:00"))
                End If
                smsQry &= String.Format(" '{0}', ", GetStr(dR("sms_msg") & "", 0))
                smsQry &= " 0, "
                smsQry &= " null, "
                smsQry &= " '43200', "
                smsQry &= String.Format(" '{0}', ", Branchno)
                smsQry &= String.Format(" '{0}', ", smsTran)

                smsQry &= String.Format(" '{0}' ); ", GetStr(dR("sms_name") & "", 0))

                MSSQL_EXECUTE(msCon, smsQry)

            Else
                smsQry = "INSERT INTO SC_TRAN (TR_SENDDATE, TR_ID, TR_SENDSTAT, TR_MSGTYPE,TR_PHONE, TR_CALLBACK ,TR_MSG, TR_ETC1, TR_ETC2) VALUES "
                ' The short-message form always uses the queued sms_sendymd, reshaped the same
                ' way, whatever sms_reserve holds.
                smsQry &= String.Format("('{0}', ", Format(Val(dR("sms_sendymd")), "0000-00-00 00:00:00"))
                smsQry &= String.Format(" '{0}',", Branchno)
                smsQry &= " '0',"
                smsQry &= " '0',"
                smsQry &= String.Format(" '{0}',", GetStr(Replace(dR("sms_hptel") & "", "-", ""), 0))
                smsQry &= String.Format(" '{0}',", GetStr(Replace(dR("sms_sendtel") & "", "-", ""), 0))
                smsQry &= String.Format(" '{0}', ", GetStr(dR("sms_msg") & "", 0))
                smsQry &= String.Format(" '{0}', ", GetStr(smsTran, 0))

                smsQry &= String.Format(" '{0}' );", GetStr(dR("sms_name") & "", 0))

                MSSQL_EXECUTE(msCon, smsQry)
            End If
        End If
        On Error GoTo 0
        Exit Function

chkState:
        On Error GoTo 0
        SMSSend_Center = False
        Exit Function
    End Function

    ''' <summary>
    ''' Counts doctor rows active today: started on or before today, with an empty stop date or one
    ''' on or after today. The count is of rows, so a doctor code with several qualifying rows is
    ''' counted once per row. The ORDER BY has no effect on the single COUNT row.
    ''' </summary>
    Public Function DoctorSuSeek() As Integer
        Dim sSQL As String
        Dim DT As DataTable
        Dim Ymd As String
        Dim SnTable As DataTable
        Dim ckYmd As String
        Dim Ckqry As String

        Ymd = System.DateTime.Now.ToString("yyyyMMdd")

        sSQL = String.Format(" SELECT count(1) as Su  FROM doctor 
  WHERE (( doctor_jungji = '' AND doctor_ymd <= '{0}')
  OR ( doctor_jungji <> '' AND doctor_ymd <= '{1}' AND doctor_jungji >= '{2}' )) 
  ORDER BY doctor_code ASC, doctor_ymd desc ", Ymd, Ymd, Ymd)

        DT = My_SELECT(myCon, sSQL, WSREC.DBDir)

        If DT.Rows.Count <> 0 Then
            Return CInt(DT.Rows(0)("Su"))
        End If

        Return 0
    End Function
    ''' <summary>
    ''' Marks the mhalimresult row as sent ('Y') only when ResultType is 0 to 7, Result is exactly
    ''' 'OK' and MharAuto is non-zero; any other result changes nothing.
    ''' </summary>
    Public Sub InvokeMedihomeResult(result As MedihomeResult)
        Dim Sql As String

        If result.ResultType >= 0 AndAlso result.ResultType <= 7 Then
            If result.Result = "OK" Then
                If result.MharAuto <> 0 Then
                    Sql = String.Format(" UPDATE mhalimresult SET mr_sendyn = 'Y' WHERE mr_auto = {0} ", result.MharAuto)
                    My_EXECUTE(myCon, Sql, WSREC.DBDir)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the '차트번호' column of the given row through CellX, defaulting to the active row.
    ''' Returns an empty string when the row is at or past RowCount, or when it is still negative.
    ''' </summary>
    Public Function GetChartByRow(sv As FarPoint.Win.Spread.SheetView, Optional row As Integer = -1) As String
        If row = -1 Then row = sv.ActiveRowIndex

        If sv.RowCount <= row Then Return ""
        Return If(row > -1, CellX(sv, row, "차트번호").Value, "")
    End Function

    Public Structure YeyakRecord
        Dim Auto As Integer     ' 예약자동번호
        Dim Chojin As String      ' 초진재진예약 예약자를 확인한다.
        Dim Gubun As String     ' 1. 예약 2.중예약 3.취소
        Dim Chart As String     ' 차트번호
        Dim Yuhyung As String   ' 유형
        Dim YuhyungMyung As String   ' 유형
        Dim ykYmd As String     ' 예약일
        Dim ykTime As String    ' 예약시간
        Dim Suname As String    ' 수진자명
        Dim Jumin As String     ' 주민번호
        Dim birthDay As String     '  생년월일
        Dim dYmd As String      ' 등록일
        Dim dTime As String      ' 등록시간
        Dim Jinchal As String   ' 진료의사
        Dim ykName As String    ' 예약자명(보호자명)
        Dim SayuCode As String  ' 사유코드
        Dim Sayu As String      ' 예약사유
        Dim Check As String     ' 대기유무
        Dim UserName As String  ' 등록자
        Dim SayuGubun As String      ' 사유구분
        Dim ykEtc5 As String      ' 처방유무
        Dim ykEtc6 As String      ' 추수유무
        Dim HpTel As String
        Dim Juso As String
        Dim SebuJuso As String
    End Structure

    ''' <summary>
    ''' Returns ej_eiauto from exam_jupsu in the exam database, or 0 (the function's default) when
    ''' no row matches.
    ''' </summary>
    Public Function GetExamInjukAuto(ejAuto As Integer) As Integer
        Dim sQry As String = $"
SELECT ej_eiauto FROM exam_jupsu 
WHERE ej_auto = {ejAuto} "
        Dim sTable As DataTable = My_SELECT(myCon, sQry, "exam")
        If sTable.Rows.Count > 0 Then
            GetExamInjukAuto = sTable.Rows(0)("ej_eiauto")
        End If
        sTable.Dispose()
    End Function

    ''' <summary>
    ''' Fills the exam columns of one sheet row from the injuk record linked to ejAuto.
    ''' GumjinManager.ConvertStatus returns a dictionary for that record and date. Its keys are
    ''' joined with line breaks into 검사항목 and its values into 일반검진. Dictionary keys and values
    ''' enumerate in the same order, so line n of each cell belongs together: {A: x, B: y} puts A
    ''' and B on two lines, and x and y on two lines. With no injuk record, both cells keep their
    ''' previous contents.
    ''' </summary>
    Public Sub GetGumjinStateFromEjAuto(ejAuto As Integer, ymd As String, sv As FarPoint.Win.Spread.SheetView, row As Integer)
        Dim eiAuto As Integer = GetExamInjukAuto(ejAuto)

        If eiAuto > 0 Then
            Dim dict As Dictionary(Of String, String) = GumjinManager.ConvertStatus(eiAuto, ymd)

            Dim Keys As List(Of String) = GetKeys(dict)
            Dim Values As List(Of String) = GetValues(dict)

            Dim keyVal As String = ""
            Dim valueVal As String = ""
            For Each key As String In Keys
                If keyVal = "" Then
                    keyVal = key
                Else
                    keyVal = keyVal + vbNewLine + key
                End If
            Next key

            For Each value As String In Values
                If valueVal = "" Then
                    valueVal = value
                Else
                    valueVal = valueVal + vbNewLine + value
                End If
            Next value

            CellX(sv, row, "검사항목").Value = keyVal
            CellX(sv, row, "일반검진").Value = valueVal
        End If

    End Sub

    ''' <summary>
    ''' Copies the keys into a new list in enumeration order; GetValues does the same for the
    ''' values, which preserves the pairing used above.
    ''' </summary>
    Public Function GetKeys(ByVal dict As Dictionary(Of String, String)) As List(Of String)
        Dim keyList As List(Of String) = New List(Of String)
        For Each item As String In dict.Keys
            keyList.Add(item)
        Next item
        Return keyList
    End Function

    Public Function GetValues(ByVal dict As Dictionary(Of String, String)) As List(Of String)
        Dim valueList As List(Of String) = New List(Of String)
        For Each item As String In dict.Values
            valueList.Add(item)
        Next item
        Return valueList
    End Function

    ''' <summary>
    ''' Maps an age text to a service type. The first three characters are converted with CInt; 0
    ''' through 6 inclusive give '3' and any other number gives '1', so '045' gives '1'. Empty input
    ''' returns an empty string. Text whose first three characters are not a number raises a
    ''' conversion error.
    ''' </summary>
    Public Function ServiceTypeRead(ByVal Nai As String) As String
        '   1 => '일반',               //학생제외
        '   3 => '00 ~ 06', // 00세미만 : 만6세미만  상수 6 값과 비교
        '   4 => '06 ~ 14', // 06세 ~ 13세 : 만6세이상만13세미만  상수 6 13 값과 비교
        '   5 => '14 ~ 19', // 14세 ~ 19세 : 만13세이상만19세미만  상수 13 19 값과 비교
        ServiceTypeRead = ""
        If Nai = "" Then Return ServiceTypeRead
        Dim iNai As Integer = CInt(Left(Nai, 3))
        If iNai >= 0 And iNai <= 6 Then
            ServiceTypeRead = "3"
        Else
            ServiceTypeRead = "1"
        End If
        Return ServiceTypeRead
    End Function

    ''' <summary>
    ''' Deserializes xmlStr into T with XmlSerializer. Malformed XML, or a root element that does
    ''' not match T, raises InvalidOperationException, which ExamRequestApiSend passes on to its
    ''' caller.
    ''' </summary>
    Public Function XmlDeserialize(Of T)(ByVal xmlStr As String) As T
        Dim serializer = New System.Xml.Serialization.XmlSerializer(GetType(T))
        Using reader = New System.IO.StringReader(xmlStr)
            Return CType(serializer.Deserialize(reader), T)
        End Using
    End Function

    ''' <summary>
    ''' Returns the text of the first element named tagName anywhere in the document (XPath
    ''' //tagName), or an empty string when there is none. Malformed XML makes LoadXml throw, and a
    ''' tag name that is not a valid XPath name makes SelectSingleNode throw.
    ''' </summary>
    Public Function ExtractXmlValue(xml As String, tagName As String) As String
        Dim xmlDoc As New System.Xml.XmlDocument
        xmlDoc.LoadXml(xml)
        Dim node As System.Xml.XmlNode = xmlDoc.SelectSingleNode($"//{tagName}")

        If Not node Is Nothing Then
            Return node.InnerText
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Returns the yk_auto of a yk_gubun '5' row for the chart and date with yk_dc '0'. ykchk True
    ''' asks for yk_check '0', False for '1'. A result of 0 means no match.
    ''' </summary>
    Public Function GetGumjinYkAuto(chart As String, ymd As String, Optional ykchk As Boolean = True) As Integer
        Dim nykAuto As Integer = 0
        Dim sql As String = $"
SELECT yk_auto FROM yk WHERE yk_gubun = '5' AND yk_chart = '{EscapeSqlText(chart)}' AND yk_ykymd = '{EscapeSqlText(ymd)}' AND yk_check = '{If(ykchk, "0", "1")}' AND yk_dc = '0' "
        Dim table As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)
        If table.Rows.Count > 0 Then
            nykAuto = Val(table.Rows(0)("yk_auto"))
        End If
        table.Dispose()
        Return nykAuto
    End Function

    Public Structure ExamBody
        Public ExamUrl As String
        Public Saup As String
        Public Key As String
        Public YoyangNo As String
        Public Suname As String
        Public Jumin As String
        Public Birthday As String
        Public Sex As String
        Public Chart As String
        Public Juso As String
        Public DetailJuso As String
        Public ZipCode As String
        Public Email As String
        Public Phone As String
        Public Mobile As String
        Public Susin As String
        Public YY As String
        Public RequestGubun As String
        Public ServiceType As String
        Public YkAuto As Integer
        Public Jinchal As String
        Public Yuhyung As String
    End Structure

    ''' <summary>
    ''' ExamRequestApiSend reads ExamUrl, Key, YoyangNo, YY and ServiceType from this record; the
    ''' patient name and Jumin come from its CheckExamArgs instead.
    ''' </summary>
    Public Structure ExamCheckRecord
        Public ExamUrl As String
        Public Saup As String
        Public Key As String
        Public YoyangNo As String
        Public Sex As String
        Public YY As String
        Public RequestGubun As String
        Public ServiceType As String
    End Structure

    Public Class ExamValidException
        Inherits Exception
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    ''' <summary>
    ''' ExamRequestApiSend sets this to the raw response body before deserializing it, so it holds
    ''' the server's text even when XmlDeserialize then throws.
    ''' </summary>
    Public ExamResultMsg As String
    Public loginFrom As String
    ''' <summary>
    ''' Current user: LoginCheck sets its ID, lalRecordSetting copies its ID and Name into access
    ''' logs, and SaveJdLog passes its ID to CsLog.
    ''' </summary>
    Public jUsrR As userRecord

    ''' <summary>
    ''' Posts the service key, site number, Jumin, year, name, service type and Gubun as form fields
    ''' to ExamUrl, then deserializes the XML reply into T. The HTTP status is not checked, so any
    ''' body returned goes to XmlDeserialize. ConfigureAwait(False) lets the rest of this method,
    ''' including the write to ExamResultMsg, run on a thread-pool thread; the caller's own Await
    ''' still resumes on its own context.
    ''' </summary>
    Public Async Function ExamRequestApiSend(Of T)(Gubun As String, args As CheckExamArgs, ByVal ecRecord As ExamCheckRecord) As Task(Of T)
        Dim ret As T
        Dim postValues As New Dictionary(Of String, String)

        postValues.Add("SVC_TKN_KEY", ecRecord.Key)
        postValues.Add("HCC_NO", ecRecord.YoyangNo)
        postValues.Add("RRNO", args.Jumin)
        postValues.Add("BZ_YYYY", ecRecord.YY)
        postValues.Add("OBJT_FNM", args.Suname)
        postValues.Add("SVC_TYPE", ecRecord.ServiceType)
        postValues.Add("REQUEST_GB", Gubun)

        Dim content As New FormUrlEncodedContent(postValues)

        Using client As New HttpClient()
            Dim response = Await client.PostAsync(ecRecord.ExamUrl, content).ConfigureAwait(False)
            Dim responseStr = Await response.Content.ReadAsStringAsync.ConfigureAwait(False)
            ExamResultMsg = responseStr
            Dim rstr = responseStr

            ret = XmlDeserialize(Of T)(rstr)
        End Using

        Return ret
    End Function

    ''' <summary>
    ''' Calls CsLog.Save for the WSREC.DBDir database with the jd table, the log kind, the current
    ''' user ID and a filter that appends 'AND jd_auto = auto'.
    ''' </summary>
    Public Sub SaveJdLog(kind As SaveLogKind, auto As Long)
        CsLog.Save(WSREC.DBDir, "jd", kind, jUsrR.ID, $"AND jd_auto = {auto}")
    End Sub

    ''' <summary>
    ''' Logs each jd row of the chart one at a time through SaveJdLog. Rows whose jd_auto is not
    ''' positive are skipped, and a chart without jd rows does nothing.
    ''' </summary>
    Public Sub SaveJdLogFromChart(kind As SaveLogKind, chart As String)
        Dim sql As String = $"
SELECT jd_auto FROM jd WHERE jd_chart = '{EscapeSqlText(chart)}' "

        Dim sTable As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)
        If sTable.Rows.Count > 0 Then
            For Each sRow As DataRow In sTable.Rows
                Dim jdAuto As Long = sRow("jd_auto")
                If jdAuto > 0 Then
                    SaveJdLog(kind, jdAuto)
                End If
            Next
        End If

        sTable.Dispose()
    End Sub

    ''' <summary>
    ''' Most values placed between single quotes in this module's MySQL text pass through here.
    ''' Nothing becomes an empty string; anything else goes through MySqlHelper.EscapeString, which
    ''' backslash-escapes quotes, backslashes and similar characters so the value stays inside its
    ''' literal.
    ''' </summary>
    Private Function EscapeSqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

End Module
