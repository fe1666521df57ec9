Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon

' All the tests drive WinForms under Mono and share one connection: they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points the code at the test database that .ci/run builds from db/ (TALTE_DB overrides the connection string):
''' opens the shared connection and loads the setup, as the host program does (BasePath = the test folder, where the
''' libraries loaded by file name are copied, as beside the host).
''' </summary>
Public Module TestDb
    Public ReadOnly Property ConnectionString As String
        Get
            Dim s = Environment.GetEnvironmentVariable("TALTE_DB")
            Return If(String.IsNullOrEmpty(s), "Server=127.0.0.1;Port=3306;Uid=talte;Pwd=talte;Database=cs2002;SslMode=None;CharSet=utf8mb4", s)
        End Get
    End Property

    Public Sub Connect()
        ' The host runs the plug-in in ko-KR: the code relies on dates printing as yyyy-MM-dd.
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("ko-KR")
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.DefaultThreadCurrentCulture
        If myCon IsNot Nothing AndAlso myCon.State = ConnectionState.Open Then Return
        ' As the host does: the regsvr32.exe stand-in that DllReg shells is found on the PATH.
        Environment.SetEnvironmentVariable("PATH", AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c) & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        myCon = New MySqlConnection(ConnectionString)
        myCon.Open()
        SetupLoad()
    End Sub
End Module
