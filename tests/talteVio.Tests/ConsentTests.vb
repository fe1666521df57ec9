Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' 개인정보 동의 (frmPIInformation) on the seeded template: taking it with a signature, withdrawing it, its history,
''' the reception that asks for it, the template designer's versions (frmPIFormMake) and the status list (frmPIFormList).
''' </summary>
<Collection("db")>
Public Class ConsentTests
    Public Sub New()
        TestDb.Connect()
    End Sub

    Private Shared Function Open() As frmJupsu
        For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) TypeOf x Is frmJupsu OrElse TypeOf x Is frmPIInformation).ToList()
            f.Close()
        Next
        Call New clsEMRJupsu().JupsuStart(myCon, WSREC, WKSREC, New userRecord With {.ID = "admin"}, BasePath)
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of frmJupsu).FirstOrDefault()
    End Function

    ' A handler or private method of the form, called as its event would.
    Private Shared Function Raise(f As Object, name As String, ParamArray args() As Object) As Object
        Return f.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, args)
    End Function

    Private Shared Function NewPatient(w As frmJupsu, name As String) As String
        Dim jumin = "90" & Format(Now.Ticks Mod 100000000000L, "00000000000")
        w.btnNewChart_Click(w.btnNewChart, EventArgs.Empty)
        w.txtSuname.Text = name
        w.txtJumin.Text = jumin
        Raise(w, "btnSave_Click", w, EventArgs.Empty)
        Return jumin
    End Function

    Private Shared Function Consent(w As frmJupsu) As frmPIInformation
        Dim f As New frmPIInformation(w)
        Assert.True(f.PIInformationLoad("01", WKSREC(1).Yoyangno, Replace(w.txtJumin.Text, "-", ""), w.txtSuname.Text, Format(Date.Today, "yyyyMMdd"), True, False, w.txtChartNum.Text))
        f.Show()
        Return f
    End Function

    Private Shared Function Row(jumin As String) As DataRow
        Dim dt = My_SELECT(myCon, "SELECT pi_chk1, pi_chk2, pi_etc3, pi_etc4, pi_etc7, pi_xml, pi_sign IS NOT NULL AS signed FROM piinformation WHERE pi_jumin = " & Encryptsql(jumin))
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0))
    End Function

    <Fact>
    Public Sub Consent_SignedOnTheSignersPage_IsSavedWithTheSignature()
        Using d As New Dialogs
            Dim w = Open()
            Dim jumin = NewPatient(w, "Choi Consent")
            Dim f = Consent(w)
            With f.sprConsent.ActiveSheet
                Assert.Equal("Choi Consent", .Cells(3, 2).Text)
                Assert.Equal(w.txtChartNum.Text, .Cells(9, 2).Text)
                Assert.Equal(Format(Date.Today, "yyyy"), .Cells(6, 2).Text)
                .Cells(5, 2).Value = False
            End With
            f.chkUseWebSign.Checked = True
            Raise(f, "btnOk_Click", f, EventArgs.Empty)
            Assert.Null(Row(jumin))
            Raise(f, "HandleSigned", New Drawing.Bitmap(60, 20))
            Dim r = Row(jumin)
            Assert.Equal("T", r("pi_chk1"))
            Assert.Equal("F", r("pi_chk2"))
            Assert.Equal("0000000001", r("pi_etc3"))
            Assert.Equal(w.txtChartNum.Text, r("pi_etc7"))
            Assert.Equal(1L, CLng(r("signed")))
            Assert.True(modEMRJupsu.PIInfoSeek2(WKSREC(1).Yoyangno, jumin))
            w.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Withdrawing_KeepsTheConsentWithBothBoxesOff_AndTheHistoryListsIt()
        Using d As New Dialogs
            Dim w = Open()
            Dim jumin = NewPatient(w, "Jung Withdraw")
            Raise(Consent(w), "btnOk_Click", Nothing, EventArgs.Empty)
            Assert.Equal("T", Row(jumin)("pi_chk1"))
            Dim f = Consent(w)
            Assert.True(CBool(f.sprConsent.ActiveSheet.Cells(4, 2).Value))
            f.chkHistory.Checked = True
            Assert.True(f.sprHistory.Visible)
            With f.sprHistory.Sheets(0)
                Assert.Equal(1, .RowCount)
                Assert.Equal(Format(Date.Today, "yyyy-MM-dd"), .Cells(0, .Columns("동의일자").Index).Text)
                Assert.Equal("동의", .Cells(0, .Columns("기본동의여부").Index).Text)
            End With
            Raise(f, "btnCancel_Click", Nothing, EventArgs.Empty)
            Assert.Equal("F", Row(jumin)("pi_chk1"))
            Assert.Equal("F", Row(jumin)("pi_chk2"))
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
            Raise(w, "btnJupsu_Click", w, EventArgs.Empty)
            Dim f = Application.OpenForms.OfType(Of frmPIInformation).Single()
            Assert.Equal(chart, f.sprConsent.ActiveSheet.Cells(9, 2).Text)
            Raise(f, "btnOk_Click", Nothing, EventArgs.Empty)
            Assert.Empty(Application.OpenForms.OfType(Of frmPIInformation))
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
            Raise(Consent(w), "btnOk_Click", Nothing, EventArgs.Empty)
            Dim chart = w.txtChartNum.Text
            w.Close()
            Dim f As New frmPIFormList
            f.Show()
            f.cmbGubun.SelectedIndex = 0
            Raise(f, "BtnJohoi_Click", Nothing, EventArgs.Empty)
            Assert.Contains(chart, Enumerable.Range(0, f.Sv.RowCount).Select(Function(r) f.Sv.Cells(r, f.Sv.Columns("차트번호").Index).Text))
            f.Close()
        End Using
    End Sub
End Class
