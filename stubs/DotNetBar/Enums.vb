' Stand-in for the enumerations of DevComponents DotNetBar, which no registry here serves:
' only the values that the program's files set. They are kept by the controls that take them.
Namespace DevComponents.DotNetBar
    Public Enum eImagePosition
        Left
        Right
        Top
        Bottom
    End Enum

    Public Enum eButtonStyle
        [Default]
        ImageAndText
    End Enum

    Public Enum eCornerType
        Inherit
        Square
        Rounded
        Rectangular
        ExtraRound
    End Enum

    Public Enum eDotNetBarStyle
        Office2007
        StyleManagerControlled
    End Enum

    Public Enum eColorSchemePart
        None
        PanelText
        PanelBorder
    End Enum

    Public Enum eBorderType
        None
        SingleLine
    End Enum

    Public Enum eItemAlignment
        Near
        Center
        Far
    End Enum

    Public Enum eTabItemColor
        [Default]
        Blue
    End Enum

    Public Enum eSuperTabStyle
        Office2010BackstageBlue
        OneNote2010
    End Enum

    Public Enum ePopupAnimation
        ManagerControlled
        SystemDefault
    End Enum

    Public Enum ePersonalizedMenus
        Disabled
        DisplayOnHover
        DisplayOnClick
        Both
    End Enum

    Public Enum eStyle
        Office2007Blue
        Office2007Silver
        Office2007Black
        Office2007VistaGlass
        Office2007Aqua
        Office2010Blue
        Office2010Black
    End Enum
End Namespace
