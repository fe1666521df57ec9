''' <summary>
''' Answers the message boxes the program shows while a test runs (OK / the default button) and keeps their texts.
''' </summary>
Public Class Dialogs
    Implements IDisposable
    Public ReadOnly Texts As New List(Of String)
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
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        timer.Dispose()
    End Sub
End Class
