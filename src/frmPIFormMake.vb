' Designer-side half of a DotNetBar Office-style form that holds its Spread grids, form-list panel
' and menu and button items as WithEvents fields, so handlers in the rest of the partial class can
' bind to them with Handles. The constructor runs InitializeComponent, and Dispose releases the
' component container before the base form is torn down.
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports pelnodexCalculateStructure.cCalculateStructure

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPIFormMake
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnImage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents sprAttr As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprAttr_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents mnuTextBox As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuTextArea As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuLabel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuImage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnComboBox As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAttibuteClear As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLoadForm As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlMrFormList As Panel
    Friend WithEvents sprFormList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprFormList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX

    ''' <summary>
    ''' Typed as Object, so any owner can be assigned here.
    ''' </summary>
    Public MainForm As Object
    Public subFormLoad As Boolean
    Dim FormChange As Boolean

    Dim ifR As ilbanFromRecord

    Dim _textCellType As TextCellType
    Dim _multiTextCellType As TextCellType

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes MyBase.Dispose run even if disposing the container throws.
        Try
            ' The container is only released on an explicit Dispose call, not from the finalizer,
            ' and only if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
