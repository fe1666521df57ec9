Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' The rules of the maker's common library that every job rests on: the resident-number encryption, the
''' date-partitioned tables, the age and date helpers and the program permission.
''' </summary>
<Collection("db")>
Public Class CommonLibraryTests
    ''' <summary>
    ''' Each test uses the shared connection myCon, so the constructor connects before any test body
    ''' runs. The "db" collection makes xUnit run these tests one after another with the other tests
    ''' in that collection.
    ''' </summary>
    Public Sub New()
        TestDb.Connect()
    End Sub

    <Fact>
    Public Sub ResidentNumbers_RoundTripThroughTheDatabase_AndCanBeSearched()
        ' A temporary table lives only as long as this connection. The DELETE clears rows left by
        ' an earlier run on the same connection, so Rows(0) is the row inserted here.
        My_EXECUTE(myCon, "CREATE TEMPORARY TABLE IF NOT EXISTS enc_t (j VARBINARY(255))")
        My_EXECUTE(myCon, "DELETE FROM enc_t")
        My_EXECUTE(myCon, "INSERT INTO enc_t VALUES (" & Encryptsql("900101-1234567") & ")")
        ' The stored bytes are read back as hex text to show the plain digits are not kept. The
        ' same hex text is later fed to DecryptValue.
        Dim stored = My_SELECT(myCon, "SELECT HEX(j) FROM enc_t").Rows(0)(0).ToString
        Assert.DoesNotContain("1234567", stored)
        ' The WHERE can only match if encrypting the same number gives the same bytes each time.
        ' Decryptsql names the decrypted column jumin, which the next line reads.
        Dim dt = My_SELECT(myCon, "SELECT " & Decryptsql("j", "jumin") & " FROM enc_t WHERE j = " & Encryptsql("900101-1234567"))
        Assert.Equal("900101-1234567", dt.Rows(0)("jumin"))
        Assert.Equal("900101-1234567", DecryptValue(stored, "1"))
    End Sub

    <Fact>
    Public Sub MissingYearTable_IsMadeFromItsTemplate()
        ' Dropping first keeps a table left by an earlier run from spoiling the False check.
        My_EXECUTE(myCon, "DROP TABLE IF EXISTS cs2002.sn1999")
        Assert.False(TableExist(myCon, "sunap", "cs2002", "sn1999"))
        TableCreate(myCon, "sunap", "cs2002", "sn1999")
        Assert.True(TableExist(myCon, "sunap", "cs2002", "sn1999"))
        My_EXECUTE(myCon, "DROP TABLE cs2002.sn1999")
        ' With True, TableExist reports the table present straight after it was dropped, so the
        ' flag has the missing table made on demand. The second drop then has a table to remove.
        Assert.True(TableExist(myCon, "sunap", "cs2002", "sn1999", True))
        My_EXECUTE(myCon, "DROP TABLE cs2002.sn1999")
    End Sub

    <Fact>
    Public Sub AgesAndDates_FollowTheCalendar()
        ' Worked example: 2020-03-16 to 2024-03-15 is one day short of four years, so 3 years 11
        ' months, written as three digits of years then two of months, "00311".
        Assert.Equal("00311", AgeCalculate("20240315", "20200316"))
        ' A birth date later than the reference date gives "-1".
        Assert.Equal("-1", AgeCalculate("20200101", "20240101"))
        Assert.Equal("3세11개월", AgeCalculate2("20240315", "20200316"))
        ' Someone born 1979-01-01 is 45 on 2024-12-31; only the first three characters are
        ' checked.
        Assert.Equal("045", Left(NaiGaesan("20241231", "790101-1234567"), 3))
        Dim sex = ""
        ' A number starting 19 with seventh digit 4 gives age 5 on 2024-12-31, so the birth year
        ' is read as 2019. The sex comes back through the ByRef argument.
        Assert.Equal("005 005", NaiGaesan2("20241231", "190101-4234567", sex))
        Assert.Equal("F", sex)
        Assert.Equal("2024-03-15", Dtrim("20240315"))
        Assert.Equal("20240315", Mtrim("2024-03-15"))
    End Sub

    <Fact>
    Public Sub Permission_RefusesAUserWithoutIt()
        ' REPLACE gives nurse1 an empty user_part on every run, so the refusal does not depend on
        ' earlier data.
        My_EXECUTE(myCon, "REPLACE INTO member (user_id, user_name, user_part) VALUES ('nurse1', '간호사', '')")
        Dim nurse As New userRecord With {.ID = "nurse1"}
        Assert.False(authReadFromID(nurse, "접수실"))
        Assert.Equal("", nurse.aInsert)
        ' admin is not inserted here; its rights come from data already in the test database.
        Dim admin As New userRecord With {.ID = "admin"}
        Assert.True(authReadFromID(admin, "접수실"))
        Assert.Equal("1", admin.aInsert)
    End Sub
End Class
