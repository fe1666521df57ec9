''' <summary>
''' Holds the fields of an SMS send request; Newtonsoft.Json reads and writes each property under
''' the key given in its JsonProperty attribute.
''' </summary>
Public Class SMSSendDto
    <Newtonsoft.Json.JsonProperty("TITLE")>
    Property Title As String

    <Newtonsoft.Json.JsonProperty("Yoyangno")>
    Property YoyangNo As String

    <Newtonsoft.Json.JsonProperty("Chart")>
    Property Chart As String

    <Newtonsoft.Json.JsonProperty("Jinchal")>
    Property Jinchal As String

    <Newtonsoft.Json.JsonProperty("HPNCustom")>
    Property HPNCustom As String

End Class
