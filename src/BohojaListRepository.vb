' Stores and removes rows of the bohojalist table by formatting SQL text and passing it to the
' shared My_EXECUTE helper, with the common connection and WSREC.DBDir. Save inserts a row. When
' that insert collides with an existing key, it overwrites bo_seq through bo_etc1 and leaves
' bo_auto and bo_chart as stored. The two Delete overloads remove rows by bo_auto or by bo_chart.
Imports MySql.Data.MySqlClient

Public Class BohojalistRepository
    Public Shared Sub Save(bo As pelnodexModCommon.BohojaListModel)

        Dim sqlbase As String =
        " 
INSERT bohojalist SET 
  bo_auto = {0}
, bo_chart = '{1}'
, bo_seq = {2}
, bo_name = '{3}'
, bo_tel = '{4}'
, bo_kwange = '{5}' 
, bo_juso = '{6}'
, bo_post = '{7}'
, bo_sms = '{8}'
, bo_etc1 = '{9}'
ON DUPLICATE KEY UPDATE 
  bo_seq = VALUES(bo_seq)
, bo_name = VALUES(bo_name)
, bo_tel = VALUES(bo_tel)
, bo_kwange = VALUES(bo_kwange)
, bo_juso = VALUES(bo_juso)
, bo_post = VALUES(bo_post)
, bo_sms = VALUES(bo_sms)
, bo_etc1 = VALUES(bo_etc1)"
        ' Each text value is prefixed with "" so that Nothing becomes an empty string, and is then
        ' escaped for its quoted slot. auto and seq fill unquoted slots, so they go into the SQL
        ' as plain numbers.
        Dim sql As String = String.Format(sqlbase, bo.auto, MySqlHelper.EscapeString("" & bo.chart), bo.seq,
                                          MySqlHelper.EscapeString("" & bo.name), MySqlHelper.EscapeString("" & bo.tel),
                                          MySqlHelper.EscapeString("" & bo.kwange), MySqlHelper.EscapeString("" & bo.juso),
                                          MySqlHelper.EscapeString("" & bo.post), MySqlHelper.EscapeString("" & bo.sms),
                                          MySqlHelper.EscapeString("" & bo.etc1))

        pelnodexModCommon.modCommon.My_EXECUTE(pelnodexModCommon.modCommon.myCon, sql, pelnodexModCommon.modCommon.WSREC.DBDir)
    End Sub

    Public Shared Sub Delete(boAuto As Long)
        Dim sql As String = String.Format(" DELETE FROM bohojalist WHERE bo_auto = {0} ", boAuto)

        pelnodexModCommon.modCommon.My_EXECUTE(pelnodexModCommon.modCommon.myCon, sql, pelnodexModCommon.modCommon.WSREC.DBDir)
    End Sub

    Public Shared Sub Delete(chart As String)
        Dim sql As String = String.Format(" DELETE FROM bohojalist WHERE bo_chart = '{0}'  ", MySqlHelper.EscapeString("" & chart))

        pelnodexModCommon.modCommon.My_EXECUTE(pelnodexModCommon.modCommon.myCon, sql, pelnodexModCommon.modCommon.WSREC.DBDir)
    End Sub
End Class
