' Lists patients from the wj table joined to their consent records in piinformation, filtered by
' consent date range, consent flags and business code, and shows them in a spread sheet with
' header sort, column search, Excel export and printing. On load the business combo is filled and
' both date pickers are set to today, then the gubun combo setup runs the first query. PiInfoList
' builds the SQL text, PiInfoSql runs it through My_SELECT, and PiInfoQuery rewrites the sheet
' from the returned table. Every step reads or writes the same sheet through Sv.
Imports System.Drawing.Printing
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexModComSpread
Imports pelnodexModComSpread.clsSpreadPrint
Imports System.Data.SqlTypes

Public Class frmPIFormList
    Private WithEvents printDo As New PrintDocument

    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        Me.InitializeComponent()
        ' The grid starts empty until the first query fills it.
        Sv.RowCount = 0
    End Sub
    Private ReadOnly Property Chk1 As String
        Get
            Return GetCheckValue(chkInfo1)
        End Get
    End Property
    Private ReadOnly Property Chk2 As String
        Get
            Return GetCheckValue(chkInfo2)
        End Get
    End Property
    ''' <summary>
    ''' Turns a check box state into the 'T'/'F' code that PiInfoList compares directly against
    ''' pi_chk1 and pi_chk2.
    ''' </summary>
    Private Function GetCheckValue(chkbox As DevComponents.DotNetBar.Controls.CheckBoxX) As String
        If chkbox.Checked = False Then
            Return "F"
        End If
        Return "T"
    End Function
    Private Sub frmPIFormList_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        SetCombobox_Saup()
        dtiSymd.Value = Now.Date
        dtiEymd.Value = Now.Date
        ' Runs last because SetCombobox_Gubun triggers the first query, which reads both date
        ' pickers.
        SetCombobox_Gubun()
    End Sub
    Public ReadOnly Property Sv As FarPoint.Win.Spread.SheetView
        Get
            Sv = FpSpread1_Sheet1
        End Get
    End Property

    Private Structure DataModel
        Dim ymd As String
        Dim chk1 As String
        Dim chk2 As String
    End Structure
    Private saupList As List(Of String)
    Private Sub SetCombobox_Saup()
        cmbSaup.Items.Add("전체")
        ' Each distinct doctor_saup becomes an item such as "01 사업자", and PiInfoList reads the
        ' first two characters back as the filter code.
        Dim list As List(Of DoctorModel) = DoctorData.GetList("DISTINCT doctor_saup", "ORDER BY doctor_saup")
        If list.Count <> 0 Then
            saupList = list.Select(Function(x) $"{x.saup} 사업자").ToList
            cmbSaup.Items.AddRange(saupList.ToArray)
            ' The default "전체" item is selected only when at least one business code was found.
            cmbSaup.SelectedIndex = 0
        End If
    End Sub
    Private Sub SetCombobox_Gubun()
        cmbGubun.Items.Clear()
        cmbGubun.Items.AddRange({"전체", "동의"})
        ' Setting index 1 raises SelectedIndexChanged, which shows the consent check boxes before
        ' the query runs.
        cmbGubun.SelectedIndex = 1
        PiInfoList()
    End Sub
    Private Sub cmbGubun_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbGubun.SelectedIndexChanged
        ' "전체" hides the consent check boxes and "동의" shows them; visibility follows the first
        ' argument of chInfoVisible.
        Select Case cmbGubun.SelectedItem
            Case "전체"
                chInfoVisible(False)
            Case "동의"
                chInfoVisible(True, True)
        End Select
    End Sub

    Private Sub PiInfoList()
        Dim saup As String = Strings.Left(cmbSaup.Text, 2)
        ' "01 사업자" gives "01", while "전체" is not numeric and becomes empty, so no business filter
        ' is added.
        If Not IsNumeric(saup) Then saup = ""
        Dim gubun As String = cmbGubun.Text
        Dim sql As String = $"
        SELECT pi_ymd, pi_chk1, pi_chk2, wj_chart, wj_suname, wj_jumin, wj_tel, 
               wj_fymd, wj_lymd, wj_jinchal, wj_hptel, wj_birthday, 
               wj_juso, wj_sex
        FROM wj  
        LEFT JOIN piinformation
        ON wj_jumin = pi_jumin
        WHERE 1=1 
        AND (pi_ymd >= '{dtiSymd.Value:yyyyMMdd}' AND pi_ymd <= '{dtiEymd.Value:yyyyMMdd}')      
        "
        If gubun <> "전체" Then
            ' With both boxes unchecked, rows whose flags are both 'F' or both null match.
            ' Otherwise the exact pair must match: with only the first box checked, the query
            ' requires pi_chk1 = 'T' and pi_chk2 = 'F'.
            If Chk1 = "F" And Chk2 = "F" Then
                sql += $"
        And ((pi_chk1 = '{Chk1}' And pi_chk2 = '{Chk2}')
        OR (pi_chk1 is null AND pi_chk2 is null))
        "
            Else
                sql += $"
        And pi_chk1 = '{Chk1}'
        And pi_chk2 = '{Chk2}'
        "
            End If
        End If
        If saup <> "" Then
            sql += $"
        AND pi_saup = '{saup}'"
        End If
        sql += $"
        ORDER BY wj_fymd DESC"
        PiInfoSql(sql)
    End Sub

    Private Sub PiInfoSql(sql As String)
        Dim dT As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)
        PiInfoQuery(dT)
    End Sub

    Private Sub PiInfoQuery(dT As DataTable)
        ' Clearing the rows makes each query replace the previous result, and an empty table
        ' leaves an empty sheet.
        Sv.RowCount = 0
        Dim i As Integer
        If dT.Rows.Count > 0 Then
            ' i starts at -1 so that, after the increment, it always equals the index of the row
            ' just added.
            i = -1
            For Each dR As DataRow In dT.Rows
                i = i + 1
                With Sv
                    .RowCount += 1

                    Dim chk1 As String = Trim(dR("pi_chk1").ToString)
                    Dim chk2 As String = Trim(dR("pi_chk2").ToString)

                    ' Only an eight-character pi_ymd is formatted as a date; any other value shows
                    ' as blank.
                    Sv.Cells(i, Sv.Columns("동의날짜").Index).Value = If(Trim(dR("pi_ymd").ToString).Length = 8, Trim(dR("pi_ymd")).YmdToString, "")
                    Sv.Cells(i, Sv.Columns("동의개인정보").Index).Value = If(chk1 = "T", "√", "")
                    Sv.Cells(i, Sv.Columns("동의마케팅").Index).Value = If(chk2 = "T", "√", "")

                    Sv.Cells(i, Sv.Columns("차트번호").Index).Value = Trim(dR("wj_chart"))
                    Sv.Cells(i, Sv.Columns("수진자명").Index).Value = Trim(dR("wj_suname"))
                    Sv.Cells(i, Sv.Columns("생년월일").Index).Value = Trim(dR("wj_birthday")).YmdToString
                    Sv.Cells(i, Sv.Columns("성").Index).Value = Trim(dR("wj_sex"))
                    ' Val reads only the leading number in the first three characters of the
                    ' AgeCalculate result, so trailing text is dropped and a non-numeric start
                    ' gives 0.
                    Dim age As Integer = CInt(Val(Strings.Left(AgeCalculate(Format(DateTime.Now, "yyyyMMdd"), Trim(dR("wj_birthday"))), 3)))
                    Sv.Cells(i, Sv.Columns("나이").Index).Value = age
                    Sv.Cells(i, Sv.Columns("전화번호").Index).Value = Trim(dR("wj_tel"))
                    Sv.Cells(i, Sv.Columns("휴대전화번호").Index).Value = Trim(dR("wj_hptel"))
                    Sv.Cells(i, Sv.Columns("최종내원일").Index).Value = Trim(dR("wj_lymd")).YmdToString
                    Sv.Cells(i, Sv.Columns("최초내원일").Index).Value = Trim(dR("wj_fymd")).YmdToString
                    Sv.Cells(i, Sv.Columns("진").Index).Value = Trim(dR("wj_jinchal"))
                    Sv.Cells(i, Sv.Columns("주소").Index).Value = Trim(dR("wj_juso"))
                End With
            Next
        End If
    End Sub

    Private Sub chInfoVisible(bool As Boolean, Optional chInfoShow As Boolean = False)
        If chInfoShow = True Then
            chkInfo1.Visible = bool
            chkInfo2.Visible = bool
        ElseIf chInfoShow = False Then
            chkInfo1.Visible = bool
            chkInfo2.Visible = bool

        End If

    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub FpSpread1_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles FpSpread1.CellClick
        ' Only column header clicks do anything: a right click opens a search on that column, and
        ' any other button sorts by it.
        If e.ColumnHeader = False Then Exit Sub
        If e.Button = MouseButtons.Right Then
            SprSearchShow(FpSpread1, 0, e.Column, 1)
        Else
            Call modComSpread.SpreadSort(FpSpread1, e)
        End If
    End Sub

    Private Sub BtnJohoi_Click(sender As Object, e As EventArgs) Handles BtnJohoi.Click
        PiInfoList()
    End Sub

    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        SaveExcel("개인정보 동의 여부 환자 리스트", FpSpread1, True)
    End Sub

    Private Sub BtnChul_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click
        SpreadPrint(False)
    End Sub
    Private Sub SpreadPrint(showPrintDialog As Boolean)
        ' The page header shows the selected consent date range. The Print button passes False to
        ' print directly, and the Option button passes True to show the print dialog first.
        SpreadEasyPrint(FpSpread1, 0, "개인정보 동의 여부 환자 리스트", showPrintDialog, $"출력일자 : {dtiSymd.Value:yyyy-MM-dd} ~ {dtiEymd.Value:yyyy-MM-dd}", "", "page: /p / /pc", False, FarPoint.Win.Spread.PrintHeader.Show, FarPoint.Win.Spread.PrintHeader.Show, False)
    End Sub

    Private Sub BtnOption_Click(sender As Object, e As EventArgs) Handles BtnOption.Click
        SpreadPrint(True)
    End Sub
End Class
