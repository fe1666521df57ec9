''' <summary>
''' Answers the message boxes the program shows while a test runs (OK / the default button) and keeps their texts.
''' </summary>
Public Class Dialogs
    Implements IDisposable
    Public ReadOnly Texts As New List(Of String)
    ''' <summary>The file name a Save As dialog is given, typed into its name box before Save is clicked.</summary>
    Public SaveAs As String
    Private WithEvents timer As New Timer With {.Interval = 100}

    Public Sub New()
        timer.Start()
    End Sub

    Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType().Name.Contains("MessageBox")).ToList()
            ' Mono's message box draws its text itself and keeps it in a field.
            Texts.Add(String.Join(" ", f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                  Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.GetValue(f))))
            f.DialogResult = DialogResult.OK
            f.Close()
        Next
        For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) SaveAs <> "" AndAlso x.Visible AndAlso x.Text = "Save As").ToList()
            f.Controls.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso Not c.Text.StartsWith("Excel")).Text = SaveAs
            f.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
