' Defines a string-only JSON payload of eight fields, whose wire names come from the attributes
' rather than from the property casing.
Imports Newtonsoft.Json
Public Class MHClientSendNotificationDto
    <JsonProperty("TITLE")>
    Public Property Title() As String

    <JsonProperty("Yoyangno")>
    Public Property YoyangNo() As String

    <JsonProperty("Chart")>
    Public Property Chart() As String

    <JsonProperty("Jinchal")>
    Public Property Jinchal() As String

    ''' <summary>
    ''' Written as HPNcustom on the wire, even though the property is named HPNCustom.
    ''' </summary>
    <JsonProperty("HPNcustom")>
    Public Property HPNCustom() As String

    <JsonProperty("Gubun")>
    Public Property Gubun() As String

    <JsonProperty("LinkCode")>
    Public Property LinkCode() As String

    <JsonProperty("LinkArgs")>
    Public Property LinkArgs() As String

End Class
