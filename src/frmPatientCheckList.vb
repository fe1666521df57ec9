' Lists identity-check records for a chosen date range, optionally filtered by name, in a spread
' sheet, and lets the user print, export to Excel or cancel the records whose check column is
' ticked. One button handler sends each command by the button's Tag. listLoad clears the grid,
' queries and refills it, and it stores each record's key in the Tag of that row's date cell. The
' check column "C" is set from the header click, the popup menu or a block selection.
' patientCheckCancel reads those keys back, deletes the records and reloads the list.
Imports pelnodexModComSpread
Imports pelnodexModCommon

Public Class frmPatientCheckList
    ''' <summary>
    ''' Puts today in both date pickers, so the first search covers only the current day; it always
    ''' returns True.
    ''' </summary>
    Public Function firstSetting() As Boolean
        modComSpread.SpreadSetCursor(Me)

        dtpSymd.Value = Format(Now, "yyyy-MM-dd")
        dtpEymd.Value = Format(Now, "yyyy-MM-dd")
        Return True
    End Function

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Close()
    End Sub

    Private Sub frmPatientCheckList_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub

    ''' <summary>
    ''' One handler serves four buttons and picks the action from the button's Tag, upper-cased; a
    ''' Tag outside the four cases does nothing.
    ''' </summary>
    Private Sub btnSeek_Click(sender As Object, e As EventArgs) Handles btnSeek.Click, btnExcel.Click, btnPrint.Click, btnCancel.Click
        Select Case UCase(sender.tag)
            Case "SEEK"
                listLoad()

            Case "PRINT"
                clsSpreadPrint.SpreadEasyPrint(sprList, 0, "본인확인 리스트", "출력일자 :" & Format(Now, "yyyy년 MM월 dd일"), "조회기간 :" & Format(dtpSymd.Value, "yyyy년 MM월 dd일") & " ~ " & Format(dtpEymd.Value, "yyyy년 MM월 dd일"), "Page : /p///pc", True, FarPoint.Win.Spread.PrintHeader.Show, FarPoint.Win.Spread.PrintHeader.Show, False)

            Case "EXCEL"
                Call modComSpread.SaveExcel("본인확인리스트", sprList, False, True, True)

            Case "CANCEL"
                patientCheckCancel()
        End Select
    End Sub

    ''' <summary>
    ''' Returns False when the range is reversed or no rows match; in both cases the grid has
    ''' already been emptied.
    ''' </summary>
    Private Function listLoad() As Boolean
        Dim suname As String = Trim(txtName.Text & "")

        With sprList.Sheets(0)
            ' Clearing comes before the date check, so a rejected search leaves an empty grid, not
            ' stale rows.
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 0
        End With

        Dim tmpS As String = Format(dtpSymd.Value, "yyyyMMdd")
        Dim tmpE As String = Format(dtpEymd.Value, "yyyyMMdd")

        ' Fixed-width yyyyMMdd strings compare as text in the same order as the dates they hold.
        If Trim(tmpS) > Trim(tmpE) Then
            modCommon.Msg("시작일자가 종료일자보다 큽니다.!!")
            Return False
        End If

        ' Rows with pcl_dc = '1' are left out, and the decrypted resident number comes back as an
        ' extra column named pcljumin beside the raw columns.
        Dim strSQL As String = $" SELECT *, {modCommon.Decryptsql("pcl_jumin", "pcljumin")} FROM patientchecklist 
      WHERE pcl_ymd >= '{tmpS}' 
      AND pcl_ymd <= '{tmpE}'
      AND pcl_dc <> '1'"

        ' The name filter matches any substring, and the escaped text is placed inside the LIKE
        ' pattern.
        If suname <> "" Then
            strSQL += $"
AND pcl_suname LIKE '%{MySql.Data.MySqlClient.MySqlHelper.EscapeString(suname)}%' "
        End If

        strSQL += $"
ORDER BY pcl_ymd ASC, pcl_suname ASC "

        Dim dt As DataTable = modCommon.My_SELECT(modCommon.myCon, strSQL, modCommon.WSREC.DBDir)
        If dt.Rows.Count < 1 Then
            dt.Dispose()
            dt = Nothing
            Return False
        End If

        ' r is the sheet row and starts at -1 because it is increased before each use; RowCount is
        ' sized once before the loop.
        Dim r As Integer = -1
        Dim pcl As New PatientCheckListModel()
        Dim nCount As Integer = 0
        With sprList.Sheets(0)
            .RowCount = dt.Rows.Count
            For Each Dr As DataRow In dt.Rows
                nCount += 1
                ' A single model object is refilled from each DataRow in turn.
                pcl.dataReadFromDr(Dr)

                r += 1

                ' Val turns the eight-digit text into a number, and the format inserts dashes,
                ' e.g. 12345678 becomes 1234-56-78.
                modComSpread.CellX(sprList.Sheets(0), r, "확인일자").Value = Format(Val(pcl.Ymd), "0000-00-00")
                ' The record key kept here is what patientCheckCancel reads to choose the row to
                ' delete.
                modComSpread.CellX(sprList.Sheets(0), r, "확인일자").Tag = pcl.Auto
                modComSpread.CellX(sprList.Sheets(0), r, "수진자명").Value = Trim(pcl.Suname)
                ' Shows the first six characters, a dash, the seventh, then six asterisks, e.g.
                ' 1234567890123 becomes 123456-7******.
                modComSpread.CellX(sprList.Sheets(0), r, "주민등록번호").Value = Strings.Left(pcl.Jumin, 6) & "-" & Mid(pcl.Jumin, 7, 1) & "******"
                modComSpread.CellX(sprList.Sheets(0), r, "유효일자").Value = Format(Val(pcl.Eymd), "0000-00-00")
                ' Characters 1 to 4 of Exception each drive one checkbox column, where "1" means
                ' ticked; a shorter string leaves the rest unticked.
                modComSpread.CellX(sprList.Sheets(0), r, "만19세미만").Value = (Strings.Left(pcl.Exception, 1) = "1")
                modComSpread.CellX(sprList.Sheets(0), r, "진료의뢰및회송").Value = (Mid(pcl.Exception, 2, 1) = "1")
                modComSpread.CellX(sprList.Sheets(0), r, "응급환자").Value = (Mid(pcl.Exception, 3, 1) = "1")
                modComSpread.CellX(sprList.Sheets(0), r, "이외고시사항").Value = (Mid(pcl.Exception, 4, 1) = "1")
                modComSpread.CellX(sprList.Sheets(0), r, "본인확인예외대상").Value = (Trim(pcl.Etc1) = "1")
                modComSpread.CellX(sprList.Sheets(0), r, "확인일시").Value = Format(Val(pcl.inDate), "0000-00-00 00:00:00")

                ' With 4 rows the bar reads 25, 50, 75 and then 100.
                Me.Bar.Position = CInt(nCount / dt.Rows.Count * 100) 'Progressbar의 value 표현
                Me.Bar.Text = CStr(Me.Bar.Position) & " %"
            Next
        End With

        dt.Dispose()
        dt = Nothing

        Return True
    End Function

    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        ' A click on the header of column 0 toggles all the checks; the header Tag "C" records
        ' that all are ticked, so the next click clears them.
        If e.ColumnHeader Then
            If e.Column = 0 Then
                Dim nCHK As Boolean
                With sprList.Sheets(0)
                    nCHK = Not (UCase(.ColumnHeader.Cells(0, 0).Tag) = "C")
                    Call allChecked(nCHK)

                    .ColumnHeader.Cells(0, 0).Tag = If(nCHK, "C", "")
                End With
            End If
            Exit Sub
        End If

        If e.Button = MouseButtons.Right Then
            mnuMenu.ShowPopup(Cursor.Position)
        End If
    End Sub

    Private Sub allChecked(inChecked As Boolean)
        With sprList.Sheets(0)
            ' Only rows up to the last one holding data are changed.
            Dim nRow = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            For i As Integer = 0 To nRow
                Call oneChecked(i, inChecked)
            Next
        End With
    End Sub

    Private Sub oneChecked(Row As Integer, inChecked As Boolean)
        modComSpread.CellX(sprList.Sheets(0), Row, "C").Value = inChecked
    End Sub

    ''' <summary>
    ''' Both popup items share this handler and are told apart by Tag.
    ''' </summary>
    Private Sub mnuSelect_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles mnuSelect.ItemClick, mnuDeSelect.ItemClick
        Select Case UCase(e.Item.Tag)
            Case "SELECT"
                Dim nChecked As Boolean
                nChecked = True
                spreadChecked(nChecked)

            Case "DESELECT"
                Dim nChecked As Boolean
                nChecked = False
                spreadChecked(nChecked)
        End Select
    End Sub

    Private Sub spreadChecked(nChecked As Boolean)
        With sprList.Sheets(0)
            Dim i As Integer

            ' With a block selected, each row that has any selected cell is set; otherwise only
            ' the active row is set.
            If .IsBlockSelected Then
                Dim nRow As Integer = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

                For i = 0 To nRow
                    If isColSelected(i) Then
                        Call oneChecked(i, nChecked)
                    End If
                Next
            Else
                Dim nRow As Integer = .ActiveRowIndex
                Call oneChecked(nRow, nChecked)
            End If
        End With
    End Sub

    Private Function isColSelected(Row As Integer) As Boolean
        With sprList.Sheets(0)
            For j As Integer = 0 To .ColumnCount
                If .IsSelected(Row, j) Then Return True
            Next
        End With
        Return False
    End Function

    ''' <summary>
    ''' Rows that are ticked and have a nonzero key are deleted, and then the list is queried again
    ''' so that the deleted rows disappear.
    ''' </summary>
    Private Sub patientCheckCancel()
        With sprList.Sheets(0)
            For r As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If modComSpread.CellX(sprList.Sheets(0), r, "C").Value = False Then Continue For

                ' A missing or non-numeric Tag gives 0 here, and that row is skipped.
                Dim auto As Double = Val(modComSpread.CellX(sprList.Sheets(0), r, "확인일자").Tag)

                ' Delete the record
                If auto <> 0 Then
                    patientCheckListProcedure.pclTableDelete(auto)
                End If
            Next
        End With

        ' Reload the list
        listLoad()
    End Sub
End Class
