' Stores piinformation rows built from a PIInformationRecord. Save writes the record with REPLACE
' INTO and leaves pi_sign, pi_guardsign and pi_form NULL. UpdateSign later fills one signature
' column for the row found by pi_yoyangkiho and the encrypted pi_jumin. Because REPLACE rewrites
' the whole row, calling Save after UpdateSign clears the stored signatures.
Imports pelnodexModCommon
Imports MySql.Data.MySqlClient

Friend Structure PIInformationRecord
    Dim Saup As String '--사업자번호/
    Dim Yoyangkiho As String '-- 요양기호/
    Dim Jumin As String '-- 주민번호/
    Dim Ymd As String '-- 작성일/
    Dim Suname As String '-- 수진자성명/
    Dim Relationship As String '-- 대리인관계/
    Dim Reason As String '-- 서명사유/인터넷 사용을원하지않는이유
    Dim Hospital As String ' 요양기관명
    Dim Sign As String '-- 사인화일이름
    Dim signFile As String ' 대리인 사인화일
    Dim signFs As IO.FileStream

    Dim USERNAME As String '-- 작성자/

    Dim inDate As String '-- 입력시간
    Dim chk1 As String '--인터넷
    Dim chk2 As String '--데이터로밍

    Dim Etc2 As String '--확인함/
    Dim Etc3 As String '--확인함/
    Dim Etc4 As Integer '--번호/
    Dim Etc5 As String '--원인/
    Dim Form As String '-- 폼 화일
    Dim Xml As String '-- XML화일
    Dim encType As String '-- 폼 암호화 종류
    Dim guardSignFile As String '-- 후견인 사인
    Dim guardSignFs As IO.FileStream
    Dim formFile As String '-- form 파일 path
    Dim xmlFile As String '-- xml 파일 path
    Dim mrfCode As String
    Dim mrfVersion As Integer
    Dim Chart As String
    Dim Etc6 As String
    Dim Etc7 As String
    Dim Etc8 As String
    Dim Etc9 As String
    Dim Etc10 As String

    ''' <summary>
    ''' Sets every string field to an empty string, both integers to 0 and both file streams to
    ''' Nothing, so later reads see empty text rather than Nothing.
    ''' </summary>
    Sub Initialize()
        Me.Saup = ""
        Me.Yoyangkiho = ""
        Me.Jumin = ""
        Me.Ymd = ""
        Me.Suname = ""
        Me.Relationship = ""
        Me.Reason = ""
        Me.Hospital = ""
        Me.Sign = ""
        Me.signFile = ""
        Me.signFs = Nothing
        Me.USERNAME = ""
        Me.inDate = ""
        Me.chk1 = ""
        Me.chk2 = ""
        Me.Etc2 = ""
        Me.Etc3 = ""
        Me.Etc4 = 0
        Me.Etc5 = ""
        Me.Form = ""
        Me.Xml = ""
        Me.encType = ""
        Me.guardSignFile = ""
        Me.guardSignFs = Nothing
        Me.formFile = ""
        Me.xmlFile = ""
        Me.Etc6 = ""
        Me.Etc7 = ""
        Me.Etc8 = ""
        Me.Etc9 = ""
        Me.Etc10 = ""
        Me.mrfCode = ""
        Me.mrfVersion = 0
        Me.Chart = ""
    End Sub
End Structure
Public Class PiInformationRepository
    Friend Shared Function UpdateSign(args As UpdateSignArgs) As Boolean
        ' IsGuard picks the target column: True writes pi_guardsign, and False writes pi_sign.
        Dim divSign = If(args.IsGuard, "pi_guardsign", "pi_sign")

        Try
            ' The Blob_To_Str and Encryptsql outputs go in unquoted, so each is used as a complete
            ' SQL expression. The row must already exist, since an UPDATE never inserts one.
            Dim sql = String.Format(
"
UPDATE piinformation SET
  {0} = {1} 
WHERE pi_yoyangkiho = '{2}' 
AND pi_jumin = {3} ", divSign, modCommon.Blob_To_Str(args.ImageBuffer), MySqlHelper.EscapeString("" & args.Yoyangkiho), modCommon.Encryptsql(args.Jumin))

            modCommon.My_EXECUTE(modCommon.myCon, sql, "")
        Catch x As Exception
            modCommon.ErrLog("talteVio",
                             $"PiInformationRepository/UpdateSign/{divSign}",
                             x.Message,
                             True)

            Return False
        End Try
        Return True
    End Function
    ''' <summary>
    ''' There is no Try here, unlike in UpdateSign, so an error from My_EXECUTE reaches the caller;
    ''' when no error occurs the result is True.
    ''' </summary>
    Friend Shared Function Save(piR As PIInformationRecord) As Boolean

        ' Values are placed by position. Reason lands in pi_etc1, pi_etc2 is fixed at '1', and
        ' Etc3 to Etc5 go to pi_etc3 to pi_etc5. pi_enctype comes from WSREC.Setup237 rather than
        ' from the record. pi_indate is the server time as fourteen digits in year, month, day,
        ' hour, minute, second order.
        Dim insertSql = String.Format(
"
REPLACE INTO piinformation(
  pi_saup, pi_yoyangkiho, pi_jumin, pi_ymd, pi_suname, 
  pi_relationship, pi_username, pi_indate, pi_sign,pi_hospital,
  pi_etc1, pi_etc2, pi_etc3, pi_etc4, pi_etc5,
  pi_chk1, pi_chk2, pi_form, pi_xml, pi_enctype, 
  pi_guardsign, pi_etc6, pi_etc7 
) VALUES ( 
  '{0}', '{1}', {2}, '{3}', '{4}', 
  '{5}', '{6}', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), NULL, '{7}', 
  '{8}', '1', '{9}', '{10}', '{11}', 
  '{12}', '{13}', Null, '{14}', '{15}', 
  NULL, '{16}', '{17}'
) ", MySqlHelper.EscapeString("" & piR.Saup), MySqlHelper.EscapeString("" & piR.Yoyangkiho), modCommon.Encryptsql(piR.Jumin),
     MySqlHelper.EscapeString("" & piR.Ymd), MySqlHelper.EscapeString("" & piR.Suname),
     MySqlHelper.EscapeString("" & piR.Relationship), MySqlHelper.EscapeString("" & piR.USERNAME),
     MySqlHelper.EscapeString("" & piR.Hospital), MySqlHelper.EscapeString("" & piR.Reason),
     MySqlHelper.EscapeString("" & piR.Etc3), piR.Etc4, MySqlHelper.EscapeString("" & piR.Etc5),
     MySqlHelper.EscapeString("" & piR.chk1), MySqlHelper.EscapeString("" & piR.chk2),
     MySqlHelper.EscapeString("" & piR.Xml), MySqlHelper.EscapeString("" & modCommon.WSREC.Setup237),
     MySqlHelper.EscapeString("" & piR.Etc6), MySqlHelper.EscapeString("" & piR.Etc7))

        modCommon.My_EXECUTE(modCommon.myCon, insertSql, modCommon.WSREC.DBDir)
        Return True
    End Function

End Class
