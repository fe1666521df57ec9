' Defines a thirteen-field JSON payload whose fields are all strings. Numeric-looking values such
' as SunapKumak and Auto therefore travel as text, and callers must format them themselves.
Imports Newtonsoft.Json

Public Class MHMiddleSunapDto
    <JsonProperty("TITLE")>
    Public Property Title() As String

    <JsonProperty("Chart")>
    Public Property Chart() As String

    <JsonProperty("Suname")>
    Public Property Suname() As String

    ''' <summary>
    ''' The wire name here is YoyangNo with a capital N, unlike the Yoyangno key used by the other
    ''' DTOs.
    ''' </summary>
    <JsonProperty("YoyangNo")>
    Public Property YoyangNo() As String

    <JsonProperty("LinkArgs")>
    Public Property LinkArgs() As String

    <JsonProperty("SunapGubun")>
    Public Property SunapGubun() As String

    <JsonProperty("DeptCode")>
    Public Property DeptCode() As String

    <JsonProperty("DrName")>
    Public Property DrName() As String

    <JsonProperty("MisuGigan")>
    Public Property MisuGigan() As String

    ''' <summary>
    ''' Sent as a JSON string, not a number.
    ''' </summary>
    <JsonProperty("SunapKumak")>
    Public Property SunapKumak() As String

    <JsonProperty("QRurl")>
    Public Property QRurl() As String

    <JsonProperty("HPnums")>
    Public Property HPnums() As String

    <JsonProperty("Auto")>
    Public Property Auto() As String

End Class
