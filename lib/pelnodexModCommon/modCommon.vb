Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports pelnodexVarSetup.clsVarSetup

Namespace pelnodexModCommon
    ''' <summary>
    ''' The shared connection, the setup loaded from it and the common helpers of the maker's programs.
    ''' The host assigns myCon (open) and calls SetupLoad once before anything else runs.
    ''' </summary>
    Public Module modCommon
        Public myCon As MySqlConnection
        Public WSREC As SuRec
        Public WKSREC(99) As KwaSuRec
        Public BaseListR As New clsBaseListR
        ''' <summary>Program folder, without a trailing separator.</summary>
        Public BasePath As String = ""
        Public USERNAME As String = ""
        Public COMNAME As String = Environment.MachineName
        Public COMIP As String = ""
        ' Key of the resident-number encryption (setup '00'/'EncKey').
        Private EncKey As String = ""

#Region "Setup"
        ''' <summary>Fills WSREC, WKSREC, BaseListR, BasePath, COMIP from the setup tables of myCon's database.</summary>
        Public Sub SetupLoad(Optional ByVal bPath As String = "")
            BasePath = If(bPath <> "", bPath, AppDomain.CurrentDomain.BaseDirectory).TrimEnd("\"c, "/"c)
            If myCon.State <> ConnectionState.Open Then myCon.Open()
            WSREC = New SuRec With {.DBDir = myCon.Database}
            For i = 0 To WKSREC.Length - 1
                WKSREC(i) = New KwaSuRec
            Next
            ' ValueType, not Object: Visual Basic copies a boxed structure held in an Object variable on each use.
            Dim ws As ValueType = WSREC
            For Each r As DataRow In My_SELECT(myCon, "SELECT su_kwamok, su_no, su_value FROM setup", WSREC.DBDir).Rows
                Dim kwa As String = r("su_kwamok") & "", no As String = r("su_no") & "", v As String = r("su_value") & ""
                If kwa = "00" Then
                    ' Numbered setups are su_no 'NNN' -> SetupNNN; the NHIS password (Setup63) is kept in '080'.
                    Dim name As String = If(no = "080", "Setup63", If(IsNumeric(no), "Setup" & CInt(no), no))
                    If name = "EncKey" Then EncKey = v Else SetField(ws, name, v)
                ElseIf IsNumeric(kwa) AndAlso CInt(kwa) < WKSREC.Length Then
                    Dim k As ValueType = WKSREC(CInt(kwa))
                    SetField(k, If(IsNumeric(no), "kSetup" & CInt(no), no), v)
                    WKSREC(CInt(kwa)) = CType(k, KwaSuRec)
                End If
            Next
            WSREC = CType(ws, SuRec)
            If WSREC.JinryoDir = "" Then WSREC.JinryoDir = "jinryo"
            If WSREC.MisDir = "" Then WSREC.MisDir = WSREC.JinryoDir
            BaseListR = New clsBaseListR
            Try
                COMIP = Net.Dns.GetHostAddresses(COMNAME).FirstOrDefault(Function(a) a.AddressFamily = Net.Sockets.AddressFamily.InterNetwork)?.ToString & ""
            Catch
            End Try
        End Sub

        Private Sub SetField(target As ValueType, name As String, value As String)
            Dim f = target.GetType().GetField(name, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase)
            If f Is Nothing Then Return
            If f.FieldType Is GetType(Boolean) Then
                f.SetValue(target, IsTrue(value))
            Else
                f.SetValue(target, value)
            End If
        End Sub

        Friend Function IsTrue(v As String) As Boolean
            Return {"Y", "1", "TRUE", "T"}.Contains(UCase(Trim(v & "")))
        End Function

        ''' <summary>Base-list (baselist) settings grouped by bl_gubun; each item is bl_code, its value bl_myung.</summary>
        Public Class clsBaseListR
            Public 실손보험청구 As New 실손보험청구R, 검진실 As New 검진실R, 접수실 As New 접수실R, EMR서식 As New EMR서식R
            Public Class 실손보험청구R
                Public IP As String = S("실손보험청구", "IP"), Port As Integer = Val(S("실손보험청구", "Port"))
                Public ClwaitTime As String = S("실손보험청구", "ClwaitTime"), CIGWdrive As String = S("실손보험청구", "CIGWdrive")
                Public CIcorpName As String = S("실손보험청구", "CIcorpName")
                Public ReadOnly Property IsIPExists As Boolean
                    Get
                        Return Net.IPAddress.TryParse(IP, Nothing) AndAlso Port > 0
                    End Get
                End Property
            End Class
            Public Class 검진실R
                Public 검진사용 As Boolean = IsTrue(S("검진실", "검진사용")), 검진기관기호 As String = S("검진실", "검진기관기호")
                Public 자격확인API인증키 As String = S("검진실", "자격확인API인증키")
            End Class
            Public Class 접수실R
                Public 예약구분 As String = S("접수실", "예약구분"), 접수구분 As New 접수구분R
                Public Class 접수구분R
                    Public 사용 As Boolean = IsTrue(S("접수실", "접수구분"))
                    ''' <summary>The reception kinds: bl_myung of the rows of group '접수구분', by bl_code.</summary>
                    Public list As List(Of String) = If(myCon Is Nothing, New List(Of String),
                        BaseListData.GetList("bl_myung", "AND bl_gubun = '접수구분' ORDER BY bl_code").Select(Function(x) x.myung).ToList)
                End Class
            End Class
            Public Class EMR서식R
                Public Web연동동의서서명사용연동 As Boolean = IsTrue(S("EMR서식", "Web연동동의서서명사용연동"))
            End Class
            Private Shared Function S(group As String, name As String) As String
                Return clsBaseList.Seeks(group, name, "bl_myung")
            End Function
        End Class

        Public Class clsBaseList
            ''' <summary>Column `col` of the baselist row (group, name); "" when missing.</summary>
            Public Shared Function Seeks(group As String, name As String, col As String) As String
                If myCon Is Nothing Then Return ""
                Dim dt = Query(myCon, $"SELECT `{col.Replace("`", "")}` FROM baselist WHERE bl_gubun = @g AND bl_code = @c", WSREC.DBDir, "@g", group, "@c", name)
                Return If(dt.Rows.Count > 0, Trim(dt.Rows(0)(0) & ""), "")
            End Function
        End Class
#End Region

#Region "Database"
        ' Switches con to db ("" = stay) and returns the schema to switch back to.
        Private Function UseDb(con As MySqlConnection, db As String) As String
            If con.State <> ConnectionState.Open Then con.Open()
            Dim before = con.Database
            If db <> "" AndAlso Not String.Equals(db, before, StringComparison.OrdinalIgnoreCase) Then con.ChangeDatabase(db)
            Return before
        End Function

        Private Sub BackDb(con As MySqlConnection, before As String)
            If before <> "" AndAlso con.State = ConnectionState.Open AndAlso con.Database <> before Then con.ChangeDatabase(before)
        End Sub

        ''' <summary>Runs a parameterised SELECT (name, value pairs) in db.</summary>
        Friend Function Query(con As MySqlConnection, sql As String, db As String, ParamArray args() As Object) As DataTable
            Dim before = UseDb(con, db)
            Try
                Using cmd As New MySqlCommand(sql, con), da As New MySqlDataAdapter(cmd)
                    For i = 0 To args.Length - 2 Step 2
                        cmd.Parameters.AddWithValue(args(i), args(i + 1))
                    Next
                    Dim dt As New DataTable
                    da.Fill(dt)
                    Return dt
                End Using
            Catch ex As Exception
                ErrLog2(ex.Message & " : " & sql, True)
                Throw
            Finally
                BackDb(con, before)
            End Try
        End Function

        ''' <summary>Runs a parameterised statement (name, value pairs) in db; returns LAST_INSERT_ID.</summary>
        Friend Function NonQuery(con As MySqlConnection, sql As String, db As String, ParamArray args() As Object) As Long
            Dim before = UseDb(con, db)
            Try
                Using cmd As New MySqlCommand(sql, con)
                    For i = 0 To args.Length - 2 Step 2
                        cmd.Parameters.AddWithValue(args(i), args(i + 1))
                    Next
                    cmd.ExecuteNonQuery()
                    Return cmd.LastInsertedId
                End Using
            Catch ex As Exception
                ErrLog2(ex.Message & " : " & sql, True)
                Throw
            Finally
                BackDb(con, before)
            End Try
        End Function

        Public Function My_SELECT(con As MySqlConnection, sql As String, Optional db As String = "") As DataTable
            Return Query(con, sql, db)
        End Function

        ''' <summary>Runs INSERT/UPDATE/DELETE/REPLACE; lastId receives the auto id of an insert.</summary>
        Public Sub My_EXECUTE(con As MySqlConnection, sql As String, Optional db As String = "", Optional ByRef lastId As Long = 0)
            lastId = NonQuery(con, sql, db)
        End Sub

        ''' <summary>SELECT as a reader; con stays on db until the reader is closed.</summary>
        Public Function My_Reader(con As MySqlConnection, sql As String, Optional db As String = "") As MySqlDataReader
            UseDb(con, db)
            Return New MySqlCommand(sql, con).ExecuteReader()
        End Function

        Public Function GetDataTable(sql As String, Optional db As String = "") As DataTable
            Return My_SELECT(myCon, sql, db)
        End Function

        Public Sub Execute(sql As String, Optional db As String = "")
            My_EXECUTE(myCon, sql, db)
        End Sub

        Public Function TableExist(con As MySqlConnection, kind As String, db As String, table As String, Optional create As Boolean = False) As Boolean
            If db = "" Then db = con.Database
            Dim found = Query(con, "SELECT 1 FROM information_schema.tables WHERE table_schema = @d AND table_name = @t", "", "@d", db, "@t", table).Rows.Count > 0
            If found OrElse Not create Then Return found
            TableCreate(con, kind, db, table)
            Return TableExist(con, kind, db, table)
        End Function

        ''' <summary>
        ''' Makes a missing table from its template tpl_&lt;name without digits&gt; in db (jr/jy&lt;yyyyMM&gt;, sn&lt;yyyy&gt;,
        ''' kb&lt;yyyyMM&gt; ...); the history tables d/hd&lt;NNNNNNNN&gt; (kind "history"/"hhistory") use tpl_dd.
        ''' </summary>
        Public Sub TableCreate(con As MySqlConnection, kind As String, db As String, table As String)
            If db = "" Then db = con.Database
            If TableExist(con, kind, db, table) Then Return
            Dim tpl = If(kind Like "*history", "dd", Regex.Replace(table, "[0-9]+$", ""))
            tpl = "tpl_" & tpl.Substring(tpl.LastIndexOf("."c) + 1)
            If Not TableExist(con, "", db, tpl) Then
                ErrLog2($"TableCreate: no template {db}.{tpl} for {table}", True)
                Return
            End If
            NonQuery(con, $"CREATE TABLE IF NOT EXISTS `{db}`.`{table.Replace("`", "")}` LIKE `{db}`.`{tpl}`", "")
        End Sub
#End Region

#Region "SQL text"
        ''' <summary>Escapes text for use inside '...' in SQL.</summary>
        Public Function SqlStr(text As String, Optional mode As Integer = 0) As String
            Return MySqlHelper.EscapeString(text & "")
        End Function

        Public Function GetStr(text As String, Optional mode As Integer = 0) As String
            Return SqlStr(text, mode)
        End Function

        ''' <summary>SQL expression that encrypts a resident number (AES, deterministic, so it can be searched).</summary>
        Public Function Encryptsql(plain As String) As String
            Return $"AES_ENCRYPT('{SqlStr(plain)}', '{SqlStr(EncKey)}')"
        End Function

        ''' <summary>SELECT-list expression giving the decrypted text of column (plain values pass unchanged).</summary>
        Public Function Decryptsql(column As String, Optional [alias] As String = "") As String
            Return $"CAST(IFNULL(AES_DECRYPT({column}, '{SqlStr(EncKey)}'), {column}) AS CHAR)" & If([alias] <> "", " AS " & [alias], "")
        End Function

        ''' <summary>Decrypts on the client a value stored by Encryptsql and read as hex; other values are returned as they are.</summary>
        Public Function DecryptValue(value As String, encType As String) As String
            value = value & ""
            If encType & "" = "" OrElse value.Length = 0 OrElse value.Length Mod 32 <> 0 OrElse
               Not Regex.IsMatch(value, "^[0-9A-Fa-f]+$") Then Return value
            Try
                Dim key(15) As Byte
                Dim kb = Encoding.UTF8.GetBytes(EncKey)
                For i = 0 To kb.Length - 1
                    key(i Mod 16) = key(i Mod 16) Xor kb(i)
                Next
                Dim data = Enumerable.Range(0, value.Length \ 2).Select(Function(i) Convert.ToByte(value.Substring(i * 2, 2), 16)).ToArray
                Using aes = Security.Cryptography.Aes.Create()
                    aes.Mode = Security.Cryptography.CipherMode.ECB
                    aes.Key = key
                    Return Encoding.UTF8.GetString(aes.CreateDecryptor().TransformFinalBlock(data, 0, data.Length))
                End Using
            Catch
                Return value
            End Try
        End Function

        ''' <summary>Binary data as an SQL literal (0x...).</summary>
        Public Function Blob_To_Str(bytes As Byte()) As String
            If bytes Is Nothing OrElse bytes.Length = 0 Then Return "''"
            Return "0x" & BitConverter.ToString(bytes).Replace("-", "")
        End Function
#End Region

#Region "Messages, logs, INI"
        Public Function Msg(text As String, Optional buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional defaultButton As Integer = 1, Optional caption As String = "") As DialogResult
            Dim def = If(defaultButton = 2, MessageBoxDefaultButton.Button2, If(defaultButton = 3, MessageBoxDefaultButton.Button3, MessageBoxDefaultButton.Button1))
            Dim icon = If(buttons = MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxIcon.Question)
            Return MessageBox.Show(text, If(caption = "", Application.ProductName, caption), buttons, icon, def)
        End Function

        Private Sub WriteLog(file As String, line As String)
            Try
                If EncKey <> "" Then line = line.Replace(EncKey, "***")
                Dim dir = Path.Combine(If(BasePath = "", AppDomain.CurrentDomain.BaseDirectory, BasePath), "log")
                Directory.CreateDirectory(dir)
                IO.File.AppendAllText(Path.Combine(dir, file & Format(Now, "yyyyMMdd") & ".log"), Format(Now, "HH:mm:ss") & " " & line & vbCrLf)
            Catch
            End Try
        End Sub

        ''' <summary>Logs an error of program/procedure; show = also tell the user.</summary>
        Public Sub ErrLog(source As String, proc As String, message As String, Optional show As Boolean = False)
            WriteLog("err", $"[{source}] {proc} : {message}")
            If show Then Msg(proc & " : " & message, MessageBoxButtons.OK, 1, source)
        End Sub

        ''' <summary>One-line log entry: isError True for failures, False for traces.</summary>
        Public Sub ErrLog2(message As String, Optional isError As Boolean = True)
            WriteLog(If(isError, "err", "trace"), message)
        End Sub

        ''' <summary>The INI file as named, or the one in its folder whose name differs only in case, as Windows finds it.</summary>
        Private Function IniPath(file As String) As String
            Dim dir = Path.GetDirectoryName(file)
            If IO.File.Exists(file) OrElse Not Directory.Exists(dir) Then Return file
            Return If(Directory.GetFiles(dir).FirstOrDefault(Function(f) String.Equals(Path.GetFileName(f), Path.GetFileName(file), StringComparison.OrdinalIgnoreCase)), file)
        End Function

        Public Function IniFile_Read(file As String, section As String, key As String) As String
            Dim inSection = False
            file = IniPath(file)
            If Not IO.File.Exists(file) Then Return ""
            For Each raw In IO.File.ReadAllLines(file, Encoding.Default)
                Dim line = raw.Trim
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    inSection = String.Equals(line.Substring(1, line.Length - 2).Trim, section, StringComparison.OrdinalIgnoreCase)
                ElseIf inSection AndAlso line.Contains("=") AndAlso Not line.StartsWith(";") Then
                    Dim p = line.IndexOf("="c)
                    If String.Equals(line.Substring(0, p).Trim, key, StringComparison.OrdinalIgnoreCase) Then Return line.Substring(p + 1).Trim
                End If
            Next
            Return ""
        End Function

        Public Sub IniFile_Write(file As String, section As String, key As String, value As String)
            file = IniPath(file)
            Dim lines = If(IO.File.Exists(file), IO.File.ReadAllLines(file, Encoding.Default).ToList, New List(Of String))
            Dim sec = lines.FindIndex(Function(l) String.Equals(l.Trim, "[" & section & "]", StringComparison.OrdinalIgnoreCase))
            If sec < 0 Then
                lines.Add("[" & section & "]")
                lines.Add(key & "=" & value)
            Else
                Dim i = sec + 1
                Do While i < lines.Count AndAlso Not lines(i).Trim.StartsWith("[")
                    Dim p = lines(i).IndexOf("="c)
                    If p > 0 AndAlso String.Equals(lines(i).Substring(0, p).Trim, key, StringComparison.OrdinalIgnoreCase) Then
                        lines(i) = key & "=" & value
                        IO.File.WriteAllLines(file, lines, Encoding.Default)
                        Return
                    End If
                    i += 1
                Loop
                lines.Insert(i, key & "=" & value)
            End If
            IO.File.WriteAllLines(file, lines, Encoding.Default)
        End Sub

        ''' <summary>This PC's setting section/key in BasePath\suclient.ini.</summary>
        ''' <summary>Stores now as the last activity time (최종시간) that the auto-login check reads from SuClient.ini.</summary>
        Public Sub custTimeSave()
            IniFile_Write(BasePath & "\SuClient.ini", "0002", "최종시간", Format(Now, "yyyy-MM-dd HH:mm:ss"))
        End Sub

        Public Function clientSetupRead(section As String, key As String) As String
            Return IniFile_Read(BasePath & "\suclient.ini", section, key)
        End Function
#End Region

#Region "Lookups"
        Private Function One(sql As String, ParamArray args() As Object) As String
            Dim dt = Query(myCon, sql, WSREC.DBDir, args)
            Return If(dt.Rows.Count > 0, Trim(dt.Rows(0)(0) & ""), "")
        End Function

        ''' <summary>Name of code in a code group (baselist group = group); withCode puts the code in front.</summary>
        Public Function CodeMyungSeek(group As String, code As String, Optional withCode As Boolean = False, Optional pad As String = "", Optional flag As Boolean = False) As String
            Dim name = One("SELECT bl_myung FROM baselist WHERE bl_gubun = @g AND bl_code = @c", "@g", group, "@c", Trim(code & ""))
            ' With a pad character the code loses its leading pads and joins the name with a dot ("07" -> "7.자보").
            Return If(withCode, If(pad <> "", Trim(code & "").TrimStart(pad(0)) & ".", Trim(code & "") & " ") & name, name)
        End Function

        ''' <summary>kt_myung of a kt code (2-digit kind + code).</summary>
        Public Function ktMyungSeek(code As String) As String
            Return One("SELECT kt_myung FROM kt WHERE kt_code = @c", "@c", code)
        End Function

        ' The doctor (room) row valid on ymd.
        Private Function DoctorRow(jinchal As String, ymd As String, con As MySqlConnection) As DataRow
            Dim dt = Query(If(con, myCon), "SELECT * FROM doctor WHERE doctor_code = @c AND doctor_ymd <= @y AND (doctor_jungji = '' OR doctor_jungji >= @y) ORDER BY doctor_ymd DESC LIMIT 1",
                           WSREC.DBDir, "@c", jinchal, "@y", ymd)
            Return If(dt.Rows.Count > 0, dt.Rows(0), Nothing)
        End Function

        ''' <summary>Department (과목) code of a room on ymd.</summary>
        Public Function KwamokSeek(con As MySqlConnection, jinchal As String, ymd As String) As String
            Dim r = DoctorRow(jinchal, ymd, con)
            Return If(r Is Nothing, "", Trim(r("doctor_kwamok") & ""))
        End Function

        Public Function jinchalMyungSeek(jinchal As String, ymd As String, Optional x As String = "") As String
            Dim r = DoctorRow(jinchal, ymd, Nothing)
            Return If(r Is Nothing, "", Trim(r("doctor_myung") & ""))
        End Function

        ''' <summary>Room name on ymd; drName/drCode receive the doctor's name and the room code.</summary>
        Public Function jinchalMyungSeek2(jinchal As String, ymd As String, ByRef drName As String, ByRef x As String, ByRef drCode As String, ByRef y As String) As String
            Dim r = DoctorRow(jinchal, ymd, Nothing)
            If r Is Nothing Then Return ""
            drName = Trim(r("doctor_myung") & "")
            drCode = Trim(r("doctor_code") & "")
            Return drName
        End Function

        ''' <summary>Fills combo with the rooms valid on ymd as "code name"; withAll adds an empty first item.</summary>
        Public Sub ComboJinchalSet(ymd As String, combo As ComboBox, Optional withAll As Boolean = False)
            combo.Items.Clear()
            If withAll Then combo.Items.Add("")
            Dim dt = Query(myCon, "SELECT doctor_code, doctor_myung FROM doctor d WHERE doctor_ymd = (SELECT MAX(doctor_ymd) FROM doctor WHERE doctor_code = d.doctor_code AND doctor_ymd <= @y) AND (doctor_jungji = '' OR doctor_jungji >= @y) ORDER BY doctor_code",
                           WSREC.DBDir, "@y", ymd)
            For Each r As DataRow In dt.Rows
                combo.Items.Add(Trim(r("doctor_code") & "") & " " & Trim(r("doctor_myung") & ""))
            Next
        End Sub

        Public Function userNameSeek(id As String) As String
            Return One("SELECT user_name FROM member WHERE user_id = @i", "@i", id)
        End Function

        ''' <summary>Decrypted resident number of a chart.</summary>
        Public Function wjJuminSeek(chart As String, Optional x As String = "") As String
            Return One($"SELECT {Decryptsql("wj_jumin")} FROM wj WHERE wj_chart = @c", "@c", chart)
        End Function

        Public Function SaupkihoNameSeek(con As MySqlConnection, saupkiho As String, Optional x As String = "") As String
            Dim dt = Query(con, "SELECT jh_saupmyung FROM jh WHERE jh_saupkiho = @k", WSREC.DBDir, "@k", saupkiho)
            Return If(dt.Rows.Count > 0, Trim(dt.Rows(0)(0) & ""), "")
        End Function

        ''' <summary>History table of a chart: d/hd + the upper bound of its block of 1000 charts.</summary>
        Public Function HistoryTableNameSeek(chart As String, hanbang As Boolean) As String
            Return If(hanbang, "hd", "d") & Format(((CLng(Val(chart)) \ 1000) + 1) * 1000, "00000000")
        End Function

        ''' <summary>Names (kt_myung) of the patient classes of a chart (wjbunryu).</summary>
        Public Function GetList_WjBunryu(chart As String) As List(Of String)
            Return Query(myCon, "SELECT kt_myung FROM wjbunryu JOIN kt ON kt_code = wb_code WHERE wb_chart = @c ORDER BY wb_code", WSREC.DBDir, "@c", chart) _
                .Rows.Cast(Of DataRow).Select(Function(r) Trim(r(0) & "")).ToList
        End Function

        ''' <summary>Reads the user's permissions for program into usr; False (and a message) when the user may not use it.</summary>
        Public Function authReadFromID(ByRef usr As userRecord, program As String, Optional showMsg As Boolean = False) As Boolean
            Dim dt = Query(myCon, "SELECT user_name, ua_run, ua_insert, ua_update, ua_delete, ua_print FROM member LEFT JOIN userauth ON ua_id = user_id AND ua_program = @p WHERE user_id = @i",
                           WSREC.DBDir, "@p", program, "@i", usr.ID & "")
            usr.aInsert = "" : usr.aUpdate = "" : usr.aDelete = "" : usr.aPrint = ""
            Dim ok = dt.Rows.Count > 0 AndAlso dt.Rows(0)("ua_run") & "" = "1"
            If dt.Rows.Count > 0 Then
                Dim r = dt.Rows(0)
                usr.Name = Trim(r("user_name") & "")
                If ok Then
                    usr.aInsert = r("ua_insert") & "" : usr.aUpdate = r("ua_update") & "" : usr.aDelete = r("ua_delete") & "" : usr.aPrint = r("ua_print") & ""
                End If
            End If
            If ok Then
                USERNAME = usr.ID
            ElseIf showMsg Then
                Msg($"사용자 '{usr.ID}'는 {program} 사용권한이 없습니다.!!")
            End If
            Return ok
        End Function

        ''' <summary>Writes the login log of a program start; returns its id.</summary>
        Public Function LoginLogInsert(usr As userRecord, pgName As String) As Long
            Return NonQuery(myCon, "INSERT INTO loginlog (ll_date, ll_user, ll_name, ll_computer, ll_computerip, ll_program) VALUES (DATE_FORMAT(NOW(), '%Y%m%d%H%i%s'), @u, @n, @c, @ip, @p)",
                            WSREC.DBDir, "@u", usr.ID & "", "@n", usr.Name & "", "@c", COMNAME, "@ip", COMIP, "@p", pgName & "")
        End Function
#End Region

#Region "Dates, ages, text"
        ''' <summary>yyyyMMdd -> yyyy-MM-dd.</summary>
        Public Function Dtrim(ymd As String) As String
            ymd = Trim(ymd & "")
            If ymd.Length < 8 Then Return ymd
            Return ymd.Substring(0, 4) & "-" & ymd.Substring(4, 2) & "-" & ymd.Substring(6, 2)
        End Function

        ''' <summary>Drops date separators: yyyy-MM-dd -> yyyyMMdd.</summary>
        Public Function Mtrim(text As String) As String
            Return Regex.Replace(text & "", "[-./ ]", "")
        End Function

        Public Function sFormat(value As Object, mask As String) As String
            Return Format(Val(value & ""), mask)
        End Function

        Private Function ToDate(ymd As String, ByRef d As Date) As Boolean
            Return Date.TryParseExact(Trim(ymd & ""), "yyyyMMdd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d)
        End Function

        ' Full years and the months beyond them between birth and base; False when a date is invalid or birth is later.
        Private Function Span(baseYmd As String, birthYmd As String, ByRef years As Integer, ByRef months As Integer) As Boolean
            Dim b, d As Date
            If Not ToDate(baseYmd, d) OrElse Not ToDate(birthYmd, b) OrElse b > d Then Return False
            Dim m = (d.Year - b.Year) * 12 + d.Month - b.Month - If(d.Day < b.Day, 1, 0)
            years = m \ 12 : months = m Mod 12
            Return True
        End Function

        ''' <summary>Age at baseYmd: 3 digits of years then 2 of months ("04503"); "-1" when invalid.</summary>
        Public Function AgeCalculate(baseYmd As String, birthYmd As String) As String
            Dim y, m As Integer
            If Not Span(baseYmd, birthYmd, y, m) Then Return "-1"
            Return Format(y, "000") & Format(m, "00")
        End Function

        ''' <summary>Age for display: "45세", under 8 years "5세3개월".</summary>
        Public Function AgeCalculate2(baseYmd As String, birthYmd As String) As String
            Dim y, m As Integer
            If Not Span(baseYmd, birthYmd, y, m) Then Return ""
            Return y & "세" & If(y < 8, m & "개월", "")
        End Function

        ''' <summary>Birth date yyyyMMdd of a resident number (century from the 7th digit).</summary>
        Private Function JuminBirth(jumin As String) As String
            jumin = Replace(jumin & "", "-", "")
            If jumin.Length < 7 Then Return ""
            Return Century(jumin.Substring(6, 1)) & jumin.Substring(0, 6)
        End Function

        Private Function Century(g As String) As String
            Select Case g
                Case "9", "0" : Return "18"
                Case "1", "2", "5", "6" : Return "19"
                Case Else : Return "20"
            End Select
        End Function

        ''' <summary>Age from a resident number at ymd: chars 1-3 full years, char 4 a space, chars 5-7 year difference (연나이).</summary>
        Public Function NaiGaesan(ymd As String, jumin As String) As String
            Dim birth = JuminBirth(jumin), y, m As Integer
            If Not Span(ymd, birth, y, m) Then Return ""
            Return Format(y, "000") & " " & Format(CInt(Left(ymd, 4)) - CInt(Left(birth, 4)), "000")
        End Function

        ''' <summary>NaiGaesan that also gives the sex ("M"/"F") of the resident number.</summary>
        Public Function NaiGaesan2(ymd As String, jumin As String, ByRef sex As String) As String
            Dim j = Replace(jumin & "", "-", "")
            If j.Length >= 7 Then sex = If(Val(j.Substring(6, 1)) Mod 2 = 1, "M", "F")
            Return NaiGaesan(ymd, jumin)
        End Function

        ''' <summary>"1" for a newborn (born within the last 30 days), else "0".</summary>
        Public Function babyCheck(jumin As String) As String
            Dim b As Date
            If Not ToDate(JuminBirth(jumin), b) Then Return "0"
            Return If(Date.Today.Subtract(b).TotalDays <= 30, "1", "0")
        End Function

        ''' <summary>Ward code (2 ward, 4 room, bed) as ward-room-bed; mode 1 leaves out the bed.</summary>
        Public Function Bstrim(code As String, Optional mode As Integer = 0) As String
            code = Trim(code & "")
            If code.Length <= 2 Then Return code
            Dim room = Mid(code, 3, 4).TrimStart("0"c), bed = Mid(code, 7).TrimStart("0"c)
            Return Left(code, 2) & "-" & room & If(mode = 1 OrElse bed = "", "", "-" & bed)
        End Function

        ''' <summary>Length in bytes in the Korean ANSI code page (Hangul = 2).</summary>
        Public Function HLen(text As String) As Integer
            Return (text & "").Sum(Function(c) If(AscW(c) > 127, 2, 1))
        End Function

        ''' <summary>Colour from "a,r,g,b", "r,g,b" or an ARGB integer.</summary>
        Public Function ColorFromArgb_Str(text As String) As Drawing.Color
            Dim p = (text & "").Split(","c).Select(Function(s) CInt(Val(s))).ToArray
            If p.Length = 4 Then Return Drawing.Color.FromArgb(p(0), p(1), p(2), p(3))
            If p.Length = 3 Then Return Drawing.Color.FromArgb(p(0), p(1), p(2))
            Return If(Trim(text & "") = "", Drawing.Color.Black, Drawing.Color.FromArgb(CInt(Val(text))))
        End Function

        ''' <summary>True when a form with that name is open; activate brings it to the front.</summary>
        Public Function FormActing(formName As String, Optional activate As Boolean = False) As Boolean
            Dim f = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(x) x.Name = formName)
            If f Is Nothing Then Return False
            If activate Then
                If f.WindowState = FormWindowState.Minimized Then f.WindowState = FormWindowState.Normal
                f.Activate()
            End If
            Return True
        End Function

        Public Function Image2Byte(bmp As Drawing.Bitmap, fmt As Drawing.Imaging.ImageFormat) As Byte()
            Using ms As New MemoryStream
                bmp.Save(ms, fmt)
                Return ms.ToArray
            End Using
        End Function

        ''' <summary>Asks for a text and moves to the first row at or after the active one whose column col contains it.</summary>
        Public Sub SprSearchShow(spread As Object, sheet As Integer, col As Integer, title As Object)
            Dim sh = spread.Sheets(sheet)
            Dim text = InputBox("찾을 내용", Trim(title & ""))
            If text = "" Then Return
            For i = 0 To sh.RowCount - 1
                Dim r = (sh.ActiveRowIndex + 1 + i) Mod sh.RowCount
                If CStr(sh.Cells(r, col).Text & "").Contains(text) Then
                    sh.SetActiveCell(r, col)
                    spread.ShowRow(0, r, 0)
                    Return
                End If
            Next
            Msg("찾는 내용이 없습니다.")
        End Sub
#End Region

#Region "Assemblies, SQL Server"
        ''' <summary>Loads BasePath\dll and makes an instance of the class named className; Nothing (and a log line) on failure.</summary>
        Public Function DllReflection(dll As String, className As String) As Object
            Try
                Dim asm = Reflection.Assembly.LoadFrom(Path.Combine(BasePath, dll))
                Dim t = asm.GetTypes.FirstOrDefault(Function(x) x.Name = className OrElse x.FullName = className)
                Return Activator.CreateInstance(t)
            Catch ex As Exception
                ErrLog("modCommon", "DllReflection " & dll & " " & className, ex.Message)
                Return Nothing
            End Try
        End Function

        ''' <summary>Opens a SQL Server connection; False when it cannot.</summary>
        Public Function MSSQLConnection2(ByRef con As SqlClient.SqlConnection, server As String, db As String, id As String, pwd As String) As Boolean
            Try
                con = New SqlClient.SqlConnection($"Data Source={server};Initial Catalog={db};User ID={id};Password={pwd};Connect Timeout=5")
                con.Open()
                Return True
            Catch ex As Exception
                ErrLog2("MSSQLConnection2 " & server & " : " & ex.Message, True)
                Return False
            End Try
        End Function

        Public Sub MSSQL_EXECUTE(con As SqlClient.SqlConnection, sql As String)
            Using cmd As New SqlClient.SqlCommand(sql, con)
                cmd.ExecuteNonQuery()
            End Using
        End Sub
#End Region
    End Module
End Namespace
