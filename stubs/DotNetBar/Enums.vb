' Stand-in for the DevComponents DotNetBar library, written from the program's callers: the enumerations it names.
Namespace DevComponents.DotNetBar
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
        RaisedInner
    End Enum
    Public Enum eButtonColor
        Flat
        BlueWithBackground
        OrangeWithBackground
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
        BarBackground
        BarDockedBorder
        ItemText
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
    End Enum
    Public Enum eCornerType
        Inherit
        Square
    End Enum
    Public Enum eDotNetBarStyle
        Office2007
        StyleManagerControlled
    End Enum
    Public Enum eHorizontalItemsAlignment
        Left
        Right
    End Enum
    Public Enum eHotTrackingStyle
        [Default]
        Image
    End Enum
    Public Enum eImagePosition
        Left
        Top
    End Enum
    Public Enum eMenuVisibility
        VisibleIfRecentlyUsed
        VisibleAlways
    End Enum
    Public Enum eOrientation
        Horizontal
        Vertical
    End Enum
    ''' <summary>A shortcut has the value of its System.Windows.Forms.Keys combination.</summary>
    Public Enum eShortcut
        None = 0
        F2 = Keys.F2
        CtrlD = Keys.Control Or Keys.D
        CtrlF = Keys.Control Or Keys.F
        CtrlM = Keys.Control Or Keys.M
        CtrlO = Keys.Control Or Keys.O
        CtrlS = Keys.Control Or Keys.S
        CtrlX = Keys.Control Or Keys.X
    End Enum
    Public Enum eSliderLabelPosition
        Left
        Right
    End Enum
    Public Enum eStyle
        Office2010Blue = 5
    End Enum
    Public Enum eStyleBorderType
        None
        Solid
    End Enum
    Public Enum eTabLayoutType
        SingleLine
        FixedWithNavigationBox
    End Enum
End Namespace

Namespace DevComponents.Editors
    Public Enum eHorizontalAlignment
        Left
        Center
        Right
    End Enum
End Namespace
