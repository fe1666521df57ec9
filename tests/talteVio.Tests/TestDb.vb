Imports MySql.Data.MySqlClient

''' <summary>
''' Points the code at the test database that .ci/run builds from db/ (TALTE_DB overrides the connection string).
''' </summary>
Public Module TestDb
    Public ReadOnly Property ConnectionString As String
        Get
            Dim s = Environment.GetEnvironmentVariable("TALTE_DB")
            Return If(String.IsNullOrEmpty(s), "Server=127.0.0.1;Port=3306;Uid=talte;Pwd=talte;Database=cs2002;SslMode=None;CharSet=utf8mb4", s)
        End Get
    End Property

    Public Function Open() As MySqlConnection
        Dim con As New MySqlConnection(ConnectionString)
        con.Open()
        Return con
    End Function
End Module
