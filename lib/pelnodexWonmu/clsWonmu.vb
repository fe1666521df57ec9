' pelnodexWonmu: front-desk (원무) jobs opened from the reception: booking a patient and admitting one to a ward.
' Loaded by file name through DllReflection; works on the connection and setup records the caller passes.
Imports System.Data
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient

Namespace pelnodexWonmu
    Public Class clsWonmu
        ''' <summary>
        ''' Books chart for a visit: asks for the date (ymd by default), time and reason, then writes a
        ''' yk row of kind gubun. jinchal may be "code name"; its first two characters are the room.
        ''' False when the user cancels.
        ''' </summary>
        Public Function YeyakInsert(ws As Object, wks As Object, con As MySqlConnection, chart As String, yuhyung As String, ymd As String, suname As String,
                                    jumin As String, jinchal As String, yktime As String, sayu As String, usr As Object, gubun As String, memo As String,
                                    basePath As String) As Boolean
            Dim db As String = ws.DBDir
            Dim v As String() = {If(ymd <> "", ymd, Format(Today, "yyyyMMdd")), If(yktime <> "", yktime, Format(Now.AddHours(1), "HH00")), sayu & ""}
            Do
                v = Ask($"예약  {chart} {suname}  진료실 {jinchal}", "예약일자(yyyyMMdd)=" & v(0), "예약시간(HHmm)=" & v(1), "예약사유=" & v(2))
                If v Is Nothing Then Return False
                If IsDate(Format(Val(v(0)), "0000-00-00")) AndAlso v(1) Like "[0-2]#[0-5]#" Then Exit Do
                MessageBox.Show("예약일자와 시간을 확인하세요.", "예약")
            Loop
            Dim tel As DataTable = Sel(con, db, "SELECT wj_hptel, wj_juso FROM wj WHERE wj_chart = @p0", chart)
            Exec(con, db, "INSERT INTO yk (yk_gubun, yk_chart, yk_suname, yk_jumin, yk_ykymd, yk_yktime, yk_yuhyung, yk_jinchal, yk_sayu, yk_dymd, yk_dtime, yk_ykname, yk_username, yk_hptel, yk_juso, yk_etc1, yk_dc, yk_check) " &
                          "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, '0', '0')",
                 gubun & "", chart, suname & "", jumin & "", v(0), v(1) & "00", Strings.Left(yuhyung & "", 2), Strings.Left(jinchal & "", 2), v(2),
                 Format(Now, "yyyyMMdd"), Format(Now, "HHmmss"), usr.Name & "", usr.ID & "",
                 If(tel.Rows.Count > 0, tel.Rows(0)("wj_hptel") & "", ""), If(tel.Rows.Count > 0, tel.Rows(0)("wj_juso") & "", ""), memo & "")
            Return True
        End Function

        ''' <summary>
        ''' Admits chart from the admission-wait list (jsd, kind 1): asks for the admission date and
        ''' time, the bed (ward/room/bed as 000/0000/00) and the room, then writes the it row, the
        ''' first bed-history row and the stay's coverage row (ich) with the wait's type. False when
        ''' there is no waiting entry, the patient is already in, or the user cancels.
        ''' </summary>
        Public Function ItLoad(con As MySqlConnection, ws As Object, wks As Object, chart As String, usr As Object) As Boolean
            Dim db As String = ws.DBDir
            Dim wait As DataTable = Sel(con, db, "SELECT jsd_saup, jsd_ymd, jsd_suname, jsd_yuhyung, jsd_jinchal, jsd_sex, jsd_kwamok FROM jsd WHERE jsd_chart = @p0 AND jsd_gubun = '1' ORDER BY jsd_ymd DESC, jsd_time DESC LIMIT 1", chart)
            If wait.Rows.Count = 0 Then
                MessageBox.Show("입원대기 환자가 아닙니다.", "입원")
                Return False
            End If
            If Sel(con, db, "SELECT 1 FROM it WHERE it_chart = @p0 AND it_teymd = '' AND it_dc <> '1'", chart).Rows.Count > 0 Then
                MessageBox.Show("이미 재원 중인 환자입니다.", "입원")
                Return False
            End If
            Dim w As DataRow = wait.Rows(0)
            Dim v As String() = {w("jsd_ymd") & "", Format(Now, "HHmm"), "", w("jsd_jinchal") & ""}
            Do
                v = Ask($"입원  {chart} {w("jsd_suname")}", "입원일자(yyyyMMdd)=" & v(0), "입원시간(HHmm)=" & v(1), "병동/병실/병상(9자리)=" & v(2), "진료실=" & v(3))
                If v Is Nothing Then Return False
                If IsDate(Format(Val(v(0)), "0000-00-00")) AndAlso v(1) Like "[0-2]#[0-5]#" AndAlso v(2) Like "#########" Then Exit Do
                MessageBox.Show("입원일자, 시간과 병상(9자리)을 확인하세요.", "입원")
            Loop
            Dim wj As DataTable = Sel(con, db, "SELECT wj_fymd, wj_birthday FROM wj WHERE wj_chart = @p0", chart)
            Dim auto As Long = Exec(con, db, "INSERT INTO it (it_chart, it_suname, it_fymd, it_ibymd, it_ibtime, it_jinchal, it_bscode, it_username, it_birthday, it_sex, it_gubun) " &
                          "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, '1')",
                 chart, w("jsd_suname") & "", If(wj.Rows.Count > 0, wj.Rows(0)("wj_fymd") & "", ""), v(0), v(1), v(3), v(2), usr.ID & "",
                 If(wj.Rows.Count > 0, wj.Rows(0)("wj_birthday") & "", ""), w("jsd_sex") & "")
            Exec(con, db, "INSERT INTO bsh (bsh_chart, bsh_ibymd, bsh_ymd, bsh_bscode) VALUES (@p0, @p1, @p1, @p2)", chart, v(0), v(2))
            Exec(con, db, "INSERT INTO ich (ch_itauto, ch_chart, ch_ibymd, ch_saup, ch_kwamok, ch_jabo, ch_yuhyung, ch_startymd, ch_endymd) VALUES (@p0, @p1, @p2, @p3, @p4, '0', @p5, @p2, '')",
                 auto, chart, v(0), w("jsd_saup") & "", w("jsd_kwamok") & "", w("jsd_yuhyung") & "")
            Return True
        End Function
    End Class
End Namespace
