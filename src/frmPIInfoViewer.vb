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

        ' sprConsent is WithEvents, so this reassignment moves any Handles wiring to sprObj.
        sprConsent = sprObj

        Return True

    End Function

End Class
