' Opens the reception, waiting-list and exam-check forms for callers and runs an eligibility
' lookup through a reception form. ShowJupsuWithPatient reuses an open reception form and
' otherwise goes through JupsuStart. JupsuStart checks permission, may start an external helper
' process, configures a new frmJupsu and logs the login. JupsuStart and careSupply both assign the
' shared jUsrR, so the user passed last is the one later code sees. clsYk only declares an event
' for subscribers.
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup
Imports MySql.Data.MySqlClient

Public Class clsEMRJupsu
    Public Sub ShowJupsuWithPatient(tUsrR As userRecord, chart As String)
        ' Every open reception form is pointed at the chart and none is created, so the permission
        ' check runs only when no such form exists.
        Dim frm1 = Application.OpenForms.OfType(Of frmJupsu)().ToList()
        If frm1.Any Then
            For Each frm In frm1
                frm.LinkChartSelect(chart)
            Next
        Else
            If authReadFromID(tUsrR, "접수실", True) Then
                ' Connection and record arguments are passed as Nothing; JupsuStart does not read
                ' them.
                JupsuStart(Nothing, Nothing, Nothing, tUsrR, BasePath, chart, "", Nothing, Nothing, Nothing)
            End If
        End If
    End Sub

    Sub JupsuStart(Connection As MySqlConnection, Wsurec As SuRec, wKSurec() As KwaSuRec, tUsrR As userRecord,
                   bPath As String, Optional Chart As String = "", Optional ByVal Yuhyung As String = "",
                   Optional ByVal clsGoodoc As Object = Nothing, Optional ByVal clsDdocdoc As Object = Nothing,
                   Optional ByVal Medihome As Object = Nothing)
        notAutoSeek = clientSetupRead("0002", "97")
        ' Uses the string form of today's date with dashes stripped, so the result depends on the
        ' current culture's date format.
        SnRec.Ymd = Replace(Date.Today, "-", "")
        jUsrR = tUsrR
        If authReadFromID(jUsrR, "접수실", True) Then
            '의료급여 자격 관련 프로그램 실행관련 코드추가----------------------2024-10-25
            Dim gubun As String = IniFile_Read(BasePath & "\suclient.ini", "0002", "77").ToUpper

            ' The ini flag is uppercased, so "y" also counts. When the helper process is not
            ' running it is started from Program Files. If its executable is missing, the user is
            ' told and no form opens.
            If gubun = "Y" Then
                If IIf(Process.GetProcessesByName("ClientProxy").Length > 0, True, False) = False Then
                    ErrLog2("ClientProxy  Run", False)
                    If System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.ProgramFiles & "\SoftForum\ClientProxy\ClientProxy.exe") Then
                        Process.Start(My.Computer.FileSystem.SpecialDirectories.ProgramFiles &
                                      "\SoftForum\ClientProxy\ClientProxy.exe", "0")
                    Else
                        Msg("의료급여자격관련설치 프로그램을 먼저 실행하세요!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If
                End If
            End If
            Dim x As New frmJupsu
            ' Only one of the two objects is assigned; when both are given, clsGoodoc wins.
            If clsGoodoc IsNot Nothing Then
                x.clsGoodoc = clsGoodoc
            ElseIf clsDdocdoc IsNot Nothing Then
                x.clsDdocdoc = clsDdocdoc
            End If

            If Medihome IsNot Nothing Then
                x.MediHomeUse = True
            End If

            x.sChart = Chart
            x.sYuhyung = Yuhyung

            x.StartPosition = FormStartPosition.CenterScreen
            x.Show()
            ' The login log is written after the form is shown, using its PGNAME. Clearing x only
            ' drops the local reference, and the shown form stays open.
            jUsrR.plogAuto = LoginLogInsert(jUsrR, x.PGNAME)
            x = Nothing
        End If
    End Sub

    Sub DaegiP(ByVal tCon As MySqlConnection, ByVal Wsurec As SuRec, ByVal wKSurec() As KwaSuRec, tUsrR As userRecord,
               ByVal bPath As String)
        ' A new waiting form opens on every call, unlike the reception and exam-check forms, which
        ' reuse open instances.
        Dim frm As New frmDaegiP
        frm.JdSet()
        frm.JobGubun = "접수"
        frm.Show()
    End Sub

    '보호자환자여부 확인 차세대-2021-08-06
    Public Function careSupply(tUsrR As userRecord, Jumin As String, Suname As String, Saup As String,
                               yoyangKiho As String, Ymd As String, Jinchal As String, Baby As String,
                               motherJumin As String, motherName As String) As Boolean

        jUsrR = tUsrR

        ' This form is created only to call qualifySeek and is never shown. Its Boolean result is
        ' returned unchanged.
        Dim frm As New frmJupsu

        careSupply = frm.qualifySeek(Jumin, Suname, Saup, yoyangKiho, Ymd, Jinchal, Baby, motherJumin, motherName, True, "", "", "")

    End Function

    '검진자격확인-----------------------------2023-07-04
    Sub ShowExamCheck(ByVal tUsrR As userRecord, ByVal gubun As String, ByVal ejAuto As Integer)
        ' When ejAuto is 0 nothing opens. Otherwise, existing exam-check forms are brought
        ' forward, and gubun and ejAuto reach only a newly created form.
        If ejAuto = 0 Then Exit Sub
        Dim frm = Application.OpenForms.OfType(Of frmExamCheck)()
        If frm.Any Then
            For Each f In frm
                f.BringToFront()
            Next
        Else
            Dim f = New frmExamCheck(gubun, ejAuto)
            f.Show()
            f.BringToFront()
        End If
    End Sub

End Class

'외래예약 연동----------------------------2024-08-30
Public Class clsYk
    ''' <summary>
    ''' Carries reservation result fields to handlers; clsYk itself contains no code that raises it.
    ''' </summary>
    Public Event Result(RECODE As String, Suname As String, Jumin As String, Yuhyung As String,
                        Jupcode As String)
End Class
