Imports pelnodexModCommon

Public Class frmJinConv

    '외부 변수
    Friend _Ymd As String            '당일일자 
    Friend _Time As String
    ''' <summary>
    ''' _Ymd, _Chart, _Jinchal and _Yuh must be set by the caller before the form is shown, because
    ''' the Load handler builds its jd lookup from them and exits early if nothing matches.
    ''' </summary>
    Friend _Chart As String
    Friend _Jinchal As String
    Friend _Yuh As String
    Friend _Suname As String
    ''' <summary>
    ''' Declared as Object, so JupYmd, Init, timer1 and clsGoodoc are resolved late at run time, and
    ''' a missing member only fails when that call is reached.
    ''' </summary>
    Public MainForm As Object
    '내부변수

    Private Structure JdRecord
        ''' <summary>
        ''' The fields follow the jd columns with the jd_ prefix removed. JdReadFromRs fills them,
        ''' except Etc17, which cmbConv_Click sets from JdEtc17Value.
        ''' </summary>
        Dim Ymd As String
        Dim Time As String
        Dim Chart As String
        Dim Jinchal As String
        Dim Saup As String
        Dim Check As String
        Dim Suname As String
        Dim Jumin As String
        Dim Sex As String
        Dim Nai As String
        Dim Boryu As String
        Dim Yuhyung As String
        Dim Chymd As String
        Dim Sayu As String
        Dim Username As String
        Dim Er As String
        Dim Chojae As String
        Dim Gongsang As String
        Dim Yewe As String
        Dim Etc1 As String
        Dim Etc2 As String
        Dim Etc3 As String
        Dim Med As String
        Dim Inj As String
        Dim Lab As String
        Dim Pt As String
        Dim Xray As String
        Dim Indate As String
        Dim Update As String
        Dim Dcdate As String
        Dim Upuser As String
        Dim Dcuser As String

        Dim Etc4 As String
        Dim Etc6 As String
        Dim Etc9 As String
        Dim Etc12 As String
        Dim Etc17 As String
    End Structure

    ''' <summary>
    ''' Holds the row chosen in Load. If no row with check 0 is found, it keeps its default value
    ''' and Chart stays Nothing, which Load treats as "nothing to convert".
    ''' </summary>
    Dim jdR As JdRecord
    Private _frmSprDaegi As frmSprDaegi

    Public Sub New(ByVal frmSprDaegi As frmSprDaegi)

        ' 이 호출은 디자이너에 반드시 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        _frmSprDaegi = frmSprDaegi

    End Sub

    ''' <summary>
    ''' Disposing a shown form closes and releases it. The event wiring discards the Boolean that is
    ''' returned.
    ''' </summary>
    Private Function cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
        Return (False)
    End Function

    ''' <summary>
    ''' Every row overwrites the same record, so with several rows the result holds the last row's
    ''' values. An empty table returns a default record whose strings are all Nothing.
    ''' </summary>
    Private Function JdReadFromRs(ByVal dtT As DataTable) As JdRecord
        JdReadFromRs = New JdRecord

        For Each dr As DataRow In dtT.Rows
            ' Appending "" turns a DBNull column into an empty string before Trim, so a null
            ' jd_time becomes "" rather than an error.
            JdReadFromRs.Ymd = Trim(dr.Item("jd_ymd") & "")
            JdReadFromRs.Time = Trim(dr.Item("jd_time") & "")
            JdReadFromRs.Chart = Trim(dr.Item("jd_chart") & "")
            JdReadFromRs.Jinchal = Trim(dr.Item("jd_jinchal") & "")
            JdReadFromRs.Saup = Trim(dr.Item("jd_saup") & "")
            JdReadFromRs.Check = Trim(dr.Item("jd_check") & "")
            JdReadFromRs.Suname = Trim(dr.Item("jd_suname") & "")
            ' Jumin is set to blank instead of being read, and the insert in cmbConv_Click also
            ' writes '' for jd_jumin.
            JdReadFromRs.Jumin = ""
            JdReadFromRs.Sex = Trim(dr.Item("jd_sex") & "")
            JdReadFromRs.Nai = Trim(dr.Item("jd_nai") & "")
            JdReadFromRs.Boryu = Trim(dr.Item("jd_boryu") & "")
            JdReadFromRs.Yuhyung = Trim(dr.Item("jd_yuhyung") & "")
            JdReadFromRs.Chymd = Trim(dr.Item("jd_chymd") & "")
            JdReadFromRs.Sayu = Trim(dr.Item("jd_sayu") & "")
            JdReadFromRs.Username = Trim(dr.Item("jd_username") & "")
            JdReadFromRs.Er = Trim(dr.Item("jd_er") & "")
            JdReadFromRs.Chojae = Trim(dr.Item("jd_chojae") & "")
            JdReadFromRs.Gongsang = Trim(dr.Item("jd_gongsang") & "")
            JdReadFromRs.Yewe = Trim(dr.Item("jd_yewe") & "")
            JdReadFromRs.Etc1 = Trim(dr.Item("jd_etc1") & "")
            JdReadFromRs.Etc2 = Trim(dr.Item("jd_etc2") & "")
            JdReadFromRs.Etc3 = Trim(dr.Item("jd_etc3") & "")
            JdReadFromRs.Med = Trim(dr.Item("jd_med") & "")
            JdReadFromRs.Inj = Trim(dr.Item("jd_inj") & "")
            JdReadFromRs.Lab = Trim(dr.Item("jd_lab") & "")
            JdReadFromRs.Pt = Trim(dr.Item("jd_pt") & "")
            JdReadFromRs.Xray = Trim(dr.Item("jd_xray") & "")
            JdReadFromRs.Indate = Trim(dr.Item("jd_indate") & "")
            JdReadFromRs.Update = Trim(dr.Item("jd_update") & "")
            JdReadFromRs.Dcdate = Trim(dr.Item("jd_dcdate") & "")
            JdReadFromRs.Upuser = Trim(dr.Item("jd_upuser") & "")
            JdReadFromRs.Dcuser = Trim(dr.Item("jd_dcuser") & "")

            JdReadFromRs.Etc4 = Trim(dr.Item("jd_etc4") & "")
            JdReadFromRs.Etc6 = Trim(dr.Item("jd_etc6") & "")
            JdReadFromRs.Etc9 = Trim(dr.Item("jd_etc9") & "")
            JdReadFromRs.Etc12 = Trim(dr.Item("jd_etc12") & "")
        Next
    End Function

    Private Sub frmJinConv_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Jupsu As String = ""

        Dim dt As DataTable = Nothing
        Dim SQL As String

        ' The jd_check conditions are string comparisons. For single-character codes they leave
        ' only 0, 1 and 3, which are the three cases handled by the Select below.
        SQL = " SELECT * FROM jd "
        SQL = SQL & " WHERE jd_ymd = '" & _Ymd & "' "
        SQL = SQL & " AND jd_chart = '" & _Chart & "' "
        SQL = SQL & " AND jd_jinchal = '" & _Jinchal & "'"
        SQL = SQL & " AND jd_yuhyung = '" & _Yuh & "'"
        SQL = SQL & " AND jd_check <> '2' "
        SQL = SQL & " AND jd_check < '4' "

        dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            ' Only the first row's check code decides the outcome. Code 0 loads the record. Codes
            ' 1 and 3 show a message and close the form. Any other value leaves jdR unset, so the
            ' Nothing test below closes the form.
            Select Case dt.Rows(0).Item("jd_check")
                Case "0"
                    jdR = JdReadFromRs(dt)
                Case "1"
                    Msg("현재 검사 혹은 보류상태이므로 진료실을 변경할 수 없습니다.", MessageBoxButtons.OK, 1, "")
                    Me.Close()
                    Exit Sub
                Case "3"
                    Msg("현재 진료중인 상태이므로 진료실을 변경할 수 없습니다.", MessageBoxButtons.OK, 1, "")
                    Me.Close()
                    Exit Sub
            End Select
        End If
        dt = Nothing

        ' An empty table, or a first row whose check code is not 0, both leave Chart as Nothing. A
        ' Chart read as "" passes this test, but cmbConv_Click stops on it later.
        If IsNothing(jdR.Chart) Then
            MsgBox(" 변환할 자료가 없습니다.!!!")
            Me.Close()
            Exit Sub
        End If
        ' If Jupsu is still empty after MainForm.JupYmd, today's date in yyyyMMdd format is used
        ' to build the room list.
        MainForm.JupYmd(Jupsu)
        lblBlack.Text = ""
        If Jupsu = "" Then Jupsu = Format(Date.Today, "yyyyMMdd")
        ComboJinchalSet(Jupsu, cmbJinchal, False)

        Dim icnt As Integer
        ' FindString matches the first item that starts with jdR.Jinchal. If nothing matches it
        ' returns -1, which leaves the combo with no selection.
        icnt = cmbJinchal.FindString(jdR.Jinchal)
        cmbJinchal.SelectedIndex = icnt

        ' Er "Y" ticks the box. Er "B" is shown in lblBlack and leaves the box as it is. Any other
        ' value clears the box.
        If jdR.Er = "Y" Then
            chkEr.Checked = True
        ElseIf jdR.Er = "B" Then
            lblBlack.Text = "B"
        Else
            chkEr.Checked = False
        End If

        txtName.Text = jdR.Suname
    End Sub

    Private Sub frmJinConv_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Returns "" when MainForm.clsGoodoc is Nothing. Otherwise it returns one more than the
    ''' largest jd_etc17 for _Ymd in the target room, as four digits. For example, a max of "0007"
    ''' gives Val 7 + 1 = "0008", and a null max gives "0001". Values above 9999 come out with five
    ''' digits.
    ''' </summary>
    Private Function JdEtc17Value(ByVal Jinchal As String) As String
        If MainForm.clsGoodoc Is Nothing Then
            Return ""
        End If

        Dim dt As DataTable = Nothing
        Dim NewEtc17 As String = ""
        Dim SQL As String

        dt = Nothing
        With Me
            SQL = String.Format(" SELECT max(jd_etc17) as max17 FROM jd 
                        WHERE jd_ymd = '{0}' 
                        AND jd_jinchal = '{1}'
                        ORDER BY jd_time ASC ", ._Ymd, Jinchal)
        End With
        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count <> 0 Then
            If Trim(dt.Rows(0).Item("max17") & "") <> "" Then
                NewEtc17 = Format(Val(dt.Rows(0).Item("max17")) + 1, "0000")
            Else
                NewEtc17 = "0001"
            End If
        Else
            NewEtc17 = "0001"
        End If

        Return NewEtc17
    End Function

    ''' <summary>
    ''' Moves the loaded record to the room chosen in the combo. It deletes waiting rows in both the
    ''' old and the target room, inserts the record under the new room, updates the optometry data,
    ''' refreshes the main form, and then notifies clsGoodoc.
    ''' </summary>
    Private Sub cmbConv_Click(sender As Object, e As EventArgs) Handles cmbConv.Click
        Dim SQL As String
        Dim NewJd As String
        Dim Jinchal As String = ""
        Dim JdDoctor As String = ""
        Dim dt As DataTable = Nothing
        Dim SQL1 As String

        Dim Saup As String = jdR.Saup
        If jdR.Chart = "" Then Exit Sub

        ' The room code is the first two characters of the combo text, so "02 ..." gives "02". If
        ' the combo text is empty, the method stops.
        Jinchal = Mid(cmbJinchal.Text, 1, 2)  '진료실
        If Jinchal = "" Then Exit Sub
        ' Er keeps jdR.Er, including "B", unless the box is checked, which forces "Y".
        Dim Er As String = jdR.Er
        If chkEr.CheckState = CheckState.Checked Then
            Er = "Y"
        End If
        ' The sequence is computed before the deletes, so it counts the rows that already exist in
        ' the target room.
        jdR.Etc17 = JdEtc17Value(Jinchal)

        If Jinchal <> "" Then
            ' Picks doctor rows that start on or before _Ymd and either have no jungji or a jungji
            ' on or after _Ymd. Newest doctor_ymd comes first, so drT(0) is the latest. If no row
            ' matches, Saup stays jdR.Saup and jd_etc1 is written as "".
            SQL1 = " SELECT doctor_saup, doctor_kwamok FROM doctor "
            SQL1 = SQL1 & " WHERE doctor_code = '" & Jinchal & "'"
            SQL1 = SQL1 & " ANd (( doctor_jungji = '' AND doctor_ymd <= '" & _Ymd & "' ) "
            SQL1 = SQL1 & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & _Ymd & "' AND doctor_jungji >= '" & _Ymd & "' )) "
            SQL1 = SQL1 & " ORDER BY doctor_ymd DESC"
            dt = My_SELECT(myCon, SQL1, WSREC.DBDir)
            If dt.Rows.Count > 0 Then
                Dim drT As DataRow() = dt.Select
                Saup = Trim(drT(0).Item("doctor_saup") & "")
                JdDoctor = Trim(drT(0).Item("doctor_kwamok") & "")
            End If
            dt = Nothing
        End If

        ' Removes the waiting (check 0) row from the original room. The second delete removes any
        ' waiting row already in the target room for the same chart, date and yuhyung, so the
        ' insert leaves a single entry.
        SQL = " DELETE FROM jd "
        SQL = SQL & " WHERE jd_chart = '" & jdR.Chart & "'  "
        SQL = SQL & " AND jd_ymd = '" & jdR.Ymd & "'  "
        SQL = SQL & " AND jd_jinchal = '" & jdR.Jinchal & "'  "
        SQL = SQL & " AND jd_yuhyung = '" & jdR.Yuhyung & "'  "
        SQL = SQL & " AND jd_check = '0'   "
        My_EXECUTE(myCon, SQL, WSREC.DBDir)

        SQL = " DELETE FROM jd "
        SQL = SQL & " WHERE jd_chart = '" & jdR.Chart & "'  "
        SQL = SQL & " AND jd_ymd = '" & jdR.Ymd & "' "
        SQL = SQL & " AND jd_jinchal = '" & Jinchal & "' "
        SQL = SQL & " AND jd_yuhyung = '" & jdR.Yuhyung & "' "
        SQL = SQL & " AND jd_check = '0'   "
        My_EXECUTE(myCon, SQL, WSREC.DBDir)

        ' REPLACE INTO overwrites any row that collides on a unique key. The new row keeps the
        ' original time and etc9, resets check to 0, and records jUsrR.ID as the user. Med, Inj,
        ' Lab, Pt, Xray and Etc4 are not written.
        NewJd = " REPLACE INTO jd "
        NewJd = NewJd & " ( jd_ymd, jd_time, jd_chart, jd_jinchal, jd_saup, jd_check, jd_suname, jd_jumin, jd_sex, jd_nai, jd_boryu, jd_yuhyung, jd_chymd, jd_sayu, jd_username, "
        NewJd = NewJd & " jd_er, jd_chojae, jd_gongsang, jd_yewe, jd_etc1, jd_etc2, jd_etc3, jd_etc6, jd_etc9, jd_etc12, jd_etc17 ) "
        NewJd = NewJd & " VALUES ( "
        NewJd = NewJd & " '" & SqlStr(jdR.Ymd) & "', '" & SqlStr(jdR.Time) & "', '" & SqlStr(jdR.Chart) & "', '" & SqlStr(Jinchal) & "', '" & SqlStr(Saup) & "', '0', '" & SqlStr(jdR.Suname) & "', '', '" & SqlStr(jdR.Sex) & "', "
        NewJd = NewJd & " '" & SqlStr(jdR.Nai) & "', '" & SqlStr(jdR.Boryu) & "', '" & SqlStr(jdR.Yuhyung) & "', '" & SqlStr(jdR.Chymd) & "', '" & SqlStr(jdR.Sayu) & "', '" & SqlStr(jUsrR.ID) & "', '" & SqlStr(Er) & "', '" & SqlStr(jdR.Chojae) & "', '" & SqlStr(jdR.Gongsang) & "', "
        NewJd = NewJd & " '" & SqlStr(jdR.Yewe) & "', '" & SqlStr(JdDoctor) & "', '', '', '" & SqlStr(jdR.Etc6) & "', '" & SqlStr(jdR.Etc9) & "',  '" & SqlStr(jdR.Etc12) & "', '" & SqlStr(jdR.Etc17) & "' )"

        My_EXECUTE(myCon, NewJd, WSREC.DBDir)

        '시력측정 업데이트 변환 
        OptometryUpdate(Saup, jdR.Chart, jdR.Ymd, Jinchal)

        ' By the time this message appears, the database changes are already done, so a later
        ' failure in the clsGoodoc block does not undo them.
        Msg("변환에 성공하셨습니다.!!!", MessageBoxButtons.OK, 1, "")

        MainForm.Init(1)

        '고요닥 변환
        Try
            ' Exceptions in this block are swallowed. That includes Rows(0) failing when the
            ' lookup finds no row.
            If MainForm.clsGoodoc Is Nothing Then
                Exit Try
            End If
            ' The inserted row kept jdR's date, chart, time and etc9, so this query finds the
            ' record as it is after the conversion.
            Dim sleSQL As String = String.Format(" SELECT * FROM jd 
                     WHERE jd_ymd = '{0}' 
                     AND jd_chart = '{1}' 
                     AND jd_time = '{2}' 
                     AND jd_etc9 = '{3}' ", jdR.Ymd, jdR.Chart, jdR.Time, jdR.Etc9)


            ' When jd_etc6 is "1", WSREC.DdocdocUsePC chooses between the GD methods and
            ' Goodoc_DataInput codes 106 and 104. In every branch, both the old room and the new
            ' room receive a sequence change.
            If My_SELECT(myCon, sleSQL, WSREC.DBDir).Rows(0).Item("jd_etc6") = "1" Then
                If WSREC.DdocdocUsePC = "Y" Then
                    MainForm.clsGoodoc.GDJinryoChg("C04", jdR.Chart)
                    MainForm.clsGoodoc.GDSequenceChg(jdR.Jinchal)
                    MainForm.clsGoodoc.GDSequenceChg(Jinchal)
                Else
                    MainForm.clsGoodoc.Goodoc_DataInput(106, jdR.Etc9, jdR.Chart, "", "C04") '고요닥 변환
                    MainForm.clsGoodoc.Goodoc_DataInput(104, "", "", jdR.Jinchal, "")
                    MainForm.clsGoodoc.Goodoc_DataInput(104, "", "", Jinchal, "")
                End If
            Else
                MainForm.clsGoodoc.Goodoc_DataInput(104, "", "", jdR.Jinchal, "")
                MainForm.clsGoodoc.Goodoc_DataInput(104, "", "", Jinchal, "")
            End If
        Catch ex As Exception
        End Try

        ' The main form's timer is started and this form is closed only after all of the steps
        ' above have run.
        MainForm.timer1.start()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs only when WSREC.JuyoKwamok is "1". It finds the optometry entry for the chart and date,
    ''' and if its id is positive, it rewrites op_saup and op_jinchal to the new values.
    ''' </summary>
    Private Sub OptometryUpdate(ByVal saup As Object, ByVal chart As Object, ByVal ymd As Object, ByVal jinchal As Object)

        If WSREC.JuyoKwamok = "1" Then
            Dim autoId As Long = OptometryData.GetAutoFromChartAndYmd(chart, ymd)
            If autoId > 0 Then
                OptometryData.Update2(autoId, jUsrR.ID, String.Format("op_saup = '{0}', op_jinchal = '{1}'", saup, jinchal))
            End If
        End If
    End Sub
End Class
