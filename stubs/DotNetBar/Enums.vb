' Stand-in for the outside DevComponents DotNetBar library (not available here).
' Written from this project's callers: the enumerations that the forms' designer code and logic name.
' The values only select looks in the original; here they are accepted and kept.

Namespace DevComponents.DotNetBar

    Public Enum eCornerType
        Inherited
        Square
        Rounded
        Diagonal
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
        Dash
        Dot
        DashDot
        DashDotDot
        [Double]
        Etched
    End Enum

    Public Enum eBorderType
        None
        SingleLine
        RaisedInner
        Sunken
        Raised
        Etched
        Bump
        DoubleLine
    End Enum

    <Flags()>
    Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
        All = 15
    End Enum

    Public Enum eDotNetBarStyle
        OfficeXP
        Office2003
        VS2005
        Office2007
        Office2010
        Windows7
        StyleManagerControlled
        Metro
    End Enum

    Public Enum eStyle
        Office2007Blue
        Office2007Silver
        Office2007Black
        Office2007VistaGlass
        Office2010Silver
        Office2010Blue
        Office2010Black
        Windows7Blue
        VisualStudio2010Blue
        Metro
    End Enum

    Public Enum eColorSchemePart
        None
        BarBackground
        BarBackground2
        BarDockedBorder
        BarDockedBackground
        BarDockedBackground2
        BarDockedText
        CommandBarBackground
        FormBackground
        ItemBorder
        ItemText
        PanelBackground
        PanelBackground2
        PanelBorder
        PanelText
        TabItemBackground
    End Enum

    Public Enum eStyleTextAlignment
        Near
        Center
        Far
    End Enum

    Public Enum eTooltipColor
        [Default]
        Gray
        Lemon
        Yellow
        Office2003
        Office2007
        System
        XPBalloon
    End Enum

    Public Enum eButtonColor
        Flat
        Orange
        OrangeWithBackground
        BlueWithBackground
        Office2007WithBackground
        Magenta
        BlueOrb
    End Enum

    Public Enum eButtonStyle
        [Default]
        ImageAndText
        TextOnlyAlways
    End Enum

    Public Enum eImagePosition
        Left
        Right
        Top
        Bottom
    End Enum

    Public Enum eCheckBoxStyle
        CheckBox
        RadioButton
    End Enum

    Public Enum eTabLayoutType
        FixedWithNavigationBox
        SingleLine
        SingleLineFixed
        MultiLine
    End Enum

    Public Enum eTabStripStyle
        Flat
        Office2003
        OneNote
        VS2005
        VS2005Document
        VS2005Dock
        VS2005FileTab
        Office2007Document
        Office2007Dock
        SimulatedTheme
        Office2007
        Office2010
        Office2010Backstage
        Office2010BackstageBlue
        Office2010BackstageWithBorder
        Metro
    End Enum

    Public Enum eDockSide
        None
        Left
        Right
        Top
        Bottom
        Document
    End Enum

    Public Enum eMenuVisibility
        VisibleAlways
        VisibleIfRecentlyUsed
    End Enum

    Public Enum ePropertySort
        Alphabetical
        Categorized
        CategorizedAlphabetical
        NoSort
    End Enum

    Public Enum ePropertyGridHelpType
        Panel
        SuperTooltip
        None
    End Enum

    ''' <summary>Keyboard shortcuts, each value being the Keys combination it names.</summary>
    Public Enum eShortcut
        None = 0
        F1 = Keys.F1
        Ins = Keys.Insert
        Del = Keys.Delete
        CtrlA = Keys.Control Or Keys.A
        CtrlC = Keys.Control Or Keys.C
        CtrlV = Keys.Control Or Keys.V
        CtrlX = Keys.Control Or Keys.X
        CtrlY = Keys.Control Or Keys.Y
        CtrlZ = Keys.Control Or Keys.Z
        AltDown = Keys.Alt Or Keys.Down
        AltDownArrow = Keys.Alt Or Keys.Down
    End Enum

End Namespace

Namespace DevComponents.Editors

    Public Enum eDateTimePickerFormat
        [Long]
        [Short]
        Time
        Custom
    End Enum

End Namespace
