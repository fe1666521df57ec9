' Lists patients for one date. When constructed, jsdRepository resolves a saup value from the
' jinchal code and the date. It then builds a MySQL query over it, ich and jsd, runs it through
' My_Reader, and turns every returned row into a JsdModels object via SetDataOfList. The hanbang
' flag and the WSREC.Setup168 setting change which ich rows are joined.
Imports MySql.Data.MySqlClient

Public Class JsdModels
    Public Property Byungsil As String
    Public Property Chart As String
    Public Property Suname As String
    Public Property Yuhyung As String
    Public Property Sex As String
    Public Property Age As String
    Public Property Ibymd As String
    Public Property IbTime As String
    Public Property TeYmd As String
    Public Property TeTime As String
    Public Property JinChal As String
    ''' <summary>
    ''' Copies the current reader row into the properties, appending "" so that a null column
    ''' becomes an empty string before Trim. Every column named here must appear in the query's
    ''' select list.
    ''' </summary>
    Public Sub SetDataOfList(dr As IDataReader)
        With Me
            .Byungsil = Trim(dr("bscode") & "")
            .Chart = Trim(dr("it_chart") & "") 'chart
            .Suname = Trim(dr("jsd_suname") & "") '수진자 성명 
            .Yuhyung = Trim(dr("jsd_yuhyung") & "") '유형 
            .Sex = Trim(dr("jsd_sex") & "") '성별 
            .Age = Trim(dr("jsd_nai") & "") '나이 
            .Ibymd = Trim(dr("it_fymd") & "") '최초내원
            .IbTime = Trim(dr("it_ibtime") & "") '내원시간

            .TeYmd = Trim(dr("jsd_ymd") & "") '퇴원 
            .TeTime = Trim(dr("jsd_time") & "") '퇴원시간
            .JinChal = Trim(dr("jsd_jinchal") & "")
        End With
    End Sub
End Class
Public Class jsdRepository
    ReadOnly _saup As String
    ReadOnly _ymd As String
    ReadOnly _hanbang As Boolean
    Public Sub New(jinchal As String, Ymd As String, hanbang As Boolean)
        _saup = pelnodexModCommon.DoctorData.GetSaup(jinchal, Ymd)
        _ymd = Ymd
        _hanbang = hanbang
    End Sub
    Private Function GetQueryStringOfJsd() As String
        Dim safeYmd As String = MySqlHelper.EscapeString("" & _ymd)
        ' Bscode is the bsh_bscode of the latest bsh row for the same chart and admission date on
        ' or before _ymd. The ich filters sit in the ON clause of the LEFT JOIN. With hanbang True
        ' the clause reads ch_kwamok >='80'; otherwise it reads ch_kwamok <'80'.
        Dim sql As String = String.Format(
"
SELECT it_chart, it_ibymd, it_fymd, it_ibtime, jsd_saup, jsd_ymd, jsd_time, jsd_yuhyung, jsd_jinchal, jsd_suname, jsd_sex, jsd_nai,
(SELECT bsh_bscode FROM bsh WHERE bsh_chart = it_chart 
AND bsh_ibymd = it_ibymd AND bsh_ymd <= '{0}' ORDER BY bsh_ymd DESC LIMIT 1) Bscode
from it LEFT OUTER JOIN ich ON it_chart = ch_chart and it_ibymd = ch_ibymd and it_auto = ch_itauto AND ch_saup = '{1}' 
AND ch_kwamok {2}'80' ", safeYmd, MySqlHelper.EscapeString("" & _saup), If(_hanbang, ">=", "<"))

        ' UCase lets both y and Y switch the option on, and then ch_jabo '4' is accepted alongside
        ' values below '2'. This text must be appended before the ", jsd" part, because it still
        ' belongs to the ON clause.
        If UCase(pelnodexModCommon.modCommon.WSREC.Setup168) = "Y" Then
            sql += "AND (ch_jabo < '2' OR ch_jabo = '4' ) "
        Else
            sql += " AND ch_jabo < '2' "
        End If
        ' Rows with it_gubun '2' need a ch_endymd on or after the date, while other rows also pass
        ' with an empty end date. ORDER BY NULL keeps MySQL from sorting the grouped result.
        sql += String.Format(
", jsd 
where it_chart <> '' and it_chart = jsd_chart and jsd_ymd >= '{0}'
AND (( it_gubun <> '2' AND it_ibymd <= '{1}' AND ( ch_startymd <= '{2}' AND ( ch_endymd = '' OR  ch_endymd >= '{3}' )))
      OR ( it_gubun = '2' AND it_ibymd <= '{4}' AND ch_startymd <= '{5}' AND  ch_endymd >= '{6}' ))
GROUP BY it_chart, it_ibymd, ch_saup, ch_yuhyung, ch_jabo ORDER BY NULL ", safeYmd, safeYmd, safeYmd, safeYmd, safeYmd, safeYmd, safeYmd)

        Return sql
    End Function
    ''' <summary>
    ''' Returns an empty list when no row matches; Using disposes the reader once the loop ends.
    ''' </summary>
    Public Function GetDataOfJsdModels() As List(Of JsdModels)
        Dim sql = GetQueryStringOfJsd()
        Dim Jsds As New List(Of JsdModels)
        Using dr = pelnodexModCommon.modCommon.My_Reader(pelnodexModCommon.modCommon.myCon, sql, pelnodexModCommon.modCommon.WSREC.DBDir)
            Do While dr.Read
                Dim jsd As New JsdModels
                jsd.SetDataOfList(dr)
                Jsds.Add(jsd)
            Loop
        End Using
        Return Jsds
    End Function

End Class
