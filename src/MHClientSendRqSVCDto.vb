' Defines a four-field JSON request payload in which every value, including Request, is a string.
Imports Newtonsoft.Json
Public Class MHClientSendRqSVCDto
    <JsonProperty("TITLE")>
    Public Property Title() As String

    <JsonProperty("Yoyangno")>
    Public Property YoyangNo() As String

    <JsonProperty("Chart")>
    Public Property Chart() As String

    <JsonProperty("Request")>
    Public Property Request() As String


End Class
