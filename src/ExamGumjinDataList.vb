' Maps an XML DATALIST root whose ROWDATA element wraps repeated ROW entries.
Imports System.Xml.Serialization

<XmlRoot("DATALIST")>
Public Class ExamGumjinDataList
    <XmlArray("ROWDATA")>
    <XmlArrayItem("ROW")>
    Public Property GumjinRows As List(Of ExamGumjinRow)
End Class
