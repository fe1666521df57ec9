' Maps an XML DATALIST root; ROW items under ROWDATA fill SugumRows.
Imports System.Xml.Serialization

<XmlRoot("DATALIST")>
Public Class ExamSugumDataList
    <XmlArray("ROWDATA")>
    <XmlArrayItem("ROW")>
    Public Property SugumRows As List(Of ExamSugumRow)
End Class
