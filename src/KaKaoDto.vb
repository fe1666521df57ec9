' Defines a six-field JSON payload. The JsonProperty attributes fix the wire names, so Title is
' written as TITLE and YoyangNo as Yoyangno when Newtonsoft serializes it.
Imports Newtonsoft.Json

Public Class KaKaoDto
    <JsonProperty("TITLE")>
    Public Property Title() As String

    <JsonProperty("Yoyangno")>
    Public Property YoyangNo() As String

    <JsonProperty("Chart")>
    Public Property Chart() As String

    <JsonProperty("Jinchal")>
    Public Property Jinchal() As String

    <JsonProperty("SMSgubun")>
    Public Property SMSgubun() As String

    <JsonProperty("HPNcustom")>
    Public Property HPNcustom() As String


End Class
