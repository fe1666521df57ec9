Imports System.Drawing
Imports System.IO
Imports pelnodexModCommon.modCommon

Namespace pelnodexModCommon
    ' Data access of the main tables. Column lists and where/order fragments are SQL text handed in by the
    ' callers; the values these classes add themselves go in as parameters.

    Public Class JdData
        ''' <summary>UPDATE jd SET Sets WHERE the given keys (Nothing = any) and Wheres (" AND ...").</summary>
        Public Shared Sub Update(Optional ymd As String = Nothing, Optional chart As String = Nothing, Optional jinchal As String = Nothing,
                                 Optional yuhyung As String = Nothing, Optional time As String = Nothing,
                                 Optional Sets As String = "", Optional Wheres As String = "")
            ' Only keys passed as non-Nothing become conditions. An empty string still filters,
            ' matching rows whose column is empty.
            Dim keys = {("jd_ymd", ymd), ("jd_chart", chart), ("jd_jinchal", jinchal), ("jd_yuhyung", yuhyung), ("jd_time", time)}.Where(Function(k) k.Item2 IsNot Nothing).ToList
            ' Flattens the keys into alternating parameter name and value, the pair form NonQuery
            ' takes everywhere in this file.
            Dim args = keys.SelectMany(Function(k) New Object() {"@" & k.Item1, k.Item2}).ToArray
            ' WHERE 1=1 lets every key and Wheres begin with AND. Sets and Wheres go in as SQL
            ' text. Passing only chart with Sets "x = 1" gives "UPDATE jd SET x = 1 WHERE 1=1 AND
            ' jd_chart = @jd_chart". With no keys and empty Wheres, every jd row is updated.
            NonQuery(myCon, $"UPDATE jd SET {Sets} WHERE 1=1 " & String.Concat(keys.Select(Function(k) $" AND {k.Item1} = @{k.Item1}")) & " " & Wheres, WSREC.DBDir, args)
        End Sub
    End Class

    Public Class BhData
        ''' <summary>The latest bh row of the chart on or before ymd (hasData False when none).</summary>
        Public Shared Function GetModel_LastYmd(chart As String, ymd As String, columns As String) As BhModel
            ' Newest bh row by bh_chymd among those not after ymd. LIMIT 1 keeps at most one.
            Dim dt = Query(myCon, $"SELECT {columns} FROM bh WHERE bh_chart = @c AND bh_chymd <= @y ORDER BY bh_chymd DESC LIMIT 1", WSREC.DBDir, "@c", chart, "@y", ymd)
            ' With no row, the model gets Nothing, which the summary describes as hasData False.
            Return New BhModel(If(dt.Rows.Count > 0, dt.Rows(0), Nothing))
        End Function
    End Class

    Public Class SdData
        Public Shared Sub Update(sets As String, whereAnd As String)
            ' whereAnd must begin with AND. An empty one updates every sd row.
            NonQuery(myCon, $"UPDATE sd SET {sets} WHERE 1=1 {whereAnd}", WSREC.DBDir)
        End Sub
    End Class

    Public Class DoctorData
        Public Shared Function GetList(columns As String, whereOrder As String) As List(Of DoctorModel)
            ' whereOrder follows WHERE 1=1, so it may hold AND conditions followed by an ORDER BY.
            Return RowModel.ListOf(Of DoctorModel)(Query(myCon, $"SELECT {columns} FROM doctor WHERE 1=1 {whereOrder}", WSREC.DBDir))
        End Function

        ''' <summary>Site (saup) of the room on ymd.</summary>
        Public Shared Function GetSaup(jinchal As String, ymd As String) As String
            ' Doctor rows are dated. The site comes from the latest row on or before ymd.
            Dim dt = Query(myCon, "SELECT doctor_saup FROM doctor WHERE doctor_code = @c AND doctor_ymd <= @y ORDER BY doctor_ymd DESC LIMIT 1", WSREC.DBDir, "@c", jinchal, "@y", ymd)
            ' & "" turns a NULL column into text before trimming. No matching row gives "".
            Return If(dt.Rows.Count > 0, Trim(dt.Rows(0)(0) & ""), "")
        End Function
    End Class

    Public Class BaseListData
        Public Shared Function GetList(columns As String, whereAnd As String) As List(Of BaseListModel)
            Return RowModel.ListOf(Of BaseListModel)(Query(myCon, $"SELECT {columns} FROM baselist WHERE 1=1 {whereAnd}", WSREC.DBDir))
        End Function

        ''' <summary>Health-check link settings (baselist group KHealth).</summary>
        Public Shared ReadOnly Property KHealth As KHealthR
            Get
                ' Each read builds a new KHealthR, whose field initialisers query the baselist
                ' there and then, so settings are never cached between reads.
                Return New KHealthR
            End Get
        End Property
        Public Class KHealthR
            ''' <summary>
            ''' Each switch is the bl_myung of its item in group KHealth, read through IsTrue.
            ''' </summary>
            Public 사용여부 As Boolean = IsTrue(clsBaseList.Seeks("KHealth", "사용여부", "bl_myung"))
            Public 개인정보재동의 As Boolean = IsTrue(clsBaseList.Seeks("KHealth", "개인정보재동의", "bl_myung"))
        End Class

        ''' <summary>Socket daemon (click desk) settings (baselist group SocketDaemon).</summary>
        Public Shared ReadOnly Property SocketDaemon As SocketDaemonR
            Get
                ' As with KHealth, each read of the property queries baselist again.
                Return New SocketDaemonR
            End Get
        End Property
        Public Class SocketDaemonR
            Public ID As String = clsBaseList.Seeks("SocketDaemon", "ID", "bl_myung")
        End Class
    End Class

    Public Class MRFormData
        Public Shared Function GetList(columns As String, whereOrder As String) As List(Of MRFormModel)
            Return RowModel.ListOf(Of MRFormModel)(Query(myCon, $"SELECT {columns} FROM mrform WHERE 1=1 {whereOrder}", WSREC.DBDir))
        End Function

        Public Shared Function GetModel(code As String, columns As String, Optional whereAnd As String = Nothing) As MRFormModel
            ' whereAnd is placed before LIMIT 1, so it can narrow the match but the first matching
            ' row wins.
            Dim dt = Query(myCon, $"SELECT {columns} FROM mrform WHERE mrf_code = @c {whereAnd} LIMIT 1", WSREC.DBDir, "@c", code)
            Return New MRFormModel(If(dt.Rows.Count > 0, dt.Rows(0), Nothing))
        End Function
    End Class

    ''' <summary>Writes an EMR form's layout and attribute files under BasePath\temp.</summary>
    Public Class EMRFormData
        Private Shared Function TempFile(name As String) As String
            Dim dir = Path.Combine(BasePath, "temp")
            ' CreateDirectory does nothing when the folder already exists, so this can run before
            ' every write.
            Directory.CreateDirectory(dir)
            Return Path.Combine(dir, name)
        End Function

        ''' <summary>Layout (spread) file F&lt;code&gt;.&lt;etc3 or ss7&gt;; "" when there is none.</summary>
        Public Shared Function FssFileCreate(file As Byte(), code As String, etc3 As String) As String
            ' With no bytes, no file is written and "" is returned.
            If file Is Nothing OrElse file.Length = 0 Then Return ""
            ' The extension is etc3 trimmed and stripped of leading dots, or ss7 when etc3 is
            ' blank. Code 12 with ".xls" gives F12.xls.
            Dim f = TempFile("F" & code & "." & If(Trim(etc3 & "") = "", "ss7", Trim(etc3).TrimStart("."c)))
            ' The same code always maps to the same name, so an earlier file is overwritten.
            IO.File.WriteAllBytes(f, file)
            Return f
        End Function

        Public Shared Function XmlFileCreate(code As String, xml As String) As String
            ' Blank or Nothing xml writes no file and returns "".
            If Trim(xml & "") = "" Then Return ""
            Dim f = TempFile("F" & code & ".xml")
            IO.File.WriteAllText(f, xml)
            Return f
        End Function
    End Class

    ''' <summary>Tests ordered at reception (optometry); op_dc '1' = cancelled.</summary>
    Public Class OptometryData
        ''' <summary>Rows by the given keys (Nothing = any); dc "0" leaves out cancelled rows.</summary>
        Public Shared Function GetList(Optional chart As String = Nothing, Optional ymd As String = Nothing, Optional saup As String = Nothing,
                                       Optional jinchal As String = Nothing, Optional kind As String = Nothing, Optional dc As String = Nothing,
                                       Optional whereAnd As String = "", Optional orderBy As String = "") As List(Of OptometryModel)
            Dim keys = {("op_chart", chart), ("op_ymd", ymd), ("op_saup", saup), ("op_jinchal", jinchal), ("op_kind", kind)}.Where(Function(k) k.Item2 IsNot Nothing).ToList
            Dim args = keys.SelectMany(Function(k) New Object() {"@" & k.Item1, k.Item2}).ToArray
            ' dc "0" leaves out cancelled rows, Nothing applies no filter, and any other value
            ' keeps only cancelled rows. whereAnd goes in as text. ORDER BY is added only for a
            ' non-empty orderBy, and Nothing counts as empty.
            Dim sql = "SELECT * FROM optometry WHERE 1=1 " & String.Concat(keys.Select(Function(k) $" AND {k.Item1} = @{k.Item1}")) &
                      If(dc = "0", " AND op_dc <> '1'", If(dc Is Nothing, "", " AND op_dc = '1'")) & " " & whereAnd & If(orderBy <> "", " ORDER BY " & orderBy, "")
            Return RowModel.ListOf(Of OptometryModel)(Query(myCon, sql, WSREC.DBDir, args))
        End Function

        Public Shared Function GetAutoFromChartAndYmd(chart As String, ymd As String) As Long
            Dim dt = Query(myCon, "SELECT op_auto FROM optometry WHERE op_chart = @c AND op_ymd = @y AND op_dc <> '1' ORDER BY op_auto DESC LIMIT 1", WSREC.DBDir, "@c", chart, "@y", ymd)
            ' The highest op_auto among the chart's non-cancelled rows that day, or 0 when there
            ' is none.
            Return If(dt.Rows.Count > 0, CLng(dt.Rows(0)(0)), 0)
        End Function

        Public Shared Sub Update2(auto As Long, userId As String, sets As String)
            ' sets is SQL text. The user and a yyyyMMddHHmmss stamp from the database clock are
            ' added after it.
            NonQuery(myCon, $"UPDATE optometry SET {sets}, op_upuser = @u, op_update = DATE_FORMAT(NOW(), '%Y%m%d%H%i%s') WHERE op_auto = @a", WSREC.DBDir, "@u", userId, "@a", auto)
        End Sub

        ''' <summary>Cancels the row auto, or with auto 0 every row of chart on ymd.</summary>
        Public Shared Sub Delete(userId As String, auto As Long, chart As String, ymd As String)
            ' A non-zero auto cancels just that row, while 0 cancels the chart's rows on ymd. Rows
            ' already cancelled keep their first cancel user and time. All four parameters are
            ' passed in either case.
            NonQuery(myCon, "UPDATE optometry SET op_dc = '1', op_dcuser = @u, op_dcdate = DATE_FORMAT(NOW(), '%Y%m%d%H%i%s') WHERE op_dc <> '1' AND " &
                     If(auto <> 0, "op_auto = @a", "op_chart = @c AND op_ymd = @y"), WSREC.DBDir, "@u", userId, "@a", auto, "@c", chart, "@y", ymd)
        End Sub
    End Class

    Public Class GumjinManager
        ''' <summary>Health-check items of a person for the year of ymd: item name -> 수검/미수검.</summary>
        Public Shared Function ConvertStatus(eiAuto As Integer, ymd As String) As Dictionary(Of String, String)
            Dim d As New Dictionary(Of String, String)
            ' Reads the exam database rather than WSREC.DBDir. The year is the first four
            ' characters of ymd.
            For Each r As DataRow In Query(myCon, "SELECT eg_hc_tgt_pttn_nm, eg_sugumyn FROM exam_gumjin WHERE eg_eiauto = @a AND eg_bz_yyyy = @y ORDER BY eg_auto", "exam",
                                           "@a", eiAuto, "@y", Left(ymd & "", 4)).Rows
                ' Items with the same name overwrite earlier ones, so the row with the highest
                ' eg_auto wins. Only Y, in either case, counts as 수검; NULL or anything else gives
                ' 미수검.
                d(Trim(r(0) & "")) = If(UCase(r(1) & "") = "Y", "수검", "미수검")
            Next
            Return d
        End Function
    End Class

    ''' <summary>
    ''' The numbers are what goes into the log table's kind column.
    ''' </summary>
    Public Enum SaveLogKind
        Insert = 10
        Update = 20
        Delete = 30
    End Enum

    ''' <summary>Row history: copies rows of a table into &lt;table&gt;log with the kind, user and time.</summary>
    Public Class CsLog
        Public Shared Sub Save(db As String, table As String, kind As SaveLogKind, userId As String, whereAnd As String)
            ' Backticks are removed from the name before it is wrapped in backticks below.
            Dim t = table.Replace("`", "")
            ' The first call creates the log table holding the source columns plus three log
            ' columns, with LIMIT 0 copying structure only. Table wj gives wjlog with wj_logkind,
            ' wj_loguser and wj_logtime. Later calls leave it unchanged.
            NonQuery(myCon, $"CREATE TABLE IF NOT EXISTS `{t}log` SELECT t.*, 0 AS {t}_logkind, CAST('' AS CHAR(20)) AS {t}_loguser, CAST('' AS CHAR(14)) AS {t}_logtime FROM `{t}` t LIMIT 0", db)
            ' Copies the matching rows as they stand at the call. This relies on the log table
            ' still having the source columns in the same order, followed by the three log
            ' columns. An empty whereAnd copies every row.
            NonQuery(myCon, $"INSERT INTO `{t}log` SELECT t.*, @k, @u, DATE_FORMAT(NOW(), '%Y%m%d%H%i%s') FROM `{t}` t WHERE 1=1 {whereAnd}", db, "@k", CInt(kind), "@u", userId & "")
        End Sub
    End Class

    ''' <summary>Switches kept per PC in BasePath\suclient.ini, section SettingsBool.</summary>
    Public Class SettingsBool
        Public Shared Property 접수실_개인정보동의_웹서명 As Boolean
            Get
                ' Each get reads the ini file again; nothing is kept in memory.
                Return IsTrue(IniFile_Read(BasePath & "\suclient.ini", "SettingsBool", "접수실_개인정보동의_웹서명"))
            End Get
            Set(value As Boolean)
                ' Stored as Y or N, which the getter reads back through IsTrue.
                IniFile_Write(BasePath & "\suclient.ini", "SettingsBool", "접수실_개인정보동의_웹서명", If(value, "Y", "N"))
            End Set
        End Property
    End Class

    Public Class WjData
        ''' <summary>The wj row of a chart (hasData False when none); decrypt adds the plain resident number as wj_jumin.</summary>
        Public Shared Function GetModel(chart As String, columns As String, Optional whereAnd As String = Nothing, Optional decrypt As Boolean = False) As WjModel
            ' With decrypt, the SQL expression Decryptsql builds from wj_jumin is added to the
            ' column list.
            Dim cols = If(decrypt, columns & ", " & Decryptsql("wj_jumin", "wj_jumindec"), columns)
            Dim dt = Query(myCon, $"SELECT {cols} FROM wj WHERE wj_chart = @c {whereAnd} LIMIT 1", WSREC.DBDir, "@c", chart)
            Return New WjModel(If(dt.Rows.Count > 0, dt.Rows(0), Nothing))
        End Function
    End Class

    Public Class CsText
        ''' <summary>Display text of a registered-disease index (nmsgdis.ndis_index).</summary>
        Public Shared Function GetNmsgDisIndex(disIndex As String, Optional special As String = "") As String
            ' The index is trimmed and upper-cased first, so "a" matches "A". Unknown values fall
            ' through to "".
            Select Case UCase(Trim(disIndex & ""))
                ' Special "01" or "02" is numbered through Val, so "02" gives 제2형. Any other
                ' special gives the plain text.
                Case "6" : Return If(Trim(special) = "01" OrElse Trim(special) = "02", "제" & Val(special) & "형 당뇨병환자 대상자", "당뇨병환자 대상자")
                Case "1" : Return "희귀난치대상자"
                Case "2" : Return "산정특례(희귀)등록대상자"
                Case "3" : Return "차상위대상자"
                Case "4" : Return "산정특례(암)등록대상자"
                Case "5" : Return "산정특례(화상)등록대상자"
                Case "7" : Return "동일성분 의약품 제한자"
                Case "8" : Return "자가도뇨 카테타 대상자"
                Case "9" : Return "산정특례(결핵)등록대상자"
                Case "A" : Return "노인틀니 대상자(상악)"
                Case "B" : Return "노인틀니 대상자(하악)"
                Case "C" : Return "임플란트 대상자정보1"
                Case "D" : Return "임플란트 대상자정보2"
                Case "E" : Return "산정특례(극희귀)등록 대상자"
                Case "F" : Return "산정특례(상세불명희귀)등록 대상자"
                Case "G" : Return "보훈대상자"
                Case "H" : Return "조산아 및 저체중출생아 등록대상자"
                Case "I", "J", "K", "L" : Return "산정특례(중복암)등록 대상자" & (Asc(UCase(disIndex)) - Asc("G"))
                Case "M" : Return "요양기관별 산정특례(결핵)등록 대상자"
                Case "N" : Return "산정특례(중증치매)등록 대상자"
                Case "O" : Return "산정특례(중증난치)등록 대상자"
                Case "P" : Return "산정특례(기타염색체)등록 대상자"
                Case "Q" : Return "산정특례(잠복결핵)등록 대상자"
            End Select
            Return ""
        End Function
    End Class

    ''' <summary>Basic exams (kc): the grid layout, its reference ranges and saving the grid.</summary>
    Public Class KcData
        ' Column header, lower and upper normal value (NaN = none) of kc1..kc10.
        Private Shared ReadOnly Items As (Title As String, Low As Double, High As Double)() = {
            ("신장", Double.NaN, Double.NaN), ("체중", Double.NaN, Double.NaN), ("체온", 35.5, 37.5), ("수축기혈압", 90, 139),
            ("이완기혈압", 60, 89), ("맥박", 60, 100), ("호흡", 12, 20), ("혈당", 70, 139), ("산소포화도", 95, 100), ("BMI", 18.5, 24.9)}
        ' The chart KichoDisplay showed last.
        Private Shared LoadedChart As String = ""

        ''' <summary>kc rows of a chart, newest first.</summary>
        Public Shared Function GetDisplayList(chart As String) As List(Of KcModel)
            ' Remembered so that SpreadSave.DataChanged can tell whether the sheet still shows
            ' this chart.
            LoadedChart = chart
            Return Stored(chart)
        End Function

        Private Shared Function Stored(chart As String) As List(Of KcModel)
            ' Newest date first, and newest time within a date.
            Return RowModel.ListOf(Of KcModel)(Query(myCon, "SELECT * FROM kc WHERE kc_chart = @c ORDER BY kc_ymd DESC, kc_kctime DESC", WSREC.DBDir, "@c", chart))
        End Function

        Public Class View
            ''' <summary>Columns: 일자, 시간, then kc1..kc10 (Tag = field name); the sheet's UserName column after them stays.</summary>
            Public Shared Sub SetColumnHeader(sheet As Object)
                ' Twelve headers: 일자 and 시간, then the ten Items in order, tagged kc1 to kc10.
                Dim heads = {("일자", "ymd"), ("시간", "kctime")}.Concat(Items.Select(Function(x, i) (x.Title, "kc" & (i + 1)))).ToArray
                For c = 0 To heads.Length - 1
                    sheet.ColumnHeader.Columns(c).Label = heads(c).Item1
                    sheet.ColumnHeader.Columns(c).Tag = heads(c).Item2
                Next
            End Sub

            Public Shared Sub SetSheetData(sheet As Object, list As List(Of KcModel), startRow As Integer)
                For i = 0 To list.Count - 1
                    ' The user name goes in the column after the values. The row Tag keeps the
                    ' loaded model, which SpreadSave reads back.
                    Dim r = startRow + i, v = list(i).Values
                    sheet.Cells(r, 0).Value = Dtrim(list(i).ymd)
                    ' A colon goes after each digit pair that another digit follows: 093015 shows
                    ' as 09:30:15 and 0930 as 09:30.
                    sheet.Cells(r, 1).Value = System.Text.RegularExpressions.Regex.Replace(Trim(list(i).kctime), "(\d\d)(?=\d)", "$1:")
                    sheet.Cells(r, Items.Length + 2).Value = list(i).username
                    sheet.Rows(r).Tag = list(i)
                    For c = 0 To v.Length - 1
                        sheet.Cells(r, c + 2).Value = v(c)
                        SetDisplayFontColorAsOption(sheet, r, c + 2, Items(c).Title, v(c))
                    Next
                Next
            End Sub

            ''' <summary>Red above, blue below the normal range of the item titled title, black inside.</summary>
            Public Shared Sub SetDisplayFontColorAsOption(sheet As Object, row As Integer, col As Integer, title As String, text As String)
                ' With no matching title, FirstOrDefault returns a tuple whose Title is Nothing,
                ' and the text stays black.
                Dim it = Items.FirstOrDefault(Function(x) x.Title = title)
                ' Val reads only the leading number, so text with no leading number counts as 0.
                Dim v = Val(text & "")
                ' A NaN bound makes its comparison False, so items without a range stay black. 체온
                ' 38 shows red and 35 shows blue.
                sheet.Cells(row, col).ForeColor = If(it.Title Is Nothing OrElse Trim(text & "") = "", Color.Black,
                    If(v > it.High, Color.Red, If(v < it.Low, Color.Blue, Color.Black)))
            End Sub
        End Class

        ''' <summary>Compares the grid with what was shown and writes the differences.</summary>
        Public Class SpreadSave
            ' Sheet rows: ymd, time and the ten values; and the loaded row each was filled from (its Tag).
            Private ReadOnly rows As New List(Of String()), olds As New List(Of KcModel)
            Public ReadOnly DataChange As Boolean

            ''' <summary>
            ''' Snapshots each row's twelve texts and its loaded model before the tags are cleared.
            ''' Save and DataChanged work only from this snapshot.
            ''' </summary>
            Public Sub New(sheet As Object)
                For r = 0 To sheet.RowCount - 1
                    rows.Add(Enumerable.Range(0, Items.Length + 2).Select(Function(c) Trim(sheet.Cells(r, c).Text & "")).ToArray)
                    olds.Add(TryCast(sheet.Rows(r).Tag, KcModel))
                    ' The caller clears the sheet after this save: its rows show no loaded row any more.
                    sheet.Rows(r).Tag = Nothing
                Next
                ' Worked out once here; later edits to the sheet do not change it.
                DataChange = Enumerable.Range(0, rows.Count).Any(Function(r) Changed(r))
            End Sub

            ' The date and time a row is stored under, as shown: HH:mm gets the clock's seconds (two entries in one
            ' minute stay apart), a blank date or time today's or the clock's; a loaded row's own time stays as it is.
            Private Function Key(r As Integer) As (ymd As String, kctime As String)
                ' Colons are stripped from the time, so 09:30 becomes 0930.
                Dim ymd = Mtrim(rows(r)(0)), t = Replace(rows(r)(1), ":", "")
                If t = "" Then
                    t = Format(Now, "HHmmss")
                ElseIf t.Length = 4 AndAlso (olds(r) Is Nothing OrElse t <> olds(r).kctime) Then
                    t &= Format(Now, "ss")
                End If
                ' A date that is not 8 characters after Mtrim becomes today.
                Return (If(ymd.Length = 8, ymd, Format(Now, "yyyyMMdd")), t)
            End Function

            Private Function Changed(r As Integer) As Boolean
                Dim o = olds(r), v = rows(r).Skip(2).ToArray
                ' A new row counts only when it has a value. A loaded row counts when any value or
                ' its date and time differ.
                If o Is Nothing Then Return v.Any(Function(x) x <> "")
                Return Not v.SequenceEqual(o.Values) OrElse Not Key(r).Equals((o.ymd, o.kctime))
            End Function

            ''' <summary>True when a kc row still on the sheet was changed or deleted elsewhere since it was shown.</summary>
            Public Function DataChanged(chart As String) As Boolean
                Dim cur = Stored(chart)
                ' The sheet showed another chart, so any stored row for this one counts as a
                ' change.
                If chart <> LoadedChart Then Return cur.Count > 0
                ' Each loaded row must still exist with the same date, time and all ten values.
                Return olds.Any(Function(o) o IsNot Nothing AndAlso
                    Not cur.Any(Function(m) m.ymd = o.ymd AndAlso m.kctime = o.kctime AndAlso m.Values.SequenceEqual(o.Values)))
            End Function

            ''' <summary>Inserts new rows, updates edited ones and deletes emptied ones.</summary>
            Public Sub Save(chart As String, yuhyung As String, userId As String)
                ' Builds kc_kc1 = @k1 through kc_kc10 = @k10.
                Dim cols = String.Join(", ", Enumerable.Range(1, Items.Length).Select(Function(i) $"kc_kc{i} = @k{i}"))
                For r = 0 To rows.Count - 1
                    If Not Changed(r) Then Continue For
                    Dim o = olds(r), v = rows(r).Skip(2).ToArray, k = Key(r)
                    ' & "" turns Nothing into "" for these parameters.
                    Dim args As New List(Of Object) From {"@c", chart, "@yu", yuhyung & "", "@u", userId & ""}
                    For i = 0 To v.Length - 1
                        args.AddRange({"@k" & (i + 1), v(i)})
                    Next
                    If o Is Nothing Then
                        args.AddRange({"@y", k.ymd, "@t", k.kctime})
                        NonQuery(myCon, $"INSERT INTO kc SET kc_chart = @c, kc_ymd = @y, kc_kctime = @t, kc_yuhyung = @yu, kc_username = @u, {cols}", WSREC.DBDir, args.ToArray)
                    Else
                        ' The old key finds the stored row; the new key may move it to another
                        ' date or time.
                        args.AddRange({"@y", o.ymd, "@t", o.kctime, "@ny", k.ymd, "@nt", k.kctime})
                        ' A loaded row whose ten values are all blank is deleted instead of
                        ' updated.
                        NonQuery(myCon, If(v.All(Function(x) x = ""), "DELETE FROM kc WHERE kc_chart = @c AND kc_ymd = @y AND kc_kctime = @t",
                                 $"UPDATE kc SET kc_ymd = @ny, kc_kctime = @nt, kc_yuhyung = @yu, kc_username = @u, {cols} WHERE kc_chart = @c AND kc_ymd = @y AND kc_kctime = @t"), WSREC.DBDir, args.ToArray)
                    End If
                Next
            End Sub
        End Class
    End Class

    Namespace modInterface
        ''' <summary>Helpers reached through the common module.</summary>
        Public Class Ref
            Public Shared ReadOnly CspModCommon As New BarcodePrinter
        End Class

        ''' <summary>Prints a patient label: name, chart number and the chart as a Code 39 barcode.</summary>
        Public Class BarcodePrinter
            ''' <summary>
            ''' Each character's position here selects the pattern at the same position in Patterns.
            ''' </summary>
            Private Const Chars = "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ-. *"
            ' Code 39 patterns (bar, space alternating; 1 = wide) of Chars.
            Private Shared ReadOnly Patterns As String() = (
                "000110100 100100001 001100001 101100000 000110001 100110000 001110000 000100101 100100100 001100100 " &
                "100001001 001001001 101001000 000011001 100011000 001011000 000001101 100001100 001001100 000011100 " &
                "100000011 001000011 101000010 000010011 100010010 001010010 000000111 100000110 001000110 000010110 " &
                "110000001 011000001 111000000 010010001 110010000 011010000 010000101 110000100 011000100 010010100").Split(" "c)

            Public Sub PatientBarCode(chart As String, x As String, y As String, showMsg As Boolean)
                chart = Trim(chart & "")
                If chart = "" Then
                    If showMsg Then Msg("차트번호가 없습니다.")
                    Return
                End If
                ' With showMsg False the label prints without asking.
                If showMsg AndAlso Msg(chart & " 환자 바코드를 출력하시겠습니까?", Windows.Forms.MessageBoxButtons.YesNo, 1, "") <> Windows.Forms.DialogResult.Yes Then Return
                ' A chart with no wj row prints with an empty name.
                Dim name = One2("SELECT wj_suname FROM wj WHERE wj_chart = @c", chart)
                Try
                    Using doc As New Printing.PrintDocument
                        AddHandler doc.PrintPage, Sub(s, e)
                                                      Dim px = 10.0F, narrow = 1.5F
                                                      ' The chart is upper-cased and framed by * at both
                                                      ' ends.
                                                      For Each ch In "*" & chart.ToUpper & "*"
                                                          ' A character missing from Chars gives -1, which Max
                                                          ' turns into the first pattern.
                                                          Dim p = Patterns(Math.Max(0, Chars.IndexOf(ch)))
                                                          For i = 0 To 8
                                                              ' A 1 draws three narrow units wide, a 0 one unit.
                                                              ' Even positions are bars, filled from 30 to 70 down
                                                              ' the page; odd positions are spaces, which only
                                                              ' advance px.
                                                              Dim w = If(p(i) = "1"c, narrow * 3, narrow)
                                                              If i Mod 2 = 0 Then e.Graphics.FillRectangle(Brushes.Black, px, 30, w, 40)
                                                              px += w
                                                          Next
                                                          ' A narrow gap separates characters.
                                                          px += narrow
                                                      Next
                                                      Using f As New Font("Gulim", 9)
                                                          e.Graphics.DrawString(name & "  " & chart, f, Brushes.Black, 10, 10)
                                                      End Using
                                                  End Sub
                        ' Prints to the document's default printer without a dialog. Any failure
                        ' goes to ErrLog with showMsg.
                        doc.Print()
                    End Using
                Catch ex As Exception
                    ErrLog("modInterface", "PatientBarCode", ex.Message, showMsg)
                End Try
            End Sub

            Private Shared Function One2(sql As String, chart As String) As String
                Dim dt = Query(myCon, sql, WSREC.DBDir, "@c", chart)
                ' & "" turns NULL into text. No row gives "".
                Return If(dt.Rows.Count > 0, Trim(dt.Rows(0)(0) & ""), "")
            End Function
        End Class
    End Namespace

    ' Types the code imports without using a member.
    Public Class clsCalcModule
    End Class
    Public Class DbHelper
    End Class
    Public Class GlobalVariable
    End Class
    Public Class clsCommSeverQuery
    End Class
    Public Class CommonFunctions
    End Class
    Public Class clsCommClinic
    End Class
    Public Class clsCommFunction
    End Class
    Public Class clsDB
    End Class
    Public Class clsGetReceipt
    End Class
    Public Class clsList
    End Class
    Public Class clsReceipt
    End Class
End Namespace
