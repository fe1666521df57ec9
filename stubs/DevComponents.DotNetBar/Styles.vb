' Stand-in for DevComponents DotNetBar style holders and enums (designer-set appearance, stored and ignored): called members only.
Namespace DevComponents.DotNetBar

    Public Class ColorEx
        Public Property Color As Color
        Public Property ColorSchemePart As eColorSchemePart
    End Class

    Public Class ItemStyle
        Public ReadOnly Property BackColor1 As New ColorEx
        Public ReadOnly Property BackColor2 As New ColorEx
        Public ReadOnly Property BorderColor As New ColorEx
        Public ReadOnly Property ForeColor As New ColorEx
        Public Property GradientAngle As Integer
        Public Property Alignment As StringAlignment
        Public Property Border As eBorderType
        Public Property BorderWidth As Integer
        Public Property BorderSide As eBorderSide
        Public Property Font As Font
    End Class

    Public Class ElementStyle
        Public Property [Class] As String
        Public Property CornerType As eCornerType
        Public Property CornerDiameter As Integer
        Public Property MarginTop As Integer
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property TextColorSchemePart As eColorSchemePart
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Public Property BorderColor As Color
        Public Property BorderColor2 As Color
        Public Property BorderLeftColor As Color
        Public Property BorderRightColor As Color
        Public Property BorderTopColor As Color
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
    End Class

    Public Class SystemText
        Public Property MaximizeRibbonText As String
        Public Property MinimizeRibbonText As String
        Public Property QatAddItemText As String
        Public Property QatCustomizeMenuLabel As String
        Public Property QatCustomizeText As String
        Public Property QatDialogAddButton As String
        Public Property QatDialogCancelButton As String
        Public Property QatDialogCaption As String
        Public Property QatDialogCategoriesLabel As String
        Public Property QatDialogOkButton As String
        Public Property QatDialogPlacementCheckbox As String
        Public Property QatDialogRemoveButton As String
        Public Property QatPlaceAboveRibbonText As String
        Public Property QatPlaceBelowRibbonText As String
        Public Property QatRemoveItemText As String
    End Class

    <Flags> Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
    End Enum
    Public Enum eBorderType
        None
        SingleLine
    End Enum
    Public Enum eButtonColor
        None
        BlueWithBackground
        Orange
        OrangeWithBackground
        Magenta
    End Enum
    Public Enum eButtonStyle
        [Default]
        ImageAndText
    End Enum
    Public Enum eCheckBoxStyle
        CheckBox
        RadioButton
    End Enum
    Public Enum eColorSchemePart
        None
        PanelText
        PanelBackground
        PanelBackground2
        PanelBorder
        BarBackground
        BarBackground2
        BarDockedBorder
        BarDockedText
        ItemText
    End Enum
    Public Enum eCornerType
        Square
        Rounded
    End Enum
    Public Enum eDockSide
        None
        Document
    End Enum
    Public Enum eDotNetBarStyle
        StyleManagerControlled
        Office2007
        Windows7
        Metro
        OfficeMobile2014
        Office2016
    End Enum
    Public Enum eHotTrackingStyle
        [Default]
        Image
    End Enum
    Public Enum eImagePosition
        Left
        Top
    End Enum
    Public Enum eOrientation
        Horizontal
        Vertical
    End Enum
    Public Enum eShortcut
        None
        AltDown
    End Enum
    Public Enum eStyleBorderType
        None
        Solid
    End Enum
    Public Enum eTabLayoutType
        SingleLine
    End Enum

End Namespace
