' Flattens one data row that carries ei_ and ej_ prefixed columns into a value-type record with
' one public field per column. Fields are filled only by the constructor taking a DataRow, which
' looks up each column by name through a local helper. A row from a query that omits some columns
' therefore still loads, and those fields come out empty or zero. Text cells are concatenated with
' an empty string and trimmed, so a missing, DBNull or padded cell each yields a trimmed string.
' Only the three numeric keys are cast to Long; dates and flags stay as text.
Imports System.Data
Imports ConvenientLib

''' <summary>
''' As a Structure it also has the implicit parameterless constructor, which leaves every String
''' field Nothing (not empty) and every Long field 0.
''' </summary>
Public Structure ExamJupsuDaegiModel
    Public eiAuto As Long
    Public eiYyyy As String
    Public eiName As String
    Public eiJumin As String
    Public eiBirth As String
    Public eiSex As String
    Public eiChart As String
    Public eiJisa As String
    Public eiJungNo As String
    Public eiGubun As String
    Public eiJindanTarget As String
    Public eiHealthCenterName As String
    Public eiHealthCenterKiho As String
    Public eiSearchDate As String
    Public eiZipcode As String
    Public eiJuso As String
    Public eiDetailJuso As String
    Public eiEmail As String
    Public eiPhone As String
    Public eiMobile As String
    Public eiSusin As String
    Public ejAuto As Long
    Public ejEiAuto As Long
    Public ejYmd As String
    Public ejState As String
    Public ejChart As String
    Public ejYuhyung As String
    Public ejJupsuYn As String
    Public ejInuser As String
    Public ejIndate As String
    Public ejUpuser As String
    Public ejUpdate As String
    Public ejDc As String
    Public ejDcuser As String
    Public ejDcdate As String

    Public Sub New(dR As DataRow)
        ' Returns Nothing for a column the row's table does not have, instead of letting the
        ' DataRow indexer throw for an unknown name.
        Dim col = Function(columnName As Object)
                      If Not dR.Table.Columns.Contains(columnName) Then
                          Return Nothing
                      End If

                      Return dR(columnName)
                  End Function
        ' The value comes from the jd_auto column. A missing column gives Nothing, which CType
        ' turns into 0. A DBNull cell is not convertible to Long and throws InvalidCastException.
        eiAuto = CType(col("jd_auto"), Long)
        ' Example: a cell holding " 2024 " becomes "2024". A missing column gives Nothing & "",
        ' which is "", and Trim keeps it "".
        eiYyyy = Trim(col("ei_yyyy") & "")
        eiName = Trim(col("ei_name") & "")
        eiJumin = Trim(col("ei_jumin") & "")
        eiBirth = Trim(col("ei_birth") & "")
        eiSex = Trim(col("ei_sex") & "")
        eiChart = Trim(col("ei_chart") & "")
        eiJisa = Trim(col("ei_jisa") & "")
        eiJungNo = Trim(col("ei_jungno") & "")
        eiGubun = Trim(col("ei_gubun") & "")
        eiJindanTarget = Trim(col("ei_jindan_target") & "")
        eiHealthCenterName = Trim(col("ei_health_center_name") & "")
        eiHealthCenterKiho = Trim(col("ei_health_center_kiho") & "")
        eiSearchDate = Trim(col("ei_searchdate") & "")
        eiZipcode = Trim(col("ei_zipcode") & "")
        eiJuso = Trim(col("ei_juso") & "")
        eiDetailJuso = Trim(col("ei_detailjuso") & "")
        eiEmail = Trim(col("ei_email") & "")
        eiPhone = Trim(col("ei_phone") & "")
        eiMobile = Trim(col("ei_mobile") & "")
        eiSusin = Trim(col("ei_susin") & "")
        ' The same rule as eiAuto applies: a missing column gives 0, and a DBNull cell throws.
        ejAuto = CType(col("ej_auto"), Long)
        ejEiAuto = CType(col("ej_eiauto"), Long)
        ejYmd = Trim(col("ej_ymd") & "")
        ejState = Trim(col("ej_state") & "")
        ejChart = Trim(col("ej_chart") & "")
        ejYuhyung = Trim(col("ej_yuhyung") & "")
        ejJupsuYn = Trim(col("ej_jupsuyn") & "")
        ejInuser = Trim(col("ej_inuser") & "")
        ejIndate = Trim(col("ej_indate") & "")
        ejUpuser = Trim(col("ej_upuser") & "")
        ejUpdate = Trim(col("ej_update") & "")
        ejDc = Trim(col("ej_dc") & "")
        ejDcuser = Trim(col("ej_dcuser") & "")
        ejDcdate = Trim(col("ej_dcdate") & "")
    End Sub
End Structure
