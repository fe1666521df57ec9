' Designer-side declarations for a UserControl: a text box, a context menu bar, seven button items
' and a Spread grid with two sheet views, plus public and private fields for state, a token and a
' URL, and a Dispose override that releases designer components before base cleanup.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.SheetView
Imports ComQuery = pelnodexModCommon.clsCommSeverQuery
Imports CommFunction = pelnodexModCommon.CommonFunctions
Imports Newtonsoft.Json
Imports ComGlobal = pelnodexModCommon.GlobalVariable
Imports pelnodexModels
Imports pelnodexModels.Model
Imports ComDbB = pelnodexModCommon.DbHelper
Imports pelnodexModels.CommonModel
Imports System.ComponentModel
Imports Spd = FarPoint.Win.Spread
Imports ComQuery1 = pelnodexCalculateStructure.ClsCalculateStructureQuery
Imports pelnodexRemoteSign

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSprDaegi
    Inherits System.Windows.Forms.UserControl

    'UserControl은(는) 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' Components are released only on an explicit dispose (disposing True), and the
            ' Nothing check covers a control with no designer components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtJdChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents MenuBar As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents mnuJupsu As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuJCan As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuJJinConv As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents sprDaegi As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprDaegi_전체대기 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprDaegi_보류대기 As FarPoint.Win.Spread.SheetView
    Friend WithEvents mnuJQList As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuJdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuGDconf As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuPbarcode As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' Public, so code outside the control can assign it; it stays Nothing until then.
    ''' </summary>
    Public MainForm As frmJupsu
    Dim SequenceChg As Boolean
    Dim GDeJinchal As String
    Dim alertList As AlertList

    Dim alertList2 As AlertList2
    ''' <summary>
    ''' Both strings are Nothing until assigned.
    ''' </summary>
    Public AccessToken As String
    Public APIUrl As String

End Class
