' Edits the date, time, jinchal code and sayu code of one existing yk row. On load, YkBaseSet
' copies the yk model into the text boxes. It fills the sayu combo from labbase and the jinchal
' combo from doctors active on the record's date, then preselects the stored values. On save, the
' aUpdate permission is checked and YkAutoSeek rejects a slot already taken for the same chart. A
' parameterized UPDATE keyed on Job then runs on the shared myCon and is logged, so yk and Job
' must be set before the form is shown.
Imports pelnodexModCommon.modCommon

Public Class frmYKchg
    Friend ykUsrR As pelnodexVarSetup.clsVarSetup.userRecord
    ''' <summary>
    ''' Record shown by the form; it must be assigned before Load, which passes it to YkBaseSet.
    ''' </summary>
    Public yk As pelnodexModCommon.YkModel

    ''' <summary>
    ''' yk_auto key of the row being edited: the UPDATE targets it, and a clash that YkAutoSeek
    ''' reports with this same key is not a conflict.
    ''' </summary>
    Friend Job As Integer

    Public Sub New()
        InitializeComponent()
        AddHandler btnSave.Click, AddressOf btnSave_Click
    End Sub

    Private Sub frmYKchg_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        YkBaseSet(yk)
    End Sub

    Friend Sub YkBaseSet(ykR As pelnodexModCommon.YkModel)
        Dim dTs As New DataTable("사유")
        Dim strQuery As String
        Dim ds As DataTable
        Dim dr As DataRow

        txtChart.Text = ykR.chart
        txtSuname.Text = ykR.suname
        txtSayu.Text = ykR.sayu

        ' The combo is built with the gubun passed in, before the query below replaces ykR.gubun;
        ' the refreshed gubun is used only in the key match at the end.
        ComboSet_Sayu(ykR.gubun, dTs, ykR.GubunSubcode)

        strQuery = " SELECT yk_gubun, yk_yuhyung FROM yk WHERE yk_auto = {0} "
        strQuery = String.Format(strQuery, ykR.auto)
        ds = My_SELECT(myCon, strQuery, WSREC.DBDir)
        ' If no row has this key, the model's gubun and yuhyung are kept.
        If ds.Rows.Count > 0 Then
            dr = ds.Rows(0)
            ykR.gubun = Trim(dr("yk_gubun") & "")
            ykR.yuhyung = Trim(dr("yk_yuhyung") & "")
        End If
        ds = Nothing

        txtYuhyung.Text = ykR.yuhyung

        ' The first build lists doctors for the record's date with nothing preset; it is rebuilt
        ' with a preset only when a jinchal code is stored, since ComboSet_Jinchal clears its
        ' items on each call.
        ComboSet_Jinchal(Mtrim(ykR.ykymd))
        dtiYmd.Text = ykR.ykymd
        dtiHm.Text = ykR.yktime

        If Trim(ykR.jinchal) <> "" Then
            ComboSet_Jinchal(Mtrim(ykR.ykymd), Trim(ykR.jinchal))
        End If

        If Trim(ykR.sayucode) <> "" Then
            For ix As Integer = 0 To dTs.Rows.Count - 1
                ' The key is rebuilt as "code,gubun,subcode", with the subcode part "1" or empty,
                ' the same way the rows were built.
                If dTs.Rows(ix)("코드,구분,구분서브코드").ToString() = ykR.sayucode + "," + ykR.gubun + "," + If(ykR.GubunSubcode = "1", "1", "") Then
                    ' The auto column counts from 0 in steps of 1, in the same order the rows feed
                    ' the combo, so its value is the item's index; e.g. the third row has auto 2.
                    cmbSayuCode.SelectedIndex = CInt(dTs.Rows(ix)("auto"))
                    Exit For
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Adds the auto, key and name columns to dTs, so dTs must be a fresh table without them; the
    ''' caller keeps the filled table to search for the stored sayu code.
    ''' </summary>
    Private Sub ComboSet_Sayu(lbCode As String, ByRef dTs As DataTable, CodeSubcode As String)
        Dim Query As String
        Dim dRow As DataRow
        Dim inxColumn As New DataColumn

        Dim ds As DataTable
        Dim lb_code As String
        Dim lb_myung As String
        Dim lb_gubun As String
        Dim dSR As DataRow

        cmbSayuCode.DataSource = Nothing

        inxColumn.DataType = GetType(System.Int32)
        inxColumn.AutoIncrement = True
        inxColumn.AutoIncrementSeed = 0
        inxColumn.AutoIncrementStep = 1
        inxColumn.ColumnName = "auto"

        dTs.Columns.Add(inxColumn)
        dTs.Columns.Add("코드,구분,구분서브코드", GetType(System.String))
        dTs.Columns.Add("명칭", GetType(System.String))

        Query = " SELECT lb_code, lb_myung, lb_gubun, lb_subcode FROM labbase "
        Query = Query + " WHERE ucase(lb_index) ='T' "
        ' A blank or "0" gubun means no filter, and every labbase row with index T is listed.
        If Trim(lbCode) <> "" And Trim(lbCode) <> "0" Then
            Query = Query + " AND lb_gubun  = '" + SqlText(lbCode) + "' "
        End If
        Query = Query + " ORDER BY lb_gubun , lb_code  "

        ds = My_SELECT(myCon, Query, WSREC.DBDir)
        If ds.Rows.Count > 0 Then
            For Each dSR In ds.Rows
                lb_code = Trim(dSR("lb_code") & "")
                lb_myung = Trim(dSR("lb_myung") & "")
                lb_gubun = Trim(dSR("lb_gubun") & "")
                dRow = dTs.NewRow
                ' Key example: code A1 with gubun 2 gives "A1,2,1" when CodeSubcode is "1" and
                ' "A1,2," otherwise, the same form YkBaseSet rebuilds for its match.
                If CodeSubcode = "1" Then
                    dRow("코드,구분,구분서브코드") = (lb_code & "," & lb_gubun & ",1")
                Else
                    dRow("코드,구분,구분서브코드") = (lb_code & "," & lb_gubun & ",")
                End If
                dRow("명칭") = lb_myung
                dTs.Rows.Add(dRow)
            Next
        End If

        If Not dTs Is Nothing Then
            cmbSayuCode.DataSource = dTs
            cmbSayuCode.DisplayMember = "명칭"
            cmbSayuCode.ValueMember = "코드,구분,구분서브코드"
            ' Nothing is preselected unless the list holds exactly one entry, which is chosen
            ' below.
            cmbSayuCode.SelectedIndex = -1
        End If

        If cmbSayuCode.Items.Count = 1 Then
            cmbSayuCode.SelectedIndex = 0
        End If

        ds.Dispose()
        ds = Nothing
    End Sub

    Public Sub ComboSet_Jinchal(Ymd As String, Optional Jinchalcode As String = "")
        Dim cQuery As String
        Dim ds As DataTable
        Dim drC As DataRow
        Dim doctorCode As String
        Dim oldDoctorCode As String = ""

        ' An empty date falls back to today, in the yyyyMMdd text form the doctor dates are
        ' compared against.
        If Trim(Ymd) = "" Then
            Ymd = Format(Now(), "yyyyMMdd")
        End If

        cmbJinchal.Items.Clear()

        cQuery = " SELECT doctor_code, doctor_myung FROM doctor "
        ' A doctor counts as active on Ymd when doctor_ymd is on or before it and doctor_jungji is
        ' either empty or on or after it, compared as text.
        cQuery = cQuery + " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" + SqlText(Ymd) + "' ) "
        cQuery = cQuery + " OR ( doctor_jungji <> '' AND doctor_ymd <= '" + SqlText(Ymd) + "' AND doctor_jungji >= '" + SqlText(Ymd) + "' )) "
        cQuery = cQuery + " ORDER BY doctor_code , doctor_ymd "

        ds = My_SELECT(myCon, cQuery, WSREC.DBDir)
        If ds.Rows.Count > 0 Then
            For Each drC In ds.Rows
                doctorCode = Trim(drC("doctor_code") & "")

                ' Rows come sorted by code, so repeated rows of one code are adjacent and only the
                ' first is added; e.g. two rows for code 03 yield one item.
                If oldDoctorCode <> doctorCode Then

                    cmbJinchal.Items.Add(doctorCode + " " + Trim(drC("doctor_myung") & ""))
                    oldDoctorCode = Trim(doctorCode)

                    ' The text is preset only when the stored code equals a listed code; otherwise
                    ' the combo stays empty unless it holds a single item.
                    If Jinchalcode <> "" And Jinchalcode = doctorCode Then
                        cmbJinchal.Text = doctorCode + " " + Trim(drC("doctor_myung") & "")
                    End If

                End If

            Next
            If cmbJinchal.Items.Count = 1 Then
                cmbJinchal.SelectedIndex = 0
            End If
        End If

        ds.Dispose()
        ds = Nothing
    End Sub


    Private Sub frmYKchg_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases the form once it closes, including after the OK result set by a save.
        Dispose()
    End Sub

    ''' <summary>
    ''' Returns the yk_auto of the first row for this chart at the exact date and time, or 0 when
    ''' there is none; btnSave_Click uses it to detect a taken slot.
    ''' </summary>
    Public Function YkAutoSeek(Chart As String, Ymd As String, Time As String) As Integer
        Dim rtnValue As Integer
        Dim sQuery As String
        Dim ds As DataTable

        sQuery = " SELECT yk_auto FROM yk "
        sQuery = sQuery + " WHERE yk_chart= '" + SqlText(Chart) + "' "
        sQuery = sQuery + " AND yk_ykymd = '" + SqlText(Ymd) + "' "
        sQuery = sQuery + " AND yk_yktime = '" + SqlText(Time) + "' "

        ds = My_SELECT(myCon, sQuery, WSREC.DBDir)
        If ds.Rows.Count > 0 Then
            rtnValue = CInt(Trim(CStr(ds.Rows(0)("yk_auto"))))
        Else
            rtnValue = 0
        End If

        Return rtnValue

    End Function

    ''' <summary>
    ''' Doubles single quotes so values can sit inside the quoted literals of the built queries;
    ''' Nothing becomes an empty string.
    ''' </summary>
    Private Function SqlText(value As String) As String
        If value Is Nothing Then
            Return ""
        End If
        Return value.Replace("'", "''")
    End Function


    ' Joined by AddHandler in New, so no Handles clause here.
    Private Sub btnSave_Click(sender As Object, e As EventArgs)
        ' Only aUpdate equal to "1" allows saving; any other value shows the message and nothing
        ' is written.
        If Trim(jUsrR.aUpdate) <> "1" Then
            Msg(jUsrR.Name & "님은 `수정`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim ymd As String = Format(dtiYmd.Value, "yyyyMMdd")
        Dim hm As String = Format(dtiHm.Value, "HHmmss")
        ' Takes the first two characters of the "code name" text, so two-character doctor codes
        ' are assumed; e.g. "07 ..." gives "07", and an empty combo gives an empty string.
        Dim jinchal As String = Strings.Left(Trim(cmbJinchal.Text), 2)
        Dim sayucode As String = yk.sayucode & ""
        ' The stored sayu code is kept unless an item is selected, in which case the part before
        ' the first comma is taken, e.g. "A1,2,1" gives "A1".
        If cmbSayuCode.SelectedValue IsNot Nothing Then sayucode = Split(cmbSayuCode.SelectedValue.ToString(), ",")(0)

        Dim other As Integer = YkAutoSeek(yk.chart, ymd, hm)
        ' A match that is the edited row itself is allowed, so saving without changing the time
        ' still works.
        If other <> 0 AndAlso other <> Job Then
            Msg("같은 시간에 이미 예약이 있습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The command uses myCon directly, so the connection is opened if needed and switched to
        ' WSREC.DBDir when that is set.
        If myCon.State <> ConnectionState.Open Then myCon.Open()
        If WSREC.DBDir <> "" AndAlso myCon.Database <> WSREC.DBDir Then myCon.ChangeDatabase(WSREC.DBDir)
        Using cmd As New MySql.Data.MySqlClient.MySqlCommand("UPDATE yk SET yk_ykymd = @ymd, yk_yktime = @hm, yk_jinchal = @jinchal, yk_sayucode = @code, yk_sayu = @sayu WHERE yk_auto = @auto", myCon)
            cmd.Parameters.AddWithValue("@ymd", ymd)
            cmd.Parameters.AddWithValue("@hm", hm)
            cmd.Parameters.AddWithValue("@jinchal", jinchal)
            cmd.Parameters.AddWithValue("@code", sayucode)
            cmd.Parameters.AddWithValue("@sayu", Trim(txtSayu.Text))
            cmd.Parameters.AddWithValue("@auto", Job)
            cmd.ExecuteNonQuery()
        End Using
        ' The log entry is written only after the update has run, with a condition fragment naming
        ' the edited key.
        pelnodexModCommon.CsLog.Save(WSREC.DBDir, "yk", pelnodexModCommon.SaveLogKind.Update, jUsrR.ID, $"AND yk_auto = {Job}")

        ' Ends the modal dialog; FormClosed then disposes the form.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Close()
    End Sub


End Class
