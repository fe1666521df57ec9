Imports pelnodexModCommon

Namespace Model
Public Class WjRepository

    ''' <summary>
    ''' Inserts or replaces one wj row in a single REPLACE statement, with wj_auto sent as NULL.
    ''' Columns and VALUES pair by position, so several fields land in differently named columns:
    ''' bigupChk in wj_etc1, Marry in wj_etc2, ddocdocID in wj_etc16, MediHomeNoSend in wj_etc19.
    ''' </summary>
    Public Shared Function WjReplace(wjR As pelnodexCalculateStructure.clsCalculateStructure.wjRecord, ddocdocID As String) As Long
        ' Jumin and a non-empty Etc22 go through Encryptsql unquoted, while an empty Etc22 becomes
        ' an empty string literal. wj_juso joins Juso and Bunji with a space, so Juso "A" and
        ' Bunji "12" give "A 12".
        Dim SQL As String = $"
REPLACE INTO wj( 
wj_auto, wj_chart, wj_suname, wj_csuname, wj_jumin, wj_tel,
wj_post, wj_bunji, wj_gongje, wj_fymd, wj_lymd, wj_chamgo,
wj_kwamok, wj_jinchal, wj_pdoctor, wj_xray, wj_ibdc, wj_wedc, wj_mansung, 
wj_username, wj_hptel, wj_email, wj_hanbang, wj_etc1, wj_etc2, 
wj_etc3, wj_um, wj_black, wj_memo, wj_wekuk, wj_birthday,
wj_etc4, wj_etc5, wj_etc6, wj_etc7, wj_etc8, wj_juso,
wj_ptseq, wj_etc9 , wj_etc10, wj_etc15, wj_enctype, wj_sex,
wj_rtf, wj_etc13, wj_etc14, wj_etc16, wj_etc19, wj_etc20, wj_etc21, wj_etc22, wj_etc25) 
VALUES ( 
NULL, '{wjR.Chart}', '{SqlStr(wjR.suname, 0)}', '{SqlStr(wjR.cSuname, 0)}', {Encryptsql(wjR.Jumin)}, '{SqlStr(wjR.Tel, 0)}',
'{wjR.Post}', '{SqlStr(wjR.Bunji, 0)}', '{wjR.Gongje}', '{wjR.Fymd}', '{wjR.Lymd}', '{SqlStr(wjR.Chamgo, 0)}', 
'{wjR.Kwamok}', '{wjR.Jinchal}', '{wjR.pDoctor}', '{wjR.Xray}', '{wjR.ibDC}', '{wjR.weDC}', '{wjR.Mansung}', 
'{jUsrR.ID}', '{SqlStr(wjR.hpTel, 0)}', '{wjR.Email}', '{wjR.Hanbang}', '{wjR.bigupChk}', '{wjR.Marry}',
'{wjR.motherJumin}', '{wjR.Um}', '{wjR.Black}', '{SqlStr(wjR.Memo, 0)}', '{wjR.Wekuk}', '{wjR.birthDay}',
'{wjR.Etc4}', '{wjR.HpNo}', '{wjR.motherName}', '{wjR.Pregnant}', '{wjR.Etc8}', '{SqlStr(wjR.Juso, 0)} {SqlStr(wjR.Bunji, 0)}',
{wjR.ptSeq}, '{wjR.Etc9}', '{wjR.Etc10}', '{wjR.Etc15}', '{WSREC.Setup237}', '{wjR.Sex}',
'{SqlStr(wjR.Rtf, 0)}', '{wjR.Etc13}', '{wjR.Etc14}', '{ddocdocID}', '{wjR.MediHomeNoSend}', '{wjR.Etc20}' , '{wjR.Etc21}', {If(wjR.Etc22 = "", "''", Encryptsql(wjR.Etc22))}, '{wjR.Etc25}'
)"
        ' wjR.Auto is passed to My_EXECUTE as a fourth argument, and the function returns whatever
        ' Auto holds after that call.
        My_EXECUTE(myCon, SQL, WSREC.DBDir, wjR.Auto)
        Return wjR.Auto

    End Function

    ''' <summary>
    ''' Rewrites the wj row matching the record, using the same field-to-column mapping as
    ''' WjReplace; some columns below are set only conditionally.
    ''' </summary>
    Public Shared Sub WjUpdate(wjR As pelnodexCalculateStructure.clsCalculateStructure.wjRecord, ddocdocID As String, isChamgoUpdate As Boolean)
        Dim SQL As String = $"
UPDATE  wj SET 
  wj_enctype = '{WSREC.Setup237}' 
, wj_jumin = {Encryptsql(wjR.Jumin)}
, wj_sex = '{wjR.Sex}'
, wj_suname = '{SqlStr(wjR.suname, 0)}' 
, wj_csuname = '{SqlStr(wjR.cSuname, 0)}' 
, wj_tel = '{SqlStr(wjR.Tel, 0)}' 
, wj_post = '{wjR.Post}'
, wj_bunji = '{SqlStr(wjR.Bunji, 0)}' 
, wj_ptseq = {wjR.ptSeq}
, wj_juso = '{SqlStr(wjR.Juso, 0)} {SqlStr(wjR.Bunji, 0)}'
, wj_fymd = '{wjR.Fymd}' "
        ' An empty Lymd leaves wj_lymd untouched instead of clearing it.
        If wjR.Lymd <> "" Then
            SQL &= $" , wj_lymd = '{wjR.Lymd}' "
        End If
        SQL &= $" 
, wj_kwamok = '{wjR.Kwamok}' 
, wj_jinchal = '{wjR.Jinchal}' 
, wj_pdoctor = '{wjR.pDoctor}'
, wj_xray = '{wjR.Xray}' 
, wj_ibdc = '{wjR.ibDC}' 
, wj_wedc = '{wjR.weDC}' 
, wj_gongje = '{wjR.Gongje}' 
, wj_mansung = '{wjR.Mansung}' 
, wj_hptel = '{SqlStr(wjR.hpTel, 0)}'   
, wj_email = '{wjR.Email}' 
, wj_etc1 = '{wjR.bigupChk}'  
, wj_etc2 = '{wjR.Marry}'  
, wj_etc5 = '{wjR.HpNo}' 
, wj_username = '{jUsrR.ID}' 
, wj_um = '{wjR.Um}'
, wj_black = '{wjR.Black}'
, wj_wekuk = '{wjR.Wekuk}'
, wj_memo = '{SqlStr(wjR.Memo, 0)}' 
, wj_birthday = '{wjR.birthDay}'
, wj_etc3 = '{wjR.motherJumin}' 
, wj_etc4 = '{wjR.Etc4}' 
, wj_etc6 = '{wjR.motherName}'
, wj_etc7 = '{wjR.Pregnant}'
, wj_etc8 = '{wjR.Etc8}'
, wj_hanbang = '{wjR.Hanbang}'
, wj_etc9 = '{wjR.Etc9}' ## 2015-02-04 PARK 현금영수증 승인용 번호 추가
, wj_etc10 = '{wjR.Etc10}'
, wj_etc13 = '{wjR.Etc13}'
, wj_etc14 = '{wjR.Etc14}'
, wj_etc15 = '{wjR.Etc15}'
, wj_etc19 = '{wjR.MediHomeNoSend}'
, wj_etc20 = '{wjR.Etc20}'
, wj_etc21 = '{wjR.Etc21}' 
, wj_etc22 = {If(wjR.Etc22 <> "", Encryptsql(wjR.Etc22), "''")} 
, wj_etc25 = '{wjR.Etc25}' "

        ' wj_chamgo and wj_rtf change only when the caller asks for it; otherwise the stored text
        ' is kept.
        If isChamgoUpdate Then
            SQL &= $"
, wj_chamgo = '{SqlStr(wjR.Chamgo, 0)}' 
, wj_rtf = '{SqlStr(wjR.Rtf, 0)}' "
        End If

        ' An empty ddocdocID keeps the existing wj_etc16 value.
        If ddocdocID <> "" Then
            SQL &= $"
, wj_etc16 = '{ddocdocID}' "
        End If

        ' Both auto and chart must match, so a record whose Auto and Chart disagree with the
        ' stored row updates nothing.
        SQL &= $"
WHERE wj_auto = '{wjR.Auto}'  
AND wj_chart = '{wjR.Chart}' "

        My_EXECUTE(myCon, SQL, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Memo and its RTF are always written, and the chamgo pair only when chamgoIndex is 1. The
    ''' match is on chart alone, so every wj row with that chart is updated.
    ''' </summary>
    Public Shared Sub WjUpdate_Memo_Chamgo(chart As String, memo As String, memo_rtf As String, chamgoIndex As Integer, chamgo As String, chamgo_rtf As String)
        Dim SQL As String = $"
UPDATE wj SET 
  wj_memo = '{SqlStr(memo, 0)}' 
, wj_memoRtf = '{SqlStr(memo_rtf, 0)}' "

        If chamgoIndex = 1 Then
            SQL &= $" 
, wj_chamgo = '{SqlStr(chamgo, 0)}' 
, wj_rtf = '{SqlStr(chamgo_rtf, 0)}' "
        End If

        SQL &= $" 
WHERE wj_chart = '{chart}' "

        My_EXECUTE(myCon, SQL, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Relies on the hasData flag of the model that WjData.GetModel builds for the chart.
    ''' </summary>
    Friend Shared Function IsChartExists(chart As String) As Boolean
        Return WjData.GetModel(chart, " * ", Nothing, False).hasData
    End Function

    ''' <summary>
    ''' Takes the auto field from the same WjData.GetModel lookup that IsChartExists uses.
    ''' </summary>
    Friend Shared Function GetWjAuto(chart As String) As Long
        Return WjData.GetModel(chart, " * ", Nothing, False).auto
    End Function

    ''' <summary>
    ''' Writes wjEtc11 into wj_etc11 of every wj row whose chart matches.
    ''' </summary>
    Friend Shared Sub UpdateHiraDurResult(chart As String, wjEtc11 As String)
        Dim SQL As String = $"
UPDATE wj SET
  wj_etc11 = '{wjEtc11}'
WHERE wj_chart = '{chart}'"

        My_EXECUTE(myCon, SQL, WSREC.DBDir)
    End Sub
End Class
End Namespace
