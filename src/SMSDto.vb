' Defines a nine-field JSON payload of strings, including Result and URL. TITLE and HPNnum keep
' the exact casing given in the attributes.
Imports Newtonsoft.Json

Public Class SMSDto
    <JsonProperty("TITLE")>
    Public Property Title() As String

    ''' <summary>
    ''' Serialized as Yoyangno with a lower-case n, so the JSON key differs from the property name.
    ''' </summary>
    <JsonProperty("Yoyangno")>
    Public Property YoyangNo() As String

    <JsonProperty("Chart")>
    Public Property Chart() As String

    <JsonProperty("HPNnum")>
    Public Property HPNnum() As String

    <JsonProperty("Jinchal")>
    Public Property Jinchal() As String

    <JsonProperty("SMSgubun")>
    Public Property SMSgubun() As String

    <JsonProperty("HPNcustom")>
    Public Property HPNcustom() As String

    <JsonProperty("Result")>
    Public Property Result() As String

    <JsonProperty("URL")>
    Public Property URL() As String


End Class
