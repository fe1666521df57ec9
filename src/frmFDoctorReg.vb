' Lets the user pick one doctor for the chart record in Chart and stores that doctor's code in
' wj.wj_pdoctor. The caller sets Chart and JinCode before the form loads. On load the grid lists
' doctors active today and pre-checks the row whose code equals JinCode. Cell clicks keep at most
' one row checked. Save writes the checked code and delete blanks it, and both then close the
' form.
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread.modComSpread

Public Class frmFDoctorReg
    Public Chart As String
    Public JinCode As String

    Private Sub frmFDoctorReg_Load(sender As Object, e As EventArgs) Handles Me.Load

        SpreadSetCursor(Me)

        Call SpreadSet()
    End Sub

    Private Sub SpreadSet()
        Dim strOraSQL As String
        Dim dT As DataTable
        Dim ctR As Integer
        Dim todayYmd As String

        todayYmd = Date.Now.ToString("yyyyMMdd")

        ' Keeps doctors whose start date is on or before today and who either have no stop date or
        ' whose stop date is today or later. Fixed-width yyyyMMdd strings compare in the same
        ' order as the dates.
        strOraSQL = " SELECT DISTINCT doctor_code, doctor_myung " & _
                    " FROM doctor " & _
                    " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & todayYmd & "' ) " & _
                    " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & todayYmd & "' AND doctor_jungji >= '" & todayYmd & "' )) " & _
                    " ORDER BY doctor_code ASC "

        dT = My_SELECT(myCon, strOraSQL, WSREC.DBDir)

        If dT.Rows.Count = 0 Then
        Else
            With sprFdoc.ActiveSheet
                .RowCount = dT.Rows.Count

                ' ctR starts at 0 and is used as the row index, so row n shows the nth result row.
                For Each dR As DataRow In dT.Rows
                    .Cells(ctR, .Columns("진료실").Index).Value = dR("doctor_code") & " " & dR("doctor_myung")

                    ' Pre-checks the doctor already passed in through the public JinCode field.
                    If JinCode = dR("doctor_code") Then
                        CellX(sprFdoc.ActiveSheet, ctR, "C").Value = True
                    End If

                    ctR += 1
                Next
            End With
        End If

        dT = Nothing


    End Sub

    Private Sub btnFDsave_Click(sender As Object, e As EventArgs) Handles btnFDsave.Click
        Dim GetJinCode As String = ""

        With sprFdoc.Sheets(0)
            For i As Integer = 0 To .RowCount - 1
                If CellX(sprFdoc.Sheets(0), i, "C").Value = True Then
                    ' Takes the text before the first space, which is the doctor code written by
                    ' SpreadSet. If no row is checked, an empty code is saved.
                    GetJinCode = Split(CellX(sprFdoc.Sheets(0), i, "진료실").Value, " ")(0)
                    Exit For
                End If
            Next
        End With

        FDocSave(GetJinCode)

        Msg("주치의가 설정되었습니다.", MessageBoxButtons.OK, 1, "")

        Me.Close()
    End Sub

    Private Sub btnFDdel_Click(sender As Object, e As EventArgs) Handles btnFDdel.Click
        Dim JinCode As String

        With sprFdoc.Sheets(0)
            For i As Integer = 0 To .RowCount - 1
                CellX(sprFdoc.Sheets(0), i, "C").Value = False
            Next
        End With

        JinCode = String.Format(" UPDATE wj SET wj_pdoctor = '' WHERE wj_chart = '{0}' ", Replace(Chart, "'", "''"))

        My_EXECUTE(myCon, JinCode, WSREC.DBDir)

        Msg("주치의가 삭제되었습니다.", MessageBoxButtons.OK, 1, "")

        Me.Close()
    End Sub

    Private Sub FDocSave(ByVal JinCode As String)
        Dim strSQL As String

        strSQL = String.Format(" UPDATE wj SET wj_pdoctor = '{0}' WHERE wj_chart = '{1}' ", Replace(JinCode, "'", "''"), Replace(Chart, "'", "''"))

        My_EXECUTE(myCon, strSQL, WSREC.DBDir)

    End Sub

    Private Sub sprFdoc_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprFdoc.CellClick

        Dim cRow As Integer = e.Row

        With sprFdoc.Sheets(0)

            ' Only a click in column 1 checks the clicked row, but a click in any column clears
            ' every other row's check.
            If e.Column = 1 Then
                CellX(sprFdoc.Sheets(0), e.Row, "C").Value = True
            End If

            For i As Integer = 0 To .RowCount - 1
                If i <> cRow Then
                    CellX(sprFdoc.Sheets(0), i, "C").Value = False
                End If
            Next
        End With

    End Sub
End Class
