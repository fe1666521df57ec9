' Holds one XML row of five string fields, each bound by XmlSerializer to the tag named in its
' XmlElement attribute.
Imports System.Xml.Serialization


Public Class ExamSugumRow
    <XmlElement("WB_HC_DT")>
    Public Property WbHcDate As String
    <XmlElement("WB_PLC_TYPE")>
    Public Property WbPlaceType As String
    <XmlElement("WB_HCC_NO")>
    Public Property WbHccNumber As String
    <XmlElement("WB_HCC_NM")>
    Public Property WbHccName As String
    <XmlElement("HC_KIND_CD")>
    Public Property HcKindCode As String

End Class
