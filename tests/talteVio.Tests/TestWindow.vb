Imports MySql.Data.MySqlClient
Imports pelnodexModCommon.modCommon
Imports pelnodexVarSetup.clsVarSetup

''' <summary>
''' Drives the reception window as a user would: opened as the host opens it, its Handles-joined handlers called as a
''' click or key would, patients made through its own new-chart and save, rows a test needs written with parameters.
''' </summary>
Public Module TestWindow
    ''' <summary>Closes what an earlier test left open and opens the window through clsEMRJupsu; Nothing when refused.</summary>
    Public Function Open(Optional id As String = "admin") As frmJupsu
        For Each f In Application.OpenForms.OfType(Of Form).Where(Function(x) x.Visible).ToList()
            f.Close()
        Next
        Call New clsEMRJupsu().JupsuStart(myCon, WSREC, WKSREC, New userRecord With {.ID = id}, BasePath)
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of frmJupsu).FirstOrDefault()
    End Function

    Public Sub Raise(target As Object, handler As String, e As EventArgs)
        Raise(target, handler, target, e)
    End Sub

    Public Sub Raise(target As Object, handler As String, sender As Object, e As EventArgs)
        target.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(target, {sender, e})
    End Sub

    ''' <summary>A key pressed on a control: its key-down message goes where the message loop sends it (PreProcessMessage,
    ''' then the control's WndProc).</summary>
    Public Sub Press(c As Control, key As Keys)
        Dim m = Message.Create(c.Handle, &H100, New IntPtr(key), IntPtr.Zero)
        If Not c.PreProcessMessage(m) Then GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {m})
    End Sub

    ''' <summary>Runs body while a user answers a library's small input form: each open form whose title starts with
    ''' title gets text in its box-th TextBox and closes with OK.</summary>
    Public Sub Answering(title As String, box As Integer, text As String, body As Action)
        Using t As New Timer With {.Interval = 200}
            AddHandler t.Tick, Sub()
                                   For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Text.StartsWith(title)).ToList()
                                       f.Controls.OfType(Of TextBox)().ElementAt(box).Text = text
                                       f.DialogResult = DialogResult.OK
                                   Next
                               End Sub
            t.Start()
            body()
        End Using
    End Sub

    ''' <summary>A new chart through 신환 and 저장; returns its chart number.</summary>
    Public Function NewPatient(w As frmJupsu, name As String, jumin As String) As String
        w.btnNewChart_Click(w.btnNewChart, EventArgs.Empty)
        w.txtSuname.Text = name
        w.txtJumin.Text = jumin
        Raise(w, "btnSave_Click", w.btnSave, EventArgs.Empty)
        Return w.txtChartNum.Text
    End Function

    Private Function Command(sql As String, args() As Object) As MySqlCommand
        Dim cmd As New MySqlCommand(sql, myCon)
        For i = 0 To args.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, args(i))
        Next
        Return cmd
    End Function

    ''' <summary>Runs a statement with @p0, @p1 ... and returns the insert id.</summary>
    Public Function Exec(sql As String, ParamArray args() As Object) As Long
        Using cmd = Command(sql, args)
            cmd.ExecuteNonQuery()
            Return cmd.LastInsertedId
        End Using
    End Function

    ''' <summary>The first value of a query with @p0, @p1 ... as text.</summary>
    Public Function Value(sql As String, ParamArray args() As Object) As String
        Using cmd = Command(sql, args)
            Return cmd.ExecuteScalar() & ""
        End Using
    End Function
End Module
