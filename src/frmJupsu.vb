Imports MySql.Data.MySqlClient
Imports pelnodexModCommon
Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure.clsCalculateStructure

''' <summary>
''' 접수실 main window. Hosts the waiting, booking, insurance, payment, inpatient and support-room panels
''' (each gets MainForm = Me) and owns the patient, insurance and reception fields they read and write.
''' Nothing here runs in the constructor: careSupply builds a frmJupsu that is never shown.
''' </summary>
Public Class frmJupsu
    ''' <summary>
    ''' Late-bound helper object; when it is set, JupsuOk calls its GDSequenceChg with the room
    ''' after each reception.
    ''' </summary>
    Public clsGoodoc As Object
    Public clsDdocdoc As Object
    Public MediHomeUse As Boolean
    ''' <summary>
    ''' A chart set by the caller before the window loads; frmJupsu_Load opens it through
    ''' LinkChartSelect once every panel exists.
    ''' </summary>
    Public sChart As String = ""
    ''' <summary>
    ''' An insurance type for the next LinkChartSelect to prefer when it picks the insurance row;
    ''' LinkChartSelect clears it after one use.
    ''' </summary>
    Public sYuhyung As String = ""
    ''' <summary>
    ''' Program name that InjukDisplay passes to the lookup log.
    ''' </summary>
    Public PGNAME As String = "접수실"
    ''' <summary>"0" = every room; otherwise the panels filter by My.Settings.DgChoiceJin.</summary>
    Public dgchoices As String = "0"
    ' The saved rooms as the payment tab passes them: DgChoiceJin(0) split on spaces.
    Private sdRooms As String()

    ''' <summary>
    ''' These panel fields stay Nothing until frmJupsu_Load builds them. They also stay Nothing in
    ''' an instance that is never shown, which is why InjukDisplay, BhDisplay, Init and DaegiRefresh
    ''' test them before use.
    ''' </summary>
    Friend _frmSprDaegi As frmSprDaegi
    Friend _frmSprKicho As frmSprKicho
    Friend _frmSprJupsu As frmSprJupsu
    Friend _frmSprSd As frmSprSd
    Friend _frmSprGunsu As frmSprGunsu
    Friend _frmSprIt As frmSprIt
    Friend _frmSprTe As frmSprTe
    Friend _frmSprJiwon As frmSprJiwon
    Friend _frmExamDaegi As frmExamDaegi

    ' The wj row on screen (Nothing for a new chart) and its wj_auto.
    Private curRow As DataRow
    ''' <summary>
    ''' Zero means the chart on screen has no wj row yet, which sends InjukSave down the insert
    ''' path. Any other value is the key that BhSave writes into each new bh row and that the wjlog
    ''' copy selects on.
    ''' </summary>
    Private wjAuto As Long

    ''' <summary>Combo item: Value is the code callers compare (Items(k).value, SelectedValue), Text what is shown.</summary>
    Public Class CodeItem
        ''' <summary>
        ''' The code that CodeOf returns and that CodeSelect, InjukDisplay and the other callers
        ''' compare, such as "04" for the insurance type.
        ''' </summary>
        Public Property Value As String
        Public Property Text As String
        Public Overrides Function ToString() As String
            ' Returning Text makes a combo, or any string conversion of the item, show the label
            ' and not the type name.
            Return Text
        End Function
    End Class

#Region " 데이터 "
    ' Parameterised SQL on myCon in WSREC.DBDir; the values are @p0, @p1, ...
    Private Function NewCmd(sql As String, args() As Object) As MySqlCommand
        ' Each command opens the shared connection when it is closed and switches it to the
        ' setup's database. Sel and Exe therefore need no setup of their own, and an empty DBDir
        ' leaves the current database unchanged.
        If myCon.State <> ConnectionState.Open Then myCon.Open()
        If WSREC.DBDir <> "" AndAlso myCon.Database <> WSREC.DBDir Then myCon.ChangeDatabase(WSREC.DBDir)
        Dim c As New MySqlCommand(sql, myCon)
        ' The placeholders are numbered by position, so the SQL text must refer to @p0, @p1 and so
        ' on in the same order as the arguments. A value may be used more than once, as @p1 is in
        ' JupsuOk's wj update.
        For i = 0 To args.Length - 1
            c.Parameters.AddWithValue("@p" & i, args(i))
        Next
        Return c
    End Function

    Private Function Sel(sql As String, ParamArray args() As Object) As DataTable
        Dim dt As New DataTable
        Using c = NewCmd(sql, args), da As New MySqlDataAdapter(c)
            da.Fill(dt)
        End Using
        Return dt
    End Function

    Private Function Exe(sql As String, ParamArray args() As Object) As Long
        Using c = NewCmd(sql, args)
            c.ExecuteNonQuery()
            ' LastInsertedId is the key an INSERT created. Callers that run UPDATE, DELETE or
            ' REPLACE ignore the return value, while BhSave, JupsuOk and ExamInfoSave keep it as
            ' the new row's auto key.
            Return c.LastInsertedId
        End Using
    End Function

    Private Function WjSelect(where As String, ParamArray args() As Object) As DataTable
        ' The where text is appended as written and only the args are parameters. Decryptsql adds
        ' decrypted copies of the resident and etc22 columns under the aliases wjjumin and
        ' wjetc22. The subquery packs the newest bh row as "type|jongbl|name" into bhinfo for
        ' ListFill.
        Return Sel("SELECT *, " & Decryptsql("wj_jumin", "wjjumin") & ", " & Decryptsql("wj_etc22", "wjetc22") &
                   ", (SELECT CONCAT(bh_yuhyung, '|', bh_jongbl, '|', bh_piboname) FROM bh WHERE bh_chart = wj_chart ORDER BY bh_chymd DESC LIMIT 1) AS bhinfo " &
                   " FROM wj WHERE " & where, args)
    End Function
#End Region

#Region " 시작 "
    Private Sub frmJupsu_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' The date is set before lblLoadchk becomes "Y", so the ValueChanged event it raises does
        ' not refresh lists whose panels do not exist yet.
        dtpNow1.Value = Date.Today
        dtpNow.Text = Format(Date.Today, "yyyyMMdd")
        DateLabels()
        ' ComboSet runs before InjukClear, because InjukClear selects the "01" and "04" codes,
        ' which exist only once ItemsSet has bound the combos.
        ComboSet()
        InjukClear()
        ' Start-up housekeeping: this year's tables, the camera settings, the opening time, idle tracking (SuClient.ini 0002).
        modEMRJupsu.KichoTableCreate()
        modEMRJupsu.CapSetRead()
        modEMRJupsu.openTimeSeek()
        modEMRJupsu.autoLoginCheck_sub("0002")

        ' The panels read MainForm from their first event on, so it is set before they are shown.
        _frmSprDaegi = New frmSprDaegi(Me) With {.MainForm = Me} : Embed(_frmSprDaegi, pnlDaegi)
        _frmSprKicho = New frmSprKicho(Me) With {.MainForm = Me} : Embed(_frmSprKicho, pnlKicho)
        _frmSprJupsu = New frmSprJupsu(Me) With {.MainForm = Me} : Embed(_frmSprJupsu, pnlJupsu)
        _frmSprSd = New frmSprSd(Me) With {.MainForm = Me} : Embed(_frmSprSd, pnlSd)
        _frmSprGunsu = New frmSprGunsu(Me) With {.MainForm = Me} : Embed(_frmSprGunsu, pnlGunsu)
        _frmSprIt = New frmSprIt(Me) With {.MainForm = Me} : Embed(_frmSprIt, pnlIt)
        _frmSprTe = New frmSprTe(Me) With {.MainForm = Me} : Embed(_frmSprTe, pnlTe)
        _frmSprJiwon = New frmSprJiwon(Me) With {.MainForm = Me} : Embed(_frmSprJiwon, pnlJiwon)
        _frmExamDaegi = New frmExamDaegi(Me) With {.MainForm = Me} : Embed(_frmExamDaegi, pnlExamDaegi)

        ' If the setting is Nothing, the null-conditional Count yields Nothing and the test fails.
        ' In that case dgchoices stays "0" (every room) and sdRooms stays Nothing for sdListLoad.
        Dim rooms = New My.MySettings().DgChoiceJin
        ' With saved rooms, only the first saved entry is used, split on spaces. For example, "01
        ' 03" gives the room list {"01","03"}.
        If rooms?.Count > 0 Then dgchoices = "1" : sdRooms = Split(rooms(0), " ")
        _frmSprDaegi.SprDaegiSetup(0, dgchoices)
        _frmSprKicho.Init()
        _frmSprKicho.KcLoad()
        _frmSprKicho.YeyakListLoad(2)
        _frmSprKicho.Ykcount()
        _frmSprJupsu.Init()
        _frmSprSd.Init()
        _frmSprSd.sdListLoad(dgchoices, sdRooms)
        ' Te.Init zeroes the wait count that JsdQuery then sets.
        _frmSprTe.Init()
        _frmSprIt.JsdQuery(_frmSprIt.sprIt, "1")
        _frmSprTe.TeMyungDan()
        _frmSprJiwon.Init()
        _frmSprJiwon.JiwonListLoad(0)
        _frmSprGunsu.GunsuListLoad()
        _frmExamDaegi.SprExamDaegiListLoad()

        ' From here on, a date change (dtpNow1_ValueChanged) or Init(1) reloads the lists. Before
        ' this point, those calls would reach panels that are not yet filled.
        lblLoadchk.Text = "Y"
        ' Every ten seconds the timer calls ListRefresh to reload the waiting, booking, payment,
        ' support and screening lists.
        Timer1.Interval = 10000
        Timer1.Start()
        ' This runs after all panels are loaded, because InjukDisplay fills the 접수정보 sheet and the
        ' 기초검사 panel.
        If sChart <> "" Then LinkChartSelect(sChart)
        modEMRJupsu.DllReg()
    End Sub

    Private Sub Embed(f As Control, pnl As Control)
        ' A Form must stop being top-level before it can be added to another control's Controls;
        ' WinForms throws otherwise. Non-form controls skip this step.
        If TypeOf f Is Form Then
            DirectCast(f, Form).TopLevel = False
            DirectCast(f, Form).FormBorderStyle = FormBorderStyle.None
        End If
        f.Dock = DockStyle.Fill
        pnl.Controls.Add(f)
        f.Show()
    End Sub

    Private Sub ComboSet()
        Dim ymd As String = ""
        ' The doctor list depends on the reception date, so only doctors valid on that day are
        ' offered.
        JupYmd(ymd)
        ItemsSet(cmbKwangae, "01|1.본인", "02|2.배우자", "03|3.자", "04|4.부모", "05|5.기타")
        ItemsSet(cmbYuhyung, "04|04 보험", "05|05 의료급여", "06|06 일반", "07|07 자보", "08|08 산재", "09|09 100%")
        ItemsSet(cmbJogbl, "1|1.1종", "2|2.2종", "4|4.행려", "7|7.2장애", "9|9.외국인노숙자")
        ItemsSet(cmbChojae, "1|1.초진", "2|2.재진", "3|3.가초", "4|4.가재", "5|5.심초", "6|6.심재", "7|7.무료", "8|8.기타", "9|9.물리", "A|A.가족")
        ItemsSet(cmbGongsang, "1|1.공상", "4|4.보훈", "7|7.보훈감면")
        ItemsSet(cmbExamIndex, "1|1.일반검진", "2|2.암검진", "3|3.영유아검진")
        ItemsSet(cmbBohunIndex, "0|0.해당없음", "5|5.보훈감면", "6|6.75세이상")
        Dim jin As New List(Of String)
        ' For each doctor code, the query takes the row with the latest doctor_ymd on or before
        ' the date. It keeps that doctor when doctor_jungji is empty or not before the date.
        For Each r As DataRow In Sel("SELECT doctor_code, doctor_myung FROM doctor d WHERE doctor_ymd = (SELECT MAX(doctor_ymd) FROM doctor WHERE doctor_code = d.doctor_code AND doctor_ymd <= @p0) " &
                                     " AND (doctor_jungji = '' OR doctor_jungji >= @p0) ORDER BY doctor_code", ymd).Rows
            ' Each entry becomes "code|code name", so the value is the room code and the text is,
            ' for example, "01 name". JupsuOk later cuts a text like that to its first two
            ' characters.
            jin.Add(Trim(r("doctor_code") & "") & "|" & Trim(r("doctor_code") & "") & " " & Trim(r("doctor_myung") & ""))
        Next
        ItemsSet(cmbJinchal, jin.ToArray)
        If cmbJinchal.Items.Count > 0 Then cmbJinchal.SelectedIndex = 0
        cmbKwamok.Items.Clear()
        For Each r As DataRow In Sel("SELECT kt_code, kt_myung FROM kt WHERE kt_code LIKE '16%' AND LENGTH(kt_code) = 4 ORDER BY kt_code").Rows
            ' Only four-character codes starting with 16 are listed, with the prefix removed. For
            ' example, "1601" is shown as "01   name", and JupsuOk reads back the first token,
            ' "01", as the 과목.
            cmbKwamok.Items.Add(Mid(r("kt_code"), 3) & "   " & Trim(r("kt_myung") & ""))
        Next
        cmbYewe.Items.Clear()
        For Each r As DataRow In Sel("SELECT br_code, br_myung FROM br WHERE br_code LIKE '03%' ORDER BY br_code").Rows
            ' The "03" prefix is removed the same way, and JupsuOk takes the first space-separated
            ' token of the text as jd_etc3.
            cmbYewe.Items.Add(Mid(r("br_code"), 3) & " " & Trim(r("br_myung") & ""))
        Next
    End Sub

    Private Sub ItemsSet(cmb As ComboBox, ParamArray items() As String)
        cmb.DataSource = Nothing
        ' Each item must contain a "|". For example, "01|1.본인" becomes Value "01" and Text "1.본인",
        ' and a string without "|" would throw at index 1.
        cmb.DataSource = items.Select(Function(s) New CodeItem With {.Value = Split(s, "|")(0), .Text = Split(s, "|")(1)}).ToList
        cmb.DisplayMember = "Text"
        cmb.ValueMember = "Value"
        ' Binding a list selects its first item, so the selection is reset. A combo with no choice
        ' then reads as "" in CodeOf.
        cmb.SelectedIndex = -1
    End Sub

    Private Function CodeOf(cmb As ComboBox) As String
        ' A combo with nothing selected reads as the empty code, not as the first item's value.
        Return If(cmb.SelectedIndex < 0, "", cmb.SelectedValue & "")
    End Function

    Private Sub CodeSelect(cmb As ComboBox, code As String)
        ' The selection is cleared first, so a code with no matching item leaves the combo empty
        ' instead of keeping the old choice.
        cmb.SelectedIndex = -1
        For i = 0 To cmb.Items.Count - 1
            ' Items(i) is a CodeItem from ItemsSet, and its Value is read late-bound. The first
            ' match wins.
            If cmb.Items(i).Value = code Then cmb.SelectedIndex = i : Exit For
        Next
    End Sub
#End Region

#Region " 일자 "
    ''' <summary>접수일자 (yyyyMMdd) of the lists and receptions.</summary>
    Sub JupYmd(ByRef Ymd As String)
        Ymd = Format(dtpNow1.Value, "yyyyMMdd")
    End Sub

    ''' <summary>수납일자 (yyyyMMdd).</summary>
    Sub Snymd(ByRef Ymd As String)
        ' The 수납 label holds the reception date as yyyy-MM-dd (DateLabels). Whenever Mtrim does
        ' not leave eight characters, the reception date is used instead.
        Ymd = Mtrim(lblSnymd.Text)
        If Ymd.Length <> 8 Then Ymd = Format(dtpNow1.Value, "yyyyMMdd")
    End Sub

    ''' <summary>Working day (yyyyMMdd).</summary>
    Sub NowYmd(ByRef Ymd As String)
        Ymd = Mtrim(dtpNow.Text)
        ' The working-day box falls back to today when it does not give eight characters.
        If Ymd.Length <> 8 Then Ymd = Format(Date.Today, "yyyyMMdd")
    End Sub

    ''' <summary>Night mode: the lists cover the day before as well.</summary>
    Function NightChk() As Boolean
        Return chkNight.Checked
    End Function

    Private Sub DateLabels()
        lblJupymd.Text = Format(dtpNow1.Value, "yyyy-MM-dd")
        ' The 수납 date follows the reception date each time the picker changes.
        lblSnymd.Text = lblJupymd.Text
    End Sub

    Private Sub dtpNow1_ValueChanged(sender As Object, e As EventArgs) Handles dtpNow1.ValueChanged
        DateLabels()
        ' Changing the reception date reloads every list, but only once the form has finished
        ' loading.
        If lblLoadchk.Text = "Y" Then ListRefresh()
    End Sub
#End Region

#Region " 목록 갱신 "
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ListRefresh()
    End Sub

    Private Sub ListRefresh()
        DaegiRefresh()
        _frmSprKicho.YeyakListLoad(2)
        _frmSprKicho.Ykcount()
        _frmSprSd.sdListLoad(dgchoices, sdRooms)
        _frmSprJiwon.JiwonListLoad(_frmSprJiwon.sprJiwon.ActiveSheetIndex)
        _frmExamDaegi.SprExamDaegiListLoad()
    End Sub

    ' 전체대기, 보류대기 and one sheet per room (sheet name starts with the room code).
    Private Sub DaegiRefresh()
        If _frmSprDaegi Is Nothing Then Exit Sub
        With _frmSprDaegi
            ' Each load activates its sheet; the sheet the user was on stays active.
            Dim active As Integer = .sprDaegi.ActiveSheetIndex
            ' Sheets 0 and 1 are loaded with the room filter; the optional arguments in between
            ' are left at their defaults.
            .SprDaegiListLoad(0, , , dgchoices)
            .SprDaegiListLoad(1, , , dgchoices)
            For i = 2 To .sprDaegi.Sheets.Count - 1
                ' Room sheets are identified by the first two characters of their name. For
                ' example, a sheet named "01 내과" loads room "01", and a sheet whose name does not
                ' start with a number is skipped.
                Dim code As String = Strings.Left(.sprDaegi.Sheets(i).SheetName, 2)
                If IsNumeric(code) Then .SprDaegiListLoad(2, code, i)
            Next
            ' Each SprDaegiListLoad call activates the sheet it fills, so the saved index is
            ' restored afterwards.
            .sprDaegi.ActiveSheetIndex = active
            .Jdcount()
        End With
    End Sub
#End Region

#Region " 수진자 조회·표시 "
    Private Sub txtJo_KeyDown(sender As Object, e As KeyEventArgs) Handles txtJo.KeyDown
        If e.KeyCode = Keys.Enter Then PatientSearch(txtJo.Text)
    End Sub

    ''' <summary>Chart number (digits), resident no. (13 digits), phone (9+ digits or with "-") or name prefix.</summary>
    Private Sub PatientSearch(key As String)
        key = Trim(key)
        If key = "" Then Exit Sub
        ' Dashes are ignored when deciding whether the key is numeric. This way "010-1234-5678" is
        ' treated as the digits "01012345678".
        Dim digits As String = Replace(key, "-", "")
        Dim dt As DataTable
        ' Thirteen digits are taken as a resident number. The patient opens only when a chart is
        ' found; "NEW" or "" leaves the screen as it is.
        If IsNumeric(digits) AndAlso digits.Length = 13 Then
            Dim chart = patientCheckListProcedure.chartSeekFromJumin(digits)
            If chart <> "" AndAlso chart <> "NEW" Then LinkChartSelect(chart)
            Exit Sub
        ElseIf IsNumeric(digits) AndAlso (digits.Length >= 9 OrElse key.Contains("-")) Then
            dt = WjSelect("REPLACE(wj_hptel, '-', '') LIKE @p0 OR REPLACE(wj_tel, '-', '') LIKE @p0 ORDER BY wj_suname LIMIT 500", "%" & digits & "%")
        ElseIf IsNumeric(digits) Then
            ' A shorter number is a chart number padded to eight digits; for example, "123"
            ' searches for chart "00000123".
            dt = WjSelect("wj_chart = @p0", Format(Val(digits), "00000000"))
        Else
            ' Anything else is a name prefix, capped at 500 rows and ordered by name and chart.
            dt = WjSelect("wj_suname LIKE @p0 ORDER BY wj_suname, wj_chart LIMIT 500", key & "%")
        End If

        ' A single match opens straight away. Zero or several matches go to the search list on tab
        ' 0, with a message when nothing was found.
        If dt.Rows.Count = 1 Then
            Dim ymd As String = ""
            JupYmd(ymd)
            InjukDisplay(dt.Rows(0), ymd)
            Exit Sub
        End If
        sTabInjuk.SelectedTabIndex = 0
        ListFill(dt)
        If dt.Rows.Count = 0 Then Msg("조회된 수진자가 없습니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    Private Sub ListFill(dt As DataTable)
        ' These are short labels for the insurance type codes 04–09 held in bhinfo. Any other code
        ' shows blank.
        Dim yuName = New Dictionary(Of String, String) From {{"04", "보험"}, {"05", "의급"}, {"06", "일반"}, {"07", "자보"}, {"08", "산재"}, {"09", "100%"}}
        With sprList.Sheets(0)
            .RowCount = dt.Rows.Count
            For i = 0 To dt.Rows.Count - 1
                Dim r = dt.Rows(i)
                ' Appending "||" guarantees three parts even when bhinfo is NULL (the patient has
                ' no bh row). bh(0) is the type, bh(1) the class and bh(2) the insured person's
                ' name.
                Dim bh = Split(r("bhinfo") & "||", "|")
                Dim birth As String = Trim(r("wj_birthday") & "")
                .Cells(i, .Columns("차트번호").Index).Value = Trim(r("wj_chart") & "")
                .Cells(i, .Columns("유").Index).Value = If(yuName.ContainsKey(bh(0)), yuName(bh(0)), "")
                .Cells(i, .Columns("수진자명").Index).Value = Trim(r("wj_suname") & "")
                .Cells(i, .Columns("피보성명").Index).Value = bh(2)
                .Cells(i, .Columns("생년월일").Index).Value = Dtrim(birth)
                .Cells(i, .Columns("성").Index).Value = Trim(r("wj_sex") & "")
                ' Only the first three characters of AgeCalculate's result are read as the number
                ' shown.
                .Cells(i, .Columns("나이").Index).Value = Val(Strings.Left(AgeCalculate(Format(Date.Today, "yyyyMMdd"), birth), 3))
                .Cells(i, .Columns("전화번호").Index).Value = Trim(r("wj_tel") & "")
                .Cells(i, .Columns("휴대전화번호").Index).Value = Trim(r("wj_hptel") & "")
                .Cells(i, .Columns("최종내원일").Index).Value = Dtrim(r("wj_lymd") & "")
                .Cells(i, .Columns("최초내원일").Index).Value = Dtrim(r("wj_fymd") & "")
                .Cells(i, .Columns("종별").Index).Value = bh(1)
                .Cells(i, .Columns("진").Index).Value = Trim(r("wj_jinchal") & "")
                .Cells(i, .Columns("기타").Index).Value = Trim(r("wj_etc2") & "")
                .Cells(i, .Columns("주소").Index).Value = Trim(r("wj_juso") & "")
                .Cells(i, .Columns("메모").Index).Value = Trim(r("wj_memo") & "")
            Next
        End With
    End Sub

    Private Sub sprList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellDoubleClick
        If e.ColumnHeader Then Exit Sub
        ListSelect(e.Row)
    End Sub

    Private Sub sprList_KeyDown(sender As Object, e As KeyEventArgs) Handles sprList.KeyDown
        If e.KeyCode = Keys.Enter Then ListSelect(sprList.Sheets(0).ActiveRowIndex)
    End Sub

    Private Sub ListSelect(row As Integer)
        With sprList.Sheets(0)
            If row < 0 OrElse row >= .RowCount Then Exit Sub
            ' LinkChartSelect resets the reason box (InjukDisplay puts Sayu, here "", into it).
            ' The reason typed before the pick is saved first so it can be restored.
            Dim newon As String = txtNewon.Text
            LinkChartSelect(.Cells(row, .Columns("차트번호").Index).Text)
            ' A reason put in before the pick (백신접종예약 "vac_...") stays.
            If txtNewon.Text = "" Then txtNewon.Text = newon
        End With
    End Sub

    ''' <summary>Loads a patient by chart number (host ShowJupsuWithPatient, the search list, QR/jumin search).</summary>
    Sub LinkChartSelect(Chart As String)
        ' The chart is trimmed but not padded, so it must match wj_chart exactly.
        Dim dt = WjSelect("wj_chart = @p0", Trim(Chart))
        If dt.Rows.Count = 0 Then
            Msg("차트번호 " & Chart & " 수진자가 없습니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Dim ymd As String = ""
        JupYmd(ymd)
        ' Passing sYuhyung lets a caller pick which insurance row is shown; it is cleared right
        ' after so the next lookup uses the default choice.
        InjukDisplay(dt.Rows(0), ymd, "", False, sYuhyung)
        sYuhyung = ""
        ' This brings the window forward when the chart was opened from outside, such as by the
        ' host or a QR scan.
        If WindowState = FormWindowState.Minimized Then WindowState = FormWindowState.Normal
        Activate()
    End Sub

    ''' <summary>
    ''' 수진자 디스플레이: a wj row (SELECT *, wjjumin, wjetc22) into the patient fields, its bh rows into the
    ''' 접수정보 grid and the insurance fields (the row of Yuhyung, else the latest up to Ymd), 기초검사 too.
    ''' The reception combos keep their values for the caller to set.
    ''' </summary>
    Sub InjukDisplay(dR As DataRow, Ymd As String, Optional Sayu As String = "", Optional Flag As Boolean = False,
                     Optional Yuhyung As String = "", Optional Extra As String = "")
        ' Clearing first means no field keeps a value from the previous patient, and curRow and
        ' wjAuto are reset before being set again.
        InjukClear()
        curRow = dR
        ' Keeping wj_auto makes the next InjukSave update this row instead of inserting one.
        wjAuto = Val(dR("wj_auto") & "")
        txtChartNum.Text = Trim(dR("wj_chart") & "")
        txtSuname.Text = Trim(dR("wj_suname") & "")
        txtCSuname.Text = Trim(dR("wj_csuname") & "")
        Dim jumin As String = Trim(dR("wjjumin") & "")
        ' A 13-character number is shown as 6 and 7 characters with a dash. For example,
        ' "1234561234567" becomes "123456-1234567"; any other length is shown unchanged.
        txtJumin.Text = If(jumin.Length = 13, jumin.Substring(0, 6) & "-" & jumin.Substring(6), jumin)
        mtxtBirth.Text = Trim(dR("wj_birthday") & "")
        txtTel.Text = Trim(dR("wj_tel") & "")
        txtHp.Text = Trim(dR("wj_hptel") & "")
        mtxtPost.Text = Trim(dR("wj_post") & "")
        txtBunji.Text = Trim(dR("wj_bunji") & "")
        ' wj_juso is saved as juso & " " & bunji (WjRepository); the detail is shown once.
        Dim juso As String = Trim(dR("wj_juso") & "")
        ' For example, with a detail of "12-3", a juso of "Main Rd 12-3" is shown as "Main Rd". A
        ' juso that does not end in " " plus the detail is shown unchanged.
        If txtBunji.Text <> "" AndAlso juso.EndsWith(" " & txtBunji.Text) Then juso = Trim(juso.Substring(0, juso.Length - txtBunji.Text.Length))
        txtJuso.Text = juso
        txtEmail.Text = Trim(dR("wj_email") & "")
        lblDdocdocid.Text = Trim(dR("wj_etc16") & "")
        RtfShow(rtxtMemo, dR("wj_memortf") & "", dR("wj_memo") & "")
        RtfShow(rtxtChamgo, dR("wj_rtf") & "", dR("wj_chamgo") & "")
        ' The reason box is set after InjukClear, so it shows the caller's Sayu, or "" by default.
        txtNewon.Text = Sayu
        modEMRJupsu.lalRecordSetting(jUsrR.plogAuto, PGNAME, "1", "수진자조회", txtChartNum.Text, txtSuname.Text, Trim(dR("wj_sex") & ""), Trim(dR("wj_birthday") & ""))
        Dim jin As String = Trim(dR("wj_jinchal") & "")
        ' InjukClear does not reset cmbJinchal. If the stored room is not in the list, the combo
        ' keeps the previous selection; if it is, the last matching item is selected.
        For i = 0 To cmbJinchal.Items.Count - 1
            If cmbJinchal.Items(i).Value = jin Then cmbJinchal.SelectedIndex = i
        Next
        ' The button appears only when DoctorSuSeek returns more than one.
        btnFdoctor.Visible = modEMRJupsu.DoctorSuSeek() > 1
        sTabInjuk.SelectedTabIndex = 1
        BhDisplay(txtChartNum.Text, Ymd, Yuhyung)
        ' The panel calls are skipped when the panels were never built, so an instance that is
        ' never shown can still display a patient.
        If _frmSprKicho IsNot Nothing Then
            _frmSprKicho.nMsgdisplay()
            _frmSprKicho.KichoDisplay(txtChartNum.Text)
        End If
    End Sub

    ' A memo/참고 box from its RTF, or from its text where the RTF does not read back as it (Mono reads Hangul RTF bytewise).
    Private Shared Sub RtfShow(box As RichTextBox, rtf As String, text As String)
        box.Text = text
        If rtf <> "" Then box.Rtf = rtf
        If box.Text.TrimEnd() <> text.TrimEnd() Then box.Text = text
        box.Modified = False
    End Sub

    Private Shared ReadOnly YuNames As String() = {"", "", "", "", "보험", "의급", "일반", "자보", "산재", "100%"}
    Private Shared ReadOnly KwNames As String() = {"", "본인", "배우자", "자", "부모", "기타"}

    ' bh rows of the chart, newest first, into the 접수정보 sheet; the chosen one into the insurance fields.
    Private Sub BhDisplay(Chart As String, Ymd As String, Yuhyung As String)
        ' Rows come newest first by change date, and by auto key within one date. BhDisplay's
        ' picks below depend on that order. The insured person's number is decrypted into
        ' pibojumin.
        Dim dt = Sel("SELECT *, " & Decryptsql("bh_pibojumin", "pibojumin") & " FROM bh WHERE bh_chart = @p0 ORDER BY bh_chymd DESC, bh_auto DESC", Chart)
        If _frmSprJupsu IsNot Nothing Then
            With _frmSprJupsu.sprJubsu.Sheets(0)
                .RowCount = 0
                ' The sheet is emptied, then sized to the stored rows plus five blank rows for new
                ' entries, the same five that btnNewChart_Click leaves.
                .RowCount = dt.Rows.Count + 5
                For i = 0 To dt.Rows.Count - 1
                    Dim r = dt.Rows(i)
                    Dim yu As Integer = Val(r("bh_yuhyung") & ""), kw As Integer = Val(r("bh_kwange") & "")
                    .Cells(i, 0).Text = Dtrim(r("bh_chymd") & "")
                    ' The range checks guard the array indexes. A relationship code of 1–5 shows,
                    ' for example, "2.배우자"; any other value shows blank.
                    .Cells(i, 1).Text = If(kw >= 1 And kw <= 5, kw & "." & KwNames(kw), "")
                    .Cells(i, 2).Text = Trim(r("bh_piboname") & "")
                    .Cells(i, 3).Text = Trim(r("bh_saupkiho") & "")
                    ' Insurance types 4–9 are shown as, for example, "5.의급". rJupsu and BhSave
                    ' later read the number before the dot from this cell.
                    .Cells(i, 4).Text = If(yu >= 4 And yu <= 9, yu & "." & YuNames(yu), "")
                    .Cells(i, 5).Text = SaupkihoNameSeek(myCon, Trim(r("bh_saupkiho") & ""))
                    .Cells(i, 6).Text = Trim(r("bh_jungno") & "")
                    .Cells(i, 7).Text = Trim(r("bh_jongbl") & "") & If(Trim(r("bh_jongbl") & "") = "", "", "." & modEMRJupsu.jongblNameSeek(r("bh_jongbl") & ""))
                    .Cells(i, 10).Text = Trim(r("pibojumin") & "")
                    .Cells(i, 11).Text = Trim(r("bh_upchemyung") & "")
                    .Cells(i, 12).Text = Trim(r("bh_sungkiho") & "")
                    .Cells(i, 13).Text = Trim(r("bh_sagoymd") & "")
                    .Cells(i, 14).Text = Trim(r("bh_okymd") & "")
                    .Cells(i, 15).Text = Trim(r("bh_username") & "")
                    ' Column 17 holds the bh_auto of a stored row. BhSave skips rows that have it,
                    ' and mnuBohumDel deletes by it; column 16 holds the wj_auto.
                    .Cells(i, 16).Text = r("bh_wjauto") & ""
                    .Cells(i, 17).Text = r("bh_auto") & ""
                    .Cells(i, 18).Text = Trim(r("bh_acceptno") & "")
                    .Cells(i, 19).Text = Trim(r("bh_vouchno") & "")
                Next
            End With
        End If

        ' The first choice is the newest row of the requested type.
        Dim cur As DataRow = dt.AsEnumerable.FirstOrDefault(Function(r) Yuhyung <> "" AndAlso r("bh_yuhyung") & "" = Yuhyung)
        ' Otherwise the first row dated on or before Ymd, which is the latest such row because
        ' rows are newest first. yyyyMMdd strings compare in date order.
        If cur Is Nothing Then cur = dt.AsEnumerable.FirstOrDefault(Function(r) r("bh_chymd") & "" <= Ymd)
        ' If every row is later than Ymd, the newest row is used. With no rows at all, the
        ' insurance fields keep InjukClear's defaults.
        If cur Is Nothing AndAlso dt.Rows.Count > 0 Then cur = dt.Rows(0)
        If cur Is Nothing Then Exit Sub
        Dim d As Date
        ' An unparsable date leaves the picker at InjukClear's value of today.
        If Date.TryParseExact(cur("bh_chymd") & "", "yyyyMMdd", Nothing, Globalization.DateTimeStyles.None, d) Then dtpchYmd.Value = d
        ' bh_kwange is stored as one character (BhSave keeps only the first), while the combo
        ' codes have two. For example, "1" becomes "01".
        CodeSelect(cmbKwangae, "0" & Trim(cur("bh_kwange") & ""))
        CodeSelect(cmbYuhyung, Trim(cur("bh_yuhyung") & ""))
        CodeSelect(cmbJogbl, Trim(cur("bh_jongbl") & ""))
        txtPiboname.Text = Trim(cur("bh_piboname") & "")
        txtSaupkiho.Text = Trim(cur("bh_saupkiho") & "")
        txtSaupMyung.Text = SaupkihoNameSeek(myCon, txtSaupkiho.Text)
        txtJungNo.Text = Trim(cur("bh_jungno") & "")
        txtUpcheMyung.Text = Trim(cur("bh_upchemyung") & "")
        txtSungKiho.Text = Trim(cur("bh_sungkiho") & "")
        mtxtSDate.Text = Trim(cur("bh_sagoymd") & "")
        mtxtADate.Text = Trim(cur("bh_okymd") & "")
        txtAcceptNO.Text = Trim(cur("bh_acceptno") & "")
        txtVouchNO.Text = Trim(cur("bh_vouchno") & "")
    End Sub

    Private Sub txtSaupkiho_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSaupkiho.KeyDown
        ' Enter in the 사업장기호 box runs the 접수정보 panel's JhChkQuery for that code and the selected
        ' type.
        If e.KeyCode = Keys.Enter AndAlso _frmSprJupsu IsNot Nothing Then _frmSprJupsu.JhChkQuery(0, Trim(txtSaupkiho.Text), CodeOf(cmbYuhyung))
    End Sub
#End Region

#Region " 초기화 "
    ' Patient and insurance fields.
    Private Sub InjukClear()
        curRow = Nothing
        ' The 검진 grid is emptied with the patient, so items ticked for the previous patient cannot
        ' be ordered for the next one.
        sprGumjin.Sheets(0).RowCount = 0
        wjAuto = 0
        For Each c As Control In {txtChartNum, txtSuname, txtCSuname, txtJumin, mtxtBirth, txtTel, txtHp, mtxtPost, txtJuso, txtBunji, txtEmail, txtIbwonMisu,
                                  txtPiboname, txtSaupkiho, txtSaupMyung, txtJungNo, txtUpcheMyung, txtSungKiho, mtxtSDate, mtxtADate, txtAcceptNO,
                                  txtVouchNO, txtCarNumber, txtGahaeMyung, mtxtJDate, mtxtJTime, rtxtMemo, rtxtChamgo, lblSM, lblykAuto, lblDdocdocid, lblDdocdocJupsuid, lblddNonftf}
            ' Rich text boxes and labels are in the list too, so memo, 참고, the pre-registration
            ' number and the booking key all reset. A leftover booking key would otherwise be
            ' marked received for the wrong patient in JupsuOk.
            c.Text = ""
        Next
        chkChartChng.Checked = False
        chkSanjeHuyu.Checked = False
        chkDdocdoc.Checked = False
        chkDdocdoc.Visible = False
        btnFdoctor.Visible = False
        dtpchYmd.Value = Date.Today
        ' These defaults show relationship 01 and type 04 for a patient with no bh row. They also
        ' give rJupsu a type for the first bh row of a new chart.
        CodeSelect(cmbKwangae, "01")
        CodeSelect(cmbYuhyung, "04")
        cmbJogbl.SelectedIndex = -1
    End Sub

    ''' <summary>Reset after a reception or a room change; mode 1 also reloads the lists.</summary>
    Sub Init(Mode As Integer)
        ' init2 already clears the patient fields; this method also resets the reception options,
        ' the 접수정보 and 기초검사 panels, and the 검진 grid.
        init2(Mode)
        sTabInjuk.SelectedTabIndex = 1
        If _frmSprJupsu IsNot Nothing Then
            _frmSprJupsu.Init()
            _frmSprJupsu.sprJubsu.Sheets(0).RowCount = 0
        End If
        If _frmSprKicho IsNot Nothing Then _frmSprKicho.Init()
        sprGumjin.Sheets(0).RowCount = 0
        chkUngb.Checked = False
        chkDuty.Checked = False
        chkYkJupsu.Checked = False
        For Each c In {cmbChojae, cmbGongsang, cmbExamIndex, cmbBohunIndex}
            c.SelectedIndex = -1
        Next
        ' The 과목 and 예외 combos are reset by text because JupsuOk reads their text. An empty text
        ' leaves the 과목 from JinchalSaupSeek and no 예외 code.
        cmbKwamok.Text = ""
        cmbYewe.Text = ""
        ' Mode 1 refreshes the lists, but only after load has finished.
        If Mode = 1 AndAlso lblLoadchk.Text = "Y" Then ListRefresh()
        txtJo.Text = ""
    End Sub

    ''' <summary>Lighter reset (백신접종예약): patient fields, reason and the search list.</summary>
    Sub init2(Mode As Integer)
        InjukClear()
        txtNewon.Text = ""
        sprList.Sheets(0).RowCount = 0
    End Sub
#End Region

#Region " 신환·인적 저장 "
    ''' <summary>New chart: cleared fields and the next chart number; saved on 저장 or with the reception.</summary>
    Public Sub btnNewChart_Click(sender As Object, e As EventArgs) Handles btnNewChart.Click
        InjukClear()
        If _frmSprJupsu IsNot Nothing Then
            _frmSprJupsu.sprJubsu.Sheets(0).RowCount = 0
            ' Five empty rows are left for the insurance entries of the new chart.
            _frmSprJupsu.sprJubsu.Sheets(0).RowCount = 5
        End If
        ' Ticking 신규 marks the chart as new. InjukSave uses it to take a fresh number when the box
        ' is empty, and clears it after the save.
        chkChartChng.Checked = True
        ' The number is only proposed here and nothing is reserved. InjukSave checks again that no
        ' wj row uses it before inserting.
        txtChartNum.Text = NextChart()
        sTabInjuk.SelectedTabIndex = 1
        txtSuname.Focus()
    End Sub

    Private Function NextChart() As String
        ' The next number is one past the largest numeric chart, padded to eight digits; for
        ' example, a largest chart of 00000123 gives "00000124". An empty table gives "00000001"
        ' through IFNULL, and a chart that does not cast to a number counts as 0.
        Return Format(Val(Sel("SELECT IFNULL(MAX(CAST(wj_chart AS UNSIGNED)), 0) + 1 FROM wj").Rows(0)(0) & ""), "00000000")
    End Function

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If InjukSave() Then Msg("저장되었습니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    ' wjRecord fields whose column is not "wj_" & name.
    Private Shared ReadOnly WjAlias As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
        {"bigupChk", "wj_etc1"}, {"Marry", "wj_etc2"}, {"motherJumin", "wj_etc3"}, {"HpNo", "wj_etc5"}, {"motherName", "wj_etc6"},
        {"Pregnant", "wj_etc7"}, {"MediHomeNoSend", "wj_etc19"}, {"Jumin", "wjjumin"}, {"Etc22", "wjetc22"}}

    ''' <summary>Saves the patient on screen: a new chart through WjRepository.WjReplace, an existing one through WjUpdate.</summary>
    Private Function InjukSave() As Boolean
        Dim jumin As String = Replace(Trim(txtJumin.Text), "-", "") & ""
        ' 신규 ticked without a number (백신접종예약's prefill): the next one, as 신환 gives.
        If txtChartNum.Text = "" AndAlso chkChartChng.Checked Then txtChartNum.Text = NextChart()
        ' Each check shows its message, focuses the field and stops the save, so nothing is
        ' written until all three pass.
        If txtChartNum.Text = "" Then Msg("차트번호를 입력하세요", MessageBoxButtons.OK, 1, "") : txtChartNum.Focus() : Return False
        If Trim(txtSuname.Text) = "" Then Msg("수진자 성명을 입력하세요", MessageBoxButtons.OK, 1, "") : txtSuname.Focus() : Return False
        ' The resident number must be 13 digits after dashes are removed. The birth date and sex
        ' below are read from its seventh character.
        If jumin.Length <> 13 OrElse Not IsNumeric(jumin) Then Msg("주민번호를 확인하세요.", MessageBoxButtons.OK, 1, "") : txtJumin.Focus() : Return False

        ' Fields not on screen keep their stored values.
        Dim o As ValueType = New wjRecord ' ValueType: an Object variable would be copied at each SetValue call
        If curRow IsNot Nothing Then
            ' Each wjRecord field is loaded from the column named "wj_" plus its lower-cased name,
            ' or from its WjAlias entry. For example, Suname reads wj_suname and Marry reads
            ' wj_etc2. Fields without a column keep their default, and a new chart (curRow
            ' Nothing) starts from an empty record.
            For Each f In GetType(wjRecord).GetFields()
                Dim col As String = If(WjAlias.ContainsKey(f.Name), WjAlias(f.Name), "wj_" & f.Name.ToLower)
                If curRow.Table.Columns.Contains(col) Then f.SetValue(o, Convert.ChangeType(Trim(curRow(col) & ""), f.FieldType))
            Next
        End If
        ' Unboxing copies the filled record into a typed variable.
        Dim wjR As wjRecord = o
        Dim birth As String = Mtrim(mtxtBirth.Text)
        ' Without an eight-character birth box, the century comes from the seventh digit, checked
        ' in the order the code lists. For example, a number starting "010101" with a seventh
        ' digit of 3 gives "20010101", and one with 1 gives "19010101".
        If birth.Length <> 8 Then birth = If("34789".Contains(jumin(6)), "20", If("56".Contains(jumin(6)), "19", If("90".Contains(jumin(6)), "18", "19"))) & jumin.Substring(0, 6)
        With wjR
            .Chart = txtChartNum.Text
            .Suname = Trim(txtSuname.Text)
            ' The 피보험자 name defaults to the patient's name when left blank.
            .cSuname = If(Trim(txtCSuname.Text) = "", .Suname, Trim(txtCSuname.Text))
            .Jumin = jumin
            .Sex = If("13579".Contains(jumin(6)), "M", "F")
            .birthDay = birth
            .Tel = Trim(txtTel.Text)
            .hpTel = Trim(txtHp.Text)
            .Post = Mtrim(mtxtPost.Text)
            .Juso = Trim(txtJuso.Text)
            .Bunji = Trim(txtBunji.Text)
            .Email = Trim(txtEmail.Text)
            ' The stored room and ptSeq are kept. Only a record that has none takes the selected
            ' room, and ptSeq defaults to "0".
            If .Jinchal = "" Then .Jinchal = CodeOf(cmbJinchal)
            If .ptSeq = "" Then .ptSeq = "0"
        End With

        If wjAuto = 0 Then
            ' A new chart must not reuse a number another wj row already has, even one proposed by
            ' NextChart moments before.
            If Sel("SELECT wj_auto FROM wj WHERE wj_chart = @p0", wjR.Chart).Rows.Count > 0 Then
                Msg("이미 사용중인 차트번호입니다.", MessageBoxButtons.OK, 1, "")
                Return False
            End If
            ' WjReplace returns the new row's key. Storing it switches later saves of this patient
            ' to WjUpdate and gives BhSave its bh_wjauto.
            wjAuto = Model.WjRepository.WjReplace(wjR, lblDdocdocid.Text)
        Else
            Model.WjRepository.WjUpdate(wjR, lblDdocdocid.Text, False)
        End If
        ' 메모 always; 참고 (chamgoIndex 1) when it was edited.
        Model.WjRepository.WjUpdate_Memo_Chamgo(wjR.Chart, rtxtMemo.Text, rtxtMemo.Rtf, If(rtxtChamgo.Modified, 1, 0), rtxtChamgo.Text, rtxtChamgo.Rtf)
        ' 인적사항 변경이력 (frmWjLogList): the saved row, its time and PC, into wjlog.
        Dim cols As String = String.Join(", ", Sel("SELECT column_name FROM information_schema.columns WHERE table_schema = DATABASE() AND table_name = 'wjlog' AND column_name IN " &
            "(SELECT column_name FROM information_schema.columns WHERE table_schema = DATABASE() AND table_name = 'wj')").AsEnumerable.Select(Function(r) r(0).ToString))
        Exe("INSERT INTO wjlog (" & cols & ", wj_logtime, wj_comname) SELECT " & cols & ", DATE_FORMAT(NOW(), '%Y%m%d%H%i%s'), @p1 FROM wj WHERE wj_auto = @p0", wjAuto, COMNAME & "")
        ' The saved row is re-read so the next save copies the stored values, including what
        ' WjRepository changed.
        curRow = WjSelect("wj_auto = @p0", wjAuto).AsEnumerable.FirstOrDefault
        chkChartChng.Checked = False
        txtCSuname.Text = wjR.cSuname
        ' This shows the birth date derived above when the box was left incomplete.
        mtxtBirth.Text = birth
        ' A kiosk/web pre-registration (AlertList3) is done once its patient is saved.
        If lblSM.Text <> "" Then Exe("UPDATE smcrmwj SET smc_save = '1' WHERE smc_smnum = @p0", lblSM.Text) : lblSM.Text = ""
        Return True
    End Function

    Private Sub btnFdoctor_Click(sender As Object, e As EventArgs) Handles btnFdoctor.Click
        If curRow Is Nothing Then Exit Sub
        Dim f As New frmFDoctorReg With {.Chart = txtChartNum.Text, .JinCode = Trim(curRow("wj_pdoctor") & "")}
        f.ShowDialog()
        LinkChartSelect(txtChartNum.Text)
    End Sub
#End Region

#Region " 접수 "
    Private Sub btnJupsu_Click(sender As Object, e As EventArgs) Handles btnJupsu.Click
        If rJupsu(txtChartNum.Text, txtCSuname.Text, CodeOf(cmbJinchal), txtJumin.Text, "", txtSuname.Text, "") Then
            ' The consent check runs before Init clears the patient fields it reads (chart, name
            ' and resident number).
            PIConsent(False)
            Init(1)
            dtpNow.Text = Format(Date.Today, "yyyyMMdd")
            txtJo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Reception of the patient on screen (접수 button, Enter on the insurance grid): saves the patient and the new
    ''' rows of the 접수정보 sheet (the insurance fields when the sheet is empty), then JupsuOk with the top row's type.
    ''' </summary>
    Function rJupsu(Chart As String, PiboName As String, Jinchal As String, Jumin As String, Yuhyung As String, Suname As String, Gubun As String) As Boolean
        ' The patient is saved first, so the chart exists and wjAuto is set before BhSave writes
        ' bh rows that refer to it.
        If Not InjukSave() Then Return False
        Dim chymd As String = ""
        With _frmSprJupsu.sprJubsu.Sheets(0)
            ' When the 접수정보 sheet has no data and a type is chosen, the insurance fields become
            ' its first row. This way a new chart still gets a bh row.
            If .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) < 0 AndAlso cmbYuhyung.SelectedIndex >= 0 Then
                _frmSprJupsu.BohumAdd()
                .Cells(0, 0).Text = Format(dtpchYmd.Value, "yyyy-MM-dd")
                .Cells(0, 1).Text = cmbKwangae.Text
                .Cells(0, 4).Text = CodeOf(cmbYuhyung)
            End If
            ' BhSave stores only rows not yet saved, so calling it on every reception adds no
            ' duplicates.
            BhSave()
            If Yuhyung = "" AndAlso .RowCount > 0 AndAlso Trim(.Cells(0, 4).Text) <> "" Then
                ' The type is taken from the top row, whether it reads "4.보험" as BhDisplay writes
                ' it or "04" as set above. In both cases it becomes "04", and the row's date is
                ' used as the change date.
                Yuhyung = Format(Val(Split(.Cells(0, 4).Text, ".")(0)), "00")
                chymd = Mtrim(.Cells(0, 0).Text)
            End If
        End With
        ' If the sheet gives no type, the type selected in the combo is used.
        If Yuhyung = "" Then Yuhyung = CodeOf(cmbYuhyung)
        ' Items ticked in sprGumjin (검진조회) make it a screening reception too, once the visit is received.
        Dim gs = sprGumjin.Sheets(0)
        ' Ticks are read before the reception; ExamInfoSave then runs only if JupsuOk succeeds.
        Dim ticked = Enumerable.Range(0, gs.RowCount).Any(Function(i) gs.Cells(i, 0).Value = True)
        If Not JupsuOk(Chart, PiboName, Jinchal, Trim(txtNewon.Text), Jumin, Yuhyung, Suname, chymd) Then Return False
        If ticked Then ExamInfoSave(Chart, Suname, Jinchal, Jumin, Yuhyung, txtJuso.Text, txtBunji.Text)
        ' ExamInfoSave sets examEjChart only after the jd row exists. This links the chart's
        ' newest jd row to the new screening reception, then clears the marker so a later visit is
        ' not linked.
        If examEjChart = Chart Then Exe("UPDATE jd SET jd_etc23 = @p0 WHERE jd_chart = @p1 ORDER BY jd_auto DESC LIMIT 1", examEjAuto, Chart) : examEjChart = ""
        Return True
    End Function

    ' Rows of the 접수정보 sheet without bhAuto become bh rows.
    Private Sub BhSave()
        With _frmSprJupsu.sprJubsu.Sheets(0)
            For i = 0 To .RowCount - 1
                ' A row is skipped when it already has a bh_auto, has no date, or has a type that
                ' is not a nonzero number.
                If Trim(.Cells(i, 17).Text) <> "" OrElse Trim(.Cells(i, 0).Text) = "" OrElse Val(.Cells(i, 4).Text) = 0 Then Continue For
                ' The insured person's number is placed in the SQL as Encryptsql's expression, or
                ' '' when blank, instead of as a parameter. That is why the placeholders after it
                ' continue from @p7. The relationship and class keep only their first character;
                ' for example, "1.본인" is stored as "1".
                Dim auto = Exe("INSERT INTO bh (bh_wjauto, bh_chart, bh_chymd, bh_yuhyung, bh_saupkiho, bh_kwange, bh_piboname, bh_pibojumin, bh_jungno, bh_jongbl, " &
                               " bh_upchemyung, bh_sungkiho, bh_sagoymd, bh_okymd, bh_username, bh_acceptno, bh_vouchno, bh_comname, bh_enctype) VALUES " &
                               " (@p0, @p1, @p2, @p3, @p4, @p5, @p6, " & If(Trim(.Cells(i, 10).Text) = "", "''", Encryptsql(Mtrim(.Cells(i, 10).Text))) &
                               ", @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16, @p17)",
                               wjAuto, txtChartNum.Text, Mtrim(.Cells(i, 0).Text), Format(Val(.Cells(i, 4).Text), "00"), Trim(.Cells(i, 3).Text),
                               Strings.Left(Trim(.Cells(i, 1).Text), 1), Trim(.Cells(i, 2).Text), Trim(.Cells(i, 6).Text), Strings.Left(Trim(.Cells(i, 7).Text), 1),
                               Trim(.Cells(i, 11).Text), Trim(.Cells(i, 12).Text), Mtrim(.Cells(i, 13).Text), Mtrim(.Cells(i, 14).Text), jUsrR.ID & "",
                               Trim(.Cells(i, 18).Text), Trim(.Cells(i, 19).Text), COMNAME, WSREC.Setup237 & "")
                ' Writing the keys back marks the row as stored, so the next BhSave skips it and
                ' mnuBohumDel can delete it by key.
                .Cells(i, 16).Text = wjAuto
                .Cells(i, 17).Text = auto
            Next
        End With
    End Sub

    ''' <summary>
    ''' One reception: a waiting jd row (jd_check 0) for today's reception date, the patient's last visit, the booking
    ''' received, 기초검사, then the waiting list. The reception options on screen apply when Chart is the patient shown.
    ''' Interactive False (bookings) skips the question on a repeated reception.
    ''' </summary>
    Function JupsuOk(Chart As String, CSuname As String, Jinchal As String, Sayu As String, Jumin As String, Yuhyung As String, Suname As String,
                     Chymd As String, Optional Time As String = "", Optional Etc10 As String = "", Optional Kwange As String = "",
                     Optional Etc12 As String = "", Optional Etc13 As String = "", Optional ykAuto As Integer = 0, Optional Etc15 As String = "",
                     Optional Interactive As Boolean = True) As Boolean
        Dim ymd As String = ""
        JupYmd(ymd)
        Chart = Trim(Chart)
        ' Only the first two characters are the room; for example, "01 name" from the room combo
        ' gives "01".
        Jinchal = Strings.Left(Trim(Jinchal), 2)
        If Jinchal = "" Then Jinchal = CodeOf(cmbJinchal)
        If Chart = "" Then Return False
        If Jinchal = "" Then Msg("진찰실을 선택하세요.", MessageBoxButtons.OK, 1, "") : Return False
        Dim wj = Sel("SELECT wj_suname, wj_birthday, wj_sex, " & Decryptsql("wj_jumin", "wjjumin") & " FROM wj WHERE wj_chart = @p0", Chart)
        If wj.Rows.Count = 0 Then Msg("등록되지 않은 차트번호입니다.", MessageBoxButtons.OK, 1, "") : Return False
        Dim w = wj.Rows(0)
        Jumin = Replace(Trim(Jumin), "-", "") & ""
        ' A resident number that is not 13 characters after removing dashes is replaced by the
        ' stored one.
        If Jumin.Length <> 13 Then Jumin = Trim(w("wjjumin") & "")
        If Trim(Suname) = "" Then Suname = Trim(w("wj_suname") & "")
        Yuhyung = Trim(Yuhyung)
        Chymd = Mtrim(Trim(Chymd))
        If Yuhyung = "" OrElse Chymd = "" Then
            ' If the type or change date is missing, the latest bh row on or before the reception
            ' date fills it. That row is of the given type when one was given (the @p1 = '' test
            ' drops the type filter otherwise).
            Dim bh = Sel("SELECT bh_yuhyung, bh_chymd FROM bh WHERE bh_chart = @p0 AND (@p1 = '' OR bh_yuhyung = @p1) AND bh_chymd <= @p2 ORDER BY bh_chymd DESC LIMIT 1", Chart, Yuhyung, ymd)
            If bh.Rows.Count > 0 Then
                If Yuhyung = "" Then Yuhyung = Trim(bh.Rows(0)("bh_yuhyung") & "")
                If Chymd = "" Then Chymd = Trim(bh.Rows(0)("bh_chymd") & "")
            End If
        End If
        ' A patient with no insurance row is received under type "06".
        If Yuhyung = "" Then Yuhyung = "06"

        ' If the chart already has a jd row in this room on this date with jd_check 0, 1, 3 or 6,
        ' the user must confirm. A non-interactive call (a booking) stops without asking.
        If Sel("SELECT jd_auto FROM jd WHERE jd_ymd = @p0 AND jd_chart = @p1 AND jd_jinchal = @p2 AND jd_check IN ('0', '1', '3', '6')", ymd, Chart, Jinchal).Rows.Count > 0 Then
            If Not Interactive OrElse Msg(Suname & "님은 이미 대기중입니다. 다시 접수하시겠습니까?", MessageBoxButtons.YesNo, 2, "") <> DialogResult.Yes Then Return False
        End If

        Dim kwamok As String = ""
        Dim saup As String = modEMRJupsu.JinchalSaupSeek(Jinchal, ymd, kwamok)
        Dim nai As String = AgeCalculate(ymd, Trim(w("wj_birthday") & ""))
        ' AgeCalculate's "-1" result is stored as "00000".
        If nai = "-1" Then nai = "00000"
        Dim sex As String = Trim(w("wj_sex") & "")
        ' When the stored sex is empty, it comes from the seventh digit of the resident number
        ' (odd is M), as InjukSave derives it.
        If sex = "" AndAlso Jumin.Length = 13 Then sex = If("13579".Contains(Jumin(6)), "M", "F")
        ' A given time has its colons removed, is padded with zeros and cut to six characters
        ' (HHmmss). Without one, the current time is used.
        Dim tm As String = If(Trim(Time) <> "", Strings.Left(Mtrim(Replace(Time, ":", "")) & "000000", 6), Format(Now, "HHmmss"))

        ' The options on screen belong to the patient shown. A booking or any other chart received
        ' through this method gets none of them.
        Dim mine As Boolean = (Chart = txtChartNum.Text)
        Dim er = "", chojae = "", gongsang = "", yewe = "", duty = "", exam = "", bohun = "", ddid = "", ddnonftf = ""
        ' A booking passed in by key marks the visit as booked even when the 예약 tick is off.
        Dim yk As String = If(ykAuto > 0, "1", "")
        If mine Then
            If chkUngb.Checked Then er = "Y"
            chojae = CodeOf(cmbChojae)
            gongsang = CodeOf(cmbGongsang)
            exam = CodeOf(cmbExamIndex)
            bohun = CodeOf(cmbBohunIndex)
            yewe = Trim(Split(cmbYewe.Text & " ", " ")(0))
            ' A 과목 picked on screen replaces the one JinchalSaupSeek found; an empty combo keeps
            ' that one.
            If Trim(Split(cmbKwamok.Text & " ", " ")(0)) <> "" Then kwamok = Trim(Split(cmbKwamok.Text & " ", " ")(0))
            If chkDuty.Checked Then duty = "1"
            If chkYkJupsu.Checked Then yk = "1"
            If chkDdocdoc.Checked Then ddid = lblDdocdocJupsuid.Text : ddnonftf = lblddNonftf.Text
        End If

        ' 의료급여 needs today's eligibility reply (asked when none); insured patients are held to their latest reply.
        If IsNumeric(saup) AndAlso (Yuhyung = "05" OrElse Yuhyung = "04") Then
            Dim cs As String = CSuname, eg As String = "", em As String = ""
            ' 의료급여 (05) uses Message2Read and insured patients (04) use Message2ReadRestrict. A
            ' False result carries an allow flag in eg and the text in em. Both checks are skipped
            ' when the site code is not numeric.
            If Not If(Yuhyung = "05", modEMRJupsu.Message2Read(ymd, Jumin, saup, Jinchal, Yuhyung, cs, eg, em),
                      modEMRJupsu.Message2ReadRestrict(ymd, Jumin, saup, Jinchal, Yuhyung, CSuname, gongsang, eg, em)) Then
                ' Without the allow flag the reception is refused outright.
                If eg <> "Y" Then Msg(em, MessageBoxButtons.OK, 1, "") : Return False
                ' With the flag, an interactive call asks the user, adding the question only when
                ' em does not already ask it. A non-interactive call goes on without asking.
                If Interactive AndAlso Msg(em & If(em.Contains("접수하시겠습니까"), "", vbCrLf & "그래도 접수하시겠습니까?"), MessageBoxButtons.YesNo, 2, "") <> DialogResult.Yes Then Return False
            ElseIf em <> "" AndAlso Interactive Then
                Msg(em, MessageBoxButtons.OK, 1, "")
            End If
        End If

        ' The row starts waiting (jd_check '0') and not held (jd_boryu '0'). The resident number
        ' is stored through Encryptsql's expression and jd_etc14 is "1" only for a reception with
        ' the ticked 똑닥 id. Single quotes in the reason become backticks.
        Dim jdAuto = Exe("INSERT INTO jd (jd_ymd, jd_time, jd_chart, jd_jinchal, jd_saup, jd_check, jd_suname, jd_jumin, jd_sex, jd_nai, jd_boryu, jd_yuhyung, " &
                         " jd_chymd, jd_sayu, jd_username, jd_er, jd_chojae, jd_gongsang, jd_yewe, jd_etc1, jd_etc2, jd_etc3, jd_etc4, jd_etc8, jd_etc14, jd_etc15, " &
                         " jd_ddnonftf, jd_indate) VALUES (@p0, @p1, @p2, @p3, @p4, '0', @p5, " & Encryptsql(Jumin) & ", @p6, @p7, '0', @p8, @p9, @p10, @p11, @p12, " &
                         " @p13, @p14, @p15, @p16, @p17, @p18, @p19, @p20, @p21, @p22, @p23, DATE_FORMAT(NOW(), '%Y%m%d%H%i%s'))",
                         ymd, tm, Chart, Jinchal, saup, Suname, sex, nai, Yuhyung, Chymd, Replace(Sayu & "", "'", "`") & "", jUsrR.ID & "", er, chojae, gongsang,
                         yewe, kwamok, duty, exam, bohun, yk, If(ddid <> "", "1", ""), ddid, ddnonftf)

        ' The last visit always becomes the reception date. The first visit is set only while it
        ' is still empty, and the patient's room becomes this one.
        Exe("UPDATE wj SET wj_lymd = @p1, wj_fymd = IF(wj_fymd = '', @p1, wj_fymd), wj_jinchal = @p2 WHERE wj_chart = @p0", Chart, ymd, Jinchal)
        ' When a payment row exists for this chart and date, SdRepository updates it with the name
        ' and user.
        If Model.SdRepository.IsSdExistsWithJupsuSave(Chart, ymd) Then Model.SdRepository.SdUpdateWithJupsuSave(Chart, ymd, Suname, jUsrR.ID & "")
        If ykAuto > 0 Then Exe("UPDATE yk SET yk_check = '1' WHERE yk_auto = @p0", ykAuto)
        ' If ExamInfoSave stored a screening reception for this chart before this visit, the new
        ' jd row is linked to it, and the marker is cleared so it links once.
        If examEjChart = Chart Then Exe("UPDATE jd SET jd_etc23 = @p0 WHERE jd_auto = @p1", examEjAuto, jdAuto) : examEjChart = ""
        If mine Then
            ' The booking loaded with the patient shown is marked received once, and its key is
            ' cleared so a second reception does not mark it again.
            If lblykAuto.Text <> "" Then Exe("UPDATE yk SET yk_check = '1' WHERE yk_auto = @p0", Val(lblykAuto.Text)) : lblykAuto.Text = ""
            If _frmSprKicho IsNot Nothing Then _frmSprKicho.KcSave(Chart, nai)
        End If
        modEMRJupsu.SaveJdLog(SaveLogKind.Insert, jdAuto)
        If clsGoodoc IsNot Nothing Then clsGoodoc.GDSequenceChg(Jinchal)
        DaegiRefresh()
        ' The reception succeeds only when the insert returned a key.
        Return jdAuto > 0
    End Function

    ''' <summary>굿닥 내원확인: the Goodoc reception of the chart today may now change rooms (jd_etc12 = 1).</summary>
    Sub GdNaewonCheck(Chart As String, Optional Gubun As Integer = 1)
        Dim ymd As String = ""
        JupYmd(ymd)
        ' Only rows with jd_etc6 '1' on the reception date are changed; other receptions of the
        ' chart stay as they are.
        Exe("UPDATE jd SET jd_etc12 = '1' WHERE jd_ymd = @p0 AND jd_chart = @p1 AND jd_etc6 = '1'", ymd, Chart)
        DaegiRefresh()
    End Sub
#End Region

#Region " 자격·검진·기타 "
    ''' <summary>자격조회 of the patient shown; True when qualified.</summary>
    Function JagyokSeek() As Boolean
        Dim ymd As String = ""
        JupYmd(ymd)
        Dim saup As String = modEMRJupsu.JinchalSaupSeek(CodeOf(cmbJinchal), ymd)
        ' The site record is indexed by the numeric site code; for example, "01" reads WKSREC(1).
        ' Flag False lets qualifySeek show its messages.
        JagyokSeek = qualifySeek(Replace(txtJumin.Text, "-", ""), txtSuname.Text, saup, WKSREC(Val(saup)).Yoyangno, ymd, CodeOf(cmbJinchal), "", "", "", False, "", "", "")
        If _frmSprKicho IsNot Nothing Then _frmSprKicho.nMsgdisplay()
    End Function

    ' The reply of the NHIS eligibility service (suclient.ini [NHIS] QualifyUrl) to the form fields posted.
    Private Shared Function QualifyPost(fields As Specialized.NameValueCollection) As XElement
        Using c As New Net.WebClient
            ' The URL is read from suclient.ini on each call. The reply is decoded as UTF-8 and
            ' parsed as XML whose attributes the callers read. Network, ini or parse errors reach
            ' the caller as exceptions.
            Return XElement.Parse(System.Text.Encoding.UTF8.GetString(c.UploadValues(IniFile_Read(BasePath & "\suclient.ini", "NHIS", "QualifyUrl"), fields)))
        End Using
    End Function

    ''' <summary>
    ''' NHIS eligibility query to the service named in suclient.ini [NHIS] QualifyUrl; needs no window state (careSupply).
    ''' The reply goes to nmessage2 (Message2Read) and nmsgdis (자격확인내역). True when the person is insured and has not
    ''' lost coverage. A newborn (Baby) without a resident number is looked up under the mother's. Flag: no messages.
    ''' </summary>
    Function qualifySeek(Jumin As String, Suname As String, Saup As String, yoyangKiho As String, Ymd As String, Jinchal As String, Baby As String,
                         motherJumin As String, motherName As String, Flag As Boolean, s1 As String, s2 As String, s3 As String) As Boolean
        Jumin = Replace(Trim(Jumin), "-", "") & ""
        ' The mother's number and name are used only when a newborn flag is given and the child's
        ' own number is not 13 characters.
        If Trim(Baby) <> "" AndAlso Jumin.Length <> 13 Then Jumin = Replace(Trim(motherJumin), "-", "") : Suname = Trim(motherName)
        Dim p As XElement
        Try
            p = QualifyPost(New Specialized.NameValueCollection From {{"jumin", Jumin}, {"name", Trim(Suname)}, {"ymd", Ymd}, {"yoyangkiho", yoyangKiho}})
        Catch ex As Exception
            If Not Flag Then Msg("자격조회를 할 수 없습니다." & vbCrLf & ex.Message, MessageBoxButtons.OK, 1, "")
            Return False
        End Try
        ' A missing found attribute counts as not found, the same as any value other than "Y".
        If p.@found <> "Y" Then
            If Not Flag Then Msg(Suname & "님은 자격조회 대상자가 아닙니다.", MessageBoxButtons.OK, 1, "")
            Return False
        End If
        ' The earlier reply for this date, person and site is deleted first, so nmessage2 keeps
        ' one reply per reception check.
        Exe("DELETE FROM nmessage2 WHERE msg2_ymd = @p0 AND msg2_jumin = " & Encryptsql(Jumin) & " AND msg2_saup = @p1", Ymd, Saup)
        Exe("INSERT INTO nmessage2 (msg2_ymd, msg2_jumin, msg2_saup, msg2_yuhyung, msg2_suname, msg2_jinchal, msg2_dprtyn, msg2_resymd, msg2_specialcode, " &
            " msg2_ykiho1, msg2_ykiho2, msg2_requestyn, msg2_etc3, msg2_etc5, msg2_etc11, msg2_etc17, msg2_etc40) VALUES (@p0, " & Encryptsql(Jumin) &
            ", @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15)", Ymd, Saup, p.@yuhyung & "", Trim(Suname), Jinchal,
            p.@dprtyn & "", p.@resymd & "", p.@specialcode & "", p.@ykiho1 & "", p.@ykiho2 & "", p.@requestyn & "", p.@etc3 & "", p.@etc5 & "", p.@etc11 & "", p.@etc17 & "", p.@etc40 & "")
        For Each d In p.Elements("DIS")
            ' REPLACE overwrites a row that clashes on the table's unique key instead of adding a
            ' second one, so repeating a query does not pile up history rows.
            Exe("REPLACE INTO nmsgdis (ndis_jumin, ndis_index, ndis_symd, ndis_eymd, ndis_specialkiho, ndis_gongsang, ndis_jongbl, ndis_number, ndis_skcode1, ndis_skcode2) " &
                " VALUES (" & Encryptsql(Jumin) & ", @p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8)", d.@index & "", d.@symd & "", d.@eymd & "", d.@specialkiho & "",
                d.@gongsang & "", d.@jongbl & "", d.@number & "", d.@skcode1 & "", d.@skcode2 & "")
        Next
        ' The person qualifies unless etc17 is one of the four listed codes or a loss date on or
        ' before Ymd is given. yyyyMMdd strings compare in date order, so a loss date after Ymd
        ' still qualifies.
        qualifySeek = Not {"01", "03", "04", "05"}.Contains(p.@etc17 & "") AndAlso (p.@resymd & "" = "" OrElse p.@resymd > Ymd)
        If Not Flag Then Msg(Suname & "님은 " & If(qualifySeek, "자격이 확인되었습니다.", "자격을 상실하였습니다."), MessageBoxButtons.OK, 1, "")
    End Function

    ''' <summary>Outpatient booking from a payment row (frmSprSd).</summary>
    Sub YeyakInsert(Chart As String, Yuhyung As String, Ymd As String, Suname As String, Jumin As String, Jinchal As String)
        ' The front-desk class is loaded by file name. Empty time and reason make
        ' clsWonmu.YeyakInsert propose the next full hour and a blank reason, and gubun "2" is
        ' written as yk_gubun.
        Dim oTemp As Object = DllReflection("pelnodexWonmu.dll", "clsWonmu")
        oTemp.YeyakInsert(WSREC, WKSREC, myCon, Chart, Yuhyung, Ymd, Suname, Jumin, Jinchal, "", "", jUsrR, "2", "", BasePath)
        ' The booking list is reloaded whether the user booked or cancelled; YeyakInsert's result
        ' is not read.
        _frmSprKicho.YeyakListLoad(2)
    End Sub

    ' The screening reception ExamInfoSave stored last, for the visit of that chart JupsuOk writes next (jd_etc23).
    Private examEjChart As String = "", examEjAuto As Long

    ''' <summary>
    ''' 검진접수 of a chart booked for a screening (yk gubun 5) on the reception date, or of the patient shown with items
    ''' ticked in sprGumjin, before JupsuOk receives it: the NHIS
    ''' screening lookup goes to the exam database (exam_injuk; its targets in exam_gumjin, each with the history row of its
    ''' kind at the same position in exam_sugum; exam_jupsu; the ordered kinds in exam_gumjinorder), the booking to exam_yk.
    ''' Ordered are the items picked in sprGumjin for the patient shown, otherwise the targets not yet taken.
    ''' </summary>
    Sub ExamInfoSave(Chart As String, Suname As String, Jinchal As String, Jumin As String, Yuhyung As String, Juso As String, SebuJuso As String)
        ' The link marker is cleared first, so a call that stops early cannot leave an older
        ' screening reception to be linked.
        examEjChart = ""
        Dim ymd As String = ""
        JupYmd(ymd)
        Dim ykAuto As Integer = modEMRJupsu.GetGumjinYkAuto(Chart, ymd)
        Dim wj = Sel("SELECT wj_birthday, wj_sex, wj_tel, wj_hptel, wj_email, " & Decryptsql("wj_jumin", "wjjumin") & " FROM wj WHERE wj_chart = @p0", Chart)
        Dim sv = sprGumjin.Sheets(0)
        ' Picks count only for the patient shown. Each ticked row's Tag holds the target row that
        ' GetCheckGumjinList put there.
        Dim picked = If(Chart = txtChartNum.Text, Enumerable.Range(0, sv.RowCount).Where(Function(i) sv.Cells(i, 0).Value = True).
                        Select(Function(i) CType(sv.Cells(i, 0).Tag, ExamGumjinRow)).ToList(), New List(Of ExamGumjinRow))
        ' Without a screening booking for today and without picks there is nothing to order, so
        ' nothing is written.
        If (ykAuto = 0 AndAlso picked.Count = 0) OrElse wj.Rows.Count = 0 Then Exit Sub
        Dim w = wj.Rows(0)
        Jumin = Replace(Trim(Jumin), "-", "")
        If Jumin.Length <> 13 Then Jumin = Trim(w("wjjumin") & "")
        Dim r As CheckExamResult
        Try
            ' Task.Run with Result waits for the lookup to finish. A failure arrives wrapped in an
            ' AggregateException, so GetBaseException gives the message of the original error.
            r = Task.Run(Function() HsApi.FetchCheckExam(New CheckExamArgs With {.Jinchal = Strings.Left(Trim(Jinchal), 2), .Jumin = Jumin, .Ymd = ymd, .Suname = Trim(Suname)})).Result
        Catch ex As Exception
            Msg("검진자격을 조회할 수 없습니다." & vbCrLf & ex.GetBaseException().Message, MessageBoxButtons.OK, 1, "")
            Exit Sub
        End Try
        Dim ij = r.InjukDataList.InjukRows(0)
        ' The resident number is stored as the HEX of Encryptsql's expression, with the search
        ' time set by the server.
        Dim eiAuto = Exe("INSERT INTO exam.exam_injuk (ei_yyyy, ei_name, ei_jumin, ei_birth, ei_sex, ei_chart, ei_jisa, ei_jungno, ei_gubun, ei_jindan_target, " &
                         " ei_searchdate, ei_juso, ei_detailjuso, ei_email, ei_phone, ei_mobile) VALUES (@p0, @p1, HEX(" & Encryptsql(Jumin) & "), @p2, @p3, @p4, @p5, @p6, @p7, @p8, " &
                         " DATE_FORMAT(NOW(), '%Y%m%d%H%i%s'), @p9, @p10, @p11, @p12, @p13)", ij.BusinessYear & "", Trim(Suname), w("wj_birthday") & "", w("wj_sex") & "",
                         Chart, ij.BranchName & "", ij.HealthInsuranceNumber & "", ij.HealthCareClassificationName & "", ij.InsuranceSubscriberType & "",
                         Trim(Juso & ""), Trim(SebuJuso & ""), w("wj_email") & "", w("wj_tel") & "", w("wj_hptel") & "")
        SaveExamLog("exam_injuk", SaveLogKind.Insert, eiAuto, "ei_auto")
        ' Each target pattern code lists the history kind codes that count as its own, separated
        ' by spaces; for example, "A0" accepts a row whose HcKindCode is "01" or "02". An unknown
        ' code maps to "-", which matches no kind.
        Dim kinds As New Dictionary(Of String, String) From {{"A0", "01 02"}, {"C1", "03"}, {"D1", "04 15"}, {"D2", "05 16"}, {"D3", "06"}, {"D4", "08"}, {"D5", "07"}, {"D6", "11"}, {"D7", "09"}}
        ' These are the A1 item properties: "A1" followed by two digits, such as A101, each saved
        ' in its own column.
        Dim items = GetType(ExamGumjinRow).GetProperties().Where(Function(x) x.Name Like "A1##").ToList()
        For Each g In r.GumjinDataList.GumjinRows
            ' Item columns are named "eg_" plus the lower-cased property name, numbered from @p11
            ' in the same order. For example, the first item, A101, goes to eg_a101 as @p11. Every
            ' value is passed as a string.
            Exe("INSERT INTO exam.exam_gumjin (eg_eiauto, eg_bz_yyyy, eg_hc_tgt_pttn_cd, eg_hc_tgt_pttn_nm, eg_pyam_pay_pttn_cd, eg_sba_rat_cd, eg_sugumyn, eg_hc_fr_dt, " &
                " eg_hc_to_dt, eg_limit_yn, eg_hsym_nm" & String.Concat(items.Select(Function(x) ", eg_" & LCase(x.Name))) & ") VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10" &
                String.Concat(items.Select(Function(x, i) ", @p" & (11 + i))) & ")",
                {CObj(eiAuto), g.BzYear, g.HcTargetPatternCode, g.HcTargetPatternName, g.PyamPayPatternCode, g.SbaRatCode, g.Sugumyn, g.Symd, g.Eymd, g.Limityn, g.HealthSymbolName}.
                Concat(items.Select(Function(x) x.GetValue(g))).Select(Function(v) CObj(v & "")).ToArray())
            ' frmExamCheck pairs the stored history rows with the targets by position; a target without one gets an empty row.
            Dim k As String = If(kinds.ContainsKey(g.HcTargetPatternCode & ""), kinds(g.HcTargetPatternCode), "-")
            ' A history row is looked up only when the target says it was already taken (Sugumyn
            ' "Y"); the first row of a matching kind is used.
            Dim s = If(g.Sugumyn = "Y", r.SugumDataList.SugumRows.FirstOrDefault(Function(x) Split(k).Contains(x.HcKindCode & "")), Nothing)
            ' Every target gets exactly one exam_sugum row, an empty one if needed.
            ' SugumListLoadFromDB then reads the row at the target's position and skips one with
            ' no date.
            If s Is Nothing Then s = New ExamSugumRow
            Exe("INSERT INTO exam.exam_sugum (es_eiauto, es_hc_dt, es_plc_type, es_hcc_no, es_hcc_nm, es_hc_kind_cd) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
                eiAuto, s.WbHcDate & "", s.WbPlaceType & "", s.WbHccNumber & "", s.WbHccName & "", s.HcKindCode & "")
        Next
        examEjAuto = Exe("INSERT INTO exam.exam_jupsu (ej_eiauto, ej_ymd, ej_state, ej_chart, ej_yuhyung, ej_jupsuyn, ej_inuser, ej_indate, ej_dc) " &
                         " VALUES (@p0, @p1, '접수', @p2, @p3, 'Y', @p4, DATE_FORMAT(NOW(), '%Y%m%d%H%i%s'), '0')", eiAuto, ymd, Chart, Trim(Yuhyung), jUsrR.ID & "")
        ' The marker is set only after exam_jupsu exists; rJupsu or the next JupsuOk for this
        ' chart links it to the visit and clears it.
        examEjChart = Chart
        SaveExamLog("exam_jupsu", SaveLogKind.Insert, examEjAuto, "ej_auto")
        ' Without picks on screen, every target not yet taken is ordered.
        If picked.Count = 0 Then picked = r.GumjinDataList.GumjinRows.Where(Function(x) x.Sugumyn <> "Y").ToList()
        For Each g In picked
            ' Each order row is logged with the key its insert returned.
            SaveExamLog("exam_gumjinorder", SaveLogKind.Insert, Exe("INSERT INTO exam.exam_gumjinorder (go_ejauto, go_pttn_cd, go_dc) VALUES (@p0, @p1, '0')",
                                                                      examEjAuto, g.HcTargetPatternCode & ""), "go_auto")
        Next
        ' A screening booking is linked to the new exam records through exam_yk.
        If ykAuto > 0 Then Exe("INSERT INTO exam.exam_yk (ey_ykauto) VALUES (@p0)", ykAuto)
        _frmExamDaegi.SprExamDaegiListLoad()
    End Sub

    ''' <summary>Checkup target row into sprGumjin (the caller empties it first).</summary>
    Sub GetCheckGumjinList(gj As ExamGumjinRow, Chk As Boolean, Row As Integer, sebuYuhyung As String)
        With sprGumjin.Sheets(0)
            ' The sheet only grows here; emptying it before a new list is the caller's job.
            If .RowCount <= Row Then .RowCount = Row + 1
            .Cells(Row, 0).Value = Chk
            ' The target row is kept in the Tag, which ExamInfoSave reads back for the ticked
            ' rows.
            .Cells(Row, 0).Tag = gj
            .Cells(Row, 1).Text = gj.HcTargetPatternName
            .Cells(Row, 2).Text = YmdToString(gj.Symd) & "~" & YmdToString(gj.Eymd)
            .Cells(Row, 3).Text = sebuYuhyung
        End With
    End Sub

    ''' <summary>Copies the row of an exam table into its log table in examlog with the kind, user and time.</summary>
    Sub SaveExamLog(Table As String, Kind As SaveLogKind, Auto As Integer, KeyCol As String)
        ' The log row is the exam row's columns followed by kind, user and time. The log table
        ' must therefore have the same columns in the same order, plus those three at the end.
        Exe("INSERT INTO examlog." & Table & "log SELECT t.*, @p0, @p1, DATE_FORMAT(NOW(), '%Y%m%d%H%i%s') FROM exam." & Table & " t WHERE " & KeyCol & " = @p2",
            CInt(Kind), jUsrR.ID & "", Auto)
    End Sub

    ''' <summary>
    ''' 입원진료비 of the discharge-wait row: the patient's latest stay (it), its insurance periods (ich), rooms (bsh) and the
    ''' inpatient payments (sn, weibgu 1) from admission to discharge (today while still in), in a window that prints.
    ''' </summary>
    Sub IBVill(Chart As String, Yuhyung As String, Jinchal As String, Kwamok As String)
        ' The latest stay that is not cancelled is used, whether the patient is still in or
        ' already discharged.
        Dim st = Sel("SELECT * FROM it WHERE it_chart = @p0 AND it_dc <> '1' ORDER BY it_ibymd DESC LIMIT 1", Chart)
        If st.Rows.Count = 0 Then Msg("입원내역이 없습니다.", MessageBoxButtons.OK, 1, "") : Exit Sub
        Dim it As DataRow = st.Rows(0), ib As String = it("it_ibymd") & "", te As String = it("it_teymd") & ""
        Dim lines As New List(Of Object()) From {
            New Object() {"입원", Dtrim(ib) & " ~ " & Dtrim(te), "진료실 " & Jinchal, "과목 " & Kwamok, "유형 " & Yuhyung}}
        For Each r As DataRow In Sel("SELECT ch_yuhyung, ch_startymd, ch_endymd FROM ich WHERE ch_chart = @p0 AND ch_ibymd = @p1 ORDER BY ch_startymd", Chart, ib).Rows
            lines.Add({"보험", Dtrim(r("ch_startymd")) & " ~ " & Dtrim(r("ch_endymd")), "유형 " & r("ch_yuhyung")})
        Next
        For Each r As DataRow In Sel("SELECT bsh_ymd, bsh_bscode FROM bsh WHERE bsh_chart = @p0 AND bsh_ibymd = @p1 ORDER BY bsh_ymd", Chart, ib).Rows
            ' The nine-digit bed code that ItLoad stores is shown split as ward/room/bed.
            lines.Add({"병실", Dtrim(r("bsh_ymd")), Format(Val(r("bsh_bscode") & ""), "000/0000/00")})
        Next
        ' Split payments of one visit repeat its totals (MAX) and split the money paid (SUM), as the payment list reads them.
        Dim tot(7) As Long, last As String = If(te <> "", te, Format(Now, "yyyyMMdd"))
        ' Payments are kept in one table per year, so every year from admission to the end is
        ' read. For example, a stay crossing a new year reads two tables, and a year whose table
        ' is missing is skipped.
        For y = Val(Strings.Left(ib, 4)) To Val(Strings.Left(last, 4))
            If Not TableExist(myCon, "", WSREC.DBDir, "sn" & y) Then Continue For
            For Each r As DataRow In Sel("SELECT sn_ymd, MAX(sn_chongkumak), MAX(sn_chungkumak), MAX(sn_boninkumak), MAX(sn_bigupkumak), SUM(sn_dckumak), SUM(sn_cash), SUM(sn_card), SUM(sn_misukumak) FROM sn" & y &
                                         " WHERE sn_chart = @p0 AND sn_weibgu = '1' AND sn_ymd BETWEEN @p1 AND @p2 GROUP BY sn_ymd, sn_sunapgu ORDER BY sn_ymd", Chart, ib, last).Rows
                Dim l As New List(Of Object) From {"수납", Dtrim(r(0))}
                For k = 0 To 7
                    ' Each amount adds to its total and is shown with thousands separators.
                    tot(k) += Val(r(k + 1) & "") : l.Add(Format(Val(r(k + 1) & ""), "#,0"))
                Next
                lines.Add(l.ToArray)
            Next
        Next
        ' The total line leaves the date blank and lists the eight sums in the same column order.
        lines.Add(New Object() {"합계", ""}.Concat(tot.Select(Function(v) CObj(Format(v, "#,0")))).ToArray)

        Dim spd As New FarPoint.Win.Spread.FpSpread With {.Dock = DockStyle.Fill}
        ' Ten columns: the kind, the date and the eight amounts. Shorter lines, such as the stay,
        ' insurance and room lines, leave the rest blank.
        Dim sh As New FarPoint.Win.Spread.SheetView With {.SheetName = "입원진료비", .RowCount = lines.Count, .ColumnCount = 10}
        spd.Sheets.Add(sh)
        Dim heads = {"구분", "일자", "총진료비", "청구액", "본인부담", "비급여", "할인", "현금", "카드", "미수"}
        For c = 0 To 9
            sh.ColumnHeader.Cells(0, c).Text = heads(c)
            sh.Columns(c).Width = If(c = 1, 170, 80)
        Next
        For i = 0 To lines.Count - 1
            For c = 0 To lines(i).Length - 1
                sh.Cells(i, c).Text = lines(i)(c) & ""
            Next
        Next
        Dim title As String = "입원진료비  " & it("it_suname") & " (" & Chart & ")"
        ' FarPoint print-header codes centre the title on the printout in a larger bold font.
        sh.PrintInfo.Header = "/c/fz""14""/fb1" & title & "/n"
        Dim btn As New Button With {.Text = "출력", .Dock = DockStyle.Bottom}
        ' The print button prints sheet 0 of this grid.
        AddHandler btn.Click, Sub() spd.SafePrint(spd, 0)
        Dim f As New Form With {.Text = title, .Size = New Size(1000, 400), .Tag = spd}
        f.Controls.Add(spd) : f.Controls.Add(btn)
        ' The window is owned by the reception window but not modal, so reception can go on while
        ' it is open.
        f.Show(Me)
    End Sub

    ''' <summary>
    ''' IFNULL makes a chart with no unpaid inpatient bills return "0" instead of an empty value.
    ''' </summary>
    Function restKumakSeek(Chart As String) As String
        ' What the chart's inpatient bills still waiting in sd (weibgu 1, not paid) come to.
        Return Sel("SELECT IFNULL(SUM(sd_sunapkumak), 0) FROM sd WHERE sd_chart = @p0 AND sd_weibgu = '1' AND sd_sunapchk <> '1'", Chart).Rows(0)(0) & ""
    End Function

    ''' <summary>An unknown 사업장기호 can be registered in jh with the type on screen.</summary>
    Sub SaupkihoAdd(Code As String)
        If Trim(Code) = "" Then Exit Sub
        If Msg("등록되지 않은 사업장기호입니다. 등록하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.Yes Then Exit Sub
        Dim name As String = Trim(InputBox("사업장명을 입력하세요.", "사업장 등록"))
        If name = "" Then Exit Sub
        ' REPLACE means a code that already has a jh row gets the new name and type, not a second
        ' row.
        Exe("REPLACE INTO jh (jh_saupkiho, jh_saupmyung, jh_yuhyung) VALUES (@p0, @p1, @p2)", Trim(Code), name, CodeOf(cmbYuhyung))
        txtSaupMyung.Text = name
    End Sub
#End Region

#Region " 메뉴 "
    Private Sub mnuBohumAdd_Click(sender As Object, e As EventArgs) Handles mnuBohumAdd.Click
        _frmSprJupsu.BohumAdd()
    End Sub

    Private Sub mnuBohumDel_Click(sender As Object, e As EventArgs) Handles mnuBohumDel.Click
        With _frmSprJupsu.sprJubsu.Sheets(0)
            Dim i As Integer = .ActiveRowIndex
            ' Nothing happens when there is no active row or the row has no date.
            If i < 0 OrElse i >= .RowCount OrElse Trim(.Cells(i, 0).Text) = "" Then Exit Sub
            If Msg("보험정보를 삭제하시겠습니까?", MessageBoxButtons.YesNo, 2, "") <> DialogResult.Yes Then Exit Sub
            ' Only a stored row (column 17 holds its bh_auto) is deleted from bh, and only for the
            ' chart shown. An unsaved row is just removed from the sheet.
            If Val(.Cells(i, 17).Text) > 0 Then Exe("DELETE FROM bh WHERE bh_auto = @p0 AND bh_chart = @p1", Val(.Cells(i, 17).Text), txtChartNum.Text)
            .Rows(i).Remove()
        End With
    End Sub

    Private Function PatientShown() As Boolean
        ' Menu actions that need a patient tell the user and stop when none is shown.
        If curRow Is Nothing Then Msg("수진자를 먼저 선택하세요.", MessageBoxButtons.OK, 1, "")
        Return curRow IsNot Nothing
    End Function

    Private Sub mnuFamily_Click(sender As Object, e As EventArgs) Handles mnuFamily.Click
        If Not PatientShown() Then Exit Sub
        Dim f As New frmFamily With {.MainForm = Me}
        f.FcApp(txtChartNum.Text, txtSuname.Text, txtTel.Text, CodeOf(cmbJinchal), CodeOf(cmbYuhyung), modEMRJupsu.FamNumSeek(txtChartNum.Text))
    End Sub

    Private Sub mnuJupHis_Click(sender As Object, e As EventArgs) Handles mnuJupHis.Click
        If Not PatientShown() Then Exit Sub
        Dim f As New frmJupHis(Me) With {.MainForm = Me}
        ' "2" is passed when the setup's HanbangYn is set, otherwise "1".
        f.DD(txtChartNum.Text, If(WSREC.HanbangYn, "2", "1"))
        f.Show()
    End Sub

    Private Sub mnuYuhyung_Click(sender As Object, e As EventArgs) Handles mnuYuhyung.Click
        If Not PatientShown() Then Exit Sub
        Dim f As New frmYuhyung, gunsu As Integer, ymd As String = ""
        JupYmd(ymd)
        ' The dialog opens only when YuhyungLoad reports more than one choice. Otherwise its
        ' single choice, if any, applies at once.
        If Not f.YuhyungLoad(txtChartNum.Text, ymd, gunsu) Then Exit Sub
        If gunsu > 1 Then f.ShowDialog()
        ' BhDisplay then fills the insurance fields from the chosen type and date.
        If f.SYuhyung <> "" Then BhDisplay(txtChartNum.Text, Mtrim(f.SChymd), f.SYuhyung)
    End Sub

    Private Sub mnuAlertList3_Click(sender As Object, e As EventArgs) Handles mnuAlertList3.Click
        Dim f As New AlertList3 With {.MainForm = Me}
        ' The list window opens only when listShow reports something to show.
        If f.listShow() Then f.Show()
    End Sub

    Private Sub mnuVaccineYeyak_Click(sender As Object, e As EventArgs) Handles mnuVaccineYeyak.Click
        Dim f As New frmVaccineYeyak With {.MainForm = Me}
        f.Show()
    End Sub

    Private Sub mnuPIInformation_Click(sender As Object, e As EventArgs) Handles mnuPIInformation.Click
        If PatientShown() Then PIConsent(True)
    End Sub

    ''' <summary>
    ''' 개인정보 동의 of the patient shown: inShow opens the latest consent (or a blank form) as a dialog; otherwise
    ''' (at reception) a blank form opens beside the window only when PIInfoSeek2 finds no consent given.
    ''' </summary>
    Sub PIConsent(inShow As Boolean)
        Dim ymd As String = ""
        JupYmd(ymd)
        Dim saup As String = modEMRJupsu.JinchalSaupSeek(CodeOf(cmbJinchal), ymd)
        Dim kiho As String = WKSREC(Val(saup)).Yoyangno, jumin As String = Replace(txtJumin.Text, "-", "")
        ' At reception the form opens only when PIInfoSeek2 returns False for the site code and
        ' resident number.
        If Not inShow AndAlso modEMRJupsu.PIInfoSeek2(kiho, jumin) Then Exit Sub
        Dim f As New frmPIInformation(Me)
        If Not f.PIInformationLoad(saup, kiho, jumin, txtSuname.Text, ymd, inShow, False, txtChartNum.Text) Then Exit Sub
        ' The menu opens the form as a dialog; at reception it opens beside the window so
        ' reception is not blocked.
        If inShow Then f.ShowDialog() Else f.Show(Me)
    End Sub

    Private Sub mnuPIFormList_Click(sender As Object, e As EventArgs) Handles mnuPIFormList.Click
        Dim f As New frmPIFormList
        f.Show()
    End Sub

    Private Sub mnuWjLogList_Click(sender As Object, e As EventArgs) Handles mnuWjLogList.Click
        If Not PatientShown() Then Exit Sub
        Dim f As New frmWjLogList
        f.wjLogList(txtChartNum.Text)
        f.Show()
    End Sub

    Private Sub mnuPatientCheckList_Click(sender As Object, e As EventArgs) Handles mnuPatientCheckList.Click
        patientCheckListProcedure.patientCheckListShow()
    End Sub

    Private Sub mnuQRScan_Click(sender As Object, e As EventArgs) Handles mnuQRScan.Click
        Dim code As String = patientCheckListProcedure.QRScanShow()
        If code = "" Then Exit Sub
        ' Any scanned code that isPQRCode-style checking rejects is refused before the service is
        ' called.
        If Not patientCheckListProcedure.isQRCode(code) Then Msg("모바일 건강보험증 QR코드가 아닙니다.", MessageBoxButtons.OK, 1, "") : Exit Sub
        ' The card names its holder through the NHIS eligibility service ([NHIS] QualifyUrl).
        Dim p As XElement
        Try
            ' The QR code alone is posted; a found reply names the holder in its jumin and name
            ' attributes.
            p = QualifyPost(New Specialized.NameValueCollection From {{"qr", code}})
        Catch ex As Exception
            Msg("자격조회를 할 수 없습니다." & vbCrLf & ex.Message, MessageBoxButtons.OK, 1, "") : Exit Sub
        End Try
        If p.@found <> "Y" Then Msg("자격조회에서 확인되지 않는 QR코드입니다.", MessageBoxButtons.OK, 1, "") : Exit Sub
        Dim chart As String = patientCheckListProcedure.chartSeekFromJumin(p.@jumin)
        ' "NEW" means no chart has this resident number, so a new chart is started and filled with
        ' the name and number from the reply.
        If chart = "NEW" Then btnNewChart_Click(btnNewChart, EventArgs.Empty) : txtSuname.Text = p.@name : txtJumin.Text = p.@jumin
        If chart <> "" AndAlso chart <> "NEW" Then LinkChartSelect(chart)
    End Sub

    Private Sub mnuDaegiSd_Click(sender As Object, e As EventArgs) Handles mnuDaegiSd.Click
        Dim f As New frmDaegiP With {.MainForm = Me}
        ' The list mode and job kind are set before Show, so the window loads as a payment-waiting
        ' list.
        f.SdSet()
        f.JobGubun = "수납"
        f.Show()
    End Sub

    Private Sub mnuDaegiJsd_Click(sender As Object, e As EventArgs) Handles mnuDaegiJsd.Click
        Dim f As New frmDaegiP With {.MainForm = Me}
        f.jsdSet()
        f.JobGubun = "접수대기"
        f.Show()
    End Sub

    Private Sub mnuGongDanPw_Click(sender As Object, e As EventArgs) Handles mnuGongDanPw.Click
        Dim f As New frmGongDanPw
        f.ShowDialog()
    End Sub

    Private Sub mnuJagyok_Click(sender As Object, e As EventArgs) Handles mnuJagyok.Click
        If PatientShown() Then JagyokSeek()
    End Sub

    ''' <summary>검진대상자 조회 of the patient shown; the items picked in frmExamCheck2 go to sprGumjin.</summary>
    Private Async Sub mnuExamCheck_Click(sender As Object, e As EventArgs) Handles mnuExamCheck.Click
        ' Awaiting the lookup keeps the window responsive. Errors show their message and nothing
        ' opens.
        If Not PatientShown() Then Exit Sub
        Dim ymd As String = ""
        JupYmd(ymd)
        Dim args As New CheckExamArgs With {.Jinchal = CodeOf(cmbJinchal), .Jumin = Replace(txtJumin.Text, "-", ""), .Ymd = ymd, .Suname = Trim(txtSuname.Text)}
        Dim r As CheckExamResult
        Try
            r = Await HsApi.FetchCheckExam(args)
        Catch ex As Exception
            Msg(ex.Message, MessageBoxButtons.OK, 1, "")
            Exit Sub
        End Try
        ' frmExamCheck2 gets the lookup result, this window as its caller and the query arguments;
        ' its picks come back into sprGumjin.
        Dim f As New frmExamCheck2(r.ServiceType, r.InjukDataList, r.GumjinDataList, r.SugumDataList, Me, "접수실", 0, args)
        f.ShowDialog()
    End Sub

    Private Sub mnuJupCapSet_Click(sender As Object, e As EventArgs) Handles mnuJupCapSet.Click
        Dim f As New frmJupCapSet With {.MainForm = Me}
        f.ShowDialog()
    End Sub

    ' 환자 사진: double-clicking the camera box saves its frame as BasePath\Photo\<chart>.jpg.
    Private Sub capCapture_DoubleClick(sender As Object, e As EventArgs) Handles capCapture.DoubleClick
        ' The camera must connect first. It is captured once and disconnected again, so it is not
        ' held between photos.
        If Not PatientShown() OrElse Not modCapture.Connect(capCapture) Then Exit Sub
        ' CreateDirectory does nothing when the folder already exists.
        IO.Directory.CreateDirectory(BasePath & "\Photo")
        ' A new photo replaces an older one with the same chart file name.
        capCapture.CaptureFrameTo(VidGrab.TFrameCaptureDest.fc_JpegFile, BasePath & "\Photo\" & txtChartNum.Text & ".jpg")
        modCapture.DisConnect(capCapture)
    End Sub

    ' 제증명 drop-down: the certificates issued to the patient shown on the reception date.
    Private ReadOnly cerManager As New CertificateControlManager
    Private Sub mnuCertificate_Click(sender As Object, e As EventArgs) Handles mnuCertificate.Click
        If Not PatientShown() Then Exit Sub
        Dim ymd As String = ""
        JupYmd(ymd)
        ' An open certificate list is hidden before a new list loads for this patient and date.
        cerManager.StopTickAndHide()
        cerManager.LoadCertificateList(Me, New jrRecord With {.Chart = txtChartNum.Text, .Jinchal = CodeOf(cmbJinchal), .Yuhyung = CodeOf(cmbYuhyung), .Ymd = ymd}, jUsrR, Nothing)
    End Sub
#End Region

End Class

''' <summary>The main window's masked fields: Text takes Nothing as empty, as on .NET (Mono's MaskedTextBox throws on it).</summary>
Public Class MaskBox
    Inherits MaskedTextBox
    Public Overrides Property Text As String
        Get
            Return MyBase.Text
        End Get
        Set(value As String)
            ' Nothing becomes "", so clearing code such as InjukClear can assign any value.
            MyBase.Text = If(value, "")
        End Set
    End Property
End Class
