' cspChPrint: printing a prescription (처방전) again from the payment list. Loaded by file name through DllReflection;
' works on the connection and setup records the caller passes.
Imports System.Data
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

Namespace cspChPrint
    Public Class clsChPrint
        ''' <summary>
        ''' Prints the prescription of the visit rtn (Saup, Weibgu, Chart, Yuhyung, Jinchal, Ymd): the
        ''' clinic, the patient, the room's doctor, the diagnoses and the drugs of that visit from the
        ''' chart's history table. reprint marks it as a copy. False when the visit has no drugs.
        ''' </summary>
        Public Function chPrint(con As MySqlConnection, ws As Object, wks As Object, rtn As Object, usr As Object, reprint As Boolean,
                                Optional copies As Integer = 1, Optional printer As String = "", Optional x As String = "", Optional y As String = "",
                                Optional preview As Boolean = False) As Boolean
            Dim db As String = ws.DBDir
            Dim chart As String = rtn.Chart, ymd As String = rtn.Ymd, jinchal As String = rtn.Jinchal
            Dim doc As DataTable = Sel(con, db, "SELECT doctor_myung, doctor_kwamok FROM doctor WHERE doctor_code = @p0 AND doctor_ymd <= @p1 AND (doctor_jungji = '' OR doctor_jungji >= @p1) ORDER BY doctor_ymd DESC LIMIT 1", jinchal, ymd)
            Dim hanbang As Boolean = doc.Rows.Count > 0 AndAlso (doc.Rows(0)("doctor_kwamok") & "") >= "80"
            Dim lines As DataTable = Sel(con, db, $"SELECT dd_gubun, dd_code, dd_myung, dd_ilto, dd_chongto FROM {HistoryTableNameSeek(chart, hanbang)} " &
                                                  "WHERE dd_saup = @p0 AND dd_weibgu = @p1 AND dd_chart = @p2 AND dd_yuhyung = @p3 AND dd_jinchal = @p4 AND dd_ymd = @p5 ORDER BY dd_auto",
                                         rtn.Saup, rtn.Weibgu, chart, rtn.Yuhyung, jinchal, ymd)
            Dim drugs = lines.AsEnumerable().Where(Function(r) "BD".Contains(r("dd_gubun") & "")).ToList()
            If drugs.Count = 0 Then
                MessageBox.Show("처방 내역이 없습니다.", "처방전")
                Return False
            End If
            Dim wj As DataTable = Sel(con, db, $"SELECT wj_suname, {Decryptsql("wj_jumin", "jumin")} FROM wj WHERE wj_chart = @p0", chart)
            Dim site As Integer = CInt(Val(rtn.Saup & ""))
            Dim slip As New List(Of String)
            If site >= 0 AndAlso site < wks.Length Then slip.Add($"{wks(site).SangHo}{vbTab}요양기관기호 {wks(site).Yoyangno}") : slip.Add($"전화 {wks(site).TelNo}")
            If wj.Rows.Count > 0 Then slip.Add($"환자 {chart} {wj.Rows(0)("wj_suname")}{vbTab}주민번호 {Strings.Left(wj.Rows(0)("jumin") & "", 6)}-{Mid(wj.Rows(0)("jumin") & "", 7, 1)}******")
            slip.Add($"교부일 {Strings.Left(ymd, 4)}-{Mid(ymd, 5, 2)}-{Mid(ymd, 7, 2)}{vbTab}처방의 {If(doc.Rows.Count > 0, doc.Rows(0)("doctor_myung"), "")}")
            slip.Add("질병분류기호 " & String.Join(", ", lines.AsEnumerable().Where(Function(r) (r("dd_gubun") & "") = "C").Select(Function(r) r("dd_code") & "")))
            slip.Add("")
            slip.Add($"처방 의약품{vbTab}1일 투여횟수 / 총 투약일수")
            For Each r In drugs
                slip.Add($"{r("dd_myung")} ({r("dd_code")}){vbTab}{r("dd_ilto")} / {r("dd_chongto")}")
            Next
            slip.Add("")
            If reprint Then slip.Add($"재발행 {Format(Now, "yyyy-MM-dd HH:mm")} {usr.Name}")
            Dim ok As Boolean = True
            For i As Integer = 1 To Math.Max(copies, 1)
                ok = ok AndAlso PrintSlip("처 방 전", slip)
            Next
            Return ok
        End Function
    End Class
End Namespace
