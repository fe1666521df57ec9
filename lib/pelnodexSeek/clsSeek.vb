' pelnodexSeek: the search dialogs of the reception (patients, workplaces, facilities, codes). Loaded by file
' name through DllReflection; the pick comes back through the ByRef arguments.
Imports System.Data
Imports MySql.Data.MySqlClient

Namespace pelnodexSeek
    Public Class clsSeek
        ''' <summary>
        ''' Patient search by gubun ("수진자명" name prefix, "전화번호" phone digits, else chart number)
        ''' for the text in code. code becomes the 8-digit chart followed by the name, or "" when
        ''' nothing is picked; a single match is taken without asking.
        ''' </summary>
        Public Sub InjukSearch(ws As Object, con As MySqlConnection, gubun As String, ByRef code As String, Optional kind As String = "", Optional location As Object = Nothing)
            Dim db As String = ws.DBDir
            Dim find = Function(t As String) As DataTable
                           Dim where As String
                           Select Case gubun
                               Case "수진자명" : where = "wj_suname LIKE CONCAT(@p0, '%')"
                               Case "전화번호" : where = "(REPLACE(wj_hptel, '-', '') LIKE CONCAT('%', @p0, '%') OR REPLACE(wj_tel, '-', '') LIKE CONCAT('%', @p0, '%'))"
                               Case Else : where = "wj_chart = LPAD(@p0, 8, '0')"
                           End Select
                           If gubun = "전화번호" Then t = t.Replace("-", "")
                           Return Sel(con, db, "SELECT wj_chart, wj_suname, wj_birthday, wj_sex, wj_hptel, wj_tel FROM wj WHERE " & where & " ORDER BY wj_suname, wj_chart LIMIT 500", Trim(t))
                       End Function
            Dim dt As DataTable = find(code & "")
            Dim row As DataRow = If(dt.Rows.Count = 1, dt.Rows(0),
                Pick("인적 조회 (" & gubun & ")", dt, {"wj_chart=차트번호", "wj_suname=수진자명", "wj_birthday=생년월일", "wj_sex=성별", "wj_hptel=휴대폰", "wj_tel=전화"}, find, code, location))
            code = If(row Is Nothing, "", Format(Val(row("wj_chart")), "00000000") & Trim(row("wj_suname") & ""))
        End Sub

        ''' <summary>Workplace (사업장) search for insurance type gubun; True with code/name when one is picked.</summary>
        Public Function JHsearch(ws As Object, con As MySqlConnection, gubun As String, ByRef code As String, ByRef name As String) As Boolean
            Dim db As String = ws.DBDir
            Dim find = Function(t As String) Sel(con, db, "SELECT jh_saupkiho, jh_saupmyung FROM jh WHERE (jh_yuhyung = @p0 OR jh_yuhyung = '') AND (jh_saupkiho LIKE CONCAT(@p1, '%') OR jh_saupmyung LIKE CONCAT('%', @p1, '%')) ORDER BY jh_saupmyung", gubun, Trim(t))
            Dim row As DataRow = Pick("사업장 조회", find(""), {"jh_saupkiho=사업장기호", "jh_saupmyung=사업장명"}, find)
            If row Is Nothing Then Return False
            code = Trim(row("jh_saupkiho") & "") : name = Trim(row("jh_saupmyung") & "")
            Return True
        End Function

        ''' <summary>Facility (시설) search; kiho/name take the pick, and stay as they are when cancelled.</summary>
        Public Function BoSeek(ws As Object, con As MySqlConnection, ByRef kiho As String, ByRef name As String, Optional x As String = "") As Boolean
            Dim db As String = ws.DBDir
            Dim find = Function(t As String) Sel(con, db, "SELECT bo_kiho, bo_myung FROM bo WHERE bo_kiho LIKE CONCAT(@p0, '%') OR bo_myung LIKE CONCAT('%', @p0, '%') ORDER BY bo_myung", Trim(t))
            Dim row As DataRow = Pick("시설 조회", find(""), {"bo_kiho=시설기호", "bo_myung=시설명"}, find)
            If row Is Nothing Then Return False
            kiho = Trim(row("bo_kiho") & "") : name = Trim(row("bo_myung") & "")
            Return True
        End Function

        ''' <summary>Code (kt) search in group kind: code becomes the picked code without the group prefix, or "" when cancelled.</summary>
        Public Sub KtSearch(ws As Object, con As MySqlConnection, useOnly As String, ByRef code As String, kind As String)
            Dim db As String = ws.DBDir
            Dim find = Function(t As String) Sel(con, db, "SELECT SUBSTRING(kt_code, @p2) AS code, kt_myung FROM kt WHERE kt_code LIKE CONCAT(@p0, '%') AND kt_code <> @p0 AND kt_myung LIKE CONCAT('%', @p1, '%') ORDER BY kt_code", kind, Trim(t), kind.Length + 1)
            Dim row As DataRow = Pick("코드 조회", find(""), {"code=코드", "kt_myung=명칭"}, find)
            code = If(row Is Nothing, "", Trim(row("code") & ""))
        End Sub
    End Class
End Namespace
