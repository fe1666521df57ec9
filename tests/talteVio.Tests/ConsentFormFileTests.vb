''' <summary>
''' The rules the consent-form list and the consent form's stored XML rest on (frmPIFormList, frmPIInformation).
''' </summary>
Public Class ConsentFormFileTests
    <Fact>
    Public Sub ConsentDates_ShowAsDashedDates_OnlyForEightDigits()
        Assert.Equal("2024-01-31", "20240131".YmdToString())
        Assert.Null("2024013".YmdToString())
        Assert.Null("2024013A".YmdToString())
    End Sub

    <Fact>
    Public Sub StoredFormXml_IsWrittenToFile_AndBlankLeavesFileAlone()
        Dim f = Path.GetTempFileName()
        File.WriteAllText(f, "old")
        Assert.False(modPIInformation.BLOBLoad("  ", f))
        Assert.Equal("old", File.ReadAllText(f))
        Assert.True(modPIInformation.BLOBLoad("<form/>", f))
        Assert.Equal("<form/>", File.ReadAllText(f))
        File.Delete(f)
    End Sub
End Class
