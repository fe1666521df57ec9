Imports FarPoint.Win.Spread
Imports System.Windows.Forms

Imports pelnodexRefInterface.iMedic

Public Class frmPIInfoViewer

    ''' <summary>
    ''' Each constructor sets only one of these two owner fields; the other stays Nothing.
    ''' </summary>
    Dim MainForm As frmJupsu

    Dim _frmPIInformation As frmPIInformation

    Sub New(ByVal frmJupsu As frmJupsu)

        Call InitializeComponent()

        pelnodexModComSpread.modComSpread.SpreadSetCursor(Me)

        MainForm = frmJupsu

    End Sub

    Sub New(ByVal frmPIInformation As frmPIInformation)

        Call InitializeComponent()

        pelnodexModComSpread.modComSpread.SpreadSetCursor(Me)

        _frmPIInformation = frmPIInformation

    End Sub

    '<summary>
    '/// 파라메타로 받은 스프레드로 화면 Load
    '/// </summary>
    Public Function viewerLoad(ByVal sprObj As FarPoint.Win.Spread.FpSpread) As Boolean

        ' The clerk's sheet is copied through a file, so the patient sees the same form.
        Dim f As String = IO.Path.GetTempFileName()
        sprObj.Save(f, False)
        sprConsent.Open(f)
        IO.File.Delete(f)

        Return True

    End Function

End Class
