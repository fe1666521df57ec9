Option Explicit On
Option Strict On
Imports System.IO

Module modPIInformation
    Structure FormAttribute
        Public mraCode As String
        Public mrdName As String
        Public Name As String
        Public Myung As String
        Public Type As String
        Public inputType As String
        Public Value As String
        Public Row As Integer
        Public Col As Integer
        Public Size As Integer
        Public xmlIndex As Integer
        Public MultiLine As String
        Public Items As String

        ''' <summary>
        ''' Text fields become empty strings and numbers zero; MultiLine keeps its value.
        ''' </summary>
        Public Sub Initialize()
            mraCode = ""
            mrdName = ""
            Name = ""
            Myung = ""
            Type = ""
            inputType = ""
            Value = ""
            Row = 0
            Col = 0
            Size = 0
            xmlIndex = 0
            Items = ""
        End Sub
    End Structure

    ''' <summary>
    ''' Writes sField to BlobFile; a null or blank sField returns False and leaves the file
    ''' untouched.
    ''' </summary>
    Public Function BLOBLoad(sField As String, BlobFile As String, Optional BlobType As Integer = Nothing) As Boolean
        If sField Is Nothing Then Return False
        If Trim(sField) = "" Then Return False

        ' FileMode.Create truncates any existing file.
        Using fs As FileStream = New FileStream(BlobFile, FileMode.Create, FileAccess.ReadWrite)
            ' Encoding.Default is the system ANSI code page, so readers must use the same
            ' encoding, and unmappable characters are replaced.
            fs.Write(System.Text.Encoding.Default.GetBytes(sField.ToString()), 0, System.Text.Encoding.Default.GetBytes(sField.ToString()).Length)
            fs.Close()
        End Using

        Return True
    End Function

End Module
