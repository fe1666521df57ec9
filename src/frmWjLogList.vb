' Loads one chart's wjlog history into the first sheet of sprWjlog, newest change first. Each
' row's stored resident number is decrypted and shown masked. The grid's row count is set once
' from the query result, and a running index places each record.
Imports MySql.Data.MySqlClient
Imports pelnodexControls
Imports pelnodexModCommon
Imports FarPoint.Win.Spread
Imports FarPoint.Win

Public Class frmWjLogList
    Public Chart As String
    Public Sub wjLogList(Chart As String)
        Dim AdoRs As DataTable
        Dim SQL As String
        Dim i As Integer
        Dim 주민번호 As String

        ' Appending "" to Chart turns Nothing into an empty string before escaping. The Decryptsql
        ' expression adds a column that is read below as wjjumin.
        SQL = " SELECT *, " & modCommon.Decryptsql("wj_jumin", "wjjumin") & " FROM wjlog WHERE wj_chart = '" & MySqlHelper.EscapeString(Chart & "") & "' 
                 ORDER BY wj_logtime DESC "
        AdoRs = modCommon.My_SELECT(modCommon.myCon, SQL, modCommon.WSREC.DBDir)

        ' With no rows, the label and grid keep whatever they showed before.
        If AdoRs.Rows.Count = 0 Then
            Exit Sub
        End If

        lblChart.Text = Chart

        With sprWjlog.Sheets(0)
            .RowCount = AdoRs.Rows.Count

            For Each dtRow As DataRow In AdoRs.Rows
                주민번호 = modCommon.DecryptValue(Trim(dtRow("wjjumin") & ""), Trim(dtRow("wj_enctype") & ""))

                .Cells(i, .Columns("변경일시").Index).Value = dtRow("wj_logtime")
                .Cells(i, .Columns("진료실").Index).Value = dtRow("wj_jinchal")
                .Cells(i, .Columns("수진자명").Index).Value = dtRow("wj_suname")        ' 수진자명
                .Cells(i, .Columns("청구수진자명").Index).Value = dtRow("wj_csuname")        ' 청구수진자명
                ' For example, "9001011234567" becomes "900101-1******".
                .Cells(i, .Columns("주민번호").Index).Value = Microsoft.VisualBasic.Left(주민번호, 6) & "-" & Mid(주민번호, 7, 1) & "******"          ' 주민번호

                .Cells(i, .Columns("성별").Index).Value = dtRow("wj_sex")           ' 성별
                .Cells(i, .Columns("생년월일").Index).Value = dtRow("wj_birthday")
                .Cells(i, .Columns("전화번호").Index).Value = dtRow("wj_tel")
                .Cells(i, .Columns("핸드폰번호").Index).Value = dtRow("wj_hptel")
                .Cells(i, .Columns("참고").Index).Value = dtRow("wj_chamgo")        ' 특이사항
                .Cells(i, .Columns("주소").Index).Value = dtRow("wj_juso")            ' 주소
                .Cells(i, .Columns("메모").Index).Value = dtRow("wj_memo")
                .Cells(i, .Columns("user").Index).Value = dtRow("wj_username")
                .Cells(i, .Columns("comname").Index).Value = dtRow("wj_comname")

                ' i starts at 0 and follows the DataRow order.
                i += 1
            Next

        End With

    End Sub


End Class
