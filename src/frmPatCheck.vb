''' <summary>
''' Loads four checkboxes from a string of "1"/"0" flags passed to firstSetting, and on close writes
''' their states back into Exception in the same positions.
''' </summary>
Public Class frmPatCheck
    Friend Exception As String

    Friend Function firstSetting(ByVal oException As String) As Boolean

        exceptionDisplay(oException)

        Return True
    End Function

    Private Sub exceptionDisplay(ByVal oException As String)
        ' Mid returns an empty string past the end of the input, so a short or empty string leaves
        ' the later boxes unchecked; for example, "10" checks only the first box.
        chkException1.Checked = Mid(oException, 1, 1) = "1"
        chkException2.Checked = Mid(oException, 2, 1) = "1"
        chkException3.Checked = Mid(oException, 3, 1) = "1"
        chkException4.Checked = Mid(oException, 4, 1) = "1"
    End Sub



    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        Close()
    End Sub


    Private Sub frmPatCheck_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed

        ' Exception is refreshed on every close, whether the form closes through OK or another
        ' way.
        Exception = exceptionSave()

        MyBase.Dispose()
    End Sub

    Private Function exceptionSave() As String
        ' The result is always four characters long; for example, boxes 1 and 3 checked give
        ' "1010".
        Return If(chkException1.Checked, "1", "0") &
               If(chkException2.Checked, "1", "0") &
               If(chkException3.Checked, "1", "0") &
               If(chkException4.Checked, "1", "0")
    End Function
End Class
