' Stand-in for DevExpress.Utils appearance and tool-tip types (part of the DevExpress WinForms
' controls): an appearance here keeps colours and a font and hands them to the control that owns
' it, so the control really shows them.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace DevExpress.Utils

    Public Enum DefaultBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum

    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum

    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Enum ToolTipAnchor
        [Default]
        [Object]
        Cursor
    End Enum

    Public Enum ToolTipIconType
        None
        Application
        Asterisk
        [Error]
        Exclamation
        Hand
        Information
        Question
        Warning
    End Enum

    ''' <summary>Which parts of an appearance are in use.</summary>
    Public Class AppearanceOptions
        Friend Owner As AppearanceObject
        Private _useBackColor, _useForeColor, _useFont, _useBorderColor, _useTextOptions As Boolean

        Public Property UseBackColor As Boolean
            Get
                Return _useBackColor
            End Get
            Set(value As Boolean)
                _useBackColor = value : Owner?.RaiseChanged()
            End Set
        End Property

        Public Property UseForeColor As Boolean
            Get
                Return _useForeColor
            End Get
            Set(value As Boolean)
                _useForeColor = value : Owner?.RaiseChanged()
            End Set
        End Property

        Public Property UseFont As Boolean
            Get
                Return _useFont
            End Get
            Set(value As Boolean)
                _useFont = value : Owner?.RaiseChanged()
            End Set
        End Property

        Public Property UseBorderColor As Boolean
            Get
                Return _useBorderColor
            End Get
            Set(value As Boolean)
                _useBorderColor = value : Owner?.RaiseChanged()
            End Set
        End Property

        Public Property UseTextOptions As Boolean
            Get
                Return _useTextOptions
            End Get
            Set(value As Boolean)
                _useTextOptions = value : Owner?.RaiseChanged()
            End Set
        End Property
    End Class

    ''' <summary>Text alignment of an appearance.</summary>
    Public Class TextOptions
        Friend Owner As AppearanceObject
        Private _h As HorzAlignment
        Private _v As VertAlignment

        Public Property HAlignment As HorzAlignment
            Get
                Return _h
            End Get
            Set(value As HorzAlignment)
                _h = value : Owner?.RaiseChanged()
            End Set
        End Property

        Public Property VAlignment As VertAlignment
            Get
                Return _v
            End Get
            Set(value As VertAlignment)
                _v = value : Owner?.RaiseChanged()
            End Set
        End Property

        ''' <summary>The alignment as a ContentAlignment; fallback when Default.</summary>
        Friend Function ToContentAlignment(fallback As ContentAlignment) As ContentAlignment
            Dim col As Integer ' 0 left, 1 centre, 2 right
            Select Case _h
                Case HorzAlignment.Near : col = 0
                Case HorzAlignment.Center : col = 1
                Case HorzAlignment.Far : col = 2
                Case Else
                    col = If(fallback = ContentAlignment.TopLeft OrElse fallback = ContentAlignment.MiddleLeft OrElse fallback = ContentAlignment.BottomLeft, 0,
                          If(fallback = ContentAlignment.TopRight OrElse fallback = ContentAlignment.MiddleRight OrElse fallback = ContentAlignment.BottomRight, 2, 1))
            End Select
            Dim row As Integer ' 0 top, 1 middle, 2 bottom
            Select Case _v
                Case VertAlignment.Top : row = 0
                Case VertAlignment.Center : row = 1
                Case VertAlignment.Bottom : row = 2
                Case Else
                    row = If(fallback = ContentAlignment.TopLeft OrElse fallback = ContentAlignment.TopCenter OrElse fallback = ContentAlignment.TopRight, 0,
                          If(fallback = ContentAlignment.BottomLeft OrElse fallback = ContentAlignment.BottomCenter OrElse fallback = ContentAlignment.BottomRight, 2, 1))
            End Select
            Dim all() As ContentAlignment = {ContentAlignment.TopLeft, ContentAlignment.TopCenter, ContentAlignment.TopRight,
                                             ContentAlignment.MiddleLeft, ContentAlignment.MiddleCenter, ContentAlignment.MiddleRight,
                                             ContentAlignment.BottomLeft, ContentAlignment.BottomCenter, ContentAlignment.BottomRight}
            Return all(row * 3 + col)
        End Function

        Friend Function ToHorizontal(fallback As HorizontalAlignment) As HorizontalAlignment
            Select Case _h
                Case HorzAlignment.Near : Return HorizontalAlignment.Left
                Case HorzAlignment.Center : Return HorizontalAlignment.Center
                Case HorzAlignment.Far : Return HorizontalAlignment.Right
                Case Else : Return fallback
            End Select
        End Function
    End Class

    ''' <summary>Colours, font and text alignment for (a part of) a control.</summary>
    Public Class AppearanceObject
        Private _backColor, _backColor2, _foreColor, _borderColor As Color
        Private _font As Font
        Private _fontStyleDelta As FontStyle
        Private _gradientMode As LinearGradientMode

        ''' <summary>Raised whenever anything in the appearance changes.</summary>
        Public Event Changed As EventHandler

        Public Sub New()
            Options = New AppearanceOptions With {.Owner = Me}
            TextOptions = New TextOptions With {.Owner = Me}
        End Sub

        Public ReadOnly Property Options As AppearanceOptions
        Public ReadOnly Property TextOptions As TextOptions

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(value As Color)
                _backColor = value : RaiseChanged()
            End Set
        End Property

        Public Property BackColor2 As Color
            Get
                Return _backColor2
            End Get
            Set(value As Color)
                _backColor2 = value : RaiseChanged()
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(value As Color)
                _foreColor = value : RaiseChanged()
            End Set
        End Property

        Public Property BorderColor As Color
            Get
                Return _borderColor
            End Get
            Set(value As Color)
                _borderColor = value : RaiseChanged()
            End Set
        End Property

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(value As Font)
                _font = value : RaiseChanged()
            End Set
        End Property

        ''' <summary>Styles added to the font the appearance ends up with.</summary>
        Public Property FontStyleDelta As FontStyle
            Get
                Return _fontStyleDelta
            End Get
            Set(value As FontStyle)
                _fontStyleDelta = value : RaiseChanged()
            End Set
        End Property

        Public Property GradientMode As LinearGradientMode
            Get
                Return _gradientMode
            End Get
            Set(value As LinearGradientMode)
                _gradientMode = value : RaiseChanged()
            End Set
        End Property

        Friend Sub RaiseChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The font to show: Font (or baseFont) with FontStyleDelta added.</summary>
        Friend Function EffectiveFont(baseFont As Font) As Font
            Dim f As Font = If(_font, baseFont)
            If f Is Nothing Then Return Nothing
            If _fontStyleDelta <> FontStyle.Regular AndAlso (f.Style And _fontStyleDelta) <> _fontStyleDelta Then
                f = New Font(f, f.Style Or _fontStyleDelta)
            End If
            Return f
        End Function

        ''' <summary>Puts the appearance's colours and font on control c.</summary>
        Friend Sub ApplyTo(c As Control)
            If c Is Nothing Then Return
            If Not _backColor.IsEmpty Then c.BackColor = _backColor
            If Not _foreColor.IsEmpty Then c.ForeColor = _foreColor
            If _font IsNot Nothing OrElse _fontStyleDelta <> FontStyle.Regular Then
                Dim f As Font = EffectiveFont(_font)
                If f IsNot Nothing Then c.Font = f
            End If
        End Sub

        ''' <summary>Keeps control c showing this appearance from now on.</summary>
        Friend Sub Bind(c As Control)
            AddHandler Changed, Sub() ApplyTo(c)
        End Sub
    End Class

    ''' <summary>An appearance the designer creates for editor buttons and tool tips.</summary>
    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    ''' <summary>How a value is shown: a format string of a kind.</summary>
    Public Class FormatInfo
        Public Event Changed As EventHandler
        Private _formatString As String = ""
        Private _formatType As FormatType

        Public Property FormatString As String
            Get
                Return _formatString
            End Get
            Set(value As String)
                _formatString = If(value, "") : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property FormatType As FormatType
            Get
                Return _formatType
            End Get
            Set(value As FormatType)
                _formatType = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    ''' <summary>A keyboard shortcut of an editor button.</summary>
    Public Class KeyShortcut
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub

        Public ReadOnly Property Key As Keys
    End Class

    ''' <summary>An image set on a control (Image or SvgImage).</summary>
    Public Class ImageOptions
        Private _image As Image
        Private _svgImage As Svg.SvgImage
        Public Event Changed As EventHandler

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Vector image; it is drawn only when it carries a bitmap (see SvgImage).</summary>
        Public Property SvgImage As Svg.SvgImage
            Get
                Return _svgImage
            End Get
            Set(value As Svg.SvgImage)
                _svgImage = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The size the vector image is drawn at.</summary>
        Public Property SvgImageSize As Size

        ''' <summary>The image to draw: Image, else the SVG image's bitmap.</summary>
        Friend ReadOnly Property DisplayImage As Image
            Get
                If _image IsNot Nothing Then Return _image
                Return _svgImage?.Bitmap
            End Get
        End Property
    End Class

    ''' <summary>A line of a rich tool tip.</summary>
    Public Class ToolTipItem
        Public Sub New()
            Appearance = New AppearanceObject()
        End Sub

        Public Property Text As String = ""
        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property Appearance As AppearanceObject
    End Class

    ''' <summary>The title line of a rich tool tip.</summary>
    Public Class ToolTipTitleItem
        Inherits ToolTipItem
    End Class

    ''' <summary>A title and contents to build a rich tool tip from.</summary>
    Public Class SuperToolTipSetupArgs
        Public ReadOnly Property Title As New ToolTipTitleItem()
        Public ReadOnly Property Contents As New ToolTipItem()
    End Class

    ''' <summary>A rich tool tip: lines of text shown when the mouse rests on a control.</summary>
    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of ToolTipItem)()
        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default

        ''' <summary>Replaces the lines with the title and contents of args.</summary>
        Public Sub Setup(args As SuperToolTipSetupArgs)
            Items.Clear()
            If args Is Nothing Then Return
            If Not String.IsNullOrEmpty(args.Title.Text) Then Items.Add(args.Title)
            If Not String.IsNullOrEmpty(args.Contents.Text) Then Items.Add(args.Contents)
        End Sub

        ''' <summary>The tool tip's lines as plain text (HTML tags removed where allowed).</summary>
        Public Overrides Function ToString() As String
            Dim lines As New List(Of String)
            For Each it In Items
                Dim t As String = If(it.Text, "")
                If AllowHtmlText = DefaultBoolean.True OrElse it.AllowHtmlText = DefaultBoolean.True Then
                    t = Text.RegularExpressions.Regex.Replace(t, "<[^>]+>", "")
                End If
                lines.Add(t)
            Next
            Return String.Join(vbCrLf, lines)
        End Function
    End Class

    ''' <summary>Shows a SuperToolTip for a control (one shared WinForms ToolTip).</summary>
    Friend NotInheritable Class SuperTipHelper
        Private Shared ReadOnly _tip As New ToolTip() With {.AutoPopDelay = 30000, .InitialDelay = 400, .ReshowDelay = 200}

        Friend Shared Sub SetTip(c As Control, tip As SuperToolTip)
            _tip.SetToolTip(c, If(tip Is Nothing, Nothing, tip.ToString()))
        End Sub
    End Class

End Namespace

Namespace DevExpress.Utils.Svg

    ''' <summary>Stand-in for a vector image: no SVG renderer is built, so only a bitmap that
    ''' comes with it (Bitmap) is drawn.</summary>
    <Serializable>
    Public Class SvgImage
        Public Property Bitmap As Image
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    ''' <summary>The skin settings of a control. No skins are drawn here: the settings are kept
    ''' and the controls keep the standard Windows look.</summary>
    Public Class UserLookAndFeel
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property TouchUIMode As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Property SkinMaskColor As Color
    End Class

End Namespace

Namespace DevExpress.Data

    ''' <summary>Stand-in for a data source wrapper: the one form that places it binds nothing to
    ''' it, so it only keeps the list of properties to show.</summary>
    Public Class RealTimeSource
        Inherits Component

        Public Property DisplayableProperties As String
    End Class

End Namespace

Namespace DevExpress.Data.Mask

    ''' <summary>Marks a numeric input mask (see MaskSettings).</summary>
    Public Class NumericMaskManager
    End Class

End Namespace
