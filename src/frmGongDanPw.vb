Imports pelnodexModCommon.modCommon
''' <summary>
''' Changes a stored password after checking the user's ID against WSREC.Setup62 and the current
''' password against WSREC.Setup63. The new password must be entered twice, and the save handler
''' writes it to the setup row where su_kwamok is '00' and su_no is '080'. Load fills in the ID, and
''' pressing Enter moves focus through the four boxes to the save button. Each box selects its whole
''' text on focus, so typing replaces it.
''' </summary>
Public Class frmGongDanPw
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: ID, current password, new password, confirmation, then the
    ''' match. The first failure shows a message and exits before anything is written to the
    ''' database.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        '20210326
        If Trim(txtID.Text) <> "" Then
            If Trim(txtID.Text) <> Trim(WSREC.Setup62) Then
                Msg("공단 ID가 맞지 않습니다. 확인하여 주십시요.", MessageBoxButtons.OK, 1, "")
                txtID.Text = ""
                txtID.Focus()
                Exit Sub
            End If
        Else
            Msg("공단 ID를 입력하여 주십시요.", MessageBoxButtons.OK, 1, "")
            txtID.Text = ""
            txtID.Focus()
            Exit Sub
        End If

        If Trim(txtPw.Text) <> "" Then
            If Trim(txtPw.Text) <> Trim(WSREC.Setup63) Then
                ' When the texts differ only in case, for example "Abc" typed against "abc", a
                ' case hint is shown and the typed text is kept for correcting. UCase compares
                ' untrimmed text, so "abc " against "ABC" gets the generic mismatch message
                ' instead.
                If UCase(txtPw.Text) = UCase(WSREC.Setup63) Then
                    Msg("대소문자 구분을 하여주십시요.", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                Else
                    Msg("공단 비밀번호가 맞지 않습니다. 확인하여 주십시요.", MessageBoxButtons.OK, 1, "")
                    txtPw.Text = ""
                    txtPw.Focus()
                    Exit Sub
                End If
            End If
        Else
            Msg("공단 비밀번호를 입력하여 주십시요.", MessageBoxButtons.OK, 1, "")
            txtPw.Text = ""
            txtPw.Focus()
            Exit Sub
        End If

        ' Text that is only whitespace counts as empty here.
        If Trim(txtNewPw.Text) = "" Then
            Msg("새 비밀번호를 입력하여 주십시요.", MessageBoxButtons.OK, 1, "")
            txtNewPw1.Text = ""
            txtNewPw.Text = ""
            txtNewPw.Focus()
            Exit Sub
        End If

        If Trim(txtNewPw1.Text) = "" Then
            Msg("새 비밀번호 확인을 입력하여 주십시요.", MessageBoxButtons.OK, 1, "")
            txtNewPw1.Text = ""
            txtNewPw1.Focus()
            Exit Sub
        End If


        ' Both values are trimmed before comparing, so "pw " and "pw" count as equal.
        If Trim(txtNewPw.Text) <> Trim(txtNewPw1.Text) Then
            Msg("새 비밀번호와 새 비밀번호 확인이 다릅니다. 확인하여 주십시요.", MessageBoxButtons.OK, 1, "")
            txtNewPw.Text = ""
            txtNewPw1.Text = ""
            txtNewPw.Focus()
            Exit Sub
        End If


        Dim SqlStr As String = ""

        SqlStr = " UPDATE setup SET "
        ' Backslashes and single quotes are doubled so the trimmed value stays inside the quoted
        ' SQL literal.
        SqlStr = SqlStr & " su_value = '" & Replace(Replace(Trim(txtNewPw.Text), "\", "\\"), "'", "''") & "'"
        SqlStr = SqlStr & " WHERE su_kwamok = '00' "
        SqlStr = SqlStr & " AND su_no = '080' "

        Call My_EXECUTE(myCon, SqlStr, WSREC.DBDir)

        MsgBox("변경되었습니다.", MsgBoxStyle.Information, "예 시 회 사 (주)")

        ' The cached value is updated after the write so later checks compare against the new
        ' password.
        WSREC.Setup63 = Trim(txtNewPw.Text)

        Init()

        Me.Close()
    End Sub

    Private Sub frmGongDanPw_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtID.Text = Trim(WSREC.Setup62)
    End Sub

    ''' <summary>
    ''' The form is disposed on close, so each use needs a new instance.
    ''' </summary>
    Private Sub frmGongDanPw_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Call Me.Dispose()
    End Sub

    Private Sub txtId_GotFocus() Handles txtID.GotFocus
        With txtID
            .SelectionStart = 0
            .SelectionLength = txtID.Text.Length
        End With
    End Sub

    Private Sub txtPw_GotFocus() Handles txtPw.GotFocus
        With txtPw
            .SelectionStart = 0
            .SelectionLength = Len(txtPw.Text)
        End With
    End Sub

    Private Sub txtNewPw_GotFocus() Handles txtNewPw.GotFocus
        With txtNewPw
            .SelectionStart = 0
            .SelectionLength = Len(txtNewPw.Text)
        End With
    End Sub

    Private Sub txtNewPw1_GotFocus() Handles txtNewPw1.GotFocus
        With txtNewPw1
            .SelectionStart = 0
            .SelectionLength = Len(txtNewPw1.Text)
        End With
    End Sub

    ''' <summary>
    ''' Pressing Enter in each box moves focus to the next box in order.
    ''' </summary>
    Private Sub txtId_KeyDown(sender As Object, e As KeyEventArgs) Handles txtID.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPw.Focus()
        End If
    End Sub

    Private Sub txtPw_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPw.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNewPw.Focus()
        End If
    End Sub

    Private Sub txtNewPw_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNewPw.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNewPw1.Focus()
        End If
    End Sub

    Private Sub txtNewPw1_KeyDown(sender As Object, e As KeyEventArgs) Handles txtNewPw1.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnSave.Focus()
        End If
    End Sub

    ''' <summary>
    ''' This is called only after a successful save.
    ''' </summary>
    Private Sub Init()
        txtID.Text = ""
        txtPw.Text = ""
        txtNewPw.Text = ""
        txtNewPw1.Text = ""
    End Sub

End Class
