''' <summary>
''' Holds one patient check list record as properties. Initialize resets them to empty defaults, and
''' dataReadFromDr fills them from a DataRow's pcl_ columns. On load, each string value is trimmed
''' and a null column becomes an empty string. Jumin is the one value passed through DecryptValue
''' before it is stored.
''' </summary>
Public Class PatientCheckListModel
    ''' <summary>
    ''' Auto is typed Object and starts as integer 0, so it can hold the row's pcl_auto value as it
    ''' comes.
    ''' </summary>
    Public Property Auto As Object = 0

    Public Property Ymd As String

    Public Property Jumin As String

    Public Property Suname As String

    Public Property Eymd As String

    Public Property exCheck As String

    Public Property Exception As String

    Public Property encType As String

    Public Property Dc As String

    Public Property inDate As String

    Public Property upDate As String

    Public Property dcDate As String

    Public Property inUser As String

    Public Property upUser As String

    Public Property dcUser As String

    Public Property Etc1 As String

    Public Property Etc2 As String

    Public Property Etc3 As String

    Public Property Etc4 As String

    Public Property Etc5 As String

    ''' <summary>
    ''' Resets every property so it can be reused for another record: Auto goes to 0 and each string
    ''' goes to "" rather than Nothing.
    ''' </summary>
    Public Sub Initialize()
        Auto = 0
        Ymd = ""
        Jumin = ""
        Suname = ""
        Eymd = ""
        exCheck = ""
        Exception = ""
        encType = ""
        Dc = ""
        inDate = ""
        upDate = ""
        dcDate = ""
        inUser = ""
        upUser = ""
        dcUser = ""
        Etc1 = ""
        Etc2 = ""
        Etc3 = ""
        Etc4 = ""
        Etc5 = ""
    End Sub

    Public Sub dataReadFromDr(dR As DataRow)
        ' Copied with no trim or null handling, so Auto takes whatever type and value the row
        ' supplies.
        Auto = dR("pcl_auto")
        ' Appending "" turns a DBNull column into an empty string first, so Trim always receives a
        ' string and null columns load as "".
        Ymd = Trim(dR("pcl_ymd") & "")
        ' The trimmed pcljumin column is passed to DecryptValue with WSREC.Setup237, so Jumin
        ' holds the returned value rather than the stored text.
        Jumin = pelnodexModCommon.modCommon.DecryptValue(Trim(dR("pcljumin") & ""), pelnodexModCommon.modCommon.WSREC.Setup237)
        Suname = Trim(dR("pcl_suname") & "")
        Eymd = Trim(dR("pcl_eymd") & "")
        exCheck = Trim(dR("pcl_excheck") & "")
        Exception = Trim(dR("pcl_exception") & "")
        encType = Trim(dR("pcl_enctype") & "")
        Dc = Trim(dR("pcl_dc") & "")
        inDate = Trim(dR("pcl_indate") & "")
        upDate = Trim(dR("pcl_update") & "")
        dcDate = Trim(dR("pcl_dcdate") & "")
        inUser = Trim(dR("pcl_inuser") & "")
        upUser = Trim(dR("pcl_upuser") & "")
        dcUser = Trim(dR("pcl_dcuser") & "")
        Etc1 = Trim(dR("pcl_etc1") & "")
        Etc2 = Trim(dR("pcl_etc2") & "")
        Etc3 = Trim(dR("pcl_etc3") & "")
        Etc4 = Trim(dR("pcl_etc4") & "")
        Etc5 = Trim(dR("pcl_etc5") & "")
    End Sub
End Class
