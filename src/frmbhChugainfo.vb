Imports pelnodexModCommon.modCommon
Public Class frmbhChugainfo
    ''' <summary>
    ''' Chart, Chymd and Yuhyung must be set by the caller before Save is clicked, because together
    ''' they pick the bh row that gets updated and the bhlog rows that get retired.
    ''' </summary>
    Friend Chart As String
    Friend Chymd As String
    Friend Yuhyung As String
    ''' <summary>
    ''' Row is the index of the row in the parent's sprJubsu sheet that Save writes back into:
    ''' columns 11 to 14 and 18 to 19 get the edited values, and column 10 is read for the resident
    ''' number.
    ''' </summary>
    Friend Row As Long
    Private _frmSprJupsu As frmSprJupsu
    Public MainForm As Object

    ''' <summary>
    ''' The parent form is kept so that Save can write into its grid and read from it.
    ''' </summary>
    Public Sub New(frmSprJupsu As frmSprJupsu)
        InitializeComponent()
        _frmSprJupsu = frmSprJupsu
    End Sub

    ''' <summary>
    ''' The type code picks the panel. "07" shows pnlJabo and "08" shows pnlSanjae. Any other code
    ''' leaves the title and panels as they are. The parameters are reused per type: UpcheMyung
    ''' fills the car number under "07" and the company name under "08", and Sungkiho fills the
    ''' offender name or the sungkiho field.
    ''' </summary>
    Public Sub firstSetting(ByVal oYuhyung As String, ByVal UpcheMyung As String,
                            ByVal Sungkiho As String, ByVal Sagoymd As String, ByVal Okymd As String,
                            ByVal AcceptNO As String, ByVal VouchNO As String)
        Select Case Trim(oYuhyung)
            Case "07"
                Me.Text = "자보추가입력..."
                Me.lblTitle.Text = "자보추가입력..."
                '자보
                Me.pnlJabo.Visible = True
                Me.pnlSanjae.Visible = False
                '값대입
                txtAcceptNO.Text = AcceptNO
                txtVouchNO.Text = VouchNO
                '차량번호
                txtCarNumber.Text = UpcheMyung
                '가해자명
                txtGahaeMyung.Text = Sungkiho
                '사고일자
                mtxtJDate.Text = Sagoymd
                '사고시각
                mtxtJTime.Text = Format(Val(Replace(Okymd, ":", "")), "00:00")
            Case "08"
                Me.Text = "산재추가입력..."
                Me.lblTitle.Text = "산재추가입력..."
                '산재
                Me.pnlJabo.Visible = False
                Me.pnlSanjae.Visible = True
                '값대입
                '성립기호
                txtSungKiho.Text = Sungkiho
                '업체명
                txtUpcheMyung.Text = UpcheMyung
                '발생일자
                mtxtSDate.Text = Sagoymd
                '승인일자
                mtxtADate.Text = Okymd
        End Select
    End Sub
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Escapes a value for use inside a quoted SQL literal. Nothing becomes an empty string, so
    ''' unset fields are written as ''.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Save copies the panel values into the parent grid, then, if the user confirms, updates bh
    ''' and replaces the active bhlog entry with a new one.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Dim oVouchNO As String = "'"
        Dim oGahaeMyung As String = ""
        Dim oSagoymd As String = ""
        Dim oOkymd As String = ""
        Dim sSql As String = ""

        Dim oDt2 As DataTable
        Dim oNewAuto As String = ""
        Dim owjAuto As String = ""
        Dim osaupkiho As String = ""
        Dim okwange As String = ""
        Dim opiboname As String = ""
        Dim opibojumin As String = ""
        Dim ojungno As String = ""
        Dim ojongbl As String = ""
        Dim oComName As String = My.Computer.Name
        Dim oEncType As String = WSREC.Setup237

        Dim oAcceptNO As String = ""
        Dim oVouchNO2 As String = ""
        ' Only "07" fills oAcceptNO and oVouchNO2. Under "08" both stay "" and are written that
        ' way to the grid and the database.
        Select Case Trim(Yuhyung)
            Case "07"   '자보
                oVouchNO = Trim(txtCarNumber.Text)
                oGahaeMyung = Trim(txtGahaeMyung.Text)
                oSagoymd = Trim(mtxtJDate.Text)
                ' Removes the colon and any mask placeholders. For example "09:05" becomes "0905",
                ' and an unfilled "__:__" becomes "".
                oOkymd = Replace(Replace(mtxtJTime.Text, ":", ""), "_", "")

                oAcceptNO = txtAcceptNO.Text
                ' A missing accept or guarantee number only raises a question. Answering No leaves
                ' the method before the grid or the database is touched.
                If Trim(oAcceptNO) = "" Then
                    If Msg("사고접수번호가 없습니다.!!" & vbCrLf & vbCrLf & "2013년 7월 1일 진료분부터 필수입력사항입니다." & vbCrLf & vbCrLf & "그래도 계속하시겠습니까?",
                           MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub
                End If
                oVouchNO2 = txtVouchNO.Text

                If Trim(oVouchNO2) = "" Then
                    If Msg("지급보증번호가 없습니다.!!" & vbCrLf & vbCrLf & "2013년 7월 1일 진료분부터 필수입력사항입니다." & vbCrLf & vbCrLf & "그래도 계속하시겠습니까?",
                           MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Exit Sub
                End If

            Case "08"   '산재
                oVouchNO = Trim(txtUpcheMyung.Text)
                oGahaeMyung = Trim(txtSungKiho.Text)
                oSagoymd = Trim(mtxtSDate.Text)
                oOkymd = Trim(mtxtADate.Text)
        End Select

        ' The grid is changed before the confirmation below, so answering No there keeps the new
        ' values on screen while the database stays unchanged.
        With _frmSprJupsu.sprJubsu.ActiveSheet
            .Cells(Row, 10 + 1).Text = oVouchNO
            .Cells(Row, 10 + 2).Text = oGahaeMyung
            .Cells(Row, 10 + 3).Text = oSagoymd
            .Cells(Row, 10 + 4).Text = oOkymd
            .Cells(Row, 10 + 8).Text = oAcceptNO
            .Cells(Row, 10 + 9).Text = oVouchNO2
        End With

        If Msg("보험정보를 수정하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
            '현재 보험청구 DB저장 처리
            sSql = String.Format(" UPDATE bh SET 
				 bh_upchemyung = '{0}', 
				 bh_sungkiho = '{1}', 
				 bh_sagoymd = '{2}', 
				 bh_okymd = '{3}', 
				 bh_acceptno = '{4}', 
				 bh_vouchno = '{5}' 
				 WHERE bh_Chart = '{6}' 
				 AND bh_yuhyung = '{7}'
				 AND bh_chymd = '{8}'", SqlText(oVouchNO), SqlText(oGahaeMyung), SqlText(Replace(oSagoymd, "-", "")), SqlText(oOkymd), SqlText(oAcceptNO), SqlText(oVouchNO2), SqlText(Chart), SqlText(Yuhyung), SqlText(Chymd))
            ' The date is stored without hyphens, for example "2020-01-02" becomes "20200102",
            ' matching how the update above writes bh_sagoymd.
            My_EXECUTE(myCon, sSql, WSREC.DBDir)


            '*****************************************************************************
            'bhlog로 수정내역을 남긴다.
            sSql = Nothing
            ' The row is read back with the new accept and guarantee numbers so that its remaining
            ' columns can be copied into the log. If nothing matches, no log entry is written.
            sSql = String.Format(" SELECT * FROM bh WHERE bh_Chart = '{0}' AND bh_yuhyung = '{1}' and bh_chymd = '{2}' and  bh_acceptno = '{3}' and bh_vouchno = '{4}' ", SqlText(Chart), SqlText(Yuhyung), SqlText(Chymd), SqlText(oAcceptNO), SqlText(oVouchNO2))
            oDt2 = My_SELECT(myCon, sSql, WSREC.DBDir)
            If oDt2.Rows.Count <> 0 Then
                ' If several rows match, each one overwrites the variables, so the last row's
                ' values go into the log.
                For Each oRow2 As DataRow In oDt2.Rows
                    oNewAuto = oRow2.Item("bh_auto")
                    owjAuto = oRow2.Item("bh_wjauto")
                    osaupkiho = oRow2.Item("bh_saupkiho")
                    okwange = oRow2.Item("bh_kwange")
                    opiboname = oRow2.Item("bh_piboname")
                    ' bh_pibojumin is stored encrypted (bytes); the row's 피보주민번호 is shown decrypted in column 10 of the grid.
                    opibojumin = Trim(_frmSprJupsu.sprJubsu.Sheets(0).Cells(Row, 10).Text)
                    ojungno = oRow2.Item("bh_jungno")
                    ojongbl = oRow2.Item("bh_jongbl")
                Next
                '기존 로그 삭제
                sSql = Nothing
                ' Earlier entries for the same chart, type and date are marked with bh_chk 0 and
                ' given a new timestamp, so the entry inserted next is the only one left with
                ' bh_chk 1.
                sSql = String.Format(" UPDATE bhlog SET 
				 bh_chk = 0,
			     bh_logtime = DATE_FORMAT(now(),'%Y%m%d%H%i%s')
				 WHERE bh_chart = '{0}'
				 AND bh_yuhyung = '{1}'
				 AND bh_chymd = '{2}' 
				 AND bh_chk = '1'", SqlText(Chart), SqlText(Yuhyung), SqlText(Chymd))
                My_EXECUTE(myCon, sSql, WSREC.DBDir)

                '새로운 로그 작성
                sSql = Nothing
                ' bh_auto, bh_wjauto and the Encryptsql result are placed without quotes, while
                ' every other value is escaped and quoted. The values in the log are the edited
                ' ones, not the earlier ones.
                sSql = String.Format(" REPLACE INTO bhlog 
				  ( bh_logauto, bh_logtime,bh_auto, bh_chk, bh_wjauto, bh_chart, 
					bh_chymd, bh_yuhyung, bh_saupkiho, bh_kwange, 
					bh_piboname, bh_pibojumin, bh_jungno, bh_jongbl, bh_upchemyung,
					bh_sungkiho, bh_sagoymd, bh_okymd, bh_username, bh_acceptno, bh_vouchno, 
					bh_comname, bh_enctype )
				VALUES (
				NULL, DATE_FORMAT(now(),'%Y%m%d%H%i%s'), {0}, 1, {1}, '{2}', '{3}', '{4}', '{5}', '{6}', '{7}',
				{8}, '{9}', '{10}', '{11}', '{12}', '{13}', '{14}', 
				'{15}', '{16}', '{17}', '{18}', '{19}') ",
                                       oNewAuto, owjAuto, SqlText(Chart), SqlText(Chymd), SqlText(Yuhyung), SqlText(osaupkiho), SqlText(okwange),
                                       SqlText(opiboname), Encryptsql(opibojumin), SqlText(ojungno), SqlText(ojongbl), SqlText(oVouchNO), SqlText(oGahaeMyung), SqlText(Replace(oSagoymd, "-", "")),
                                       SqlText(oOkymd), SqlText(jUsrR.ID), SqlText(oAcceptNO), SqlText(oVouchNO2), SqlText(oComName), SqlText(oEncType))
                My_EXECUTE(myCon, sSql, WSREC.DBDir)
            End If
            '******************************************************************************
        End If

        sSql = Nothing
        oDt2 = Nothing
        ' Closing raises FormClosed, which disposes the form, so the form cannot be shown again
        ' after a save or a cancel.
        Close()
    End Sub

    Private Sub frmbhChugainfo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Enter and Up move focus to the next control, and Down moves it back to the previous one, by
    ''' sending Tab or Shift+Tab keystrokes.
    ''' </summary>
    Private Sub frmbhChugainfo_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Up
                SendKeys.Send("{TAB}")

            Case Keys.Down
                SendKeys.Send("+{TAB}")
        End Select
    End Sub
End Class
