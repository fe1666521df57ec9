' Maps one row of an XML response onto string properties through XmlSerializer. The XmlElement
' name, not the property name, is what must match the incoming tag; a tag that is absent leaves
' its property Nothing.
Imports System.Xml.Serialization

Public Class ExamGumjinRow
    <XmlElement("BZ_YYYY")>
    Public Property BzYear As String
    <XmlElement("HC_TGT_PTTN_CD")>
    Public Property HcTargetPatternCode As String
    <XmlElement("HC_TGT_PTTN_NM")>
    Public Property HcTargetPatternName As String
    <XmlElement("PYAM_PAY_PTTN_CD")>
    Public Property PyamPayPatternCode As String
    <XmlElement("SBA_RAT_CD")>
    Public Property SbaRatCode As String '업무구분

    <XmlElement("SUGUMYN")>
    Public Property Sugumyn As String

    <XmlElement("CTYPE")>
    Public Property [CType] As String 'C type 체크 의미 함
    <XmlElement("BTYPE")>
    Public Property BTYPE As String 'B type
    <XmlElement("A101")>
    Public Property A101 As String

    <XmlElement("A102")>
    Public Property A102 As String

    <XmlElement("A103")>
    Public Property A103 As String

    <XmlElement("A104")>
    Public Property A104 As String

    <XmlElement("A105")>
    Public Property A105 As String

    <XmlElement("A106")>
    Public Property A106 As String

    <XmlElement("A107")>
    Public Property A107 As String

    <XmlElement("A108")>
    Public Property A108 As String

    <XmlElement("A109")>
    Public Property A109 As String

    <XmlElement("HC_FR_DT")>
    Public Property Symd As String

    <XmlElement("HC_TO_DT")>
    Public Property Eymd As String

    <XmlElement("HSYM_NM")>
    Public Property HealthSymbolName As String

    <XmlElement("LIMIT_YN")>
    Public Property Limityn As String

End Class
