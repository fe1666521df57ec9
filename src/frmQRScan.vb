''' <summary>
''' Reads one code typed or scanned into a text box and stores it in the Friend QRCode field when
''' Enter is pressed on non-blank text. Cancel closes the form without touching QRCode.
''' </summary>
Public Class frmQRScan
    Friend QRCode As String
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


    Private Sub frmQRScan_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing on close means this instance cannot be shown again once closed.
        Me.Dispose()
    End Sub

    Private Sub txtQRCode_Enter(sender As Object, e As EventArgs) Handles txtQRCode.Enter
        ' Alpha IME mode is set on both Enter and GotFocus so incoming keystrokes are taken as
        ' plain alphanumeric input.
        txtQRCode.ImeMode = Windows.Forms.ImeMode.Alpha
    End Sub

    Private Sub txtQRCode_GotFocus(sender As Object, e As EventArgs) Handles txtQRCode.GotFocus
        txtQRCode.ImeMode = Windows.Forms.ImeMode.Alpha
    End Sub

    Private Sub txtQRCode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtQRCode.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                ' QRCode is stored even when blank, but the form closes only for non-blank text,
                ' so a blank Enter leaves it open with QRCode "".
                Me.QRCode = Trim(txtQRCode.Text)
                If Trim(Me.QRCode) <> "" Then Me.Close()
                Exit Sub
            Case Else
                Exit Sub
        End Select
    End Sub

    Private Sub frmQRScan_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Focusing the box on show sends the first keystrokes straight into it.
        txtQRCode.Focus()
    End Sub
End Class
