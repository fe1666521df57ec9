' Lists pending records from smcrmwj in the sprSmwj grid and copies a chosen row into the owning
' frmJupsu form. The caller sets MainForm, then calls listShow to fill the grid. Clicking column 3
' of a row switches MainForm to its second tab, starts a new chart and writes that row's values
' into its fields. pnltop, lblTitle and PictureBox1 all drag the borderless window through the
' shared xpos1/ypos1 offset.
Imports pelnodexModCommon.modCommon
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread

Public Class AlertList3

    ''' <summary>
    ''' Must be assigned before a column-3 cell is clicked, or sprSmwj_CellClick throws a
    ''' NullReferenceException.
    ''' </summary>
    Public MainForm As frmJupsu
    Private newpoint As Point
    ''' <summary>
    ''' Cursor offset from the form's top-left corner, set on MouseDown and read on MouseMove by all
    ''' three drag surfaces.
    ''' </summary>
    Dim xpos1 As Integer
    Dim ypos1 As Integer

    ''' <summary>
    ''' Returns True after refilling the grid, or False when the query finds no rows, in which case
    ''' the grid keeps whatever rows it already had.
    ''' </summary>
    Public Function listShow() As Boolean

        Dim strSQL As String
        Dim dt As DataTable

        ' The inner query keeps, for each smc_smnum, the row with the largest smc_auto among rows
        ' whose smc_save is not '1'. The outer GROUP BY keeps a single row per smc_smnum, and the
        ' result is sorted newest first.
        strSQL = " select * from (select * from smcrmwj 
                WHERE (smc_smnum, smc_auto) in (select smc_smnum, max(smc_auto) as smc_auto 
                FROM smcrmwj 
                WHERE smc_save <> '1' 
                GROUP BY smc_smnum)
                ORDER BY smc_auto desc)t group by t.smc_smnum
                order by smc_auto desc "

        dt = My_SELECT(myCon, strSQL, WSREC.DBDir)

        If dt.Rows.Count <> 0 Then
            ' Starts at 0 by default and advances with each DataRow, so it is the sheet row index
            ' being filled.
            Dim reccount As Integer

            With sprSmwj.Sheets(0)
                ' Setting RowCount to 0 first removes the previous rows before the sheet is sized
                ' to the new result.
                .RowCount = 0
                .RowCount = dt.Rows.Count
                For Each r As DataRow In dt.Rows

                    .Cells(reccount, .Columns("성민번호").Index).Value = r.Item("smc_smnum")
                    .Cells(reccount, .Columns("환자명").Index).Value = r.Item("smc_suname")
                    .Cells(reccount, .Columns("생년월일").Index).Value = r.Item("smc_birth")
                    .Cells(reccount, .Columns("주민번호").Index).Value = r.Item("smc_jumin")
                    .Cells(reccount, .Columns("전화번호").Index).Value = r.Item("smc_tel")
                    .Cells(reccount, .Columns("휴대전화").Index).Value = r.Item("smc_hptel")
                    .Cells(reccount, .Columns("주소1").Index).Value = r.Item("smc_addr")
                    .Cells(reccount, .Columns("주소2").Index).Value = r.Item("smc_addrdetail")
                    .Cells(reccount, .Columns("우편번호").Index).Value = r.Item("smc_zip")
                    .Cells(reccount, .Columns("email").Index).Value = r.Item("smc_email")

                    reccount = reccount + 1

                Next
            End With

            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Closes the form without changing MainForm.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        Me.Close()
    End Sub

    Private Sub sprSmwj_CellClick(sender As Object, e As CellClickEventArgs) Handles sprSmwj.CellClick

        ' Only clicks in column index 3 copy the row, and clicks in any other column are ignored.
        If e.Column = 3 Then
            With sprSmwj.ActiveSheet
                Dim smNum As String = .Cells(e.Row, .Columns("성민번호").Index).Value
                Dim Name As String = .Cells(e.Row, .Columns("환자명").Index).Value
                Dim Birth As String = .Cells(e.Row, .Columns("생년월일").Index).Value
                Dim Jumin As String = .Cells(e.Row, .Columns("주민번호").Index).Value
                Dim Tel As String = .Cells(e.Row, .Columns("전화번호").Index).Value
                Dim Hp As String = .Cells(e.Row, .Columns("휴대전화").Index).Value
                Dim Addr As String = .Cells(e.Row, .Columns("주소1").Index).Value
                Dim Addr2 As String = .Cells(e.Row, .Columns("주소2").Index).Value
                Dim Post As String = .Cells(e.Row, .Columns("우편번호").Index).Value
                Dim Email As String = .Cells(e.Row, .Columns("email").Index).Value

                ' The tab switch and the new-chart handler run before any field is filled, so the
                ' copied values land on top of whatever that handler sets.
                MainForm.sTabInjuk.SelectedTabIndex = 1
                MainForm.btnNewChart_Click(MainForm.btnNewChart, Nothing)

                MainForm.txtSuname.Focus()
                MainForm.txtSuname.Text = Name
                MainForm.txtCSuname.Text = Name
                MainForm.txtTel.Text = Tel
                MainForm.txtHp.Text = Hp
                MainForm.mtxtBirth.Text = Birth
                MainForm.txtJumin.Text = Jumin
                MainForm.txtJuso.Text = Addr
                MainForm.txtBunji.Text = Addr2
                MainForm.mtxtPost.Text = Post
                MainForm.lblSM.Text = smNum
                MainForm.txtEmail.Text = Email

                ' The prompt appears only after every field has been written.
                Msg("진료실을 입력하고 자격확인을 한 후 저장해주세요", MessageBoxButtons.OK, 1, "")
            End With
        End If

    End Sub

    ''' <summary>
    ''' Stores the cursor position relative to the form. For example, with the form at (100,50) and
    ''' a click at screen (130,60), the offset is (30,10).
    ''' </summary>
    Private Sub pnltop_MouseDown(sender As Object, e As MouseEventArgs) Handles pnltop.MouseDown
        ' 마우스를 누른 상태에서 Top과 Left의 상대적인 위치 저장
        xpos1 = MousePosition.X - Me.Location.X
        ypos1 = MousePosition.Y - Me.Location.Y
    End Sub

    Private Sub pnltop_MouseMove(sender As Object, e As MouseEventArgs) Handles pnltop.MouseMove


        ' Only a left-button drag moves the form. Continuing the example, the cursor at (200,90)
        ' places the form at (170,80).
        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' 마우스 포인터의 좌표에서 상대적인 위치를 뺌. 아래에 new Point(~) 이렇게 선언해도 됨.
            newpoint = MousePosition
            newpoint.X -= xpos1
            newpoint.Y -= ypos1
            Me.Location = newpoint
        End If
    End Sub

    ''' <summary>
    ''' Mirrors pnltop_MouseDown, so the title label can also be used to drag the window.
    ''' </summary>
    Private Sub LabelX1_MouseDown(sender As Object, e As MouseEventArgs) Handles lblTitle.MouseDown
        ' 마우스를 누른 상태에서 Top과 Left의 상대적인 위치 저장
        xpos1 = MousePosition.X - Me.Location.X
        ypos1 = MousePosition.Y - Me.Location.Y
    End Sub

    Private Sub LabelX1_MouseMove(sender As Object, e As MouseEventArgs) Handles lblTitle.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' 마우스 포인터의 좌표에서 상대적인 위치를 뺌. 아래에 new Point(~) 이렇게 선언해도 됨.
            newpoint = MousePosition
            newpoint.X -= xpos1
            newpoint.Y -= ypos1
            Me.Location = newpoint
        End If
    End Sub

    ''' <summary>
    ''' Mirrors pnltop_MouseDown for PictureBox1, sharing the same offset fields.
    ''' </summary>
    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown
        ' 마우스를 누른 상태에서 Top과 Left의 상대적인 위치 저장
        xpos1 = MousePosition.X - Me.Location.X
        ypos1 = MousePosition.Y - Me.Location.Y
    End Sub

    Private Sub PictureBox1_MouseMove(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then

            ' 마우스 포인터의 좌표에서 상대적인 위치를 뺌. 아래에 new Point(~) 이렇게 선언해도 됨.
            newpoint = MousePosition
            newpoint.X -= xpos1
            newpoint.Y -= ypos1
            Me.Location = newpoint
        End If
    End Sub
End Class
