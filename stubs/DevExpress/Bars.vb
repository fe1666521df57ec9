' Stand-in for DevExpress.XtraBars (BarManager, PopupMenu, bar items): called members only.
Namespace DevExpress.XtraBars

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
    End Class

    Public Class BarItem
        Inherits Component
        Public Event ItemClick As EventHandler(Of ItemClickEventArgs)
        Public Property Caption As String
        Public Property Id As Integer
        Public Property Name As String
        Public Property Tag As Object
        Friend Sub RaiseItemClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarEditItem
        Inherits BarItem
        Public Property Edit As DevExpress.XtraEditors.Repository.RepositoryItem
    End Class

    Public Class BarItems
        Inherits List(Of BarItem)
    End Class

    Public Class BarDockControls
        Inherits List(Of BarDockControl)
    End Class

    ''' <summary>Edge strip of a BarManager; takes no room since this manager has no docked bars.</summary>
    Public Class BarDockControl
        Inherits Control
        Public Property Manager As BarManager
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public ReadOnly Property DockControls As New BarDockControls
        Public ReadOnly Property Items As New BarItems
        Public ReadOnly Property RepositoryItems As New DevExpress.XtraEditors.Repository.RepositoryItemCollection
        Public Property Form As Control
        Public Property MaxItemId As Integer
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LinkPersistInfo
        Public Sub New(item As BarItem, Optional beginGroup As Boolean = False)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property BeginGroup As Boolean
    End Class

    Public Class LinksInfo
        Inherits List(Of LinkPersistInfo)
    End Class

    ''' <summary>Popup menu of its links; a chosen entry raises that item's ItemClick.</summary>
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public Property Manager As BarManager
        Public Property Name As String

        Public Sub ShowPopup(screenPoint As Point)
            Dim menu As New ContextMenuStrip()
            For Each link In LinksPersistInfo
                If link.BeginGroup AndAlso menu.Items.Count > 0 Then menu.Items.Add(New ToolStripSeparator())
                Dim item = link.Item
                ' A chosen entry raises only that item's ItemClick in this stub, while DevExpress
                ' also raises the ItemClick event of the BarManager.
                menu.Items.Add(item.Caption, Nothing, Sub() item.RaiseItemClick())
            Next
            menu.Show(screenPoint)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
