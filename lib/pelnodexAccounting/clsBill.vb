' pelnodexAccounting: payments (수납) of the reception: changing a payment and reprinting its receipt. Loaded by
' file name through DllReflection; works on the connection and setup records the caller passes.
Imports System.Data
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient

Namespace pelnodexAccounting
    Public Class clsBill
        Private Shared Function Won(v As Object) As String
            Return Format(Val(v & ""), "#,##0")
        End Function

        ''' <summary>
        ''' Changes how a payment (row snAuto of sn&lt;yyyy&gt; of snymd) was paid: cash, card, cash
        ''' receipt, discount and unpaid amounts with their reasons. The paid parts (the payment list adds cash, card
        ''' and cash receipt apart) must add up to the patient's share.
        ''' </summary>
        Public Sub SunapChangModule(con As MySqlConnection, ws As Object, wks As Object, usr As Object, saup As String, weibgu As String, chart As String,
                                    yuhyung As String, jinchal As String, snymd As String, snAuto As Double, hanbang As Boolean, basePath As String)
            Dim db As String = ws.DBDir
            Dim table As String = "sn" & Strings.Left(snymd, 4)
            Dim dt As DataTable = If(snAuto > 0,
                Sel(con, db, $"SELECT * FROM {table} WHERE sn_auto = @p0", CLng(snAuto)),
                Sel(con, db, $"SELECT * FROM {table} WHERE sn_saup = @p0 AND sn_weibgu = @p1 AND sn_chart = @p2 AND sn_yuhyung = @p3 AND sn_jinchal = @p4 AND sn_ymd = @p5 ORDER BY sn_auto DESC LIMIT 1",
                    saup, weibgu, chart, yuhyung, jinchal, snymd))
            If dt.Rows.Count = 0 Then
                MessageBox.Show("수납 내역이 없습니다.", "수납내역변경")
                Return
            End If
            Dim r As DataRow = dt.Rows(0)
            Dim bonin As Long = CLng(Val(r("sn_boninkumak") & ""))
            ' Each entry of a split payment (same sn_num1) carries the whole share; the other entries count towards it.
            Dim others As Long = CLng(Val(Sel(con, db, $"SELECT IFNULL(SUM(sn_cash + sn_card + sn_cashyongkumak + sn_dckumak + sn_misukumak), 0) FROM {table} " &
                "WHERE sn_saup = @p0 AND sn_weibgu = @p1 AND sn_chart = @p2 AND sn_ymd = @p3 AND sn_num1 = @p4 AND sn_auto <> @p5",
                r("sn_saup"), r("sn_weibgu"), r("sn_chart"), r("sn_ymd"), r("sn_num1"), r("sn_auto")).Rows(0)(0) & ""))
            Dim v As String() = {r("sn_cash") & "", r("sn_card") & "", r("sn_cashyongkumak") & "", r("sn_dckumak") & "", r("sn_dcsayu") & "", r("sn_misukumak") & "", r("sn_misusayu") & ""}
            Do
                v = Ask($"수납내역변경  {chart} {r("sn_suname")}  본인부담 {Won(bonin)}",
                        "현금=" & v(0), "카드=" & v(1), "현금영수증=" & v(2), "할인금액=" & v(3), "할인사유=" & v(4), "미수금액=" & v(5), "미수사유=" & v(6))
                If v Is Nothing Then Return
                Dim paid As Long = others + CLng(Val(v(0)) + Val(v(1)) + Val(v(2)) + Val(v(3)) + Val(v(5)))
                If paid = bonin Then Exit Do
                MessageBox.Show($"현금 + 카드 + 현금영수증 + 할인 + 미수{If(others > 0, $" (분할수납 {Won(others)} 포함)", "")} = {Won(paid)} 이 본인부담 {Won(bonin)} 과 다릅니다.", "수납내역변경")
            Loop
            Exec(con, db, $"UPDATE {table} SET sn_cash = @p0, sn_card = @p1, sn_cashyongkumak = @p2, sn_dckumak = @p3, sn_dcsayu = @p4, sn_misukumak = @p5, sn_misusayu = @p6, sn_username = @p7 WHERE sn_auto = @p8",
                 CLng(Val(v(0))), CLng(Val(v(1))), CLng(Val(v(2))), CLng(Val(v(3))), v(4), CLng(Val(v(5))), v(6), usr.ID & "", CLng(r("sn_auto")))
        End Sub

        ''' <summary>Reprints the receipt (진료비 영수증) of receipt number snum of chart on ymd.</summary>
        Public Sub yongsuPrintFromUnite(con As MySqlConnection, ws As Object, wks As Object, usr As Object, chart As String, snum As String, ymd As String, basePath As String)
            Dim db As String = ws.DBDir
            Dim dt As DataTable = Sel(con, db, $"SELECT * FROM sn{Strings.Left(ymd, 4)} WHERE sn_chart = @p0 AND sn_ymd = @p1 AND sn_num1 = @p2 ORDER BY sn_auto", chart, ymd, snum)
            If dt.Rows.Count = 0 Then
                MessageBox.Show("영수증 자료가 없습니다.", "영수증재출력")
                Return
            End If
            Dim r As DataRow = dt.Rows(0)
            Dim site As Integer = CInt(Val(r("sn_saup") & ""))
            ' Each entry of a split payment carries the whole share: the shares are taken once, what was paid is added up.
            Dim sum = Function(col As String) Won(dt.AsEnumerable().Sum(Function(x) Val(x(col) & "")))
            Dim lines As New List(Of String)
            If site >= 0 AndAlso site < wks.Length Then
                lines.Add($"{wks(site).SangHo}{vbTab}요양기관기호 {wks(site).Yoyangno}")
                lines.Add($"대표자 {wks(site).Daepyo}{vbTab}전화 {wks(site).TelNo}")
            End If
            lines.AddRange({$"환자 {chart} {r("sn_suname")}{vbTab}영수증번호 {snum}",
                            $"진료일{vbTab}{Strings.Left(ymd, 4)}-{Mid(ymd, 5, 2)}-{Mid(ymd, 7, 2)}", "",
                            $"진료비 총액{vbTab}{Won(r("sn_chongkumak"))}", $"공단부담금{vbTab}{Won(r("sn_chungkumak"))}",
                            $"본인부담금{vbTab}{Won(r("sn_boninkumak"))}", $"비급여{vbTab}{Won(r("sn_bigupkumak"))}",
                            $"할인{vbTab}{sum("sn_dckumak")}", $"미수{vbTab}{sum("sn_misukumak")}", "",
                            $"현금{vbTab}{sum("sn_cash")}", $"카드{vbTab}{sum("sn_card")}", $"현금영수증{vbTab}{sum("sn_cashyongkumak")}", "",
                            $"수납자 {r("sn_username")}{vbTab}재발행 {Format(Now, "yyyy-MM-dd HH:mm")} {usr.Name}"})
            PrintSlip("진료비 영수증", lines)
        End Sub
    End Class

    Public Class clsMediCancel
        ''' <summary>Opens the interim-payment (중간수납) page that MediHome sent.</summary>
        Public Sub MHMidSunapURL(url As String)
            Try
                Process.Start(New ProcessStartInfo(url) With {.UseShellExecute = True})
            Catch ex As Exception
                Clipboard.SetText(url)
                MessageBox.Show("중간수납 페이지를 열지 못했습니다. 주소를 복사했습니다." & vbCrLf & url, "중간수납")
            End Try
        End Sub
    End Class
End Namespace
