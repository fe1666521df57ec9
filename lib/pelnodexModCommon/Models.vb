Imports System.Reflection

Namespace pelnodexModCommon
    ''' <summary>A row model: each public field reads the column &lt;prefix&gt;_&lt;field name&gt; of the row when it is there.</summary>
    Public MustInherit Class RowModel
        ''' <summary>True when the model was read from a row.</summary>
        Public hasData As Boolean

        ''' <summary>
        ''' Runs once per model, over every public instance field of the concrete class. A field
        ''' keeps its default when the row is Nothing, when the column is missing or when the value
        ''' is DBNull. Column names are the prefix, an underscore and the field name, so renaming a
        ''' field changes the column it reads.
        ''' </summary>
        Protected Sub New(prefix As String, row As DataRow)
            For Each f In Me.GetType.GetFields(BindingFlags.Public Or BindingFlags.Instance)
                ' This runs before the row check, so string fields are "" rather than Nothing even
                ' in a model built without a row.
                If f.FieldType Is GetType(String) Then f.SetValue(Me, "")
                ' hasData is itself a public field, so it is skipped here and no column named like
                ' it can overwrite it.
                If row Is Nothing OrElse f.Name = "hasData" Then Continue For
                Dim col = prefix & "_" & f.Name
                If Not row.Table.Columns.Contains(col) OrElse IsDBNull(row(col)) Then Continue For
                Dim v = row(col)
                If f.FieldType Is GetType(String) Then
                    ' A byte-array value, such as binary column data, is decoded as UTF-8 before
                    ' trimming.
                    f.SetValue(Me, Trim(If(TypeOf v Is Byte(), Text.Encoding.UTF8.GetString(v), v.ToString)))
                ElseIf f.FieldType Is GetType(Byte()) Then
                    ' A text value is stored as its UTF-8 bytes.
                    f.SetValue(Me, If(TypeOf v Is Byte(), v, Text.Encoding.UTF8.GetBytes(v.ToString)))
                Else
                    ' Val reads the leading number of the text, so "12abc" gives 12 and
                    ' non-numeric text gives 0. ChangeType then rounds, so "3.7" in a Long field
                    ' becomes 4.
                    f.SetValue(Me, Convert.ChangeType(Val(v.ToString), f.FieldType))
                End If
            Next
            ' hasData is set only after every field has been read.
            hasData = row IsNot Nothing
        End Sub

        Friend Shared Function ListOf(Of T As RowModel)(dt As DataTable) As List(Of T)
            ' Builds one model per row, in table order. T needs a public constructor taking a
            ' DataRow, or CreateInstance throws.
            Return dt.Rows.Cast(Of DataRow).Select(Function(r) CType(Activator.CreateInstance(GetType(T), r), T)).ToList
        End Function
    End Class

    ''' <summary>Reception queue row (jd).</summary>
    Public Class JdModel : Inherits RowModel
        Public auto As Long
        ''' <summary>
        ''' Each field reads the column jd_&lt;field&gt;, for example jd_userName.
        ''' </summary>
        Public ymd, time, chart, suname, sex, nai, yuhyung, jinchal, gubun, sayu, boryu, er, chojae, gongsang, yewe, userName As String
        Public etc1, etc2, etc3, etc4, etc8, etc21, etc23, etc24 As String
        ''' <summary>
        ''' Gives an empty model: hasData is False, strings are "" and auto is 0.
        ''' </summary>
        Public Sub New()
            MyBase.New("jd", Nothing)
        End Sub
        Public Sub New(row As DataRow)
            MyBase.New("jd", row)
        End Sub
    End Class

    ''' <summary>Patient master row (wj).</summary>
    Public Class WjModel : Inherits RowModel
        Public auto As Long
        Public chart, suname, birthday, sex As String
        Public Sub New(row As DataRow)
            MyBase.New("wj", row)
        End Sub
    End Class

    ''' <summary>Reservation row (yk).</summary>
    Public Class YkModel : Inherits RowModel
        Public auto As Long
        ''' <summary>
        ''' GubunSubcode reads the column yk_GubunSubcode, spelled as the field is.
        ''' </summary>
        Public chart, suname, ykymd, yktime, yuhyung, jinchal, gubun, GubunSubcode, sayu, sayucode As String
        Public Sub New()
            MyBase.New("yk", Nothing)
        End Sub
        Public Sub New(row As DataRow)
            MyBase.New("yk", row)
        End Sub
    End Class

    ''' <summary>Payment row (sd).</summary>
    Public Class SdModel : Inherits RowModel
        Public saup, weibgu, chart, yuhyung, ymd, jinchal As String
        Public Sub New(row As DataRow)
            MyBase.New("sd", row)
        End Sub
    End Class

    ''' <summary>Insurance row (bh).</summary>
    Public Class BhModel : Inherits RowModel
        Public chart, chymd, yuhyung As String
        Public Sub New(row As DataRow)
            MyBase.New("bh", row)
        End Sub
    End Class

    ''' <summary>EMR form definition (mrform).</summary>
    Public Class MRFormModel : Inherits RowModel
        Public code, name, eymd, etc3, etc6, xml As String
        ''' <summary>
        ''' file goes through the byte-array branch, so a text value in mrf_file becomes UTF-8
        ''' bytes.
        ''' </summary>
        Public file As Byte()
        Public Sub New(row As DataRow)
            ' The prefix is "mrf", so the columns are mrf_code, mrf_file and so on.
            MyBase.New("mrf", row)
        End Sub
    End Class

    Public Class DoctorModel : Inherits RowModel
        Public code, ymd, myung, saup, kwamok As String
        Public Sub New(row As DataRow)
            MyBase.New("doctor", row)
        End Sub
    End Class

    Public Class BaseListModel : Inherits RowModel
        Public gubun, code, myung As String
        Public Sub New(row As DataRow)
            MyBase.New("bl", row)
        End Sub
    End Class

    Public Class OptometryModel : Inherits RowModel
        Public auto As Long
        Public chart, ymd, kind, dc, saup, jinchal As String
        Public Sub New(row As DataRow)
            MyBase.New("op", row)
        End Sub
    End Class

    ''' <summary>Guardian contact row (bohojalist).</summary>
    Public Class BohojaListModel : Inherits RowModel
        ''' <summary>
        ''' seq passes through Val, so a text value like "2" becomes 2.
        ''' </summary>
        Public auto As Long, seq As Integer
        Public chart, name, tel, kwange, juso, post, sms, etc1 As String
        Public Sub New()
            MyBase.New("bo", Nothing)
        End Sub
        Public Sub New(row As DataRow)
            MyBase.New("bo", row)
        End Sub
    End Class

    ''' <summary>Basic-exam row (kc).</summary>
    Public Class KcModel : Inherits RowModel
        Public ymd, kctime, username, kc1, kc2, kc3, kc4, kc5, kc6, kc7, kc8, kc9, kc10 As String
        Public Sub New(row As DataRow)
            MyBase.New("kc", row)
        End Sub
        ''' <summary>
        ''' Returns kc1 to kc10 in that order; none is Nothing because the constructor sets strings
        ''' to "".
        ''' </summary>
        Friend Function Values() As String()
            Return {kc1, kc2, kc3, kc4, kc5, kc6, kc7, kc8, kc9, kc10}
        End Function
    End Class

    ''' <summary>Signature to store on a consent row (PiInformationRepository.UpdateSign).</summary>
    Public Class UpdateSignArgs
        ''' <summary>
        ''' Not a RowModel: its fields are not filled from a row and start as Nothing and False.
        ''' </summary>
        Public ImageBuffer As Byte()
        Public Yoyangkiho As String, Jumin As String
        Public IsGuard As Boolean
    End Class
End Namespace
