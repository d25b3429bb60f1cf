' Stands in for the enumerations of DevComponents DotNetBar and DevComponents.Editors that the code uses
' (designer appearance settings, shortcuts, alignments): the members the code names, plus a zero default where needed.

Namespace DevComponents.DotNetBar.Controls
    Public Enum eAlertPosition
        TopLeft
    End Enum

    Public Enum eFlyoutDisplayMode
        MouseClick
        AutoHide
        MouseOver
        Auto
        Dock
        Automatic
        TabGroup
    End Enum

    Public Enum ePointerSide
        Top
        Left
        Bottom
        Right
    End Enum

    Public Enum eScrollBarVisibility
        Never
    End Enum

End Namespace

Namespace DevComponents.DotNetBar
    Public Enum ImageAlignment
        MiddleCenter
        MiddleRight
        TopCenter
    End Enum

    <Flags> Public Enum eBorderSide
        None = 0
        Left = 1
        Right = 2
        Top = 4
        Bottom = 8
        All = 15
    End Enum

    Public Enum eBorderType
        None
        SingleLine
        Etched
        Bevel
    End Enum

    Public Enum eButtonColor
        OrangeWithBackground
        BlueWithBackground
        Flat
        BlueOrb
        Office2007WithBackground
        Office2010WithBackground
        Magenta
        MagentaWithBackground
        Blue
        Orange
        Office2010BlackWithBackground
        Purple
        Office2016WithBackground
        DarkOrange
    End Enum

    Public Enum eButtonStyle
        [Default]
        ImageAndText
        TextOnlyAlways
    End Enum

    Public Enum eButtonTextAlignment
        Center
        Left
    End Enum

    Public Enum eCheckBoxPosition
        Left
        Top
    End Enum

    Public Enum eCheckBoxStyle
        CheckBox
        RadioButton
    End Enum

    Public Enum eColorSchemePart
        None
        PanelBackground
        PanelBackground2
        PanelText
        PanelBorder
        BarBackground
        BarDockedBorder
        BarBackground2
        ItemText
        BarCaptionBackground2
        BarCaptionBackground
        ItemPressedBackground2
        ItemPressedBackground
        ItemSeparator
        BarDockedBackground
        BarDockedBackground2
        ExplorerBarBackground2
        ExplorerBarBackground
        BarDockedText
        ItemPressedBorder
        ItemPressedText
        CalendarForeground
        CalendarBackground
        MenuBarText
        BarText
        ItemBorder
    End Enum

    Public Enum eCornerType
        Inherit
        Square
        Rounded
        Rectangular
    End Enum

    Public Enum eDockSide
        None
        Document
        Top
    End Enum

    Public Enum eDotNetBarStyle
        OfficeXP
        StyleManagerControlled
        Office2010
        Office2007
        VS2005
        Office2016
        OfficeMobile2014
        Metro
        Windows7
        VisualStudio2012Light
        [Default]
        Office2000
    End Enum

    Public Enum eExplorerBarStockStyle
        SystemColors
        Custom
        Office2016
        ExplorerBar
    End Enum

    Public Enum eGrabHandleStyle
        Caption
    End Enum

    Public Enum eHotTrackingStyle
        [Default]
        Color
        None
        Image
    End Enum

    Public Enum eImagePosition
        Left
        Top
        Right
    End Enum

    Public Enum eItemAlignment
        Near
        Far
    End Enum

    Public Enum eLayoutType
        DockContainer
    End Enum

    Public Enum eMenuVisibility
        VisibleIfRecentlyUsed
        VisibleAlways
    End Enum

    Public Enum eOrientation
        Horizontal
        Vertical
    End Enum

    Public Enum eShortcut
        None
        AltDown
        AltDownArrow
        F2
        F1
        CtrlC
        CtrlA
        CtrlV
        CtrlX
        CtrlZ
        CtrlY
        Del
        Ins
    End Enum

    Public Enum eSplitterStyle
        Office2007
    End Enum

    Public Enum eStyle
        Office2010Blue
        Office2016
        Metro
        Windows7Blue
    End Enum

    Public Enum eStyleBorderType
        None
        Solid
        Etched
    End Enum

    Public Enum eStyleTextAlignment
        Near
        Center
        Far
    End Enum

    Public Enum eSuperTabStyle
        WinMediaPlayer12
        Office2010BackstageBlue
        Flat
        Windows7
        Windows7TaskBar
        Office2010Backstage
        OfficeOnTab
    End Enum

    Public Enum eSymbolSet
        Awesome
        Material
    End Enum

    Public Enum eTabLayoutType
        FixedWithNavigationBox
        SingleLineFixed
    End Enum

    Public Enum eTabStripAlignment
        Top
        Left
    End Enum

    Public Enum eTabStripStyle
        Office2007Document
        Office2007
        OneNote
    End Enum

    Public Enum eToastGlowColor
        None
        Blue
    End Enum

    Public Enum eToastPosition
        MiddleCenter
    End Enum

    Public Enum eWatermarkBehavior
        HideNonFocused
        HideNonEmpty
        HideOnFocus
    End Enum

End Namespace

Namespace DevComponents.Editors
    Public Enum eDateTimePickerFormat
        [Short]
        Custom
        [Long]
    End Enum

    Public Enum eHorizontalAlignment
        Left
        Center
        Far
        Right
    End Enum

    Public Enum eTextAlignment
        Left
        Center
        Right
    End Enum

End Namespace
