' Shows the rows of a DataTable in a spread sheet so the user can pick one chart number by
' double-clicking a row. firstSetting fills the list, and the picked number is left in Chart when
' the form closes.
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon.modCommon
Imports FarPoint.Win.Spread

Public Class frmChartDuplicate
    Friend Chart As String


    Friend Function firstSetting(dT As DataTable) As Boolean
        SpreadSetCursor(Me)
        Return listLoad(dT)
    End Function

    Private Function listLoad(dT As DataTable) As Boolean
        Dim SH As FarPoint.Win.Spread.SheetView
        Dim intCnt As Integer

        SH = sprList.Sheets(0)
        If SH.RowCount > 0 Then SH.RemoveRows(0, SH.RowCount)
        SH.RowCount = 0
        SH = Nothing

        ' The sheet is already cleared, so with zero or one row the list stays empty and False is
        ' returned.
        If dT.Rows.Count < 2 Then
            Return False
        End If
        intCnt = -1
        SH = sprList.Sheets(0)
        SH.RowCount = dT.Rows.Count
        For Each RW As DataRow In dT.Rows
            intCnt += 1
            ' Appending an empty string turns a DBNull value into an empty string before Trim.
            CellX(SH, intCnt, "차트번호").Value = Trim((RW.Item("wj_chart")) & "")
            CellX(SH, intCnt, "수진자명").Value = Trim((RW.Item("wj_suname")) & "")
            CellX(SH, intCnt, "최초내원일").Value = Dtrim(Trim((RW.Item("wj_fymd") & "")))
            CellX(SH, intCnt, "최종내원일").Value = Dtrim(Trim((RW.Item("wj_lymd") & "")))
        Next
        SH = Nothing
        Return True
    End Function

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


    Private Sub frmChartDuplicate_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        MyBase.Dispose()
    End Sub

    Private Sub sprList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellDoubleClick
        If e.RowHeader = True OrElse e.ColumnHeader = True Then Exit Sub
        Dim SH As SheetView = sprList.Sheets(0)

        Chart = Trim(CellX(SH, e.Row, "차트번호").Value)
        ' A blank chart number keeps the form open. Cancel leaves Chart unchanged, which is
        ' Nothing unless it was set earlier.
        If Trim(Chart) = "" Then Exit Sub
        SH = Nothing

        Me.Close()

    End Sub
End Class
