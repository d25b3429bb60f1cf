' Stands in for the appearance objects of DevComponents DotNetBar that designer code fills in:
' the box style behind BackgroundStyle / Border / Style / TitleStyle ..., the panel style of PanelEx and
' TabControlPanel (colours with a scheme part), button shapes, colour blends, tab colour schemes and the
' Metro colour parameters. They keep what is set; the controls read the few colours and fonts they paint with.
Imports System.Drawing.Drawing2D

Namespace DevComponents.DotNetBar

    ''' <summary>Box appearance kept for BackgroundStyle, Border, GroupPanel.Style, ExplorerBar styles ...</summary>
    Public Class BoxStyle
        Friend Event Changed As EventHandler
        Private Sub Touch()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Private _class As String = ""
        Public Property [Class] As String
            Get
                Return _class
            End Get
            Set(value As String)
                _class = value
            End Set
        End Property
        ''' <summary>
        ''' The corner settings are kept, but PaintBorder and GroupPanel always draw square edges,
        ''' whereas DotNetBar rounds the box by these corner types and diameter.
        ''' </summary>
        Public Property CornerType As eCornerType
        Public Property CornerTypeTopLeft As eCornerType
        Public Property CornerTypeTopRight As eCornerType
        Public Property CornerDiameter As Integer
        ''' <summary>
        ''' PaintBorder draws every side whose type is not None as a solid line, so dashed, dotted
        ''' or double border types all look solid here, unlike DotNetBar, which draws each type as
        ''' named.
        ''' </summary>
        Public Property BorderTop As eStyleBorderType
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderRight As eStyleBorderType
        Public Property BorderTopWidth As Integer
        Public Property BorderBottomWidth As Integer
        Public Property BorderLeftWidth As Integer
        Public Property BorderRightWidth As Integer
        Public Property BorderColor As Color
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderColor2SchemePart As eColorSchemePart
        Public Property BorderTopColorSchemePart As eColorSchemePart
        Private _back As Color = Color.Empty
        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value : Touch()
            End Set
        End Property
        Public Property BackColor2 As Color
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property TextAlignment As eStyleTextAlignment
        ''' <summary>
        ''' TextLineAlignment is kept, but the GroupPanel caption is always drawn vertically
        ''' centred, where DotNetBar places the text by this setting.
        ''' </summary>
        Public Property TextLineAlignment As eStyleTextAlignment
        Private _textColor As Color = Color.Empty
        Public Property TextColor As Color
            Get
                Return _textColor
            End Get
            Set(value As Color)
                _textColor = value : Touch()
            End Set
        End Property
        Public Property TextColorSchemePart As eColorSchemePart
        Private _font As Font
        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value : Touch()
            End Set
        End Property

        ''' <summary>True when some border side is drawn.</summary>
        Friend ReadOnly Property HasBorder As Boolean
            Get
                Return BorderTop <> eStyleBorderType.None OrElse BorderBottom <> eStyleBorderType.None OrElse
                       BorderLeft <> eStyleBorderType.None OrElse BorderRight <> eStyleBorderType.None
            End Get
        End Property

        ''' <summary>Draws the set border sides in the set colour.</summary>
        Friend Sub PaintBorder(g As Graphics, r As Rectangle)
            If Not HasBorder Then Return
            Dim c As Color = If(BorderColor.IsEmpty, SchemeColors.Get(BorderColorSchemePart, SystemColors.ControlDark), BorderColor)
            Using p As New Pen(c)
                If BorderTop <> eStyleBorderType.None Then
                    p.Width = Math.Max(1, BorderTopWidth) : g.DrawLine(p, r.Left, r.Top, r.Right - 1, r.Top)
                End If
                If BorderBottom <> eStyleBorderType.None Then
                    p.Width = Math.Max(1, BorderBottomWidth) : g.DrawLine(p, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
                End If
                If BorderLeft <> eStyleBorderType.None Then
                    p.Width = Math.Max(1, BorderLeftWidth) : g.DrawLine(p, r.Left, r.Top, r.Left, r.Bottom - 1)
                End If
                If BorderRight <> eStyleBorderType.None Then
                    p.Width = Math.Max(1, BorderRightWidth) : g.DrawLine(p, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1)
                End If
            End Using
        End Sub
    End Class

    ''' <summary>A colour that is either given or taken from the colour scheme.</summary>
    Public Class SchemeColor
        Friend Event Changed As EventHandler
        Private _color As Color = Color.Empty
        Private _part As eColorSchemePart
        Public Property Color As Color
            Get
                Return _color
            End Get
            Set(value As Color)
                _color = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ColorSchemePart As eColorSchemePart
            Get
                Return _part
            End Get
            Set(value As eColorSchemePart)
                _part = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        ''' <summary>The colour to paint with, or Color.Empty when none is set.</summary>
        Friend Function Resolve(fallback As Color) As Color
            If Not _color.IsEmpty Then Return _color
            If _part <> eColorSchemePart.None Then Return SchemeColors.Get(_part, fallback)
            Return fallback
        End Function
    End Class

    ''' <summary>Style of PanelEx / TabControlPanel / PanelDockContainer.</summary>
    Public Class PanelStyle
        Friend Event Changed As EventHandler
        Private ReadOnly _back1 As New SchemeColor, _back2 As New SchemeColor, _border As New SchemeColor, _fore As New SchemeColor
        Public Sub New()
            AddHandler _back1.Changed, AddressOf Touch
            AddHandler _back2.Changed, AddressOf Touch
            AddHandler _border.Changed, AddressOf Touch
            AddHandler _fore.Changed, AddressOf Touch
        End Sub
        Private Sub Touch(sender As Object, e As EventArgs)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Public ReadOnly Property BackColor1 As SchemeColor
            Get
                Return _back1
            End Get
        End Property
        Public ReadOnly Property BackColor2 As SchemeColor
            Get
                Return _back2
            End Get
        End Property
        Public ReadOnly Property BorderColor As SchemeColor
            Get
                Return _border
            End Get
        End Property
        Public ReadOnly Property ForeColor As SchemeColor
            Get
                Return _fore
            End Get
        End Property
        Private _angle As Integer, _borderType As eBorderType, _borderWidth As Integer = 1, _side As eBorderSide = eBorderSide.All
        Private _font As Font, _align As StringAlignment, _lineAlign As StringAlignment = StringAlignment.Center
        Private _marginLeft As Integer, _marginTop As Integer, _wordWrap As Boolean
        Public Property GradientAngle As Integer
            Get
                Return _angle
            End Get
            Set(value As Integer)
                _angle = value : Touch(Me, Nothing)
            End Set
        End Property
        Public Property Border As eBorderType
            Get
                Return _borderType
            End Get
            Set(value As eBorderType)
                _borderType = value : Touch(Me, Nothing)
            End Set
        End Property
        Public Property BorderWidth As Integer
            Get
                Return _borderWidth
            End Get
            Set(value As Integer)
                _borderWidth = value : Touch(Me, Nothing)
            End Set
        End Property
        Public Property BorderSide As eBorderSide
            Get
                Return _side
            End Get
            Set(value As eBorderSide)
                _side = value : Touch(Me, Nothing)
            End Set
        End Property
        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value : Touch(Me, Nothing)
            End Set
        End Property
        Public Property Alignment As StringAlignment
            Get
                Return _align
            End Get
            Set(value As StringAlignment)
                _align = value : Touch(Me, Nothing)
            End Set
        End Property
        Public Property LineAlignment As StringAlignment
            Get
                Return _lineAlign
            End Get
            Set(value As StringAlignment)
                _lineAlign = value : Touch(Me, Nothing)
            End Set
        End Property
        Public Property MarginLeft As Integer
            Get
                Return _marginLeft
            End Get
            Set(value As Integer)
                _marginLeft = value : Touch(Me, Nothing)
            End Set
        End Property
        Public Property MarginTop As Integer
            Get
                Return _marginTop
            End Get
            Set(value As Integer)
                _marginTop = value : Touch(Me, Nothing)
            End Set
        End Property
        Public Property WordWrap As Boolean
            Get
                Return _wordWrap
            End Get
            Set(value As Boolean)
                _wordWrap = value : Touch(Me, Nothing)
            End Set
        End Property

        ''' <summary>Paints background, border and the owner's text as this style says.</summary>
        Friend Sub Paint(g As Graphics, r As Rectangle, text As String, ownerFont As Font, ownerFore As Color, ownerBack As Color)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Dim c1 = _back1.Resolve(ownerBack)
            Dim c2 = _back2.Resolve(c1)
            If c1 <> ownerBack OrElse c2 <> c1 Then
                Using b As New LinearGradientBrush(r, c1, c2, CSng(_angle))
                    g.FillRectangle(b, r)
                End Using
            End If
            ' Every border type other than None is drawn as flat lines of BorderWidth, where
            ' DotNetBar gives etched, raised, sunken or double borders their own look.
            If _borderType <> eBorderType.None AndAlso _borderWidth > 0 Then
                Using p As New Pen(_border.Resolve(SystemColors.ControlDark), _borderWidth)
                    Dim h = _borderWidth \ 2
                    Dim rr As New Rectangle(r.Left + h, r.Top + h, r.Width - _borderWidth, r.Height - _borderWidth)
                    If (_side And eBorderSide.Top) <> 0 Then g.DrawLine(p, rr.Left, rr.Top, rr.Right, rr.Top)
                    If (_side And eBorderSide.Bottom) <> 0 Then g.DrawLine(p, rr.Left, rr.Bottom, rr.Right, rr.Bottom)
                    If (_side And eBorderSide.Left) <> 0 Then g.DrawLine(p, rr.Left, rr.Top, rr.Left, rr.Bottom)
                    If (_side And eBorderSide.Right) <> 0 Then g.DrawLine(p, rr.Right, rr.Top, rr.Right, rr.Bottom)
                End Using
            End If
            If Not String.IsNullOrEmpty(text) Then
                Dim tr As New Rectangle(r.Left + _marginLeft + 2, r.Top + _marginTop, r.Width - _marginLeft - 4, r.Height - _marginTop)
                Using sf As New StringFormat()
                    sf.Alignment = _align
                    sf.LineAlignment = _lineAlign
                    If Not _wordWrap Then sf.FormatFlags = StringFormatFlags.NoWrap
                    Using b As New SolidBrush(_fore.Resolve(ownerFore))
                        g.DrawString(text, If(_font, ownerFont), b, tr, sf)
                    End Using
                End Using
            End If
        End Sub
    End Class

    ''' <summary>Plain colours for scheme parts (the Office colour tables are not reproduced).</summary>
    Friend NotInheritable Class SchemeColors
        Friend Shared Function [Get](part As eColorSchemePart, fallback As Color) As Color
            Select Case part
                Case eColorSchemePart.PanelBackground, eColorSchemePart.BarBackground, eColorSchemePart.BarDockedBackground,
                     eColorSchemePart.ExplorerBarBackground, eColorSchemePart.CalendarBackground
                    Return Color.FromArgb(221, 231, 238)
                Case eColorSchemePart.PanelBackground2, eColorSchemePart.BarBackground2, eColorSchemePart.BarDockedBackground2,
                     eColorSchemePart.ExplorerBarBackground2, eColorSchemePart.BarCaptionBackground2
                    Return Color.FromArgb(207, 221, 232)
                Case eColorSchemePart.BarCaptionBackground
                    Return Color.FromArgb(180, 200, 220)
                Case eColorSchemePart.PanelBorder, eColorSchemePart.BarDockedBorder, eColorSchemePart.ItemBorder,
                     eColorSchemePart.ItemPressedBorder, eColorSchemePart.ItemSeparator
                    Return Color.FromArgb(101, 147, 207)
                Case eColorSchemePart.PanelText, eColorSchemePart.ItemText, eColorSchemePart.BarText, eColorSchemePart.BarDockedText,
                     eColorSchemePart.MenuBarText, eColorSchemePart.ItemPressedText, eColorSchemePart.CalendarForeground
                    Return Color.FromArgb(21, 66, 139)
                Case eColorSchemePart.ItemPressedBackground, eColorSchemePart.ItemPressedBackground2
                    Return Color.FromArgb(251, 140, 60)
                Case Else
                    Return fallback
            End Select
        End Function
    End Class

    ''' <summary>Shape given to a button.</summary>
    Public MustInherit Class ShapeDescriptor
    End Class

    ''' <summary>Rounded-rectangle button shape: corner radii kept.</summary>
    Public Class RoundRectangleShapeDescriptor
        Inherits ShapeDescriptor
        ''' <summary>
        ''' The radii are held privately with no accessor, so nothing can shape a button by them
        ''' here, while DotNetBar rounds the button's corners by these sizes.
        ''' </summary>
        Private ReadOnly _tl, _tr, _bl, _br As Integer
        Public Sub New()
            Me.New(2)
        End Sub
        Public Sub New(cornerSize As Integer)
            Me.New(cornerSize, cornerSize, cornerSize, cornerSize)
        End Sub
        Public Sub New(topLeft As Integer, topRight As Integer, bottomLeft As Integer, bottomRight As Integer)
            _tl = topLeft : _tr = topRight : _bl = bottomLeft : _br = bottomRight
        End Sub
    End Class

    ''' <summary>One stop of a background colour blend.</summary>
    Public Class BackgroundColorBlend
        ''' <summary>
        ''' Colour and position are held privately with no accessor, so a blend never reaches any
        ''' painting here, whereas DotNetBar paints tab and item backgrounds through these stops.
        ''' </summary>
        Private ReadOnly _color As Color, _position As Single
        Public Sub New(color As Color, position As Single)
            _color = color : _position = position
        End Sub
    End Class

    ''' <summary>List of colour-blend stops.</summary>
    Public Class BackgroundColorBlendCollection
        Inherits System.Collections.ObjectModel.Collection(Of BackgroundColorBlend)
        Public Sub AddRange(blends As BackgroundColorBlend())
            For Each b In blends
                Add(b)
            Next
        End Sub
    End Class

    ''' <summary>Colours of a tab strip (TabControl.ColorScheme, TabStrip.ColorScheme).</summary>
    Public Class TabColorScheme
        Friend Event Changed As EventHandler
        Private _bg, _bg2, _border, _itemBg As Color
        Public Property TabBackground As Color
            Get
                Return _bg
            End Get
            Set(value As Color)
                _bg = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property TabBackground2 As Color
            Get
                Return _bg2
            End Get
            Set(value As Color)
                _bg2 = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property TabBorder As Color
            Get
                Return _border
            End Get
            Set(value As Color)
                _border = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property TabItemBackground As Color
            Get
                Return _itemBg
            End Get
            Set(value As Color)
                _itemBg = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public ReadOnly Property TabItemBackgroundColorBlend As New BackgroundColorBlendCollection
        Public ReadOnly Property TabItemHotBackgroundColorBlend As New BackgroundColorBlendCollection
        Public ReadOnly Property TabItemSelectedBackgroundColorBlend As New BackgroundColorBlendCollection
    End Class

    ''' <summary>DotNetBar's own padding value (PageSlider.PagePadding).</summary>
    Public Class Padding
        Private ReadOnly _all As Integer
        Public Sub New(all As Integer)
            _all = all
        End Sub
        Friend ReadOnly Property All As Integer
            Get
                Return _all
            End Get
        End Property
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Metro.ColorTables
    ''' <summary>The two base colours from which a Metro colour table is made; kept only.</summary>
    Public Class MetroColorGeneratorParameters
        Private ReadOnly _canvas, _base As Color
        Public Sub New(canvasColor As Color, baseColor As Color)
            _canvas = canvasColor : _base = baseColor
        End Sub
    End Class
End Namespace
