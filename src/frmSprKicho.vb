' Designer-side declaration of a form holding a FarPoint spread control, five sheet views, a
' DotNetBar context menu bar with button items, and a chart text box, plus a public reference to a
' frmJupsu form. Dispose releases the designer's component container before the base form's own
' disposal.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSprKicho
    Inherits System.Windows.Forms.Form

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls' events, and assigning a new object
    ''' to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents sprKicho As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprKicho_기초검사 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprKicho_예약환자 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprKicho_자격확인내역 As FarPoint.Win.Spread.SheetView
    Friend WithEvents MenuBar As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents mnuKicho As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuKDel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuKDelAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuYeyak As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuYJup As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuYJupAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuYCan As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuYCanAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuJaguk As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuJagukDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents txtJdChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents sprKicho_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents mnuYGDconF As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuYeyakChg As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents sprKicho_Sheet2 As FarPoint.Win.Spread.SheetView

    ''' <summary>
    ''' Nothing here assigns MainForm, so it stays Nothing until outside code sets it.
    ''' </summary>
    Public MainForm As frmJupsu

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            ' components is only disposed on an explicit Dispose call, not on the finalizer path,
            ' and is skipped when Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
