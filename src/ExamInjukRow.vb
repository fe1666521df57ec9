' Receives one row of an XML reply through XmlSerializer. Each tag named in an XmlElement
' attribute is bound to a string property, including the MESSAGE text and the LIMIT_YN flag, which
' is kept as text.
Imports System.Xml.Serialization

Public Class ExamInjukRow
    <XmlElement("OBJT_FNM")>
    Public Property ObjectFullName As String


    <XmlElement("BZ_YYYY")>
    Public Property BusinessYear As String

    <XmlElement("BRCH_NM")>
    Public Property BranchName As String

    <XmlElement("HIC_NO")>
    Public Property HealthInsuranceNumber As String

    <XmlElement("HC_CLCD_NM")>
    Public Property HealthCareClassificationName As String

    <XmlElement("ISRP_SPCD")>
    Public Property InsuranceSubscriberType As String

    <XmlElement("HSYM_NM")>
    Public Property HealthSymbolName As String

    <XmlElement("LIMIT_YN")>
    Public Property Limityn As String

    <XmlElement("HSYM")>
    Public Property HealthSymbol As String

    <XmlElement("MESSAGE")>
    Public Property Message As String
End Class
