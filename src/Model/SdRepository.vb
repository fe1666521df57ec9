Imports pelnodexModCommon

Namespace Model
Public Class SdRepository

    ''' <summary>
    ''' True when at least one sd row matches both chart and ymd; the fetched DataTable is disposed
    ''' before the result is returned.
    ''' </summary>
    Friend Shared Function IsSdExistsWithJupsuSave(chart As String, ymd As String) As Boolean
        Dim SQL As String = $"
SELECT sd_chart FROM sd  
WHERE sd_chart = '{chart}'  
AND sd_ymd =  '{ymd}'  "

        Dim DtTmp As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        Dim ret As Boolean = DtTmp.Rows.Count > 0
        DtTmp.Dispose()

        Return ret
    End Function

    ''' <summary>
    ''' Writes suname and userId into every sd row matching chart and ymd, passing each value
    ''' through SqlStr before it is embedded.
    ''' </summary>
    Friend Shared Sub SdUpdateWithJupsuSave(chart As String, ymd As String, suname As String, userId As String)
        Dim SQL As String = $"
UPDATE sd SET 
  sd_suname = '{SqlStr(suname, 0)}' 
, sd_username = '{SqlStr(userId, 0)}'  
WHERE sd_chart = '{SqlStr(chart, 0)}'  
AND  sd_ymd = '{SqlStr(ymd, 0)}'  "

        My_EXECUTE(myCon, SQL, WSREC.DBDir)
    End Sub
End Class
End Namespace
