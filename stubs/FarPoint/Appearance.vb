' Stand-in for FarPoint Spread: the appearance objects the designer sets (skins, renderers, scroll bar and
' grid-line settings, styles). They are kept as set; the stand-in grid reads colours and fonts from them where
' it paints, nothing more.

Namespace FarPoint.Win.Spread

    Public Interface IScrollBarRenderer
    End Interface

    Public Interface IFocusIndicatorRenderer
    End Interface

    Public Interface IInterfaceRenderer
    End Interface

    Public Interface ISelectionRenderer
    End Interface

    Public Class EnhancedScrollBarRenderer
        Implements IScrollBarRenderer
        Public Property ArrowColor As Color
        Public Property ArrowHoveredColor As Color
        Public Property ArrowSelectedColor As Color
        Public Property ButtonBackgroundColor As Color
        Public Property ButtonBorderColor As Color
        Public Property ButtonHoveredBackgroundColor As Color
        Public Property ButtonHoveredBorderColor As Color
        Public Property ButtonSelectedBackgroundColor As Color
        Public Property ButtonSelectedBorderColor As Color
        Public Property TrackBarBackgroundColor As Color
        Public Property TrackBarSelectedBackgroundColor As Color
        Public Property DisplayBackgroundPaintBar As Boolean
        Public Property Flat As Boolean
        Public Property VisualStyles As FarPoint.Win.VisualStyles
    End Class

    Public Class FlatScrollBarRenderer
        Implements IScrollBarRenderer
        Public Property BackColor As Color
        Public Property ArrowColor As Color
        Public Property TrackBarBackColor As Color
        Public Property BorderActiveColor As Color
    End Class

    Public Class EnhancedFocusIndicatorRenderer
        Implements IFocusIndicatorRenderer
        Public Property Thickness As Integer = 2
        Public Property DrawFocusRectangle As Boolean
        Public Sub New()
        End Sub
        Public Sub New(thickness As Integer)
            Me.Thickness = thickness
        End Sub
    End Class

    Public Class FlatFocusIndicatorRenderer
        Implements IFocusIndicatorRenderer
        Public Property Color As Color = Color.Black
        Public Property Thickness As Integer = 2
        Public Property InnerColor As Color
        Public Sub New()
        End Sub
        Public Sub New(thickness As Integer, color As Color, innerColor As Color)
            Me.Thickness = thickness : Me.Color = color : Me.InnerColor = innerColor
        End Sub
    End Class

    Public Class EnhancedInterfaceRenderer
        Implements IInterfaceRenderer
        Public Property ScrollBoxBackgroundColor As Color
        Public Property SheetTabLowerActiveColor As Color
        Public Property SheetTabLowerNormalColor As Color
        Public Property SheetTabUpperActiveColor As Color
        Public Property SheetTabUpperNormalColor As Color
        Public Property TabStripBackgroundColor As Color
    End Class

    Public Class FlatInterfaceRenderer
        Implements IInterfaceRenderer
        Public Property ArrowColorDisabled As Color
        Public Property ArrowColorEnabled As Color
        Public Property SplitBarBackgroundColor As Color
        Public Property BackColor As Color
        Public Property GrayAreaColor As Color
        Public Property RangeGroupBackgroundColor As Color
        Public Property SplitBoxBackgroundColor As Color
        Public Property SplitBoxBorderColor As Color
    End Class

    ''' <summary>
    ''' Neither selection renderer has any members here, so picking one changes nothing that is
    ''' drawn, unlike the library, where the selection renderer paints the selected cells.
    ''' </summary>
    Public Class DefaultSelectionRenderer
        Implements ISelectionRenderer
    End Class

    Public Class FlatSelectionRenderer
        Implements ISelectionRenderer
    End Class

    ''' <summary>The buttons a scroll bar shows, written as a comma list of names.</summary>
    Public Class FpScrollBarButtonCollection
        Public ReadOnly Property Names As String()
        Public Sub New(buttons As String)
            Names = If(buttons, "").Split(","c).Select(Function(s) s.Trim()).Where(Function(s) s <> "").ToArray()
        End Sub
    End Class

    ''' <summary>Settings of one of the grid's scroll bars (the grid keeps its size in step with the bar it shows).</summary>
    Public Class FpScrollBar
        Inherits Control
        Friend Horizontal As Boolean
        Public Property Buttons As FpScrollBarButtonCollection
        Public Property Renderer As IScrollBarRenderer
    End Class

    Public Class HorizontalScrollBar
        Inherits FpScrollBar
        Public Sub New()
            Horizontal = True
        End Sub
    End Class

    Public Class VerticalScrollBar
        Inherits FpScrollBar
    End Class

    Public Class GridLine
        Public ReadOnly Property Type As GridLineType
        Public ReadOnly Property Color As Color = Color.FromArgb(208, 215, 229)
        Public ReadOnly Property HighlightColor As Color
        Public ReadOnly Property ShadowColor As Color
        Public Sub New(type As GridLineType)
            Me.Type = type
        End Sub
        Public Sub New(type As GridLineType, color As Color)
            Me.Type = type : Me.Color = color
        End Sub
        Public Sub New(type As GridLineType, color As Color, highlightColor As Color, shadowColor As Color)
            Me.Type = type : Me.Color = color : Me.HighlightColor = highlightColor : Me.ShadowColor = shadowColor
        End Sub
    End Class

    Public Class TipAppearance
        Public Property BackColor As Color = SystemColors.Info
        Public Property ForeColor As Color = SystemColors.InfoText
        Public Property Font As Font
        Public Sub New(backColor As Color, foreColor As Color, font As Font)
            Me.BackColor = backColor : Me.ForeColor = foreColor : Me.Font = font
        End Sub
    End Class

    Public Class StatusBarSkin
        Public Property Name As String
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property ZoomButtonHoverColor As Color
        Public Property ZoomSliderColor As Color
        Public Property ZoomSliderHoverColor As Color
        Public Property ZoomSliderTrackColor As Color
    End Class

    ''' <summary>A look for the whole control: default styles of its parts and its renderers.</summary>
    Public Class SpreadSkin
        Public Property Name As String
        Public Property DefaultStyle As StyleInfo
        Public Property ColumnHeaderDefaultStyle As StyleInfo
        Public Property ColumnFooterDefaultStyle As StyleInfo
        Public Property RowHeaderDefaultStyle As StyleInfo
        Public Property CornerDefaultStyle As StyleInfo
        Public Property FilterBarDefaultStyle As StyleInfo
        Public Property FilterBarHeaderDefaultStyle As StyleInfo
        Public Property FocusRenderer As IFocusIndicatorRenderer
        Public Property InterfaceRenderer As IInterfaceRenderer
        Public Property ScrollBarRenderer As IScrollBarRenderer
        Public Property SelectionRenderer As ISelectionRenderer
        Public Property StatusBarSkin As StatusBarSkin
        Public Sub New()
        End Sub
        Friend Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    ''' <summary>A look for one sheet.</summary>
    Public Class SheetSkin
        Friend ReadOnly Name As String
        Friend Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Public NotInheritable Class DefaultSkins
        Private Sub New()
        End Sub
        Public Shared ReadOnly Property [Default] As SheetSkin = New SheetSkin("Default")
    End Class

    Public NotInheritable Class DefaultSpreadSkins
        Private Sub New()
        End Sub
        ''' <summary>
        ''' Each predefined skin holds only its name here; its default styles, renderers and status
        ''' bar skin all stay Nothing, unlike the library's predefined skins, which come with their
        ''' own styles and renderers.
        ''' </summary>
        Public Shared ReadOnly Property Office2007 As SpreadSkin = New SpreadSkin("Office2007")
        Public Shared ReadOnly Property Office2013 As SpreadSkin = New SpreadSkin("Office2013")
        Public Shared ReadOnly Property Office2016White As SpreadSkin = New SpreadSkin("Office2016White")
        Public Shared ReadOnly Property Office2016Colorful As SpreadSkin = New SpreadSkin("Office2016Colorful")
        Public Shared ReadOnly Property Newspaper As SpreadSkin = New SpreadSkin("Newspaper")
    End Class

    ''' <summary>A set of appearance settings (sheet default style, header styles, named styles).
    ''' Unset values (empty colours, Nothing) fall through to the next level.</summary>
    Public Class StyleInfo
        Inherits GrapeCity.Spreadsheet.Win.BaseStyleInfo
        Public Property Name As String
        Public Property Parent As String
        Public Property Font As Font
        Public Property CellType As FarPoint.Win.Spread.CellType.ICellType
        Public Property Renderer As FarPoint.Win.Spread.CellType.IRenderer
        Public Property Border As FarPoint.Win.Border
        Public Property VisualStyles As FarPoint.Win.VisualStyles
        Public Property NoteIndicatorColor As Color
        Friend HAlign As CellHorizontalAlignment?
        Friend VAlign As CellVerticalAlignment?

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public Property HorizontalAlignment As CellHorizontalAlignment
            Get
                Return HAlign.GetValueOrDefault(CellHorizontalAlignment.General)
            End Get
            Set(value As CellHorizontalAlignment)
                HAlign = value
            End Set
        End Property

        Public Property VerticalAlignment As CellVerticalAlignment
            Get
                Return VAlign.GetValueOrDefault(CellVerticalAlignment.General)
            End Get
            Set(value As CellVerticalAlignment)
                VAlign = value
            End Set
        End Property

        ''' <summary>The base part of the style (the same object).</summary>
        Public ReadOnly Property BaseStyle As StyleInfo
            Get
                Return Me
            End Get
        End Property

        Public Property BackColorInternal As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property

        Public Property ForeColorInternal As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property

        Public Property LockedInternal As Boolean
            Get
                Return Locked
            End Get
            Set(value As Boolean)
                Locked = value
            End Set
        End Property
    End Class

    Public Class NamedStyle
        Inherits StyleInfo
        Public Sub New()
        End Sub
        Public Sub New(name As String)
            MyBase.New(name)
        End Sub
    End Class

    Public Class NamedStyleCollection
        Inherits List(Of NamedStyle)
        Public Overloads Sub AddRange(styles As NamedStyle())
            If styles IsNot Nothing Then MyBase.AddRange(styles)
        End Sub
        Friend Function Find(name As String) As NamedStyle
            Return Me.FirstOrDefault(Function(s) s.Name = name)
        End Function
    End Class

End Namespace

Namespace FarPoint.Win.Spread.CellType

    ''' <summary>Something that draws a cell or a header cell.</summary>
    Public Interface IRenderer
    End Interface

    ''' <summary>Settings shared by the header renderers the designer creates.</summary>
    Public MustInherit Class HeaderRendererBase
        Implements IRenderer
        Public Property Name As String
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property DarkColor As Color
        Public Property LightColor As Color
        Public Property ForeColor As Color
        Public Property Font As Font
        Public Property HorizontalAlignment As CellHorizontalAlignment
        Public Property VerticalAlignment As CellVerticalAlignment
        Public Property TextRotationAngle As Double
        Public Property RightToLeft As RightToLeft
        Public Property PictureZoomEffect As Boolean
        Public Property ZoomFactor As Single = 1.0F
        Public Property ActiveFontStyle As FontStyle
        Public Property ContainSelectBackColor As Color
        Public Property GridLineNormalColor As Color
        Public Property NormalTriangleColor As Color
    End Class

    Public Class ColumnHeaderRenderer
        Inherits HeaderRendererBase
    End Class
    Public Class EnhancedColumnHeaderRenderer
        Inherits ColumnHeaderRenderer
    End Class
    Public Class EnhancedRowHeaderRenderer
        Inherits ColumnHeaderRenderer
    End Class
    Public Class RowHeaderRenderer
        Inherits HeaderRendererBase
    End Class
    Public Class CornerRenderer
        Inherits HeaderRendererBase
    End Class
    Public Class EnhancedCornerRenderer
        Inherits HeaderRendererBase
    End Class
    Public Class FlatColumnHeaderRenderer
        Inherits HeaderRendererBase
    End Class
    Public Class FlatRowHeaderRenderer
        Inherits HeaderRendererBase
    End Class
    Public Class FlatColumnFooterRenderer
        Inherits HeaderRendererBase
    End Class
    Public Class FlatFilterBarHeaderRenderer
        Inherits HeaderRendererBase
    End Class
    Public Class FlatCornerHeaderRenderer
        Inherits HeaderRendererBase
    End Class
    Public Class FlatCornerFooterRenderer
        Inherits HeaderRendererBase
    End Class

End Namespace
