' Fills a consent-form spreadsheet from stored form definitions and lists earlier consent records
' for one person. Form files are taken from a shared or local mrform folder or from a database
' BLOB and written into BasePath\temp. LoadFssFile opens a sheet layout into sprConsent, and
' LoadXmlFile walks an element list, maps each HTML element type to a cell kind and writes the
' element into its row and column. Each filled cell is tagged with its element name, and leaving a
' tagged cell copies its value to the viewer form when the setup flags allow. piHistoryLoad fills
' sprHistory with records that piReadFromRs builds from database rows.
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports System.Drawing
Imports System.IO
Imports System.Xml
Imports pelnodexModels
Imports pelnodexModComSpread.modComSpread
Imports pelnodexModCommon.modCommon
Imports FarPoint.Win.Spread.CellType
Imports DevComponents.DotNetBar.Rendering

Partial Public Class frmPIInformation
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' The cell Tag is set only by ElementValueInsert, so only cells bound to a form element are
    ''' mirrored. Mid returns an empty string when the setup value has fewer than five characters,
    ''' so a short value counts as off.
    ''' </summary>
    Private Sub sprConsent_LeaveCell(sender As Object, e As LeaveCellEventArgs) Handles sprConsent.LeaveCell
        With sprConsent.ActiveSheet
            If Trim(.Cells(e.Row, e.Column).Tag) <> "" And (UCase(WSREC.Setup139) = "1" Or Mid(clientSetupRead("0002", "153"), 5, 1) = "1") Then
                spreadToViewer(e.Row, e.Column, .Cells(e.Row, e.Column).Value)
            End If
        End With
    End Sub

    ''' <summary>
    ''' The viewer's sprConsent is addressed by the same row and column, so both sheets must share
    ''' one layout; nothing is written while the viewer is hidden.
    ''' </summary>
    Private Sub spreadToViewer(Row As Integer, Col As Integer, inText As String)
        If _frmPIInfoViewer.Visible Then _frmPIInfoViewer.sprConsent.ActiveSheet.Cells(Row, Col).Value = inText
    End Sub

    ''' <summary>
    ''' One pAttr is reused for every child of the first node named "F" plus mrfCode, so it is
    ''' cleared at the top of each pass.
    ''' </summary>
    Private Sub LoadXmlFile(opiR As PIInformationRecord, xmlFile As String, Optional isBlank As Boolean = False)

        Dim rDom As New XmlDocument
        Dim rnl As XmlNodeList
        Dim rN As XmlElement

        Dim pAttr As New FormAttribute
        pAttr = New FormAttribute

        rDom.Load(xmlFile)

        Try
            rnl = rDom.SelectNodes("F" & opiR.mrfCode)
            If rnl Is Nothing Then
                rnl = Nothing
                Exit Sub
            End If

            For Each rN In rnl(0).ChildNodes
                FormAttributeClear(pAttr)
                pAttr.Name = rN.Name
                pAttr.Type = rN.Attributes.GetNamedItem("Type").InnerText
                pAttr.inputType = rN.Attributes.GetNamedItem("InputType").InnerText
                pAttr.Value = rN.Attributes.GetNamedItem("Value").InnerText
                ' Normalises line breaks: a bare "a\nb" becomes "a\r\nb", and an existing "a\r\nb"
                ' first becomes "a\r\r\nb" and then collapses back to "a\r\nb".
                pAttr.Value = Replace(Replace(pAttr.Value, vbLf, vbCrLf), vbCr & vbCr, vbCr)

                pAttr.Row = CInt(rN.Attributes.GetNamedItem("Row").InnerText)
                pAttr.Col = CInt(rN.Attributes.GetNamedItem("Col").InnerText)
                pAttr.Size = CInt(rN.Attributes.GetNamedItem("Size").InnerText)

                ' InjukInsert runs before HTMLTypeToControlType, so it still sees the raw HTML
                ' type names from the file.
                If isBlank = True Or Trim(opiR.Etc5) <> "1" Then InjukInsert(pAttr)

                ' Type and inputType are rewritten in place, so ElementValueInsert receives the
                ' mapped cell kind.
                HTMLTypeToControlType(pAttr.Type, pAttr.inputType)
                ElementValueInsert(sprConsent, opiR, pAttr)
            Next

        Catch ex As Exception
            ErrLog("talteVio", "LoadXmlFile", ex.Message, True)
        End Try

        rnl = Nothing
        rDom = Nothing

    End Sub

    ''' <summary>
    ''' A span or textarea maps directly. An input element is then classified by its inputType:
    ''' ("HTMLInputElement", "checkbox") becomes ("CHECK", "CHECK"). Any other element type, or an
    ''' input whose inputType is not listed, is returned unchanged.
    ''' </summary>
    Public Sub HTMLTypeToControlType(ByRef tType As String, ByRef inputType As String)

        Select Case UCase(tType)
            Case "HTMLSPANELEMENT"
                tType = "LABEL"
                inputType = "LABEL"
                Exit Sub
            Case "HTMLINPUTELEMENT"

            Case "HTMLTEXTAREAELEMENT"
                tType = "TEXTAREA"
                inputType = "TEXTAREA"
                Exit Sub
            Case Else
                Exit Sub
        End Select


        Select Case UCase(inputType)
            Case "CHECKBOX", "CHECK"
                tType = "CHECK"
                inputType = "CHECK"
                Exit Sub
            Case "TEXT", "HTMLINPUTELEMENT"
                tType = "TEXT"
                inputType = "TEXT"
                Exit Sub
            Case "RADIO"
                tType = "RADIO"
                inputType = "RADIO"
                Exit Sub
            Case "BUTTON"
                tType = "BUTTON"
                inputType = "BUTTON"

        End Select

    End Sub

    ''' <summary>
    ''' The attribute is attached before its value is set; both refer to the same object, so the
    ''' node still gets the value.
    ''' </summary>
    Private Sub InsertAttribute(oDom As XmlDocument, oNode As XmlElement, attrName As String, attrValue As String)
        Dim oAtt As XmlAttribute = oDom.CreateAttribute(attrName)
        oNode.Attributes.SetNamedItem(oAtt)
        oAtt.Value = attrValue
        oAtt = Nothing
    End Sub

    ''' <summary>
    ''' Searches only the children of the fixed root node "F0000000001" and matches the element name
    ''' without regard to case. The first match wins, and an empty string is returned when no
    ''' element matches.
    ''' </summary>
    Private Function getXmlAttribute(xmlFile As String, elName As String, attrName As String) As String
        Dim rDom As New XmlDocument()
        Dim rnl As XmlNodeList
        Dim rN As XmlElement = Nothing

        rDom.Load(xmlFile)

        rnl = rDom.SelectNodes("F0000000001")
        If rnl Is Nothing Then
            rnl = Nothing
            Return ""
        End If

        For Each itemObj As Object In rnl(0).ChildNodes
            If UCase(itemObj.LocalName) = UCase(elName) Then
                rN = itemObj
                Exit For
            End If
        Next


        If rN Is Nothing Then
            Return ""
        Else
            getXmlAttribute = rN.Attributes.GetNamedItem(attrName).InnerText
        End If
        rN = Nothing

        rnl = Nothing

    End Function

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value stays inside a quoted SQL literal: O'Neil
    ''' becomes O''Neil and a\b becomes a\\b.
    ''' </summary>
    Private Function SqlText(value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' The query only checks that a matching form row exists. When dup is 0 or less, no version
    ''' filter is added and the highest form_dup row is tested. The temp file is deleted first so
    ''' that a stale copy is not left behind when FormCopyToTemp finds no source.
    ''' </summary>
    Private Function OneFormLoad(mrfCode As String, dup As Integer) As Boolean
        Dim SQL, xmlFile As String

        ' ilbanform 테이블로부터 지정된 양식형식과 양식코드와 버전번호를 읽어서 처방환경디렉토리로 복사한다.
        Try

            SQL = " SELECT * FROM ilbanform "
            SQL = SQL & " WHERE form_gubun = '100' "
            SQL = SQL & " AND form_code = '" & SqlText(mrfCode) & "' "
            If dup > 0 Then SQL = SQL & " AND form_dup = " & dup & " "
            SQL = SQL & " ORDER BY form_dup DESC LIMIT 1 "

            ' If the query throws, the error is logged and the method returns False. It also
            ' returns False when no row matches.
            If My_SELECT(myCon, SQL, WSREC.DBDir).Rows.Count = 0 Then Return False

        Catch ex As Exception
            ErrLog("talteVio", "OneFormLoad", ex.Message, True)
            Return False
        End Try

        xmlFile = BasePath & "\temp\F" & mrfCode & ".ss7"
        If File.Exists(xmlFile) Then File.Delete(xmlFile)

        FormCopyToTemp(xmlFile)

        Return True

    End Function

    ''' <summary>
    ''' The type is chosen from the last four characters, which is why the Excel case lists "XLSX"
    ''' without a dot. Any other extension leaves the sheet unchanged, and layout is resumed either
    ''' way.
    ''' </summary>
    Private Sub LoadFssFile(srcFile As String)

        With sprConsent
            .SuspendLayout()

            Select Case UCase(srcFile.Substring(srcFile.Length - 4, 4))
                Case ".XML"
                    .Open(srcFile)
                Case ".XLS", "XLSX"
                    .OpenExcel(srcFile)
                Case ".SS7"
                    .Open(srcFile)

            End Select
            .ResumeLayout()
        End With
    End Sub

    ''' <summary>
    ''' The target is always BasePath\temp\F0000000001.xml, whatever path is passed in. Gubun 1
    ''' reads the template row, and any other value reads the row for piR's keys.
    ''' </summary>
    Private Function LoadPreviewFile(Gubun As Integer, rtxtForm As Object, xmlpFile As String) As Boolean
        Dim oSet As DataTable = Nothing
        Dim oRow() As DataRow

        xmlpFile = BasePath & "\temp\F0000000001.xml"

        Try
            Dim SQL As String

            SQL = " SELECT * FROM piinformation "
            If Gubun = 1 Then           '동의서양식 로드
                SQL = SQL & " WHERE pi_yoyangkiho = '0000000001' "
            Else                        '입력된 동의서
                SQL = SQL & " WHERE pi_yoyangkiho = '" & SqlText(piR.Yoyangkiho) & "' "
                ' Encryptsql returns an SQL expression, so it is appended without quotes.
                SQL = SQL & " AND pi_jumin = " & Encryptsql(piR.Jumin) & " "
            End If

            oSet = My_SELECT(myCon, SQL, WSREC.DBDir)
            If oSet.Rows.Count = 0 Then
                oSet = Nothing
                Return False
            End If

            oRow = oSet.Select

            '20130618 덮어쓰기문제해결
            If File.Exists(xmlpFile) Then File.Delete(xmlpFile)

            ' When pi_xml is null, no file is written, yet the method still returns True, so
            ' callers must check that the file exists.
            If IsDBNull(oRow(0)("pi_xml")) Then
            Else
                BLOBLoad(oRow(0)("pi_xml").ToString(), xmlpFile, 0)
            End If

        Catch ex As Exception
            ErrLog("talteVio", "LoadPreviewFile", ex.Message, True)
            Return False
        End Try

        oSet = Nothing

        Return True
    End Function

    ''' <summary>
    ''' Also resets mraCode, mrdName, xmlIndex and Items, which LoadXmlFile never reads from the
    ''' file, so they cannot carry over from an earlier element.
    ''' </summary>
    Private Sub FormAttributeClear(mAttr As FormAttribute)

        mAttr.mraCode = ""
        mAttr.mrdName = ""
        mAttr.Name = ""
        mAttr.Type = ""
        mAttr.inputType = ""
        mAttr.Value = ""
        mAttr.Row = 0
        mAttr.Col = 0
        mAttr.Size = 0
        mAttr.xmlIndex = 0
        mAttr.Items = ""

    End Sub

    ''' <summary>
    ''' Row or Col 0 means no position, so such elements are skipped entirely. The Tag is set for
    ''' every placed element, including kinds that get no cell type below.
    ''' </summary>
    Private Sub ElementValueInsert(sprObj As FpSpread, opiR As PIInformationRecord, mAttr As FormAttribute)

        ' xml파일 로딩중 읽혀진 element 값들을 파싱하여 각각의 형태에 맞는 값으로 전환 한 다음에
        ' spread sheet에 삽입한다.

        If mAttr.Row = 0 Or mAttr.Col = 0 Then Exit Sub

        With sprObj.ActiveSheet
            .Cells(mAttr.Row, mAttr.Col).Tag = mAttr.Name

            Select Case UCase(mAttr.Type)
                Case "LABEL"
                    .Cells(mAttr.Row, mAttr.Col).Value = mAttr.Value
                Case "TEXT"
                    Dim mTextCell As New CellType.TextCellType

                    mTextCell.MaxLength = mAttr.Size
                    .Cells(mAttr.Row, mAttr.Col).CellType = mTextCell
                    .Cells(mAttr.Row, mAttr.Col).Value = mAttr.Value

                Case "TEXTAREA"
                    Dim mTextCell As New CellType.TextCellType

                    ' A size of 0 or above 10000 becomes 2000: for example, Size 15000 gives
                    ' MaxLength 2000, while 500 is kept.
                    If mAttr.Size > 10000 Or mAttr.Size = 0 Then mAttr.Size = 2000

                    mTextCell.MaxLength = mAttr.Size
                    mTextCell.Multiline = True
                    mTextCell.WordWrap = True
                    .Cells(mAttr.Row, mAttr.Col).CellType = mTextCell

                    ' "[VBCRLF]" markers in stored text become real line breaks, which the
                    ' multiline cell type set above can show.
                    .Cells(mAttr.Row, mAttr.Col).Text = Replace(mAttr.Value, "[VBCRLF]", vbCrLf)

                Case "CHECK"
                    Dim mCheckCell As New CellType.CheckBoxCellType

                    mCheckCell.Caption = ""
                    .Cells(mAttr.Row, mAttr.Col).CellType = mCheckCell

                    ' Only "true" in any letter case checks the box; an empty or other value
                    ' leaves it cleared.
                    If UCase(mAttr.Value) = "TRUE" Then
                        .Cells(mAttr.Row, mAttr.Col).Value = True
                    Else
                        .Cells(mAttr.Row, mAttr.Col).Value = False
                    End If

                Case "RADIO"
                Case "BUTTON"
                Case "IMAGE"
                    ' Only the two signature element names draw anything. Other image elements get
                    ' only their Tag.
                    Select Case UCase(mAttr.Name)
                        Case "CSSIGN1", "CSGUARDSIGN"
                            signToSpread(sprConsent, mAttr)
                    End Select
                Case "NUMERIC"
                Case "DATE/TIME"
                Case "GRID"
                Case "COMBO"

            End Select
        End With

    End Sub

    ''' <summary>
    ''' The shared copy under WSREC.Setup33, when present, replaces the local mrform copy, and the
    ''' local copy is then copied to fssFile. Setup33 is joined directly to "mrform\", so it must
    ''' end with a path separator. If neither copy exists, fssFile is not created.
    ''' </summary>
    Private Sub FormCopyToTemp(fssFile As String)

        Try

            Dim mrfDir As String = BasePath & "\mrform\"

            If Dir(mrfDir, FileAttribute.Directory) = "" Then MkDir(mrfDir)

            Dim nfssFile As String = BasePath & "\mrform\F0000000001.ss7"
            Dim xfssFile As String = Trim(WSREC.Setup33) & "mrform\F0000000001.ss7"

            If Dir(xfssFile, FileAttribute.Normal) <> "" Then
                If File.Exists(nfssFile) Then File.Delete(nfssFile)
                FileCopy(xfssFile, nfssFile)
            End If

            If Dir(nfssFile, FileAttribute.Normal) <> "" Then
                FileCopy(nfssFile, fssFile)
            End If

        Catch ex As Exception
            ErrLog("talteVio", "FormCopyToTemp", ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Each button passes its own code to ButtonClick: 3 for form make, 4 for cancel, 0 for OK, 1
    ''' for print and 5 for not OK.
    ''' </summary>
    Private Sub btnFormMake_Click(sender As Object, e As EventArgs) Handles btnFormMake.Click
        ButtonClick(3)
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ButtonClick(4)
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        ButtonClick(0)
    End Sub


    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ButtonClick(1)
    End Sub

    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles btnSetting.Click

        ' The flyout opens only when the Web consent-signature link option is enabled; otherwise
        ' the click does nothing.
        If BaseListR.EMR서식.Web연동동의서서명사용연동 = True Then FlyoutPanel1.ShowBeakForm()

    End Sub

    Private Sub btnNotOk_Click(sender As Object, e As EventArgs) Handles btnNotOk.Click
        ButtonClick(5)
    End Sub

    Private Sub frmPIInformation_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' Focus goes to sprConsent, so keyboard input starts in the consent sheet.
        SpreadSetCursor(Me)

        sprConsent.Select()


    End Sub

    Private Sub chkHistory_Click(sender As Object, e As EventArgs) Handles chkHistory.Click


    End Sub
    ''' <summary>
    ''' Rows are cleared first, so the grid is empty rather than stale when no record matches. The
    ''' keys come from sYoyangkiho and sJumin, not from the form-level piR, which the local piR here
    ''' shadows.
    ''' </summary>
    Private Sub piHistoryLoad()
        sprHistory.Sheets(0).RowCount = 0

        Dim SQL As String
        Dim rs As DataTable

        ' The decrypted column is aliased pijumin, which is the name piReadFromRs reads.
        SQL = " SELECT *, " & Decryptsql("pi_jumin", "pijumin") & " FROM piinformation "
        SQL = SQL & vbLf & " WHERE pi_yoyangkiho = '" & SqlText(sYoyangkiho) & "' "
        SQL = SQL & vbLf & " AND pi_jumin = " & Encryptsql(sJumin) & " "
        SQL = SQL & vbLf & " ORDER BY pi_ymd DESC "
        rs = My_SELECT(myCon, SQL, "")

        If rs.Rows.Count = 0 Then
            rs = Nothing
            Return
        End If

        Dim piR As PIInformationRecord

        Dim i As Integer = 0
        With sprHistory.Sheets(0)
            .RowCount = rs.Rows.Count

            For Each dR As DataRow In rs.Rows
                piR = piReadFromRs(dR)

                .Cells(i, .Columns("동의일자").Index).Value = Dtrim(piR.Ymd)
                .Cells(i, .Columns("동의자").Index).Value = Trim(piR.Suname)
                .Cells(i, .Columns("관계").Index).Value = Trim(piR.Relationship)
                ' Only "T" shows as agreed; any other value, including blank, shows as not agreed.
                .Cells(i, .Columns("기본동의여부").Index).Value = IIf(Trim(piR.chk1) = "T", "동의", "미동의")
                .Cells(i, .Columns("광고동의여부").Index).Value = IIf(Trim(piR.chk2) = "T", "동의", "미동의")
                ' The timestamp digits are masked into date-time form: 12345678901234 gives
                ' "1234-56-78 90:12:34".
                .Cells(i, .Columns("동의일시").Index).Value = Format(Val(piR.inDate), "0000-00-00 00:00:00")
                .Cells(i, .Columns("사업").Index).Value = piR.Saup
                .Cells(i, .Columns("요양기호").Index).Value = piR.Yoyangkiho
                .Cells(i, .Columns("주민번호").Index).Value = piR.Jumin

                i = i + 1
            Next
        End With

        rs = Nothing
    End Sub

    Private Sub piRecordClear(opiR As PIInformationRecord)

        With opiR
            .Saup = ""
            .Yoyangkiho = ""
            .Jumin = ""
            .Ymd = ""
            .Suname = ""
            .Relationship = ""
            .Reason = ""
            .USERNAME = ""
            .inDate = ""
            .Sign = ""
            .Hospital = ""
            .Etc2 = ""
            .Etc3 = ""
            .Etc4 = 0
            .Etc5 = ""
            .chk1 = ""
            .chk2 = ""
            .Form = ""
            .Xml = ""
            .encType = ""
            .signFile = ""
        End With

    End Sub

    ''' <summary>
    ''' Appending "" turns DBNull into an empty string before Trim. Sign, Form, Xml and signFile are
    ''' left empty and are not read here.
    ''' </summary>
    Private Function piReadFromRs(dR As DataRow) As PIInformationRecord

        Dim piR As PIInformationRecord

        piRecordClear(piR)

        With piR
            ' encType is read first because DecryptValue needs it to decode Jumin on the following
            ' lines.
            .encType = Trim(dR("pi_enctype") & "")
            .Saup = Trim(dR("pi_saup") & "")
            .Yoyangkiho = Trim(dR("pi_yoyangkiho") & "")
            .Jumin = DecryptValue(Trim(dR("pijumin") & ""), .encType)
            .Ymd = Trim(dR("pi_ymd") & "")
            .Suname = Trim(dR("pi_suname") & "")
            .Relationship = Trim(dR("pi_relationship") & "")
            .USERNAME = Trim(dR("pi_username") & "")
            .inDate = Trim(dR("pi_indate") & "")
            .Sign = ""
            .Hospital = Trim(dR("pi_hospital") & "")
            .Etc2 = Trim(dR("pi_etc2") & "")
            .Etc3 = Trim(dR("pi_etc3") & "")
            ' Val yields 0 for an empty or non-numeric value, so Etc4 is never left unset.
            .Etc4 = Val(Trim(dR("pi_etc4") & ""))
            .Etc5 = Trim(dR("pi_etc5") & "")
            .chk1 = Trim(dR("pi_chk1") & "")
            .chk2 = Trim(dR("pi_chk2") & "")
            .Form = ""
            .Xml = ""
            .Etc6 = Trim(dR("pi_etc6") & "")
            .Etc7 = Trim(dR("pi_etc7") & "")
            .Etc8 = Trim(dR("pi_etc8") & "")
            .Etc9 = Trim(dR("pi_etc9") & "")
            .Etc10 = Trim(dR("pi_etc10") & "")
            .signFile = ""
        End With

        piReadFromRs = piR

    End Function

End Class
