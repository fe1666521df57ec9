' Stand-in for the UserResizeControl library: keeps its designer settings; hidden, and its Dock is only stored so it takes no room from the other docked controls.
Namespace UserResizeControl
    Public Class UserResizeControl
        Inherits UserControl
        Public Sub New()
            Visible = False
        End Sub
        Public Shadows Property Dock As DockStyle
        Public Property _Combobox_DropDownWidth As Boolean
        Public Property _MaxLength_Replace_ToByte As Boolean
        Public Property _SelectAllOption As Boolean
        Public Property _Spread_DropDownWidth As Boolean
        Public Property Parent_Form As Form
        Public Property TopLevelSize As Size
        Public Property UseCtrlResize As Boolean
    End Class
End Namespace
