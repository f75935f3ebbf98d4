' Stand-in for the DevComponents DotNetBar styling enums that the designers set (values kept, not rendered).
Namespace DevComponents.DotNetBar
    <Flags>
    Public Enum eBorderSide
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

    Public Enum eStyleBorderType
        None
        Solid
    End Enum

    Public Enum eColorSchemePart
        None
        PanelBackground
        PanelBackground2
        PanelText
    End Enum

    Public Enum eStyleTextAlignment
        Near
    End Enum

    Public Enum eCornerType
        Square
        Rounded
    End Enum

    Public Enum eDotNetBarStyle
        Office2007
    End Enum

    Public Enum eTabLayoutType
        FixedWithNavigationBox
    End Enum
End Namespace
