' Stand-in for DevComponents DotNetBar tab controls (TabControl, SuperTabControl, their items and panels): called members only.
Namespace DevComponents.DotNetBar

    Public Class TabItem
        Inherits BaseItem
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
        Public Property AttachedControl As Control
    End Class

    Public Class SuperTabItem
        Inherits TabItem
        Public Property GlobalItem As Boolean
    End Class

    Public Class TabControlPanel
        Inherits PanelEx
        Public Property TabItem As TabItem
    End Class

    Public Class SuperTabControlPanel
        Inherits Panel
        Public Property TabItem As SuperTabItem
    End Class

    Public Class SuperTabControlBox
        Inherits BaseItem
        Public ReadOnly Property CloseBox As New BaseItem
        Public ReadOnly Property MenuBox As New BaseItem
    End Class

    ''' <summary>Tab strip over the panels: a click on a header, or SelectedTabIndex, shows that tab's AttachedControl only.</summary>
    Public MustInherit Class TabHost
        Inherits Panel
        Implements ISupportInitialize
        Private Const HeaderHeight As Integer = 26
        Private _selected As Integer
        Private ReadOnly headers As New List(Of Rectangle)

        Protected Sub New()
            Padding = New Padding(0, HeaderHeight, 0, 0)
            DoubleBuffered = True
        End Sub
        Public ReadOnly Property Tabs As New SubItemsCollection
        Public Property SelectedTabFont As Font
        Public Property TabFont As Font

        Public Property SelectedTabIndex As Integer
            Get
                Return _selected
            End Get
            Set(value As Integer)
                _selected = value
                ShowSelected()
            End Set
        End Property

        Private Sub ShowSelected()
            For i = 0 To Tabs.Count - 1
                Dim c = TryCast(Tabs(i), TabItem)?.AttachedControl
                If c Is Nothing Then Continue For
                c.Visible = (i = _selected)
                If i = _selected Then c.BringToFront()
            Next
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            headers.Clear()
            Dim x = 2
            For i = 0 To Tabs.Count - 1
                Dim f = If(i = _selected, If(SelectedTabFont, Font), If(TabFont, Font))
                Dim r As New Rectangle(x, 3, TextRenderer.MeasureText(Tabs(i).Text, f).Width + 16, HeaderHeight - 3)
                headers.Add(r)
                If Not Tabs(i).Visible Then headers(i) = Rectangle.Empty : Continue For
                e.Graphics.FillRectangle(If(i = _selected, SystemBrushes.Window, SystemBrushes.ControlLight), r)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, r)
                TextRenderer.DrawText(e.Graphics, Tabs(i).Text, f, r, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                x = r.Right + 1
            Next
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim i = headers.FindIndex(Function(r) r.Contains(e.Location))
            If i >= 0 Then SelectedTabIndex = i
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            ShowSelected()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ShowSelected()
        End Sub
    End Class

    Public Class SuperTabControl
        Inherits TabHost
        ''' <summary>
        ''' The CloseBox and MenuBox in ControlBox are stored but never drawn or clicked in this
        ''' stub, unlike DotNetBar's SuperTabControl, which shows them on the tab strip.
        ''' </summary>
        Public ReadOnly Property ControlBox As New SuperTabControlBox
        Public Property ReorderTabsEnabled As Boolean
    End Class

    Public Class TabControl
        Inherits TabHost
        ''' <summary>
        ''' CanReorderTabs is stored but never read, so dragging a header never moves a tab here,
        ''' unlike DotNetBar, where this setting lets the user drag tabs into a new order.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        Public Property TabLayoutType As eTabLayoutType
    End Class

End Namespace
