' Lets the user reopen an earlier record from the history grid and show or hide that grid. A
' double-click reads the 요양기호, 주민번호 and 동의일자 cells of the row, stops if any is empty, and passes
' them to PIInformationExist. Checking chkHistory shows sprHistory and reloads it through
' piHistoryLoad, and unchecking hides it.
Imports pelnodexModCommon.clsDB
Imports pelnodexModCommon.clsCommFunction
Imports pelnodexModCommon.clsReceipt
Imports pelnodexModCommon.clsCommClinic
Imports pelnodexModCommon.clsList
Imports FarPoint.Win.Spread.CellType
Imports System.Windows.Forms.ProgressBar
Imports System.Math
Imports System.Runtime.Hosting
Imports pelnodexModCommon.clsGetReceipt
Imports FarPoint.Win.Spread
Imports System.IO.Compression
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Partial Public Class frmPIInformation
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub sprHistory_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprHistory.CellDoubleClick
        ' Clicks on a column or row header carry no data row, so they are ignored.
        If e.ColumnHeader = True Or e.RowHeader = True Then Exit Sub

        Dim resKey As String = ""
        Dim pid As String = ""
        Dim regdate As String = ""

        With sprHistory.Sheets(0)
            resKey = .Cells(e.Row, .Columns("요양기호").Index).Value

            If resKey = "" Then
                Exit Sub
            End If

            pid = .Cells(e.Row, .Columns("주민번호").Index).Value

            If pid = "" Then
                Exit Sub
            End If

            ' Dashes are stripped from the date before it is passed on, and a blank result still
            ' aborts.
            regdate = Replace(.Cells(e.Row, .Columns("동의일자").Index).Value, "-", "")

            If regdate = "" Then
                Exit Sub
            End If

        End With

        PIInformationExist(resKey, pid, True, regdate, True)

        ' Unchecking the box goes through chkHistory_CheckValueChanged, which hides the grid after
        ' a record is opened.
        chkHistory.Checked = False

    End Sub

    Private Sub chkHistory_CheckValueChanged(sender As Object, e As System.EventArgs) Handles chkHistory.CheckValueChanged
        If chkHistory.CheckState <> CheckState.Checked Then
            sprHistory.Visible = False
        Else
            sprHistory.Visible = True
            ' The grid is reloaded every time the box is checked, not only the first time.
            Call piHistoryLoad()
        End If
    End Sub
End Class
