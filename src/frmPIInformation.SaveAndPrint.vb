' Moves consent data between the record in piR and the sprConsent sheet, which is laid out from an
' XML form template. InjukInsert fills named form fields from piR. xmlSave walks the template's
' elements and reads each cell back from the sheet. It writes the values into the XML, copies them
' into piR through InjukSetting, places signature images and notes which signers are present.
' ConsentSave chains these steps: it saves the XML, turns the signer flags into a SignType, checks
' the entered date, and then either requests a remote signature or signs and saves through
' PiSaveManager. The other members set up and print the sheet, and pass Enter or button presses on
' tagged cells to spreadToViewer.
Imports pelnodexModCommon.modCommon
Imports pelnodexCalculateStructure
Imports pelnodexRemoteSign.Lib
Imports System.IO
Imports System.Xml

Partial Public Class frmPIInformation
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Sets mAttr.Value from piR, but only for field names that begin with "CS" in any case; every
    ''' other field keeps the value it came with.
    ''' </summary>
    Private Sub InjukInsert(ByRef mAttr As FormAttribute)

        ' Empty names leave at once, and the prefix test then skips every field this form does not
        ' fill.
        If mAttr.Name = "" Then Exit Sub
        If UCase(mAttr.Name.Substring(0, 2)) <> "CS" Then Exit Sub

        Select Case UCase(mAttr.Name)
            Case "CSPIINFOTEXT1"
                mAttr.Value = piR.Suname
            Case "CSPIINFORELATION"
                mAttr.Value = piR.Relationship
            Case "CSPIINFOSAYU"
                mAttr.Value = piR.Reason
            Case "CSHOSNAME"
                mAttr.Value = piR.Hospital
            Case "CSCYY"
                ' piR.Ymd is held as yyyymmdd, so "20081114" gives "2008" here and "11" and "14"
                ' below. The empty check guards Substring, while Mid simply returns "" on a short
                ' string.
                If piR.Ymd = "" Then Exit Select
                mAttr.Value = piR.Ymd.Substring(0, 4)
            Case "CSCMM"
                mAttr.Value = Mid(piR.Ymd, 5, 2)
            Case "CSCDD"
                mAttr.Value = Mid(piR.Ymd, 7, 2)
            ' No value is set for CSSIGN1; its image is put in the cell by signToSpread.
            Case "CSSIGN1"
            Case "CSPIINFOCHECK1"
                ' piR stores a checked box as "T"; any other value, including empty, shows
                ' unchecked.
                If piR.chk1 = "T" Then
                    mAttr.Value = True
                Else
                    mAttr.Value = False
                End If
            Case "CSPIINFOCHECK2"
                If piR.chk2 = "T" Then
                    mAttr.Value = True
                Else
                    mAttr.Value = False
                End If
            Case "CSCHART"
                mAttr.Value = piR.Etc7
        End Select

    End Sub

    ''' <summary>
    ''' Indexes 0 and 4 both save, but index 4 first sets piCancel, which makes xmlSave write every
    ''' check field as "False". If that save returns False, piCancel is cleared again. Index 5
    ''' clears PIIConsent and disposes the form without saving.
    ''' </summary>
    Private Sub ButtonClick(Index As Integer)

        Select Case Index
            Case 0, 4
                If Index = 4 Then piCancel = True
                If Not ConsentSave() AndAlso Index = 4 Then piCancel = False
            Case 1
                ConsentPrint()
            Case 2
                PrinterSet()
            Case 3
                Dim fpi As frmPIFormMake
                fpi = New frmPIFormMake
                fpi.ShowDialog()
            Case 5
                PIIConsent = False
                Me.Dispose()
        End Select

    End Sub

    ''' <summary>
    ''' Only CSSIGN1 and CSGUARDSIGN have signature files. For any other field, or when the file
    ''' does not exist, the cell is left as it was.
    ''' </summary>
    Private Sub signToSpread(ByRef sprObj As FarPoint.Win.Spread.FpSpread, mAttr As FormAttribute)
        Dim mDir As String
        Select Case UCase(mAttr.Name)
            Case "CSSIGN1"
                mDir = piR.signFile
            Case "CSGUARDSIGN"
                mDir = piR.guardSignFile
            Case Else
                Exit Sub
        End Select

        If Not File.Exists(mDir) Then Exit Sub

        With sprObj.ActiveSheet
            Dim currentCell As FarPoint.Win.Spread.CellType.ImageCellType
            currentCell = New FarPoint.Win.Spread.CellType.ImageCellType
            currentCell.Style = FarPoint.Win.RenderStyle.StretchAndScale
            currentCell.TransparencyColor = System.Drawing.Color.Empty
            currentCell.TransparencyTolerance = Nothing
            ' The cell is made an image cell before its value is set, so the bitmap is drawn
            ' stretched to the cell and centered.
            .Cells(mAttr.Row, mAttr.Col).CellType = currentCell
            Dim bitmap As Bitmap = Nothing
            ' The image is copied and the loaded Bitmap disposed, so the signature file is not
            ' kept locked while the sheet holds the picture. Read through File, so the name is mapped
            ' as other file access is (MONO_IOMAP); GDI+ would take the backslashes literally.
            Using temp As New Bitmap(New MemoryStream(File.ReadAllBytes(mDir)))
                bitmap = New Bitmap(temp)
            End Using
            .Cells(mAttr.Row, mAttr.Col).Value = bitmap
            .Cells(mAttr.Row, mAttr.Col).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center

        End With

    End Sub

    ''' <summary>
    ''' Loads the working template and, for each child of its root element, fills mAttr, reads the
    ''' current cell value from sprConsent and writes it back into the Value attribute. Returns the
    ''' saved path, or "" on failure. Ymd receives yyyymmdd built from the CSCYY, CSCMM and CSCDD
    ''' fields, and signIndex receives the signer flags. signIndex must come in as 0 for the flag
    ''' logic to hold.
    ''' </summary>
    Private Function xmlSave(mAttr As FormAttribute, Optional ByRef Ymd As String = "", Optional ByRef signIndex As Integer = 0) As String
        Dim xDoc As XmlDocument
        Dim mXNList As XmlNodeList
        Dim mXEItem As XmlElement
        Dim mDir As String
        Dim mDirPat As String
        Dim mval As String = ""
        Dim myy As String = ""
        Dim mmm As String = ""
        Dim mdd As String = ""

        xDoc = New XmlDocument
        mDir = BasePath & "\temp\F0000000001.xml"
        ' The P file supplies layout attributes that the working file marks as "Null".
        mDirPat = BasePath & "\temp\F0000000001P.xml"
        xDoc.Load(mDir)

        ' An exception inside this block stops reading the remaining fields and returns "" without
        ' saving the file.
        Try
            mXNList = xDoc.SelectNodes("F0000000001")
            If mXNList Is Nothing Then
                mXNList = Nothing
                xmlSave = ""
                Exit Function
            End If
            '-- XML
            For Each mXEItem In mXNList.Item(0).ChildNodes
                FormAttributeClear(mAttr)
                mAttr.Name = mXEItem.Name
                mAttr.Type = mXEItem.Attributes.GetNamedItem("Type").InnerText
                mAttr.Value = mXEItem.Attributes.GetNamedItem("Value").InnerText

                ' A "Null" attribute is passed to InsertAttribute with an empty value, and its
                ' real value is looked up in the P file by field name. For Row, Col and Size, Val
                ' turns a missing or non-numeric result into 0.
                If mXEItem.GetAttribute("InputType") = "Null" Then
                    InsertAttribute(xDoc, mXEItem, "InputType", "")
                    mAttr.inputType = getXmlAttribute(mDirPat, mAttr.Name, "InputType")
                Else
                    mAttr.inputType = mXEItem.Attributes.GetNamedItem("InputType").InnerText
                End If

                If mXEItem.GetAttribute("Row") = "Null" Then
                    InsertAttribute(xDoc, mXEItem, "Row", "")
                    mAttr.Row = Val(getXmlAttribute(mDirPat, mAttr.Name, "Row"))
                Else
                    mAttr.Row = mXEItem.Attributes.GetNamedItem("Row").InnerText
                End If

                If mXEItem.GetAttribute("Col") = "Null" Then
                    InsertAttribute(xDoc, mXEItem, "Col", "")
                    mAttr.Col = Val(getXmlAttribute(mDirPat, mAttr.Name, "Col"))
                Else
                    mAttr.Col = mXEItem.Attributes.GetNamedItem("Col").InnerText
                End If

                If mXEItem.GetAttribute("Size") = "Null" Then
                    InsertAttribute(xDoc, mXEItem, "Size", "")
                    mAttr.Size = Val(getXmlAttribute(mDirPat, mAttr.Name, "Size"))
                Else
                    mAttr.Size = mXEItem.Attributes.GetNamedItem("Size").InnerText
                End If

                Select Case UCase(mAttr.Name)
                    Case "CSSIGN1"
                        signToSpread(sprConsent, mAttr)
                        ' Meeting both signature fields, in either order, leaves 3; meeting just
                        ' one leaves 1 or 2.
                        signIndex = IIf(signIndex <> 0, 3, 1) '환자 : 1, 보호자 : 2, 환자&보호자 : 3
                    Case "CSGUARDSIGN"
                        signToSpread(sprConsent, mAttr)
                        signIndex = IIf(signIndex <> 0, 3, 2) '환자 : 1, 보호자 : 2, 환자&보호자 : 3
                End Select

                HTMLTypeToControlType(mAttr.Type, mAttr.inputType)
                With sprConsent.ActiveSheet
                    Select Case UCase(mAttr.Type)
                        Case "LABEL"
                            mAttr.Value = .Cells(mAttr.Row, mAttr.Col).Text

                        Case "TEXT"
                            mAttr.Value = .Cells(mAttr.Row, mAttr.Col).Text

                        Case "TEXTAREA"
                            ' Line breaks are stored as the [VBCRLF] marker so that a multi-line
                            ' text fits in one attribute value.
                            mAttr.Value = Replace(.Cells(mAttr.Row, mAttr.Col).Text, vbNewLine, "[VBCRLF]")

                        Case "CHECK"
                            mAttr.Value = "False"
                            ' A check field is saved as "True" only when its cell really is a
                            ' checkbox cell holding True; a set piCancel forces "False" anyway.
                            If (.Cells(mAttr.Row, mAttr.Col).CellType IsNot Nothing) AndAlso
                                .Cells(mAttr.Row, mAttr.Col).CellType.ToString = "CheckBoxCellType" Then
                                If .Cells(mAttr.Row, mAttr.Col).Value = True Then
                                    mAttr.Value = "True"
                                End If
                            End If
                            If piCancel = True Then mAttr.Value = "False"

                        ' For these types the Value read from the template is written back
                        ' unchanged.
                        Case "RADIO"

                        Case "BUTTON"

                        Case "IMAGE"
                        Case "NUMERIC"
                        Case "DATE/TIME"
                        Case "GRID"
                        Case "COMBO"
                    End Select
                End With

                '-- 2008-11-14
                Select Case UCase(mAttr.Name)
                    ' These trimmed parts feed only the Ymd output; InjukSetting builds the
                    ' separate mval string that goes into piR.
                    Case "CSCYY"
                        myy = Trim(mAttr.Value)
                    Case "CSCMM"
                        mmm = Trim(mAttr.Value)
                    Case "CSCDD"
                        mdd = Trim(mAttr.Value)
                End Select

                ' mval depends on CSCYY coming before CSCMM and CSCDD in element order, because
                ' InjukSetting restarts it at the year and appends month and day.
                Call InjukSetting(mAttr, mval)

                mXEItem.Attributes.GetNamedItem("Value").InnerText = mAttr.Value
            Next mXEItem

            ' mval is a plain join, e.g. "2008" & "11" & "14" gives "20081114", formatted as
            ' "2008-11-14" and accepted. When the test fails, piR.Ymd keeps its old value.
            If IsDate(Format(Val(mval), "0000-00-00")) = True Then
                piR.Ymd = mval
            End If

        Catch ex As System.Exception
            MsgBox(ex.Message)
            xmlSave = ""
            Exit Function
        End Try

        ' The old file is deleted before the updated document is saved to the same path.
        mXNList = Nothing
        If File.Exists(mDir) = True Then
            File.Delete(mDir)
        End If
        xDoc.Save(mDir)
        xDoc = Nothing
        ' Each part is zero-padded after Val, e.g. "2008", "1", "5" gives "20080105". Empty parts
        ' give "00000000", which ConsentSave then rejects as a date.
        Ymd = Format(Val(myy), "0000") & Format(Val(mmm), "00") & Format(Val(mdd), "00")
        xmlSave = mDir
    End Function

    ''' <summary>
    ''' Counterpart of InjukInsert: it copies a "CS" field's value into piR, while the date parts
    ''' are joined into getYmd instead.
    ''' </summary>
    Private Sub InjukSetting(mAttr As FormAttribute, ByRef getYmd As String)

        If mAttr.Name = "" Then Exit Sub
        If UCase(mAttr.Name.Substring(0, 2)) <> "CS" Then Exit Sub

        Select Case UCase(mAttr.Name)
            Case "CSPIINFOTEXT1"
                piR.Suname = mAttr.Value
            Case "CSPIINFORELATION"
                piR.Relationship = mAttr.Value
            Case "CSPIINFOSAYU"
                piR.Reason = mAttr.Value
            Case "CSHOSNAME"
                piR.Hospital = mAttr.Value
            ' CSCYY starts getYmd afresh; CSCMM and CSCDD append to it.
            Case "CSCYY"
                getYmd = mAttr.Value
            Case "CSCMM"
                getYmd = getYmd & mAttr.Value
            Case "CSCDD"
                getYmd = getYmd & mAttr.Value
            Case "CSSIGN1"
                If Dir(piR.signFile) <> "" Then
                End If
            Case "CSPIINFOCHECK1"
                piR.chk1 = mAttr.Value
            Case "CSPIINFOCHECK2"
                piR.chk2 = mAttr.Value
        End Select

    End Sub

    ''' <summary>
    ''' Turns xmlSave's signer flags into a SignType. With both signatures the user is asked whether
    ''' the consenting person is the patient, where Yes gives PATIENT. 0 or any other value gives
    ''' NOT_SELECTED.
    ''' </summary>
    Private Function GetSignType(signIndex As Integer) As SignType
        Select Case signIndex
            Case 1
                Return SignType.PATIENT
            Case 2
                Return SignType.GUARDIAN
            Case 3
                If MsgBox("동의자가 환자입니까?" & vbCrLf & vbCrLf & "  Yes : 환자" & vbCrLf &
                          "  No : 보호자", MsgBoxStyle.YesNo, "melnono (주)") = MsgBoxResult.Yes Then
                    Return SignType.PATIENT
                Else
                    Return SignType.GUARDIAN
                End If
            Case Else
                Return SignType.NOT_SELECTED
        End Select
    End Function

    ''' <summary>
    ''' Returns False when xmlSave fails, the date is invalid or local signing fails. Returns True
    ''' after a remote sign request, or after saving and closing the form.
    ''' </summary>
    Private Function ConsentSave() As Boolean
        Dim tmpYmd As String = ""
        Dim formAttr As FormAttribute = New FormAttribute
        Dim signIndex As Integer = 0
        Dim resultXmlPath As String = xmlSave(formAttr, tmpYmd, signIndex)
        If resultXmlPath = "" Then Return False
        ' GetSignType runs before the date check, so with both signatures the question is asked
        ' even when the date is then rejected.
        Dim signType = GetSignType(signIndex)

        Dim xmlString As String = GetXmlStringFromFile(resultXmlPath)

        ' tmpYmd must make a real date once formatted, e.g. "20081114" becomes "2008-11-14".
        If Not IsDate(sFormat(tmpYmd, "0000-00-00")) Then
            Msg("작성일자를 확인하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If


        _saveManager = New PiSaveManager(signType, xmlString)

        ' With web signing the method returns right after RequestSign, and Sign and Save below are
        ' not run. When _remoteSign is Nothing, nothing is requested, but True is still returned.
        If chkUseWebSign.Checked Then
            _remoteSign?.RequestSign()
            Return True
        End If

        ' A failed local signature stops before Save and leaves the form open.
        If Not _saveManager.Sign(piR) Then
            Return False
        End If

        ' Save runs only after a successful Sign, and the form closes after it.
        _saveManager.Save(piR, piCancel)
        Me.Close()

        Return True

    End Function

    ''' <summary>
    ''' The file text is also left in rtxtForm, and that control's text is what gets returned.
    ''' </summary>
    Private Function GetXmlStringFromFile(xmlFile As String) As String
        ' The file is read in the Korean code page xmlSave wrote it in (PlainText loading takes the system's own).
        rtxtForm.Text = File.ReadAllText(xmlFile, System.Text.Encoding.GetEncoding("ks_c_5601-1987"))
        Return rtxtForm.Text
    End Function

    ''' <summary>
    ''' True unprotects the sheet and hides headers and grid lines for the form view; False brings
    ''' back the headers with light gray grid lines.
    ''' </summary>
    Private Sub SetSheetViewSettings(start As Boolean)
        With sprConsent.ActiveSheet
            If start = True Then
                Dim ghBlank As New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
                .Protect = False
                .ColumnHeader.Visible = False
                .RowHeader.Visible = False
                .HorizontalGridLine = ghBlank
                .VerticalGridLine = ghBlank
                With .PrintInfo
                    .ShowBorder = False    ' 프린트보더 
                    .ShowColor = True      ' 프린트 색깔 
                End With
            Else
                Dim gh As New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.Flat, Color.LightGray)
                .ColumnHeader.Visible = True
                .RowHeader.Visible = True
                .HorizontalGridLine = gh
                .VerticalGridLine = gh
                ' The last cell gets a single space when empty, so it never holds an empty value.
                If .Cells(.RowCount - 1, .ColumnCount - 1).Value = "" Then
                    .Cells(.RowCount - 1, .ColumnCount - 1).Value = " "
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Only shows the standard print dialog; ConsentPrint does the printing.
    ''' </summary>
    Private Sub PrinterSet()
        Dim pd As PrintDialog
        pd = New PrintDialog
        pd.ShowDialog()
    End Sub

    ''' <summary>
    ''' After a Yes to the confirmation, prints sheet 0 fitted to one page, centered both ways, with
    ''' headers, grid and shadows off and no preview.
    ''' </summary>
    Private Sub ConsentPrint()
        If MsgBox("개인정보 수집 동의화면을 출력하시겠습니까?", MsgBoxStyle.YesNo, "melnono (주)") = MsgBoxResult.No Then Exit Sub
        With sprConsent.ActiveSheet.PrintInfo
            .Orientation = FarPoint.Win.Spread.PrintOrientation.Portrait
            .ShowBorder = False   ' 프린트보더
            .ShowColumnHeader = FarPoint.Win.Spread.PrintHeader.Hide ' 열 헤더
            .ShowRowHeader = FarPoint.Win.Spread.PrintHeader.Hide ' 행 헤더
            .ShowGrid = False  ' 프린트 그리드 
            .ShowColor = True  ' 프린트 색깔 
            .ShowShadows = False  ' 프린트 배경 유무 
            .UseMax = True    ' 값 유지 : 프린트 스프레드에 가로, 세로 크기 조절 
            .Centering = FarPoint.Win.Spread.Centering.Both '가로, 세로 센터
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1
            .SmartPrintRules = New FarPoint.Win.Spread.SmartPrintRulesCollection
            ' The scale rule resets all options and tries scales from 1 down to 0.1 in steps of
            ' 0.001 until the sheet fits one page wide and tall.
            .SmartPrintRules.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1, 0.1, 0.001))
            .UseSmartPrint = True
            .Preview = False         ' 프린트 미리보기
            .PrintType = FarPoint.Win.Spread.PrintType.All    ' 화면 전체를 준탄
            sprConsent.PrintSheet(0)
        End With
    End Sub

    Private Sub frmPIInformation_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Close()
    End Sub

    ''' <summary>
    ''' Enter on a cell with a non-blank Tag hands the cell to spreadToViewer, but only when
    ''' WSREC.Setup139 is "1" or the fifth character of client setup "0002"/"153" is "1". And and Or
    ''' evaluate both sides, so clientSetupRead is called on every Enter, even for a blank Tag.
    ''' </summary>
    Private Sub sprConsent_DialogKey(sender As Object, e As FarPoint.Win.Spread.DialogKeyEventArgs) Handles sprConsent.DialogKey
        Dim r As Integer
        Dim c As Integer
        With sprConsent.ActiveSheet
            r = .ActiveRowIndex
            c = .ActiveColumnIndex
            Select Case e.KeyCode
                Case Keys.Enter
                    If Trim(.Cells(r, c).Tag) <> "" And
                        (UCase(WSREC.Setup139) = "1" Or Mid(clientSetupRead("0002", "153"), 5, 1) = "1") Then
                        Call spreadToViewer(r, c, .Cells(r, c).Value)
                    End If
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Repeats the DialogKey test for an Enter that arrives through KeyDown.
    ''' </summary>
    Private Sub sprConsent_KeyDown(sender As Object, e As KeyEventArgs) Handles sprConsent.KeyDown
        Dim r As Integer
        Dim c As Integer
        With sprConsent.ActiveSheet
            r = .ActiveRowIndex
            c = .ActiveColumnIndex
            Select Case e.KeyCode
                Case Keys.Enter
                    If Trim(.Cells(r, c).Tag) <> "" And
                        (UCase(WSREC.Setup139) = "1" Or Mid(clientSetupRead("0002", "153"), 5, 1) = "1") Then
                        Call spreadToViewer(r, c, .Cells(r, c).Value)
                    End If
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Button cells take the row and column from the event rather than from the active cell.
    ''' </summary>
    Private Sub sprConsent_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprConsent.ButtonClicked
        With sprConsent.ActiveSheet
            If Trim(.Cells(e.Row, e.Column).Tag) <> "" And
                    (UCase(WSREC.Setup139) = "1" Or Mid(clientSetupRead("0002", "153"), 5, 1) = "1") Then
                Call spreadToViewer(e.Row, e.Column, .Cells(e.Row, e.Column).Value)
            End If
        End With
    End Sub
End Class
