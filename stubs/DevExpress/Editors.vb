' Stand-in for DevExpress XtraEditors (CheckEdit, LabelControl, SimpleButton, panels, MemoEdit, ProgressBarControl, repository items): called members only.
Namespace DevExpress.XtraEditors.Controls
    Public Enum BorderStyles
        NoBorder
        Simple
        [Default]
    End Enum
End Namespace

Namespace DevExpress.XtraEditors.Repository

    ''' <summary>Editor settings holder; the designers cast it to ISupportInitialize.</summary>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemCollection
        Inherits List(Of RepositoryItem)
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Public Property AutoHeight As Boolean = True
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItem
    End Class

    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
    End Class

    ''' <summary>CheckEdit settings: Caption is the owner's text, Appearance goes to the owner.</summary>
    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private ReadOnly owner As Control
        Friend Sub New(owner As Control)
            Me.owner = owner
            Appearance = New DevExpress.Utils.AppearanceObject(owner)
        End Sub
        Public ReadOnly Property Appearance As DevExpress.Utils.AppearanceObject
        Public Property Caption As String
            Get
                Return owner.Text
            End Get
            Set(value As String)
                owner.Text = value
            End Set
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Enum ImageAlignToText
        None
        LeftCenter
    End Enum

    Public Class CheckEdit
        Inherits CheckBox
        Public Sub New()
            Properties = New Repository.RepositoryItemCheckEdit(Me)
        End Sub
        Public ReadOnly Property Properties As Repository.RepositoryItemCheckEdit
    End Class

    Public Class LabelControl
        Inherits Label
        Public Sub New()
            Appearance = New DevExpress.Utils.AppearanceObject(Me)
            ImageOptions = New DevExpress.Utils.ImageOptions(Me)
            AutoSize = True
        End Sub
        Public ReadOnly Property Appearance As DevExpress.Utils.AppearanceObject
        Public ReadOnly Property ImageOptions As DevExpress.Utils.ImageOptions
        ''' <summary>
        ''' ImageAlignToText is stored but not applied. The Image is drawn by Label's own
        ''' ImageAlign, which is middle-centre by default and so lies under the text, rather than
        ''' beside the text as DevExpress places it for LeftCenter.
        ''' </summary>
        Public Property ImageAlignToText As ImageAlignToText
    End Class

    Public Class SimpleButton
        Inherits Button
        Public Sub New()
            Appearance = New DevExpress.Utils.AppearanceObject(Me)
            ImageOptions = New DevExpress.Utils.ImageOptions(Me)
            TextImageRelation = TextImageRelation.ImageBeforeText
        End Sub
        Public ReadOnly Property Appearance As DevExpress.Utils.AppearanceObject
        Public ReadOnly Property ImageOptions As DevExpress.Utils.ImageOptions
    End Class

    ''' <summary>Panel with a border; BorderStyle takes the library's own enum.</summary>
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Private _border As DevExpress.XtraEditors.Controls.BorderStyles = DevExpress.XtraEditors.Controls.BorderStyles.Default
        Public Sub New()
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub
        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
            Get
                Return _border
            End Get
            Set(value As DevExpress.XtraEditors.Controls.BorderStyles)
                _border = value
                MyBase.BorderStyle = If(value = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class MemoEdit
        Inherits TextBox
        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Vertical
        End Sub
        Public ReadOnly Property Properties As New Repository.RepositoryItemMemoEdit
        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property
    End Class

    Public Class ProgressBarControl
        Inherits ProgressBar
        Public ReadOnly Property Properties As New Repository.RepositoryItemProgressBar
        Public Property Position As Integer
            Get
                Return Value
            End Get
            Set(v As Integer)
                Value = v
            End Set
        End Property
    End Class

End Namespace
