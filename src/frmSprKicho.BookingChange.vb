' Handles two actions on the sprKicho grid: changing a booking from the active row, and reacting
' to cell edits on the first sheet. The menu handler copies the active row's cells into a booking
' model, shows frmYKchg modally and then reloads the list for the active sheet. The change handler
' recolors only cells in columns whose header tag contains "kc" and whose text is not blank.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports FarPoint.Win
Imports FarPoint.Win.Spread

Partial Public Class frmSprKicho
    Inherits System.Windows.Forms.Form

    Private Structure ndisRecord
        Public disIndex As String
        Public sYmd As String
        Public eYmd As String
        Public Special As String
        Public Gongsang As String
        Public Jongbl As String
        Public disNum As String
        Public skCode1 As String
        Public skCode2 As String
    End Structure

    Private Sub mnuYeyakChg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuYeyakChg.Click
        Dim yk As New pelnodexModCommon.YkModel
        With sprKicho.Sheets(sprKicho.ActiveSheetIndex)
            ' Each value is read from the active row by column key, so these columns must exist on
            ' whichever sheet is active.
            yk.chart = .Cells(.ActiveRowIndex, .Columns("차트번호").Index).Value
            yk.suname = .Cells(.ActiveRowIndex, .Columns("수진자명").Index).Value
            yk.sayucode = .Cells(.ActiveRowIndex, .Columns("예약코드").Index).Value
            yk.jinchal = .Cells(.ActiveRowIndex, .Columns("진료실").Index).Value
            yk.sayu = .Cells(.ActiveRowIndex, .Columns("예약사유").Index).Value
            yk.ykymd = .Cells(.ActiveRowIndex, .Columns("예약일자").Index).Value
            yk.yktime = .Cells(.ActiveRowIndex, .Columns("예약시간").Index).Value
            yk.auto = .Cells(.ActiveRowIndex, .Columns("auto").Index).Value
        End With

        Dim arg As New frmYKchg()
        arg.BringToFront()
        arg.TopMost = True
        arg.yk = yk
        arg.Job = yk.auto
        ' Modal, so this handler waits until the dialog closes; the list then shows the change.
        arg.ShowDialog()
        YeyakListLoad(sprKicho.ActiveSheetIndex)
    End Sub

    Private Sub sprKicho_Change(sender As Object, e As ChangeEventArgs) Handles sprKicho.Change
        ' Edits on any sheet other than the first are ignored.
        If sprKicho.ActiveSheetIndex <> 0 Then Return

        With sprKicho.ActiveSheet
            Dim row As Integer = .ActiveRowIndex
            Dim col As Integer = .ActiveColumnIndex
            Dim title As String = .ColumnHeader.Columns(col).Label

            ' Appending "" turns an empty cell value into a string before Trim, so empty cells
            ' reach the blank check below.
            Dim contents As String = Trim(.Cells(row, col).Value & "")

            ' Leaves unless the column's header tag contains "kc" and the cell has non-blank text.
            If .ColumnHeader.Columns(col).Tag.Contains("kc") = False Or contents = "" Then Return
            pelnodexModCommon.KcData.View.SetDisplayFontColorAsOption(sprKicho.ActiveSheet, row, col, title, contents)

        End With
    End Sub
End Class
