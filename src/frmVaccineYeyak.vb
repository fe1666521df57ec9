' Loads a spreadsheet file into a read-only grid and lets the user double-click a row to look that
' person up in the wj table, along with the most recent bh record for each match. The file is
' opened and formatted first. A double-click on a data row then reads the name, resident number
' and the next cell from that row and derives an eight-digit birth date to query with. If rows
' come back, they fill the list sheet on MainForm. If none do, MainForm switches to its second tab
' with the new-person fields filled in.
Imports System.Windows.Forms
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon.modCommon
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient


Public Class frmVaccineYeyak
    ''' <summary>
    ''' Late-bound reference to the calling form, which must be set before any row is
    ''' double-clicked. Its members are resolved only at run time, so a missing one fails only when
    ''' that line runs.
    ''' </summary>
    Public MainForm As Object

    ''' <summary>
    ''' Opens the file and then formats it. Formatting must come after the open because it sizes the
    ''' sheet from the loaded data.
    ''' </summary>
    Private Sub excelFileLoad(exFile As String)

        sprExcel.Open(exFile)

        spreadSheetSetting()

    End Sub

    Private Sub spreadSheetSetting()
        With sprExcel.ActiveSheet
            ' Trims the sheet to the data actually used. For example, if the last non-empty row
            ' index is 10, RowCount becomes 11.
            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            .ColumnCount = .GetLastNonEmptyColumn(NonEmptyItemFlag.Data) + 1

            ' Rows 0 to 2 are left as header rows. Only the name and resident-number columns of
            ' data rows are highlighted, matching what the double-click handler accepts.
            For i As Integer = 3 To .RowCount - 1
                .Cells(i, 5).BackColor = Color.Yellow
                .Cells(i, 6).BackColor = Color.Yellow
            Next
            .OperationMode = OperationMode.ReadOnly
        End With
    End Sub

    Private Sub sprExcel_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprExcel.CellDoubleClick
        Dim xrow As Integer
        With sprExcel.Sheets(0)
            Dim SugaName As String = ""
            Dim Juminno As String, Newon As String

            ' Only columns 5 and 6 from row 3 down are accepted. Both branches read the same three
            ' cells: name in column 5, resident number in column 6 and the value in column 7.
            If (e.Column = 5 Or e.Column = 6) And e.Row >= 3 Then
                If e.Column = 5 Then
                    txtName.Text = .Cells(e.Row, e.Column).Value
                    txtJumin.Text = .Cells(e.Row, e.Column + 1).Value
                    txtNewon.Text = .Cells(e.Row, e.Column + 2).Value
                ElseIf e.Column = 6 Then
                    txtName.Text = .Cells(e.Row, e.Column - 1).Value
                    txtJumin.Text = .Cells(e.Row, e.Column).Value
                    txtNewon.Text = .Cells(e.Row, e.Column + 1).Value
                End If
            Else
                Msg("피보험자의 이름이나 주민번호를 더블클릭해 주세요!!", MessageBoxButtons.OK)

                Exit Sub
            End If

            Dim SuName As String = txtName.Text
            Newon = txtNewon.Text

            ' The eighth character, after the six-digit front and a separator, selects the
            ' century. For example, "900101-1234567" gives "19900101". Any other character leaves
            ' SugaName empty, so the query then matches only an empty wj_birthday.
            If Mid(txtJumin.Text, 8, 1) = "1" Or Mid(txtJumin.Text, 8, 1) = "2" Or Mid(txtJumin.Text, 8, 1) = "5" Or Mid(txtJumin.Text, 8, 1) = "6" Then
                SugaName = "19" & Strings.Left(txtJumin.Text, 6)
            ElseIf Mid(txtJumin.Text, 8, 1) = "3" Or Mid(txtJumin.Text, 8, 1) = "4" Or Mid(txtJumin.Text, 8, 1) = "7" Or Mid(txtJumin.Text, 8, 1) = "8" Then
                SugaName = "20" & Strings.Left(txtJumin.Text, 6)
            End If

            ' Keeps the six-digit front plus the eighth character, so "900101-1234567" becomes
            ' "9001011".
            Juminno = Strings.Left(txtJumin.Text, 6) & Mid(txtJumin.Text, 8, 1)

            ' Name is a prefix match and birthday an exact match. The subquery takes the latest bh
            ' row by bh_chymd and joins three fields with '|'. IFNULL keeps the split at three
            ' parts when the last two are null, but a missing bh row gives null for the whole
            ' value.
            Dim strSql As String = String.Format(" SELECT *, (SELECT CONCAT(bh_yuhyung, '|', IFNULL(bh_jongbl, ''), '|', IFNULL(bh_piboname, '')) FROM cs2002.bh 
                     WHERE bh_chart = wj_chart ORDER BY bh_chymd DESC LIMIT 1) bhinfo  FROM wj   
                     WHERE wj_suname LIKE '{0}%'
                     AND wj_birthday = '{1}' 
                     GROUP BY wj_auto  ORDER BY wj_suname ASC, wj_birthday ASC ",
                MySqlHelper.EscapeString(SuName), MySqlHelper.EscapeString(SugaName))

            Dim dt As DataTable = My_SELECT(myCon, strSql, WSREC.DBDir)

            If dt.Rows.Count <> 0 Then


                ' A match switches MainForm to its first tab and resets it before the list is
                ' filled.
                MainForm.sTabInjuk.SelectedTabIndex = 0

                MainForm.init2(0)


                xrow = -1
                With MainForm.sprList.Sheets(0)
                    .RowCount = dt.Rows.Count

                    For Each R As System.Data.DataRow In dt.Rows
                        Dim wRecord As New wjRecord
                        Dim bhRecord As New bhRecord

                        ' With no bh row, bhinfo is null and splits into a single element. The
                        ' length check then skips it and leaves bhRecord at its defaults.
                        Dim bh_info As String() = Split(Trim(R("bhinfo") & ""), "|")

                        If bh_info.Length = 3 Then
                            With bhRecord

                                .Yuhyung = bh_info(0)
                                .Jongbl = bh_info(1)
                                .Piboname = bh_info(2)

                            End With
                        End If

                        '1 차트번호 
                        wRecord.Chart = Trim(R("wj_chart") & "")

                        '2 수진자 성명 
                        wRecord.Suname = Trim(R("wj_suname") & "")
                        wRecord.birthDay = Trim(R("wj_birthday") & "")
                        '3 성별 
                        wRecord.Sex = Trim(R("wj_sex") & "")

                        '4 나이 
                        Dim Age As Integer = Val(Strings.Left(AgeCalculate(Format(Date.Now, "yyyyMMdd"), wRecord.birthDay), 3))


                        '5 전화번호
                        wRecord.Tel = Trim(R("wj_tel") & "")
                        wRecord.hpTel = Trim(R("wj_hptel") & "")

                        '6 최종내원일 
                        wRecord.Lymd = Trim(R("wj_lymd") & "")
                        '7 최초내원일
                        wRecord.Fymd = Trim(R("wj_fymd") & "")
                        '8 진찰 
                        wRecord.Jinchal = Trim(R("wj_jinchal") & "")
                        '9 기타 
                        wRecord.Etc2 = Trim(R("wj_etc2") & "")
                        '10 주소 
                        wRecord.Juso = Trim(R("wj_juso") & "")
                        '11 메모 
                        wRecord.Memo = Trim(R("wj_memo") & "")

                        ' xrow starts at -1, so the first result lands in row 0.
                        xrow = xrow + 1
                        .Cells(xrow, .Columns("차트번호").Index).Value = wRecord.Chart

                        ' Yuhyung codes outside 04 to 09, including the empty default, leave the
                        ' column blank.
                        Select Case bhRecord.Yuhyung
                            Case "04"
                                .Cells(xrow, .Columns("유").Index).Value = "보험"
                            Case "05"
                                .Cells(xrow, .Columns("유").Index).Value = "의급"
                            Case "06"
                                .Cells(xrow, .Columns("유").Index).Value = "일반"
                            Case "07"
                                .Cells(xrow, .Columns("유").Index).Value = "자보"
                            Case "08"
                                .Cells(xrow, .Columns("유").Index).Value = "산재"
                            Case "09"
                                .Cells(xrow, .Columns("유").Index).Value = "100%"
                        End Select

                        ' The full records ride in the Tags of cells 0 and 1, so MainForm can get
                        ' them back from the selected row.
                        .Cells(xrow, 0).Tag = wRecord
                        .Cells(xrow, 1).Tag = bhRecord
                        .Cells(xrow, .Columns("수진자명").Index).Value = wRecord.Suname
                        .Cells(xrow, .Columns("피보성명").Index).Value = bhRecord.Piboname
                        ' An eight-digit date such as 19900101 is shown as 1990-01-01.
                        .Cells(xrow, .Columns("생년월일").Index).Value = Format(Val(wRecord.birthDay), "0000-00-00")
                        .Cells(xrow, .Columns("성").Index).Value = wRecord.Sex
                        .Cells(xrow, .Columns("나이").Index).Value = Age
                        .Cells(xrow, .Columns("전화번호").Index).Value = wRecord.Tel
                        .Cells(xrow, .Columns("휴대전화번호").Index).Value = wRecord.hpTel
                        ' Blank visit dates stay blank instead of being formatted from zero.
                        .Cells(xrow, .Columns("최종내원일").Index).Value = IIf(wRecord.Lymd = "", "", Format(Val(wRecord.Lymd), "0000-00-00"))
                        .Cells(xrow, .Columns("최초내원일").Index).Value = IIf(wRecord.Fymd = "", "", Format(Val(wRecord.Fymd), "0000-00-00"))
                        .Cells(xrow, .Columns("종별").Index).Value = bhRecord.Jongbl
                        .Cells(xrow, .Columns("진").Index).Value = wRecord.Jinchal
                        .Cells(xrow, .Columns("기타").Index).Value = wRecord.Etc2
                        .Cells(xrow, .Columns("주소").Index).Value = wRecord.Juso
                        .Cells(xrow, .Columns("메모").Index).Value = wRecord.Memo

                    Next
                End With


                SpreadCellFoces(MainForm.sprList, 0, 0)

                ' Marks the value as coming from this form by prefixing "vac_".
                MainForm.txtNewon.text = "vac_" & Newon

                Exit Sub
            Else
                ' No match: MainForm's second tab is prepared with the name, derived birthday, raw
                ' column-7 value and seven-character resident-number front.
                e.Cancel = True

                With MainForm
                    .sTabInjuk.SelectedTabIndex = 1
                    .init2(0)
                    .chkChartChng.checked = True
                    .txtSuname.text = SuName
                    .txtCSuname.text = SuName
                    .mtxtBirth.text = SugaName
                    .txtNewon.text = Newon
                    ' Picks the first combo item that starts with "06". If none does, FindString
                    ' returns -1 and the selection is cleared.
                    Dim iSex As Integer = .cmbYuhyung.FindString("06")
                    .cmbYuhyung.SelectedIndex = iSex

                    .txtJumin.focus()
                    .txtJumin.Text = Juminno
                End With

                Exit Sub
            End If
        End With
    End Sub

    ''' <summary>
    ''' If the dialog is cancelled, FileName is empty and the method returns before loading. Load
    ''' errors are shown to the user, and the dialog is disposed on every path.
    ''' </summary>
    Private Sub cmdSugaFile_Click(sender As Object, e As EventArgs) Handles cmdSugaFile.Click
        Dim ofDialog As New OpenFileDialog
        Try

            txtExcelFile.Text = ""
            With ofDialog
                .Title = "Open File"
                .Filter = "Form File|*.xlsx|Excel File|*.xls|모든 파일(*.*)|*.*"
                .ShowDialog()

                txtExcelFile.Text = .FileName
                If Trim(txtExcelFile.Text) = "" Then Exit Sub

                excelFileLoad(txtExcelFile.Text)

            End With

        Catch ex As Exception
            Msg(ex.Message)

        Finally
            ofDialog.Dispose()
        End Try
    End Sub

    Private Sub frmVaccineYeyak_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The grid starts empty until a file is chosen.
        sprExcel.Sheets(0).RowCount = 0
    End Sub
End Class
