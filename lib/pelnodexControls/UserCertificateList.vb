' pelnodexControls: the certificate list (제증명 목록) of a visit, a pop-up over the reception window.
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports pelnodexCalculateStructure.clsCalculateStructure
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup

Namespace pelnodexControls
    ''' <summary>
    ''' Lists the certificates issued for the visit (chart, room, type, date) from table js, limited to
    ''' the kinds in js() when that is given. It hides itself on Esc, on 닫기 or when focus leaves, and
    ''' then raises OnHide.
    ''' </summary>
    Public Class UserCertificateList
        Inherits UserControl

        ''' <summary>
        ''' Raised once per hide: HideSelf returns early when the control is already hidden, so Esc,
        ''' 닫기 and a loss of focus arriving together raise it only once.
        ''' </summary>
        Public Event OnHide(sender As Object, e As EventArgs)

        Public CerUsrR As clsVarSetup.userRecord
        ''' <summary>
        ''' SearchList filters on Chart and Ymd and slices Ymd into yyyy-MM-dd for the title, so Ymd
        ''' is expected as yyyyMMdd.
        ''' </summary>
        Public Chart As String, Jinchal As String, Yuhyung As String, Ymd As String
        Public js() As jsRecord

        Private ReadOnly _title As New Label With {.Dock = DockStyle.Top, .Height = 22, .TextAlign = ContentAlignment.MiddleLeft, .BackColor = Color.SteelBlue, .ForeColor = Color.White}
        Private ReadOnly _list As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .GridLines = True, .HideSelection = False}
        Private ReadOnly _close As New Button With {.Dock = DockStyle.Bottom, .Height = 26, .Text = "닫기"}

        Public Sub New()
            Size = New Size(420, 220)
            BorderStyle = BorderStyle.FixedSingle
            _list.Columns.Add("서류", 150) : _list.Columns.Add("진료실", 60) : _list.Columns.Add("발급일시", 110) : _list.Columns.Add("발급자", 80)
            ' Docking runs from the last control added to the first, so _title takes the top,
            ' _close the bottom, and _list fills the rest.
            Controls.AddRange({_list, _close, _title})
            AddHandler _close.Click, Sub(s, e) HideSelf()
            AddHandler _list.KeyDown, Sub(s, e) If e.KeyCode = Keys.Escape Then HideSelf()
        End Sub

        Private Sub HideSelf()
            If Not Visible Then Return
            Visible = False
            RaiseEvent OnHide(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            MyBase.OnLeave(e)
            HideSelf()
        End Sub

        ''' <summary>Reloads the list for Chart/Ymd and shows it at the mouse, inside the parent.</summary>
        Public Sub SearchList()
            _title.Text = $" 제증명 목록  {Chart}  {Strings.Left(Ymd & "", 4)}-{Mid(Ymd & "", 5, 2)}-{Mid(Ymd & "", 7, 2)}"
            _list.Items.Clear()
            ' When WSREC.DBDir is set, the table is qualified with that schema, so the query does
            ' not depend on the current database of the shared myCon.
            Dim table As String = If(WSREC.DBDir <> "", $"`{WSREC.DBDir}`.js", "js")
            Dim sql As String = $"SELECT js_myung, js_jinchal, js_indate, js_user FROM {table} WHERE js_chart = @chart AND js_ymd = @ymd"
            Dim codes As String() = If(js, {}).Select(Function(x) x.Code).Where(Function(c) c <> "").ToArray()
            ' Each code gets its own parameter: three codes give IN (@c0,@c1,@c2), which the loop
            ' below binds.
            If codes.Length > 0 Then sql &= " AND js_code IN (" & String.Join(",", codes.Select(Function(c, i) "@c" & i)) & ")"
            Try
                Using cmd As New MySqlCommand(sql & " ORDER BY js_indate", myCon), da As New MySqlDataAdapter(cmd)
                    cmd.Parameters.AddWithValue("@chart", Chart & "")
                    cmd.Parameters.AddWithValue("@ymd", Ymd & "")
                    For i As Integer = 0 To codes.Length - 1
                        cmd.Parameters.AddWithValue("@c" & i, codes(i))
                    Next
                    Dim dt As New DataTable
                    da.Fill(dt)
                    For Each r As DataRow In dt.Rows
                        Dim d As String = r("js_indate") & ""
                        ' A value of 12 or more characters is shown as yyyy-MM-dd HH:mm from its
                        ' first twelve characters; a shorter value is shown as stored.
                        If d.Length >= 12 Then d = $"{d.Substring(0, 4)}-{d.Substring(4, 2)}-{d.Substring(6, 2)} {d.Substring(8, 2)}:{d.Substring(10, 2)}"
                        _list.Items.Add(New ListViewItem({r("js_myung") & "", r("js_jinchal") & "", d, r("js_user") & ""}))
                    Next
                End Using
            Catch ex As Exception
                ' A failed query is logged and leaves the list empty, so the placeholder row below
                ' appears.
                ErrLog("pelnodexControls", "UserCertificateList.SearchList", ex.Message)
            End Try
            If _list.Items.Count = 0 Then _list.Items.Add(New ListViewItem({"발급된 제증명이 없습니다.", "", "", ""}))
            If Parent IsNot Nothing Then
                Dim p As Point = Parent.PointToClient(Cursor.Position)
                ' Clamped inside the parent: with a 600-wide parent, a cursor at x=500 puts the
                ' 420-wide control at x=180; a parent narrower than the control gives x=0.
                Location = New Point(Math.Max(0, Math.Min(p.X, Parent.ClientSize.Width - Width)), Math.Max(0, Math.Min(p.Y, Parent.ClientSize.Height - Height)))
            End If
            ' Focus on the list lets Esc reach its KeyDown handler and lets OnLeave hide the
            ' pop-up once focus moves away.
            _list.Focus()
        End Sub
    End Class
End Namespace
