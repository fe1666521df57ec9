' Maps an XML DATALIST root whose ROWDATA element lists ROW entries.
Imports System.Xml.Serialization

<XmlRoot("DATALIST")>
Public Class ExamInjukDataList
    <XmlArray("ROWDATA")>
    <XmlArrayItem("ROW")>
    Public Property InjukRows As List(Of ExamInjukRow)

End Class
