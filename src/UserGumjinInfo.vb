Imports MySql.Data.MySqlClient

''' <summary>
''' One health-screening target in frmExamCheck, on the ExamItem layout: its kind and period, the target items of the
''' NHIS answer (or of the stored exam_gumjin row), the screening already taken (sugum), and a check for ordering it.
''' </summary>
Public Class UserGumjinInfo
    Inherits ExamItem

    Public gj As ExamGumjinRow
    Private sg As ExamSugumRow
    Private ServiceType As String
    Private ReadOnly chkGumjin As New DevExpress.XtraEditors.CheckEdit With {.Dock = DockStyle.Right, .Width = 60, .Text = "선택"}

    Public Sub New(gjRow As ExamGumjinRow, sgRow As ExamSugumRow, ServiceType As String)
        gj = If(gjRow, New ExamGumjinRow)
        sg = sgRow
        Me.ServiceType = ServiceType
        PanelControl1.Controls.Add(chkGumjin)
    End Sub

    ''' <summary>True when the screening is to be ordered.</summary>
    Public ReadOnly Property GumjinCheck As Boolean
        Get
            Return chkGumjin.Checked
        End Get
    End Property

    ''' <summary>Shows the target; one not yet taken this year (SUGUMYN not Y) starts checked.</summary>
    Public Sub GumjinListLoad()
        LabelControl1.Text = Trim(gj.HcTargetPatternName & "")
        LabelControl4.Text = "검진 유형 : " & Trim(gj.HcTargetPatternCode & "") & " " & Trim(gj.HealthSymbolName & "")
        LabelControl8.Text = "검진 기간 : " & YmdToString(Trim(gj.Symd & "")) & " ~ " & YmdToString(Trim(gj.Eymd & ""))
        FlowLayoutPanel1.Controls.Clear()
        For Each p In GetType(ExamGumjinRow).GetProperties().Where(Function(x) x.Name Like "A1##")
            Dim v = Trim(p.GetValue(gj) & "")
            If v <> "" Then AddItem(p.Name, v)
        Next
        If Trim(gj.Limityn & "") = "Y" Then AddItem("제한", "Y")
        chkGumjin.Checked = Trim(gj.Sugumyn & "") <> "Y"
    End Sub

    ''' <summary>The screening of this kind already taken: date and place.</summary>
    Public Sub SugumListLoad()
        If sg Is Nothing Then Return
        AddItem("수검일", YmdToString(Trim(sg.WbHcDate & "")))
        AddItem("수검기관", Trim(sg.WbHccName & ""))
    End Sub

    Public Sub SetFormHeight()
        Dim rows = FlowLayoutPanel1.Controls.Cast(Of Control).Sum(Function(c) c.Height + c.Margin.Vertical)
        GroupControl1.Height = 23 + Math.Max(rows, 20) + 4
        Height = GroupControl1.Bottom + 3
    End Sub

    ''' <summary>A stored exam_gumjin row of the registration ejAuto; checked when an order of that kind stands.</summary>
    Public Sub GumjinListLoadFromDB(dr As DataRow, ejAuto As Integer)
        gj = New ExamGumjinRow With {
            .BzYear = dr("eg_bz_yyyy") & "", .HcTargetPatternCode = dr("eg_hc_tgt_pttn_cd") & "", .HcTargetPatternName = dr("eg_hc_tgt_pttn_nm") & "",
            .PyamPayPatternCode = dr("eg_pyam_pay_pttn_cd") & "", .SbaRatCode = dr("eg_sba_rat_cd") & "", .Sugumyn = dr("eg_sugumyn") & "",
            .Symd = dr("eg_hc_fr_dt") & "", .Eymd = dr("eg_hc_to_dt") & "", .Limityn = dr("eg_limit_yn") & "", .HealthSymbolName = dr("eg_hsym_nm") & ""}
        For Each p In GetType(ExamGumjinRow).GetProperties().Where(Function(x) x.Name Like "A1##")
            p.SetValue(gj, dr("eg_" & LCase(p.Name)) & "")
        Next
        GumjinListLoad()
        chkGumjin.Checked = Query("SELECT 1 FROM exam.exam_gumjinorder WHERE go_ejauto = @a AND go_pttn_cd = @p AND go_dc <> '1'",
                                  "@a", ejAuto, "@p", gj.HcTargetPatternCode).Rows.Count > 0
    End Sub

    ''' <summary>The index-th stored sugum row of the exam_injuk row eiAuto (an empty one: none of that kind taken).</summary>
    Public Sub SugumListLoadFromDB(eiAuto As Integer, index As Integer)
        Dim dt = Query("SELECT * FROM exam.exam_sugum WHERE es_eiauto = @a ORDER BY es_auto LIMIT 1 OFFSET " & CInt(index), "@a", eiAuto)
        If dt.Rows.Count = 0 OrElse Trim(dt.Rows(0)("es_hc_dt") & "") = "" Then Return
        Dim r = dt.Rows(0)
        sg = New ExamSugumRow With {.WbHcDate = r("es_hc_dt") & "", .WbPlaceType = r("es_plc_type") & "", .WbHccNumber = r("es_hcc_no") & "",
                                    .WbHccName = r("es_hcc_nm") & "", .HcKindCode = r("es_hc_kind_cd") & ""}
        SugumListLoad()
    End Sub

    Public Sub SetFormHeightFromDB()
        SetFormHeight()
    End Sub

    Private Sub AddItem(myung As String, value As String)
        Dim item As New UserGumjinItem With {.Width = FlowLayoutPanel1.ClientSize.Width - 6}
        item.lblMyung.Text = myung
        item.lblValue.Text = value
        FlowLayoutPanel1.Controls.Add(item)
    End Sub

    Private Shared Function Query(sql As String, ParamArray args() As Object) As DataTable
        Using cmd As New MySqlCommand(sql, myCon), da As New MySqlDataAdapter(cmd)
            For i = 0 To args.Length - 2 Step 2
                cmd.Parameters.AddWithValue(args(i), args(i + 1))
            Next
            Dim dt As New DataTable
            da.Fill(dt)
            Return dt
        End Using
    End Function
End Class
