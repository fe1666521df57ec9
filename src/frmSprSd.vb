' Shows a spreadsheet grid with a hidden search box and right-click menus. Right-clicking header
' column 1 or 2 calls SprHeader_Ctrl and shows the focused box. Pressing Enter in the box searches
' the grid, and leaving the box clears and hides it again. Right-clicking a cell sets two menu
' items by sheet, and clicking a sheet tab reloads the list through sdListLoad using a saved
' setting.
Partial Public Class frmSprSd
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The designer controls must exist before SprHeader_Ctrl is called; this runs the same call as
    ''' the column 1 header right-click, on sheet 0.
    ''' </summary>
    Public Sub New(frmJupsu As frmJupsu)

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        pelnodexModComSpread.modComSpread.SprHeader_Ctrl(sprSd, 1, txtsdChart, 0, -1)
    End Sub

    Private Sub btnEnd2_Click(sender As Object, e As EventArgs) Handles btnEnd2.Click
        pnlNNN.Visible = False
    End Sub

    Private Sub txtsdChart_GotFocus(sender As Object, e As EventArgs) Handles txtsdChart.GotFocus

        txtsdChart.ImeMode = System.Windows.Forms.ImeMode.Hangul
    End Sub

    ''' <summary>
    ''' Blank input does nothing. Numeric text such as "1024" is sought in column 2, and any other
    ''' text in column 1.
    ''' </summary>
    Private Sub txtsdChart_KeyDown(sender As Object, e As KeyEventArgs) Handles txtsdChart.KeyDown

        Dim strWorkTxt As String
        Select Case e.KeyCode
            Case Keys.Enter
                strWorkTxt = Trim(txtsdChart.Text)
                If Trim(strWorkTxt) = "" Then Exit Sub
                If IsNumeric(strWorkTxt) = True Then
                    pelnodexModComSpread.modComSpread.SpreadSeek(sprSd, 2, strWorkTxt, True, False)
                Else
                    pelnodexModComSpread.modComSpread.SpreadSeek(sprSd, 1, strWorkTxt, True, False)
                End If
        End Select

    End Sub

    Private Sub txtsdChart_LostFocus(sender As Object, e As EventArgs) Handles txtsdChart.LostFocus

        ' Each header right-click therefore starts with an empty box that was hidden before.
        txtsdChart.Text = ""
        txtsdChart.Visible = False
    End Sub

    Private Sub sprSd_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprSd.CellClick

        Dim intSheetIndex As Integer
        '스프릿셋 인덱스 담는다.
        intSheetIndex = sprSd.ActiveSheetIndex

        If e.Button = System.Windows.Forms.MouseButtons.Right Then
            ' On an empty sheet, nothing happens and no menu is shown.
            If sprSd.ActiveSheet.RowCount = 0 Then Exit Sub
            If e.ColumnHeader = True Then
                ' Only columns 1 and 2 open the search box; other header columns just get the
                ' menu.
                If e.Column = 1 Then
                    pelnodexModComSpread.modComSpread.SprHeader_Ctrl(sprSd, e.Column, txtsdChart, intSheetIndex, -1)
                    txtsdChart.Text = ""
                    txtsdChart.Visible = True
                    txtsdChart.Focus()
                    MenuBar.SetContextMenuEx(sprSd, mnuSee)
                ElseIf e.Column = 2 Then
                    pelnodexModComSpread.modComSpread.SprHeader_Ctrl(sprSd, e.Column, txtsdChart, intSheetIndex, -1)
                    txtsdChart.Text = ""
                    txtsdChart.Visible = True
                    txtsdChart.Focus()
                    MenuBar.SetContextMenuEx(sprSd, mnuSee)
                Else
                    MenuBar.SetContextMenuEx(sprSd, mnuSee)
                End If
            Else
                ' The items are shown on sheet 1 and hidden on sheet 0; on any other sheet they
                ' keep their last state.
                If sprSd.ActiveSheetIndex = 0 Then
                    mnuSSunap.Visible = False
                    mnuSYongPrint.Visible = False
                ElseIf sprSd.ActiveSheetIndex = 1 Then
                    mnuSSunap.Visible = True
                    mnuSYongPrint.Visible = True
                End If
                MenuBar.SetContextMenuEx(sprSd, mnuSee)

            End If
        End If

    End Sub

    Private Sub sprSd_GotFocus(sender As Object, e As EventArgs) Handles sprSd.GotFocus

    End Sub

    Private Sub sprSd_SheetTabClick(sender As Object, e As FarPoint.Win.Spread.SheetTabClickEventArgs) Handles sprSd.SheetTabClick

        sprSd.ActiveSheetIndex = e.SheetTabIndex
        ' Moves to the new sheet's top-left cell before the list is reloaded.
        sprSd.Sheets(e.SheetTabIndex).SetActiveCell(0, 0)

        Dim strwork1() As String = Nothing
        Dim dgChoiceJin As System.Collections.Specialized.StringCollection = New My.MySettings().DgChoiceJin

        ' If the setting is missing or empty, strwork1 stays Nothing when passed; otherwise its
        ' first entry is split at spaces.
        If dgChoiceJin IsNot Nothing AndAlso dgChoiceJin.Count > 0 Then
            strwork1 = Split(dgChoiceJin(0), " ")
        End If
        sdListLoad(MainForm.dgchoices, strwork1)
    End Sub

End Class
