Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' 개인정보 동의 (frmPIInformation) on the seeded template: taking it with a signature, withdrawing it, its history,
''' the reception that asks for it, the template designer's versions (frmPIFormMake) and the status list (frmPIFormList).
''' </summary>
<Collection("db")>
Public Class ConsentTests
    ''' <summary>
    ''' Connects before each test so myCon and the workstation records are ready.
    ''' </summary>
    Public Sub New()
        TestDb.Connect()
    End Sub

    ' A handler or private method of the form, called as its event would.
    Private Shared Function Raise(f As Object, name As String, ParamArray args() As Object) As Object
        ' The handlers are private instance methods, so reflection needs NonPublic and Instance.
        ' The name must match exactly: if it does not, GetMethod returns Nothing and Invoke
        ' throws.
        Return f.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, args)
    End Function

    Private Shared Function NewPatient(w As frmJupsu, name As String) As String
        ' The resident number is "90" plus the last 11 digits of the clock ticks, padded to 11, so
        ' each call gets a new 13-digit number. For example, ticks ending 12345678901 give
        ' "9012345678901".
        Dim jumin = "90" & Format(Now.Ticks Mod 100000000000L, "00000000000")
        ' The new-chart button comes before the save so it stores a new patient. The chart number
        ' left in txtChartNum afterwards is what later checks compare against.
        w.btnNewChart_Click(w.btnNewChart, EventArgs.Empty)
        w.txtSuname.Text = name
        w.txtJumin.Text = jumin
        Raise(w, "btnSave_Click", w, EventArgs.Empty)
        Return jumin
    End Function

    Private Shared Function Consent(w As frmJupsu) As frmPIInformation
        Dim f As New frmPIInformation(w)
        ' Loads template "01" for the first workstation's Yoyangno, with the number's dashes
        ' removed and today's date. It must return True before the form is shown.
        Assert.True(f.PIInformationLoad("01", WKSREC(1).Yoyangno, Replace(w.txtJumin.Text, "-", ""), w.txtSuname.Text, Format(Date.Today, "yyyyMMdd"), True, False, w.txtChartNum.Text))
        f.Show()
        Return f
    End Function

    Private Shared Function Row(jumin As String) As DataRow
        ' The number is stored encrypted, so the WHERE compares with Encryptsql of it. signed is 1
        ' once a signature image is saved. Returning Nothing when no row exists lets a test check
        ' that nothing was saved yet.
        Dim dt = My_SELECT(myCon, "SELECT pi_chk1, pi_chk2, pi_etc3, pi_etc4, pi_etc7, pi_suname, pi_xml, pi_sign IS NOT NULL AS signed FROM piinformation WHERE pi_jumin = " & Encryptsql(jumin))
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0))
    End Function

    <Fact>
    Public Sub Consent_SignedOnTheSignersPage_IsSavedWithTheSignature()
        Using d As New Dialogs
            Dim w = Open()
            Dim jumin = NewPatient(w, "최동의")
            Dim f = Consent(w)
            ' The sheet is prefilled from the patient in column 2: name in row 3, today's year in
            ' row 6 and chart number in row 9. Row 5's box is cleared here.
            With f.sprConsent.ActiveSheet
                Assert.Equal("최동의", .Cells(3, 2).Text)
                Assert.Equal(w.txtChartNum.Text, .Cells(9, 2).Text)
                Assert.Equal(Format(Date.Today, "yyyy"), .Cells(6, 2).Text)
                .Cells(5, 2).Value = False
            End With
            f.chkUseWebSign.Checked = True
            ' With web signing on, OK saves nothing yet. The row only appears once HandleSigned
            ' delivers the signature bitmap.
            Raise(f, "btnOk_Click", f, EventArgs.Empty)
            Assert.Null(Row(jumin))
            Raise(f, "HandleSigned", New Drawing.Bitmap(60, 20))
            Dim r = Row(jumin)
            Assert.Equal("T", r("pi_chk1"))
            Assert.Equal("F", r("pi_chk2"))
            ' pi_chk1 T and pi_chk2 F follow the boxes in rows 4 and 5, since row 5 was cleared.
            ' pi_etc3 equals the seeded template's form_code, and pi_etc7 holds the chart number.
            Assert.Equal("0000000001", r("pi_etc3"))
            Assert.Equal(w.txtChartNum.Text, r("pi_etc7"))
            Assert.Contains("""최동의""", r("pi_xml").ToString)
            Assert.Equal(1L, CLng(r("signed")))
            ' PIInfoSeek2 is True while a consent stands; after withdrawal it turns False.
            Assert.True(modEMRJupsu.PIInfoSeek2(WKSREC(1).Yoyangno, jumin))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Withdrawing_KeepsTheConsentWithBothBoxesOff_AndTheHistoryListsIt()
        Using d As New Dialogs
            Dim w = Open()
            Dim jumin = NewPatient(w, "정철회")
            ' Without web signing, OK saves straight away.
            Raise(Consent(w), "btnOk_Click", Nothing, EventArgs.Empty)
            Assert.Equal("T", Row(jumin)("pi_chk1"))
            Dim f = Consent(w)
            ' Reopening shows the saved state, with row 4's box checked and the name filled.
            Assert.True(CBool(f.sprConsent.ActiveSheet.Cells(4, 2).Value))
            Assert.Equal("정철회", f.sprConsent.ActiveSheet.Cells(3, 2).Text)
            f.chkHistory.Checked = True
            Assert.True(f.sprHistory.Visible)
            With f.sprHistory.Sheets(0)
                ' Today's consent gives exactly one history row, with its date shown dashed.
                Assert.Equal(1, .RowCount)
                Assert.Equal(Format(Date.Today, "yyyy-MM-dd"), .Cells(0, .Columns("동의일자").Index).Text)
                Assert.Equal("동의", .Cells(0, .Columns("기본동의여부").Index).Text)
            End With
            ' Cancel on an existing consent withdraws it. The row stays, with both flags F and the
            ' name kept, and PIInfoSeek2 then reports no consent.
            Raise(f, "btnCancel_Click", Nothing, EventArgs.Empty)
            Assert.Equal("F", Row(jumin)("pi_chk1"))
            Assert.Equal("F", Row(jumin)("pi_chk2"))
            Assert.Equal("정철회", Row(jumin)("pi_suname"))
            Assert.False(modEMRJupsu.PIInfoSeek2(WKSREC(1).Yoyangno, jumin))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Reception_AsksForConsent_OnlyWhileNoneIsGiven()
        Using d As New Dialogs
            Dim w = Open()
            Dim name = "Han" & Now.Ticks
            NewPatient(w, name)
            Dim chart = w.txtChartNum.Text
            ' For a patient with no consent, reception opens the consent form itself, prefilled
            ' with the chart number. After OK, the form is closed.
            Raise(w, "btnJupsu_Click", w, EventArgs.Empty)
            Dim f = Application.OpenForms.OfType(Of frmPIInformation).Single()
            Assert.Equal(chart, f.sprConsent.ActiveSheet.Cells(9, 2).Text)
            Raise(f, "btnOk_Click", Nothing, EventArgs.Empty)
            Assert.Empty(Application.OpenForms.OfType(Of frmPIInformation))
            ' The name includes the ticks, so looking it up in txtJo finds only this patient.
            ' Since consent now exists, the second reception opens no consent form.
            w.txtJo.Text = name
            Raise(w, "txtJo_KeyDown", w, New KeyEventArgs(Keys.Enter))
            Raise(w, "btnJupsu_Click", w, EventArgs.Empty)
            Assert.Empty(Application.OpenForms.OfType(Of frmPIInformation))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Designer_SavesANewVersion_AndDeletesItWhileNoConsentUsesIt()
        Using d As New Dialogs
            ' top is the highest version before the test. The new save must leave exactly two rows
            ' from top onward: the older one with form_eymd filled and the new one whose XML holds
            ' the added TEXT1 box.
            Dim top = CInt(My_SELECT(myCon, "SELECT MAX(form_dup) FROM ilbanform WHERE form_gubun = '100' AND form_code = '0000000001'").Rows(0)(0))
            Dim f As New frmPIFormMake
            f.Show()
            f.sprForm.ActiveSheet.SetActiveCell(10, 4)
            Raise(f, "btnTextBox_Click", f.btnTextBox, EventArgs.Empty)
            Raise(f, "btnNewSave_Click", Nothing, EventArgs.Empty)
            Dim rows = My_SELECT(myCon, "SELECT form_dup, form_eymd, form_xml FROM ilbanform WHERE form_gubun = '100' AND form_code = '0000000001' AND form_dup >= " & top & " ORDER BY form_dup")
            Assert.Equal(2, rows.Rows.Count)
            Assert.NotEqual("", rows.Rows(0)("form_eymd").ToString)
            Assert.Contains("<TEXT1 ", rows.Rows(1)("form_xml").ToString)
            ' Delete removes the version just saved, so MAX(form_dup) is back to top.
            Raise(f, "btnDel_Click", Nothing, EventArgs.Empty)
            Assert.Equal(top, CInt(My_SELECT(myCon, "SELECT MAX(form_dup) FROM ilbanform WHERE form_gubun = '100' AND form_code = '0000000001'").Rows(0)(0)))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub StatusList_ShowsTodaysConsents()
        Using d As New Dialogs
            Dim w = Open()
            NewPatient(w, "Yoon List")
            ' Saving a consent today puts this chart into today's list.
            Raise(Consent(w), "btnOk_Click", Nothing, EventArgs.Empty)
            Dim chart = w.txtChartNum.Text
            w.Close()
            Dim f As New frmPIFormList
            f.Show()
            ' After picking index 0 in cmbGubun, BtnJohoi_Click runs the query. The chart column
            ' is found by its header name, not its position.
            f.cmbGubun.SelectedIndex = 0
            Raise(f, "BtnJohoi_Click", Nothing, EventArgs.Empty)
            Assert.Contains(chart, Enumerable.Range(0, f.Sv.RowCount).Select(Function(r) f.Sv.Cells(r, f.Sv.Columns("차트번호").Index).Text))
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Print_AsksFirst_ThenPrintsOnOnePortraitPage()
        Using d As New Dialogs
            Dim w = Open()
            NewPatient(w, "Kang Print")
            Dim f = Consent(w)
            ' Without a printer the failure is told as a message, which Dialogs answers.
            Raise(f, "btnPrint_Click", f, EventArgs.Empty)
            ' The confirmation question is captured in d.Texts. The print setup is portrait,
            ' fitted one page tall.
            Assert.Contains(d.Texts, Function(t) t.Contains("출력하시겠습니까"))
            Assert.Equal(FarPoint.Win.Spread.PrintOrientation.Portrait, f.sprConsent.ActiveSheet.PrintInfo.Orientation)
            Assert.Equal(1, f.sprConsent.ActiveSheet.PrintInfo.SmartPrintPagesTall)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub History_DoubleClickReopensThatDatesConsent()
        Using d As New Dialogs
            Dim w = Open()
            Dim jumin = NewPatient(w, "Lim History")
            Dim f = Consent(w)
            f.sprConsent.ActiveSheet.Cells(5, 2).Value = False
            f.chkUseWebSign.Checked = True
            Raise(f, "btnOk_Click", Nothing, EventArgs.Empty)
            Raise(f, "HandleSigned", New Drawing.Bitmap(60, 20))
            ' Moving the first consent's date to 2020-01-15 makes the next OK save a second record
            ' for today, so the history has two rows. Row 1 is the 2020 one.
            My_EXECUTE(myCon, "UPDATE piinformation SET pi_ymd = '20200115' WHERE pi_jumin = " & Encryptsql(jumin))
            f = Consent(w)
            f.sprConsent.ActiveSheet.Cells(5, 2).Value = True
            Raise(f, "btnOk_Click", Nothing, EventArgs.Empty)
            f = Consent(w)
            ' Reopening shows the newest consent, with row 5 checked.
            Assert.True(CBool(f.sprConsent.ActiveSheet.Cells(5, 2).Value))
            f.chkHistory.Checked = True
            With f.sprHistory.Sheets(0)
                Assert.Equal(2, .RowCount)
                Assert.Equal("2020-01-15", .Cells(1, .Columns("동의일자").Index).Text)
                ' Double-clicking history row 1 loads the 2020 consent: row 5 unchecked, the
                ' signature image in row 8 and the chart number in row 9. The history list is
                ' hidden again.
                Raise(f, "sprHistory_CellDoubleClick", f.sprHistory, New FarPoint.Win.Spread.CellClickEventArgs(Nothing, 1, 0, 0, 0, MouseButtons.Left, False, False))
            End With
            Assert.False(CBool(f.sprConsent.ActiveSheet.Cells(5, 2).Value))
            Assert.IsAssignableFrom(Of Drawing.Image)(f.sprConsent.ActiveSheet.Cells(8, 2).Value)
            Assert.Equal(w.txtChartNum.Text, f.sprConsent.ActiveSheet.Cells(9, 2).Text)
            Assert.False(f.sprHistory.Visible)
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub WebSignOption_OpensTheSignersPage_SharesTheForm_AndIsKept()
        Using d As New Dialogs
            Dim w = Open()
            NewPatient(w, "Oh WebSign")
            ' Both the integration switch and the saved setting start from known values. Finally
            ' restores the switch; the setting is put back by unchecking at the end.
            BaseListR.EMR서식.Web연동동의서서명사용연동 = True
            pelnodexModCommon.SettingsBool.접수실_개인정보동의_웹서명 = False
            Try
                Dim f = Consent(w)
                ' DoEvents lets queued UI work finish. The box starts unchecked because the saved
                ' setting is False.
                Application.DoEvents()
                Assert.False(f.chkUseWebSign.Checked)
                Raise(f, "btnSetting_Click", f, EventArgs.Empty)
                Application.DoEvents()
                f.chkUseWebSign.Focus()
                ' The box is changed after btnSetting_Click and with focus, as a user would.
                ' Checking it opens exactly one signer's page showing the form image and stores
                ' True in the setting.
                f.chkUseWebSign.Checked = True
                Application.DoEvents()
                Dim page = Application.OpenForms.OfType(Of SignPad.SignPadForm).Single()
                Assert.NotNull(page.Controls.OfType(Of PictureBox).Single().Image)
                Assert.True(pelnodexModCommon.SettingsBool.접수실_개인정보동의_웹서명)
                Raise(f, "btnSetting_Click", f, EventArgs.Empty)
                f.chkUseWebSign.Focus()
                ' Unchecking closes the signer's page and stores False.
                f.chkUseWebSign.Checked = False
                Application.DoEvents()
                Assert.Empty(Application.OpenForms.OfType(Of SignPad.SignPadForm))
                Assert.False(pelnodexModCommon.SettingsBool.접수실_개인정보동의_웹서명)
                f.Close()
            Finally
                BaseListR.EMR서식.Web연동동의서서명사용연동 = False
            End Try
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub StatusList_FiltersByConsent_SavesExcel_AndPrints()
        Using d As New Dialogs
            Dim w = Open()
            Dim charts As New List(Of String)
            ' Two patients are made: the first with row 5 checked, the second with it cleared. The
            ' list opened with default filters shows only the first; after chkInfo2 is unchecked
            ' and the query rerun, it shows only the second.
            For Each marketing In {True, False}
                NewPatient(w, "Seo Filter")
                Dim f = Consent(w)
                f.sprConsent.ActiveSheet.Cells(5, 2).Value = marketing
                Raise(f, "btnOk_Click", Nothing, EventArgs.Empty)
                charts.Add(w.txtChartNum.Text)
            Next
            w.Close()
            Dim l As New frmPIFormList
            l.Show()
            Dim listed = Function() Enumerable.Range(0, l.Sv.RowCount).Select(Function(r) l.Sv.Cells(r, l.Sv.Columns("차트번호").Index).Text).ToList()
            Assert.Contains(charts(0), listed())
            Assert.DoesNotContain(charts(1), listed())
            l.chkInfo2.Checked = False
            Raise(l, "BtnJohoi_Click", Nothing, EventArgs.Empty)
            Assert.DoesNotContain(charts(0), listed())
            Assert.Contains(charts(1), listed())
            ' d.SaveAs is the file name the save dialog returns; the ticks keep it unique. The
            ' export must create that file.
            d.SaveAs = Path.Combine(Path.GetTempPath(), "pilist" & Now.Ticks & ".xlsx")
            Raise(l, "BtnExcel_Click", Nothing, EventArgs.Empty)
            Assert.True(IO.File.Exists(d.SaveAs))
            ' Without a printer the failure is told as a message, which Dialogs answers.
            Raise(l, "BtnChul_Click", Nothing, EventArgs.Empty)
            l.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Designer_LayoutButtons_Images_AndPreview()
        Using d As New Dialogs
            Dim f As New frmPIFormMake
            f.Show()
            With f.sprForm.ActiveSheet
                ' After a row is added at the active cell, the attribute entry CSPIINFOTEXT1
                ' reports Row 4, so the attributes follow the shifted layout.
                .SetActiveCell(2, 1)
                Raise(f, "btRowAdd_Click", f, EventArgs.Empty)
                Dim attr = f.sprAttribute.ActiveSheet
                Dim textRow = Enumerable.Range(0, attr.RowCount).Single(Function(r) attr.Cells(r, attr.Columns("Name").Index).Text = "CSPIINFOTEXT1")
                Assert.Equal("4", attr.Cells(textRow, attr.Columns("Row").Index).Text)
                Dim last = .RowCount - 1
                .SetActiveCell(last, 1)
                ' Three columns from column 1 of the last row are selected. Merge spans all three,
                ' split removes the span, and centre aligns the cell.
                .AddSelection(last, 1, 1, 3)
                Raise(f, "btMerge_Click", f, EventArgs.Empty)
                Assert.Equal(3, .GetSpanCell(last, 1).ColumnCount)
                Raise(f, "btSplit_Click", f, EventArgs.Empty)
                Assert.Null(.GetSpanCell(last, 1))
                Raise(f, "btCenter_Click", f, EventArgs.Empty)
                Assert.Equal(FarPoint.Win.Spread.CellHorizontalAlignment.Center, .Cells(last, 1).HorizontalAlignment)
                .SetActiveCell(last, 4)
                ' The stamps' pictures are not in the form's resources; the test puts one in.
                f.sprImo.ActiveSheet.Cells(0, 0).Value = New Drawing.Bitmap(12, 12)
                ' Double-clicking the stamp puts its picture into the active cell (last, 4) as an
                ' image cell.
                Raise(f, "sprImo_CellDoubleClick", f.sprImo, New FarPoint.Win.Spread.CellClickEventArgs(Nothing, 0, 0, 0, 0, MouseButtons.Left, False, False))
                Assert.IsType(Of FarPoint.Win.Spread.CellType.ImageCellType)(.Cells(last, 4).CellType)
                Assert.NotNull(.Cells(last, 4).Value)
            End With
            Dim previewed = False
            ' The preview dialog is modal, so btnPreview_Click does not return until it closes. A
            ' timer ticking every 300 ms while the modal loop runs finds the dialog, records it
            ' and closes it.
            Using t As New Timer With {.Interval = 300}
                AddHandler t.Tick, Sub()
                                       For Each p In Application.OpenForms.OfType(Of PrintPreviewDialog).ToList()
                                           previewed = True : p.Close()
                                       Next
                                   End Sub
                t.Start()
                Raise(f, "btnPreview_Click", f, EventArgs.Empty)
            End Using
            Assert.True(previewed)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Designer_ImportsFromTheEMRFormList_AndSavesToTheSharedFolder()
        Using d As New Dialogs
            Dim code = "T" & Format(Now.Ticks Mod 1000000000L, "000000000")
            ' Copies the seeded template's lowest version into mrform under a unique code, so it
            ' appears in the EMR form list.
            My_EXECUTE(myCon, "INSERT INTO mrform (mrf_code, mrf_name, mrf_file, mrf_xml) SELECT '" & code & "', 'Import test', form_form, form_xml FROM ilbanform WHERE form_gubun = '100' AND form_code = '0000000001' ORDER BY form_dup LIMIT 1")
            Dim f As New frmPIFormMake
            f.Show()
            ' Clearing this cell lets the check after the import show that the import restored its
            ' text.
            f.sprForm.ActiveSheet.Cells(9, 1).Text = ""
            Raise(f, "btnLoadForm_Click", f, EventArgs.Empty)
            Assert.True(f.pnlMrFormList.Visible)
            With f.sprFormList.ActiveSheet
                Dim row = Enumerable.Range(0, .RowCount).Single(Function(r) .Cells(r, 1).Text = code)
                Raise(f, "sprFormList_CellDoubleClick", f.sprFormList, New FarPoint.Win.Spread.CellClickEventArgs(Nothing, row, 0, 0, 0, MouseButtons.Left, False, False))
            End With
            ' Picking the row hides the list and leaves btnSave disabled. Cancel is raised before
            ' the save below.
            Assert.False(f.pnlMrFormList.Visible)
            Assert.False(f.btnSave.Enabled)
            Assert.Equal("차트번호", f.sprForm.ActiveSheet.Cells(9, 1).Text)
            My_EXECUTE(myCon, "DELETE FROM mrform WHERE mrf_code = '" & code & "'")
            ' 저장 with the shared folder (Setup33) kept up to date (Setup243).
            Dim share = Path.Combine(Path.GetTempPath(), "share" & code) & "\"
            Directory.CreateDirectory(share & "mrform")
            WSREC.Setup33 = share : WSREC.Setup243 = "Y"
            Try
                Raise(f, "btnCancel_Click", f, EventArgs.Empty)
                Raise(f, "btnSave_Click", f, EventArgs.Empty)
                Assert.True(File.Exists(share & "mrform\F0000000001.ss7"))
                Assert.True(File.Exists(BasePath & "\mrform\F0000000001.ss7"))
            Finally
                WSREC.Setup243 = ""
            End Try
            f.Close()
        End Using
    End Sub
End Class
