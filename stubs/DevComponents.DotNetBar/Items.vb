' Stand-in for DevComponents DotNetBar items and menus (BaseItem, ButtonItem, ContextMenuBar, Bar, RibbonControl): called members only.
Namespace DevComponents.DotNetBar

    Public Class SubItemsCollection
        Inherits List(Of BaseItem)
    End Class

    ''' <summary>A menu/bar entry; its ToolStrip views are made on demand and follow Text, Visible and Enabled.</summary>
    Public Class BaseItem
        Inherits Component
        Private _text As String = "", _visible As Boolean = True, _enabled As Boolean = True
        Private ReadOnly views As New List(Of ToolStripItem)

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Event Click As EventHandler
        Public Property Name As String
        Public Property Tag As Object
        Public Property Tooltip As String
        Public Property BeginGroup As Boolean
        Public ReadOnly Property SubItems As New SubItemsCollection

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value : Sync()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Sync()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : Sync()
            End Set
        End Property

        Public Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub

        Private Sub Sync()
            For Each v In views
                v.Text = _text : v.Visible = _visible : v.Enabled = _enabled
            Next
        End Sub

        Friend Overridable Function ItemImage() As Image
            Return Nothing
        End Function

        ''' <summary>Makes the ToolStrip item showing this entry: a menu item in menus, a button in bars.</summary>
        Friend Overridable Function MakeView(inMenu As Boolean, keep As Boolean) As ToolStripItem
            Dim v As ToolStripItem
            If inMenu OrElse SubItems.Count > 0 Then
                Dim d As ToolStripDropDownItem = If(inMenu, New ToolStripMenuItem(), CType(New ToolStripDropDownButton(), ToolStripDropDownItem))
                AddViews(d.DropDownItems, SubItems, True, keep)
                v = d
            Else
                v = New ToolStripButton()
            End If
            v.Image = ItemImage()
            v.ToolTipText = Tooltip
            If Not inMenu AndAlso v.Image IsNot Nothing AndAlso Not (TypeOf Me Is ButtonItem AndAlso DirectCast(Me, ButtonItem).ButtonStyle = eButtonStyle.ImageAndText) Then v.DisplayStyle = ToolStripItemDisplayStyle.Image
            If SubItems.Count = 0 OrElse Not inMenu Then AddHandler v.Click, Sub() RaiseClick()
            If keep Then views.Add(v)
            v.Text = _text : v.Visible = _visible : v.Enabled = _enabled
            Return v
        End Function

        Friend Shared Sub AddViews(target As ToolStripItemCollection, items As IEnumerable(Of BaseItem), inMenu As Boolean, keep As Boolean)
            For Each it In items
                If it.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator())
                target.Add(it.MakeView(inMenu, keep))
            Next
        End Sub

        ''' <summary>Opens the sub-items under owner, or raises Click when there are none.</summary>
        Friend Sub Activate(owner As Control)
            If SubItems.Exists(Function(s) s.Visible) Then
                Dim m As New ContextMenuStrip()
                AddViews(m.Items, SubItems, True, False)
                m.Show(owner, New Point(0, owner.Height))
            Else
                RaiseClick()
            End If
        End Sub
    End Class

    Public Class ButtonItem
        Inherits BaseItem
        Public Property Icon As Icon
        Public Property Image As Image
        ''' <summary>
        ''' Not drawn: ItemImage below uses only Image and Icon, while the library paints the symbol
        ''' when one is set.
        ''' </summary>
        Public Property Symbol As String
        Public Property SymbolSize As Single
        Public Property SymbolColor As Color
        Public Property AutoExpandOnClick As Boolean
        Public Property ButtonStyle As eButtonStyle
        ''' <summary>
        ''' Stored only: the ToolStrip views here keep their usual square shape, unlike the library,
        ''' which rounds the button with this descriptor's corner size.
        ''' </summary>
        Public Property Shape As RoundRectangleShapeDescriptor

        Friend Overrides Function ItemImage() As Image
            If Image IsNot Nothing Then Return Image
            Return If(Icon Is Nothing, Nothing, Icon.ToBitmap())
        End Function
    End Class

    Public Class ApplicationButton
        Inherits ButtonItem
        Public Property CanCustomize As Boolean
        Public Property HotTrackingStyle As eHotTrackingStyle
        Public Property ImagePaddingHorizontal As Integer
        Public Property ImagePaddingVertical As Integer
        Public Property ShowSubItems As Boolean
        Public Property ImageFixedSize As Size
    End Class

    Public Class LabelItem
        Inherits BaseItem
        Friend Overrides Function MakeView(inMenu As Boolean, keep As Boolean) As ToolStripItem
            ' The label is not added to the views list and is not given Visible or Enabled. So
            ' later Text, Visible or Enabled changes never reach it, unlike the library's
            ' LabelItem, which shows them.
            Return New ToolStripLabel(Text)
        End Function
    End Class

    Public Class ComboBoxItem
        Inherits BaseItem
        Private ReadOnly combo As New ToolStripComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return combo.Items
            End Get
        End Property
        Public Property SelectedIndex As Integer
            Get
                Return combo.SelectedIndex
            End Get
            Set(value As Integer)
                combo.SelectedIndex = value
            End Set
        End Property
        Public Property DropDownHeight As Integer
            Get
                Return combo.DropDownHeight
            End Get
            Set(value As Integer)
                combo.DropDownHeight = value
            End Set
        End Property
        ''' <summary>
        ''' Stored only and never passed to the combo box, unlike the library, where it sets the
        ''' height of each drop-down item.
        ''' </summary>
        Public Property ItemHeight As Integer
        Friend Overrides Function MakeView(inMenu As Boolean, keep As Boolean) As ToolStripItem
            Return combo
        End Function
    End Class

    Public Class Command
        Inherits BaseItem
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class RoundRectangleShapeDescriptor
        Public Sub New(cornerSize As Integer)
            Me.CornerSize = cornerSize
        End Sub
        Public Property CornerSize As Integer
    End Class

    ''' <summary>Right-click menu whose entries are rebuilt from the current item each time it opens.</summary>
    Friend Class ItemPopup
        Inherits ContextMenuStrip
        Private ReadOnly source As Func(Of BaseItem)
        Public Sub New(source As Func(Of BaseItem))
            Me.source = source
        End Sub
        Protected Overrides Sub OnOpening(e As CancelEventArgs)
            Items.Clear()
            Dim it = source()
            If it Is Nothing OrElse Not it.SubItems.Exists(Function(s) s.Visible) Then e.Cancel = True : Return
            BaseItem.AddViews(Items, it.SubItems, True, False)
            MyBase.OnOpening(e)
        End Sub
    End Class

    ''' <summary>Holds popup menus; invisible at run time. SetContextMenuEx makes an item's sub-items a control's right-click menu.</summary>
    Public Class ContextMenuBar
        Inherits Control
        Implements ISupportInitialize
        Private ReadOnly menus As New Dictionary(Of Control, BaseItem)

        Public Sub New()
            Visible = False
        End Sub
        Public ReadOnly Property Items As New SubItemsCollection
        Public Property AntiAlias As Boolean
        Public Property IsMaximized As Boolean
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle
        Public Property DockSide As eDockSide

        Public Sub SetContextMenuEx(control As Control, item As BaseItem)
            menus(control) = item
            If Not TypeOf control.ContextMenuStrip Is ItemPopup Then control.ContextMenuStrip = New ItemPopup(Function() menus(control))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Toolbar showing its items as ToolStrip buttons, drop-downs, combo boxes and labels.</summary>
    Public Class Bar
        Inherits ToolStrip
        Implements ISupportInitialize
        Private built As Boolean

        Public Sub New()
            MyBase.New(New ToolStripItem() {})
        End Sub
        Public Shadows ReadOnly Property Items As New SubItemsCollection
        Public Property AntiAlias As Boolean
        Public Property IsMaximized As Boolean
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle

        Private Sub Build()
            If built Then Return
            built = True
            BaseItem.AddViews(MyBase.Items, Items, False, True)
        End Sub
        Protected Overrides Sub OnCreateControl()
            Build()
            MyBase.OnCreateControl()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Build()
        End Sub
    End Class

    ''' <summary>Title strip: paints TitleText in the caption and shows its items as buttons.</summary>
    Public Class RibbonControl
        Inherits Panel
        Private _title As String

        Public ReadOnly Property SystemText As New SystemText
        Public ReadOnly Property BackgroundStyle As New ElementStyle
        Public ReadOnly Property QuickToolbarItems As New SubItemsCollection
        ''' <summary>
        ''' OnCreateControl shows these entries as flat caption buttons. In the library this
        ''' collection holds the ribbon's tabs, which are drawn as a tab strip.
        ''' </summary>
        Public ReadOnly Property Items As New SubItemsCollection
        Public Property CaptionFont As Font
        Public Property CaptionHeight As Integer = 26
        Public Property CaptionVisible As Boolean
        Public Property KeyTipsFont As Font
        Public Property Style As eDotNetBarStyle
        Public Property TabGroupHeight As Integer
        Public Property TitleText As String
            Get
                Return _title
            End Get
            Set(value As String)
                _title = value : Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Dim x = 2, h = Math.Max(CaptionHeight - 4, 16)
            For Each it In QuickToolbarItems.Concat(Items)
                Dim img = it.ItemImage()
                Dim b As New Button With {.FlatStyle = FlatStyle.Flat, .Location = New Point(x, 2), .Size = New Size(h, h), .Visible = it.Visible,
                    .BackgroundImage = img, .BackgroundImageLayout = ImageLayout.Zoom, .Text = If(img Is Nothing, it.Text, "")}
                b.FlatAppearance.BorderSize = 0
                Dim item = it
                AddHandler b.Click, Sub() item.Activate(b)
                Controls.Add(b)
                x += h + 2
            Next
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If CaptionVisible Then TextRenderer.DrawText(e.Graphics, _title, If(CaptionFont, Font), New Rectangle(0, 0, Width, CaptionHeight), ForeColor,
                                                        TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class

End Namespace
