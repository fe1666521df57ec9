' Stand-in for DevExpress.Utils (appearance and image holders, StackPanel, FlyoutPanel) and LookAndFeel: called members only.
Namespace DevExpress.Utils

    Public Class AppearanceOptions
        ''' <summary>
        ''' The Use flags are stored and ignored in this stub, so a Font, ForeColor or BackColor set
        ''' on the appearance reaches the control at once. In DevExpress it takes effect only while
        ''' the matching Use flag is true.
        ''' </summary>
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
    End Class

    ''' <summary>Appearance whose font and colours are given straight to the owning control.</summary>
    Public Class AppearanceObject
        Private ReadOnly owner As Control
        Friend Sub New(owner As Control)
            Me.owner = owner
        End Sub
        Public ReadOnly Property Options As New AppearanceOptions
        Public Property Font As Font
            Get
                Return owner.Font
            End Get
            Set(value As Font)
                owner.Font = value
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return owner.ForeColor
            End Get
            Set(value As Color)
                owner.ForeColor = value
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return owner.BackColor
            End Get
            Set(value As Color)
                owner.BackColor = value
            End Set
        End Property
    End Class

    ''' <summary>Image settings; Image is shown by the owning button or label (SVG images are not drawn).</summary>
    Public Class ImageOptions
        Private ReadOnly owner As Control
        Friend Sub New(owner As Control)
            Me.owner = owner
        End Sub
        Public Property SvgImage As Svg.SvgImage
        Public Property SvgImageSize As Size
        Public Property Image As Image
            Get
                Return If(TypeOf owner Is ButtonBase, DirectCast(owner, ButtonBase).Image, DirectCast(owner, Label).Image)
            End Get
            Set(value As Image)
                If TypeOf owner Is ButtonBase Then DirectCast(owner, ButtonBase).Image = value Else DirectCast(owner, Label).Image = value
            End Set
        End Property
    End Class

    Public Enum BeakPanelBeakLocation
        [Default]
        Left
        Top
        Right
        Bottom
    End Enum

    Public Class FlyoutPanelBeakOptions
        Public Property BeakLocation As BeakPanelBeakLocation
    End Class

    ''' <summary>Hidden panel that ShowBeakForm shows as a popup under OwnerControl; leaving the popup closes it.</summary>
    Public Class FlyoutPanel
        Inherits Panel
        Implements ISupportInitialize
        Private popup As Form
        Public Sub New()
            Visible = False
        End Sub
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public ReadOnly Property OptionsBeakPanel As New FlyoutPanelBeakOptions
        Public Property OwnerControl As Control

        Public Sub ShowBeakForm()
            Dim anchor = If(OwnerControl, Parent)
            ' A borderless owned window rather than a ToolStripDropDown, whose hosted controls Mono leaves unpainted.
            If popup Is Nothing Then
                popup = New Form With {.FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual, .ClientSize = Size}
                Dock = DockStyle.Fill
                popup.Controls.Add(Me)
                AddHandler popup.Deactivate, Sub(s, e) popup.Hide()
                AddHandler anchor.FindForm().FormClosed, Sub(s, e) popup.Close()
            End If
            Visible = True
            ' The popup always opens under the anchor's bottom-left corner with no beak, whatever
            ' OptionsBeakPanel.BeakLocation holds, unlike DevExpress, which places its beak form
            ' by that setting.
            popup.Location = anchor.PointToScreen(New Point(0, anchor.Height))
            popup.Show(anchor.FindForm())
            popup.Activate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class FlyoutPanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub New()
            Appearance = New AppearanceObject(Me)
        End Sub
        Public ReadOnly Property Appearance As AppearanceObject
        Public Property FlyoutPanel As FlyoutPanel
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils.Svg
    Public Class SvgImage
    End Class
End Namespace

Namespace DevExpress.Utils.Layout
    ''' <summary>Single-row flow panel.</summary>
    Public Class StackPanel
        Inherits FlowLayoutPanel
        Implements ISupportInitialize
        Public Sub New()
            WrapContents = False
        End Sub
        ''' <summary>
        ''' SetStretched has an empty body here, so the child keeps its own size, unlike DevExpress
        ''' StackPanel, where it stretches the control within the panel.
        ''' </summary>
        Public Sub SetStretched(control As Control, stretched As Boolean)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Public Class UserLookAndFeel
        Public Property SkinName As String
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class
End Namespace
