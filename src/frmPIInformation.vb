' Declares the controls and private state of a partial form derived from the DotNetBar OfficeForm,
' and releases the designer component container when the form is disposed.
Imports pelnodexClass
Imports pelnodexRemoteSign.Lib
Imports DevExpress.XtraEditors.TableLayout
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmPIInformation
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base class disposal run even if disposing the component
        ' container throws.
        Try
            ' The container is released only on explicit disposal (disposing True), and the null
            ' check skips it when no container was assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls, and reassigning a field moves
    ''' those handlers to the new instance.
    ''' </summary>
    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnNotOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSetting As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprConsent As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprConsent_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnFormMake As DevComponents.DotNetBar.ButtonX
    Friend WithEvents rtxtForm As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents sprHistory As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprHistory_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents chkHistory As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents FlyoutPanel1 As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl1 As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents chkUseWebSign As DevExpress.XtraEditors.CheckEdit

    Private _remoteSign As RemoteSignCommander
    Private _saveManager As PiSaveManager

    Private piR As PIInformationRecord
    ''' <summary>
    ''' Being Public, callers outside the form can read or set this directly, and it is False until
    ''' assigned.
    ''' </summary>
    Public PIIConsent As Boolean
    ''' <summary>
    ''' At class level Dim declares a Private field, like the fields around it.
    ''' </summary>
    Dim piCancel As Boolean
    Dim MainForm As frmJupsu

    ''' <summary>
    ''' These strings are Nothing until assigned.
    ''' </summary>
    Private sSaup As String
    Private sYoyangkiho As String
    Private sJumin As String
    Private sSuname As String

End Class
