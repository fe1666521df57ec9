' Handles the form-design screen's delete flow, cell-type changes on the design sheet sprForm, the
' pop-up list of saved forms, and checks on the attribute sheet sprAttribute. A delete goes
' through formDelete: it prompts, runs formUsingCheck against piinformation, and then removes the
' ilbanform row keyed by the shared ifR record. The form list is filled by MRFormListLoad when
' btnLoadForm opens the panel. A double-click runs MrFormLoad, which writes temporary fss and xml
' files, loads attributes before the sheet, and deletes the files. Text cell types are cached in
' _textCellType and _multiTextCellType and shared by every cell they are assigned to.
Imports System.IO
Imports pelnodexModCommon
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports pelnodexModComSpread
Imports DevComponents.DotNetBar

Partial Public Class frmPIFormMake
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Values run 0 to 3, and SpreadChangeCellType matches the literal 3 against GcNumberCellType's
    ''' position.
    ''' </summary>
    Public Enum CellTypeKind
        TextBoxCellType
        MultiTextBoxCellType
        NumberCellType
        GcNumberCellType
    End Enum

    ''' <summary>
    ''' Scans sprAttribute from row 0 to the last row holding data and keeps the largest xmlIndex
    ''' seen, starting from 0. The result is that maximum plus 1, or 0 when nothing above 0 was
    ''' found. For example, indexes 2 and 5 give 6, while a blank or all-zero column gives 0. Val
    ''' turns blank or non-numeric text into 0, and negative values never exceed the starting 0, so
    ''' neither raises the maximum.
    ''' </summary>
    Private Function MaxIndex() As Integer
        Dim strReturnIdx As Integer
        Dim TmpMaxValue As Integer = 0
        Dim inxValue As Integer
        With sprAttribute.ActiveSheet
            Dim lastRow As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            For iRow As Integer = 0 To lastRow
                If IsNumeric(Val(.Cells(iRow, .Columns("xmlIndex").Index).Value)) Then
                    inxValue = Val(.Cells(iRow, .Columns("xmlIndex").Index).Value)
                    If inxValue > TmpMaxValue Then
                        TmpMaxValue = inxValue
                    End If
                End If
            Next

            If TmpMaxValue > 0 Then
                strReturnIdx = TmpMaxValue + 1
            Else
                strReturnIdx = 0
            End If
        End With

        Return strReturnIdx
    End Function

    ''' <summary>
    ''' Clearing and reloading happen only when formDelete returns True. That includes the case
    ''' where no form code is loaded. A declined prompt or a form still in use leaves the screen
    ''' unchanged.
    ''' </summary>
    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        If formDelete() Then
            FormClear()
            formsHistory()
            OneFormLoad("0000000001", "", "", 0)
        End If
    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a quoted SQL literal. For
    ''' example, O'K\x becomes O''K\\x.
    ''' </summary>
    Private Function SqlEscape(value As String) As String
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Returns False when any piinformation row has pi_etc3 equal to Code and pi_etc4 equal to Dup,
    ''' and True when there are none. Dup is concatenated inside quotes, so it is compared as text.
    ''' </summary>
    Private Function formUsingCheck(Code As String, Dup As Integer) As Boolean
        Dim strSql As String
        Dim dTable As DataTable

        strSql = " SELECT pi_suname FROM piinformation 
		          WHERE pi_etc3 = '" & SqlEscape(Code) & "' 
		          AND pi_etc4 = '" & Dup & "' "
        dTable = My_SELECT(myCon, strSql, WSREC.DBDir)
        If dTable.Rows.Count > 0 Then
            formUsingCheck = False
        Else
            formUsingCheck = True
        End If

        dTable.Dispose()

    End Function
    ''' <summary>
    ''' Checks run in a fixed order. An empty ifR.Code returns True with no prompt and no SQL.
    ''' Answering No returns False. A form still referenced in piinformation shows a message and
    ''' returns False. Only after all three checks is the DELETE issued. True is returned once the
    ''' statement has been sent; the result of My_EXECUTE is not inspected.
    ''' </summary>
    Private Function formDelete() As Boolean
        Dim strSql As String
        With ifR
            If Trim(.Code) = "" Then
                formDelete = True
                Return formDelete
            End If
        End With

        '서식 불러온후 삭제 메세지
        If Msg("해당 버전의 동의화면을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = Windows.Forms.DialogResult.No Then
            formDelete = False
            Return formDelete
        End If
        ' Runs before the DELETE so that a form referenced by piinformation rows is never removed.
        If formUsingCheck(ifR.Code, ifR.Dup) = False Then
            MsgBox("해당서식으로 등록된 자료가 존재합니다.!!" & ControlChars.NewLine &
                   "삭제 할 수 없습니다.!!", MsgBoxStyle.Information, "예제 회사 (주)")
            formDelete = False
            Return formDelete
        End If
        With ifR
            ' Gubun and Code are escaped and quoted, but Dup is placed unquoted, so form_dup is
            ' compared as a number.
            strSql = String.Format(" DELETE FROM ilbanform
					 WHERE form_gubun = '{0}' 
					 AND form_code = '{1}'
					 AND form_dup = {2} ", SqlEscape(.Gubun), SqlEscape(.Code), .Dup)

            My_EXECUTE(myCon, strSql, WSREC.DBDir)
        End With
        formDelete = True
    End Function

    ''' <summary>
    ''' Resets every field to an empty string. Dup is a String field, so assigning 0 stores "0".
    ''' </summary>
    Private Sub ifRecordClear(ByRef oifR As ilbanFromRecord)
        With oifR
            .Gubun = "" : .Code = ""
            .Myung = "" : .Dup = 0
            .Symd = "" : .Eymd = ""
            .Form = "" : .Xml = ""
            .inUser = "" : .inDate = ""
            .upUser = "" : .upDate = ""
            .Etc1 = "" : .Etc2 = ""
            .Etc3 = "" : .Etc4 = ""
            .Etc5 = ""
            .formFile = "" : .xmlFile = ""
        End With

    End Sub

    ''' <summary>
    ''' Appending "" turns DBNull into an empty string before Trim for every column except form_dup,
    ''' which is assigned directly. Form, formFile and xmlFile are not read from the row and keep
    ''' the empty values set by ifRecordClear.
    ''' </summary>
    Private Function ifReadFromDT(ByVal dR As DataRow) As ilbanFromRecord
        Dim oDR As New ilbanFromRecord
        ifRecordClear(oDR)
        With oDR
            .Gubun = Trim((dR("form_gubun") & ""))
            .Code = Trim((dR("form_code") & ""))
            .Myung = Trim((dR("form_myung") & ""))
            .Dup = dR("form_dup")
            .Symd = Trim((dR("form_symd") & ""))
            .Eymd = Trim((dR("form_eymd") & ""))
            .Xml = Trim((dR("form_xml") & ""))
            .inUser = Trim((dR("form_inuser") & ""))
            .inDate = Trim((dR("form_indate") & ""))
            .upUser = Trim((dR("form_upuser") & ""))
            .upDate = Trim((dR("form_update") & ""))
            .Etc1 = Trim((dR("form_etc1") & ""))
            .Etc2 = Trim((dR("form_etc2") & ""))
            .Etc3 = Trim((dR("form_etc3") & ""))
            .Etc4 = Trim((dR("form_etc4") & ""))
            .Etc5 = Trim((dR("form_etc5") & ""))
        End With

        Return oDR
    End Function
    ''' <summary>
    ''' Acts only on the active cell, unlike SetCellType, which covers the whole selection. Each
    ''' call builds a new TextCellType. Case 0 allows 1000 characters. Case 1 adds multiline, word
    ''' wrap and a vertical scroll bar with 2000 characters. Case 2 clears the type, and case 3 sets
    ''' a stretched image. Case 18 sets the cell's value from the form's resources rather than its
    ''' type. Any other value leaves the cell untouched.
    ''' </summary>
    Private Sub SpreadChangeCellType(typeIndex As Integer)
        Dim iRow As Integer
        Dim iCol As Integer
        Dim tbGeneral1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType
        Dim ImageType As FarPoint.Win.Spread.CellType.ImageCellType = New FarPoint.Win.Spread.CellType.ImageCellType
        Dim res As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPIFormMake))

        With sprForm.ActiveSheet
            iRow = .ActiveRowIndex
            iCol = .ActiveColumnIndex



            Select Case typeIndex
                Case CellTypeKind.TextBoxCellType
                    tbGeneral1.MaxLength = 1000
                    .Cells(iRow, iCol).CellType = tbGeneral1
                Case CellTypeKind.MultiTextBoxCellType
                    tbGeneral1.Multiline = True
                    tbGeneral1.WordWrap = True
                    tbGeneral1.ScrollBars = ScrollBars.Vertical
                    tbGeneral1.MaxLength = 2000
                    .Cells(iRow, iCol).CellType = tbGeneral1

                Case CellTypeKind.NumberCellType
                    .Cells(iRow, iCol).CellType = New FarPoint.Win.Spread.CellType.EmptyCellType
                Case 3 ' CellTypeKind.GcNumberCellType
                    ImageType.Style = FarPoint.Win.RenderStyle.Stretch
                    .Cells(iRow, iCol).CellType = ImageType
                Case 18
                    .Cells(.ActiveRowIndex, .ActiveColumnIndex).Value = res.GetObject("")
            End Select

        End With


    End Sub
    ''' <summary>
    ''' One handler serves five buttons. Each button's Tag, read late-bound from sender, tells
    ''' ControlInsert which control to add.
    ''' </summary>
    Private Sub btnTextBox_Click(sender As Object, e As EventArgs) Handles btnTextBox.Click, btnTextArea.Click, btnCheckBox.Click, btnImage.Click, btnComboBox.Click
        ControlInsert(sender.tag)
    End Sub
    Private Sub btnAttibuteClear_Click(sender As Object, e As EventArgs) Handles btnAttibuteClear.Click
        AttributeClear()
    End Sub
    Private Sub mnuTextBox_Click(sender As Object, e As EventArgs) Handles mnuTextBox.Click
        SetCellType(CellTypeKind.TextBoxCellType)
    End Sub
    Private Sub mnuTextArea_Click(sender As Object, e As EventArgs) Handles mnuTextArea.Click
        SetCellType(CellTypeKind.MultiTextBoxCellType)
    End Sub
    Private Sub mnuLabel_Click(sender As Object, e As EventArgs) Handles mnuLabel.Click
        SpreadChangeCellType(5)
    End Sub
    Private Sub mnuImage_Click(sender As Object, e As EventArgs) Handles mnuImage.Click
        SpreadChangeCellType(18)
    End Sub
    ''' <summary>
    ''' The lambda maps the kind to one of the two cached instances; any other kind yields Nothing
    ''' and nothing changes. The instance is applied to every cell in the inclusive rectangle given
    ''' by the sRow, eRow, sCol and eCol keys. For example, rows 2 to 3 and columns 1 to 2 set 4
    ''' cells. Because all of them share one instance, changing its properties later affects them
    ''' all.
    ''' </summary>
    Private Sub SetCellType(typeKind As CellTypeKind)
        Dim cellType As ICellType =
                (Function() As ICellType
                     Select Case typeKind
                         Case CellTypeKind.TextBoxCellType
                             Return TextCellType
                         Case CellTypeKind.MultiTextBoxCellType
                             Return MultiTextCellType
                         Case Else
                             Return Nothing
                     End Select
                 End Function).Invoke()

        If cellType Is Nothing = False Then
            With sprForm.ActiveSheet
                Dim dicRange As Dictionary(Of String, Integer) = GetDictionary_SERowAndCol()

                For Row As Integer = dicRange("sRow") To dicRange("eRow")

                    For Col As Integer = dicRange("sCol") To dicRange("eCol")
                        .Cells(Row, Col).CellType = cellType
                    Next

                Next

            End With
        End If

    End Sub

    ''' <summary>
    ''' Created on first access and reused for the life of this form instance.
    ''' </summary>
    Private ReadOnly Property TextCellType As TextCellType
        Get
            If _textCellType Is Nothing Then
                _textCellType = New TextCellType
            End If
            Return _textCellType
        End Get
    End Property

    ''' <summary>
    ''' Lazily built like TextCellType, with a 99999-character limit, far above the 2000 set on the
    ''' SpreadChangeCellType path.
    ''' </summary>
    Private ReadOnly Property MultiTextCellType As TextCellType
        Get
            If _multiTextCellType Is Nothing Then
                _multiTextCellType = New TextCellType() With {
                        .Multiline = True,
                        .MaxLength = 99999
                    }
            End If
            Return _multiTextCellType
        End Get
    End Property

    ''' <summary>
    ''' Each click toggles the panel, and the list is requeried every time it opens.
    ''' </summary>
    Private Sub btnLoadForm_Click(sender As Object, e As EventArgs) Handles btnLoadForm.Click
        If pnlMrFormList.Visible = True Then
            pnlMrFormList.Visible = False
        Else
            pnlMrFormList.Visible = True
            MRFormListLoad()
        End If
    End Sub

    ''' <summary>
    ''' Setting RowCount to 0 first means an empty result leaves an empty list rather than stale
    ''' rows. The filter keeps forms whose end date is blank or not before today. Both sides are
    ''' yyyyMMdd strings, so string order matches date order. The name goes in column 0 and the code
    ''' in column 1, which is the column the double-click handler reads.
    ''' </summary>
    Private Sub MRFormListLoad()
        Dim toDay As String = Date.Now.ToString("yyyyMMdd")
        With sprFormList.ActiveSheet
            .RowCount = 0
            Dim sqlWhere As String = String.Format("
AND (mrf_eymd = '' OR mrf_eymd >= '{0}')
ORDER BY mrf_code ASC ", toDay)
            Dim mrfList As List(Of MRFormModel) = MRFormData.GetList("mrf_code, mrf_name", sqlWhere)
            Dim row As Integer

            If mrfList.Count = 0 Then
                Return
            End If


            .RowCount = mrfList.Count

            For Each model As MRFormModel In mrfList
                .Cells(row, 0).Value = model.name
                .Cells(row, 1).Value = model.code
                row += 1
            Next
        End With
    End Sub

    ''' <summary>
    ''' The current form is cleared first, even if the clicked row turns out to have no code. After
    ''' loading, the attribute rows are removed, the panel is hidden, and Save is disabled.
    ''' </summary>
    Private Sub sprFormList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprFormList.CellDoubleClick
        FormClear()

        If sprFormList.ActiveSheet.RowCount < 0 Then
            Return
        End If

        With sprFormList.ActiveSheet
            Dim codeText As String = Trim(.GetText(e.Row, 1))

            If Trim(codeText) = "" Then
                Return
            End If

            MrFormLoad(codeText)

            mrFormAttrClear()

            pnlMrFormList.Visible = False
            btnSave.Enabled = False
        End With
    End Sub

    ''' <summary>
    ''' Returns early when no model is found. Otherwise both temporary files are written, and the
    ''' xml attributes are loaded before the sheet. If attribute loading throws, the user is told,
    ''' both files are deleted, and the sheet is not loaded at all. On the normal path the fss file
    ''' fills the spread and its settings, and then both files are removed.
    ''' </summary>
    Private Sub MrFormLoad(mrfCode As String)
        Dim model As MRFormModel = MRFormData.GetModel(mrfCode, "*", Nothing)

        If model.hasData = False Then
            Return
        End If


        Dim fssFullFileName As String = EMRFormData.FssFileCreate(model.file, model.code, model.etc3)


        Dim xmlFullFileName As String = EMRFormData.XmlFileCreate(model.code, model.xml)

        Try
            If File.Exists(xmlFullFileName) Then
                xmlPropertyLoad(model.code, xmlFullFileName)
            End If
        Catch ex As Exception
            modCommon.Msg("Xml파일 형식이 올바르지 않습니다." & vbCrLf & "Attribute 불러오는데 실패하였습니다.", MessageBoxButtons.OK, 1, "")
            DeleteFiles(fssFullFileName, xmlFullFileName)
            Return
        End Try

        Dim etcTypeStr As String = Mid(model.etc6, 1, 1)
        Dim etcTypeValue As Boolean = "1" = etcTypeStr

        etcTypeStr = Mid(model.etc6, 2, 1)
        etcTypeValue = "1" = etcTypeStr

        If File.Exists(fssFullFileName) Then
            LoadFssFile(fssFullFileName)
            LoadSprSet(fssFullFileName)
        End If

        DeleteFiles(fssFullFileName, xmlFullFileName)
    End Sub

    ''' <summary>
    ''' Skips empty paths and files that do not exist. An exception on one file is swallowed, so the
    ''' remaining files are still attempted.
    ''' </summary>
    Private Sub DeleteFiles(ParamArray FullFileArr() As String)
        For Each FullFileName As String In FullFileArr

            Try
                If FullFileName = "" Then Continue For

                If File.Exists(FullFileName) Then
                    File.Delete(FullFileName)
                End If
            Catch ex As Exception

            End Try
        Next
    End Sub

    ''' <summary>
    ''' Does nothing on an empty list. Otherwise it sorts through SpreadSort, and a right-click on a
    ''' column header opens the search pop-up for that column, passing the header text.
    ''' </summary>
    Private Sub sprFormList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprFormList.CellClick

        Dim MySheet As SheetView = sprFormList.Sheets(0)

        If MySheet.RowCount = 0 Then Exit Sub
        SpreadSort(sender, e)
        If e.Button = MouseButtons.Right And e.ColumnHeader Then
            'ContextMenuStrip컨트롤 팝업시 해당병원의 열열출력(20101216)
            SprSearchShow(sprFormList, 0, e.Column, MySheet.ColumnHeader.Cells(0, e.Column).Text)
        End If

        MySheet = Nothing
    End Sub

    ''' <summary>
    ''' Walks from the last row to the first, so RemoveRows never shifts a row not yet visited. A
    ''' non-numeric Row or Col is passed as 0. Each attribute is deleted through mrAttributeDelete
    ''' by type and position before its sheet row is removed.
    ''' </summary>
    Private Sub mrFormAttrClear()
        With sprAttribute.ActiveSheet

            If .RowCount = 0 Then
                Return
            End If

            For row As Integer = .RowCount - 1 To 0 Step -1
                Dim attrName As String = .GetText(row, .Columns("Name").Index)
                Dim attrType As String = .GetText(row, .Columns("Type").Index)
                Dim attrRowNo As Long = 0
                If IsNumeric(.GetText(row, .Columns("Row").Index)) = True Then
                    attrRowNo = CLng(.GetText(row, .Columns("Row").Index))
                End If

                Dim attrColNo As Long = 0
                If IsNumeric(.GetText(row, .Columns("Col").Index)) = True Then
                    attrColNo = CLng(.GetText(row, .Columns("Col").Index))
                End If

                mrAttributeDelete(attrType, attrRowNo, attrColNo)
                .RemoveRows(row, 1)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Both the required names and the sheet names are uppercased, so the match ignores case, and
    ''' blank names are skipped. With no names at all, the prompt lists every required name.
    ''' Otherwise Except gives the required names that are missing. For example, a sheet holding
    ''' only csCyy, csCmm, csCdd and csSign1 reports CSPIINFOTEXT1, CSPIINFOCHECK1 and
    ''' CSPIINFOCHECK2. Cancel returns False, while OK or nothing missing returns True.
    ''' </summary>
    Private Function MustAttributeListCheck() As Boolean
        Dim mustAttrList As List(Of String) = New List(Of String) From {"csCyy", "csCmm", "csCdd", "csPiInfoText1", "csSign1", "csPiInfoCheck1", "csPiInfoCheck2"}
        Dim currentAttrList As List(Of String) = New List(Of String)

        mustAttrList = mustAttrList.Select(Function(s) s.ToUpper()).ToList
        With sprAttribute.ActiveSheet
            For row As Integer = 0 To .RowCount - 1
                Dim attrName As String = Trim(.Cells(row, .Columns("Name").Index).Value)

                If attrName = "" Then
                    Continue For
                End If

                currentAttrList.Add(UCase(attrName))
            Next
        End With

        If currentAttrList.Count = 0 Then
            Dim answer As DialogResult = Msg("누락된 필수 Attribute가 있습니다." & String.Join(", ", mustAttrList) & vbCrLf & "계속해서 저장하시겠습니까?", MessageBoxButtons.OKCancel, 1, "")

            If answer = Windows.Forms.DialogResult.Cancel Then
                Return False
            End If
            Return True
        End If

        Dim exceptAttrList As List(Of String) = mustAttrList.Except(currentAttrList).ToList

        If exceptAttrList.Count = 0 Then
            Return True
        Else
            Dim answer As DialogResult = Msg("누락된 필수 Attribute가 있습니다." & String.Join(", ", exceptAttrList) & vbCrLf & "계속해서 저장하시겠습니까?", MessageBoxButtons.OKCancel, 1, "")

            If answer = Windows.Forms.DialogResult.Cancel Then
                Return False
            End If

        End If

        Return True
    End Function

    ''' <summary>
    ''' Hides the panel only if focus did not move to btnLoadForm. The mirror check in
    ''' btnLoadForm_Leave keeps the panel open while focus moves between the two.
    ''' </summary>
    Private Sub sprFormList_Leave(sender As Object, e As EventArgs) Handles sprFormList.Leave
        If btnLoadForm.Focused = False Then
            pnlMrFormList.Visible = False
        End If
    End Sub

    Private Sub btnLoadForm_Leave(sender As Object, e As EventArgs) Handles btnLoadForm.Leave
        If sprFormList.Focused = False Then
            pnlMrFormList.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Every field is a String, Dup included. Records are filled by ifReadFromDT and reset by
    ''' ifRecordClear.
    ''' </summary>
    Private Structure ilbanFromRecord
        Public Gubun As String
        Public Code As String
        Public Myung As String
        Public Dup As String
        Public Symd As String
        Public Eymd As String
        Public Form As String
        Public Xml As String
        Public inUser As String
        Public inDate As String
        Public upUser As String
        Public upDate As String
        Public Etc1 As String
        Public Etc2 As String
        Public Etc3 As String
        Public Etc4 As String
        Public Etc5 As String
        Public formFile As String
        Public xmlFile As String
    End Structure
End Class
