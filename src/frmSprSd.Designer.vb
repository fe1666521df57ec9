<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSprSd
    Inherits System.Windows.Forms.Form

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form Designer에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents pnlSn As Panel
    Friend WithEvents lblsnName As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdChange As Button
    Friend WithEvents sprSunap As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSunap_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnSnExist As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents sprSd As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSd_수납대기 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprSd_수납완료 As FarPoint.Win.Spread.SheetView
    Friend WithEvents txtsdChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MenuBar As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents mnuSee As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuSOrder As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuSSunap As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuSYongPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuSCherPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuYk As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents pnlNNN As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sprJy As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprJy_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlT As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnEnd2 As Button
    Friend WithEvents LblName As Label
    Friend WithEvents PnlSd As Panel
    Friend WithEvents mnuPinfo As DevComponents.DotNetBar.ButtonItem

    Public MainForm As Object
End Class
