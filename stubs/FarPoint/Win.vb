' Stand-in for FarPoint Spread (FarPoint.Win namespace): alignments, visual styles, borders and pictures
' that cells and headers keep and the stand-in grid draws.
Imports System.Drawing.Drawing2D

Namespace FarPoint.Win

    Public Enum VisualStyles
        Auto = 0
        [On] = 1
        Off = 2
        Inherit = 3
        [False] = Off
    End Enum

    Public Enum HorizontalAlignment
        General = 0
        Left = 1
        Center = 2
        Right = 3
        [Default] = General
    End Enum

    Public Enum VerticalAlignment
        General = 0
        Top = 1
        Center = 2
        Bottom = 3
        [Default] = General
    End Enum

    Public Enum ButtonTextAlign
        TextBottomPictTop = 0
        TextTopPictBottom = 1
        TextLeftPictRight = 2
        TextRightPictLeft = 3
        Center = 4
        Right = 5
        TextLeftPictureRight = TextLeftPictRight
    End Enum

    Public Enum ButtonAlign
        Right = 0
        Left = 1
    End Enum

    Public Enum RenderStyle
        Normal = 0
        Stretch = 1
        Tile = 2
        StretchAndScale = 3
    End Enum

    Public Enum FocusRectangle
        Off = 0
        [On] = 1
        Inherit = 2
    End Enum

    Public Enum CheckBoxPictureIndex
        [False] = 0
        [True] = 1
        FalsePressed = 2
        TruePressed = 3
        FalseDisabled = 4
        TrueDisabled = 5
        Indeterminate = 6
        IndeterminatePressed = 7
        IndeterminateDisabled = 8
        Checked = [True]
        UnChecked = [False]
        IndeterminateChecked = 9
        IndeterminateUnChecked = 10
        CheckedDisabled = TrueDisabled
        UncheckedDisabled = FalseDisabled
    End Enum

    Public Enum ComplexBorderSideStyle
        None = 0
        ThinLine = 1
        MediumLine = 2
        ThickLine = 3
        DashDot = 4
        DashDotDot = 5
        Dashed = 6
        Dotted = 7
        DoubleLine = 8
        Hair = 9
        MediumDashDot = 10
        MediumDashDotDot = 11
        MediumDashed = 12
        SlantedDashDot = 13
        Thin = 14
        Thin1 = 15
        [Double] = 16
        ThinDiagonalDown = 17
        NoBorder = 18
        Empty = 19
    End Enum

    ''' <summary>What a cell, row or column keeps as its border and how the grid draws it.</summary>
    Public MustInherit Class Border
        Public MustOverride Sub Paint(g As Graphics, r As Rectangle)

        Protected Shared Sub DrawSide(g As Graphics, c As Color, w As Integer, x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer, dbl As Boolean, Optional dash As DashStyle = DashStyle.Solid)
            Using p As New Pen(If(c.IsEmpty, Color.Black, c), Math.Max(1, w))
                p.DashStyle = dash
                g.DrawLine(p, x1, y1, x2, y2)
                If dbl Then
                    If x1 = x2 Then g.DrawLine(p, x1 + 2, y1, x2 + 2, y2) Else g.DrawLine(p, x1, y1 + 2, x2, y2 + 2)
                End If
            End Using
        End Sub
    End Class

    Public Class ComplexBorderSide
        Public Property Style As ComplexBorderSideStyle
        Public Property Color As Color = Color.Empty
        Public Property Width As Integer = -1

        Public Sub New()
            Me.New(ComplexBorderSideStyle.ThinLine)
        End Sub

        Public Sub New(style As ComplexBorderSideStyle)
            Me.Style = style
        End Sub

        Public Sub New(style As ComplexBorderSideStyle, color As Color)
            Me.Style = style
            Me.Color = color
        End Sub

        Public Sub New(color As Color)
            Me.Style = ComplexBorderSideStyle.ThinLine
            Me.Color = color
        End Sub

        Public Sub New(color As Color, width As Integer)
            Me.Style = ComplexBorderSideStyle.ThinLine
            Me.Color = color
            Me.Width = width
        End Sub


        Friend ReadOnly Property Visible As Boolean
            Get
                Return Style <> ComplexBorderSideStyle.None AndAlso Style <> ComplexBorderSideStyle.NoBorder AndAlso Style <> ComplexBorderSideStyle.Empty
            End Get
        End Property

        Friend Sub Draw(g As Graphics, x1 As Integer, y1 As Integer, x2 As Integer, y2 As Integer)
            If Not Visible Then Return
            Dim w As Integer = If(Width > 0, Width, If(Style = ComplexBorderSideStyle.MediumLine OrElse Style = ComplexBorderSideStyle.MediumDashed, 2, If(Style = ComplexBorderSideStyle.ThickLine, 3, 1)))
            Dim dash As DashStyle = DashStyle.Solid
            Select Case Style
                Case ComplexBorderSideStyle.Dashed, ComplexBorderSideStyle.MediumDashed : dash = DashStyle.Dash
                Case ComplexBorderSideStyle.Dotted, ComplexBorderSideStyle.Hair : dash = DashStyle.Dot
                Case ComplexBorderSideStyle.DashDot, ComplexBorderSideStyle.MediumDashDot, ComplexBorderSideStyle.SlantedDashDot : dash = DashStyle.DashDot
                Case ComplexBorderSideStyle.DashDotDot, ComplexBorderSideStyle.MediumDashDotDot : dash = DashStyle.DashDotDot
            End Select
            Dim dbl As Boolean = Style = ComplexBorderSideStyle.DoubleLine OrElse Style = ComplexBorderSideStyle.Double
            Using p As New Pen(If(Color.IsEmpty, Color.Black, Color), w)
                p.DashStyle = dash
                g.DrawLine(p, x1, y1, x2, y2)
                If dbl Then
                    If x1 = x2 Then g.DrawLine(p, x1 - 2, y1, x2 - 2, y2) Else g.DrawLine(p, x1, y1 - 2, x2, y2 - 2)
                End If
            End Using
        End Sub
    End Class

    Public Class ComplexBorder
        Inherits Border
        Public Property Left As ComplexBorderSide
        Public Property Top As ComplexBorderSide
        Public Property Right As ComplexBorderSide
        Public Property Bottom As ComplexBorderSide
        Public Property Diagonal As ComplexBorderSide
        Public Property DiagonalUp As Boolean
        Public Property DiagonalDown As Boolean

        Public Sub New(side As ComplexBorderSide)
            Me.New(side, side, side, side)
        End Sub

        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub

        Public Sub New(left As ComplexBorderSide, top As ComplexBorderSide, right As ComplexBorderSide, bottom As ComplexBorderSide, diagonal As ComplexBorderSide, diagonalUp As Boolean, diagonalDown As Boolean)
            Me.New(left, top, right, bottom)
            Me.Diagonal = diagonal : Me.DiagonalUp = diagonalUp : Me.DiagonalDown = diagonalDown
        End Sub

        Public Overrides Sub Paint(g As Graphics, r As Rectangle)
            If Left IsNot Nothing Then Left.Draw(g, r.Left, r.Top, r.Left, r.Bottom - 1)
            If Top IsNot Nothing Then Top.Draw(g, r.Left, r.Top, r.Right - 1, r.Top)
            If Right IsNot Nothing Then Right.Draw(g, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1)
            If Bottom IsNot Nothing Then Bottom.Draw(g, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1)
            If Diagonal IsNot Nothing Then
                If DiagonalUp Then Diagonal.Draw(g, r.Left, r.Bottom - 1, r.Right - 1, r.Top)
                If DiagonalDown Then Diagonal.Draw(g, r.Left, r.Top, r.Right - 1, r.Bottom - 1)
            End If
        End Sub
    End Class

    Public Class LineBorder
        Inherits Border
        Public Property Color As Color
        Public Property Thickness As Integer = 1
        Public Property Left As Boolean = True
        Public Property Top As Boolean = True
        Public Property Right As Boolean = True
        Public Property Bottom As Boolean = True

        Public Sub New(color As Color, thickness As Integer)
            Me.Color = color : Me.Thickness = thickness
        End Sub

        Public Sub New(color As Color, thickness As Integer, left As Boolean, top As Boolean, right As Boolean, bottom As Boolean)
            Me.New(color, thickness)
            Me.Left = left : Me.Top = top : Me.Right = right : Me.Bottom = bottom
        End Sub

        Protected Overridable ReadOnly Property IsDouble As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides Sub Paint(g As Graphics, r As Rectangle)
            If Left Then DrawSide(g, Color, Thickness, r.Left, r.Top, r.Left, r.Bottom - 1, IsDouble)
            If Top Then DrawSide(g, Color, Thickness, r.Left, r.Top, r.Right - 1, r.Top, IsDouble)
            If Right Then DrawSide(g, Color, Thickness, r.Right - 1, r.Top, r.Right - 1, r.Bottom - 1, IsDouble)
            If Bottom Then DrawSide(g, Color, Thickness, r.Left, r.Bottom - 1, r.Right - 1, r.Bottom - 1, IsDouble)
        End Sub
    End Class

    Public Class DoubleLineBorder
        Inherits LineBorder

        Public Sub New(color As Color, left As Boolean, top As Boolean, right As Boolean, bottom As Boolean)
            MyBase.New(color, 1, left, top, right, bottom)
        End Sub

        Protected Overrides ReadOnly Property IsDouble As Boolean
            Get
                Return True
            End Get
        End Property
    End Class

    ''' <summary>An image with how it is laid out in a cell.</summary>
    Public Class Picture
        Public Property Image As Image
        Public Property Style As RenderStyle
        ''' <summary>
        ''' TransparencyColor and TransparencyTolerance are only stored: Paint never reads them, so
        ''' this stub draws every pixel of the image, while the library's Picture treats pixels near
        ''' this colour, within the tolerance, as transparent.
        ''' </summary>
        Public Property TransparencyColor As Color
        Public Property TransparencyTolerance As Integer
        Public Property AlignHorz As HorizontalAlignment
        Public Property AlignVert As VerticalAlignment

        Public Sub New()
        End Sub

        Public Sub New(image As Image, style As RenderStyle, transparencyColor As Color, transparencyTolerance As Integer, alignHorz As HorizontalAlignment, alignVert As VerticalAlignment)
            Me.Image = image : Me.Style = style : Me.TransparencyColor = transparencyColor
            Me.TransparencyTolerance = transparencyTolerance : Me.AlignHorz = alignHorz : Me.AlignVert = alignVert
        End Sub

        Friend Sub Paint(g As Graphics, r As Rectangle)
            If Image Is Nothing Then Return
            If Style = RenderStyle.Stretch Then
                g.DrawImage(Image, r)
            ElseIf Style = RenderStyle.StretchAndScale Then
                Dim k As Double = Math.Min(r.Width / Math.Max(1, Image.Width), r.Height / Math.Max(1, Image.Height))
                Dim w As Integer = CInt(Image.Width * k), h As Integer = CInt(Image.Height * k)
                g.DrawImage(Image, r.Left + (r.Width - w) \ 2, r.Top + (r.Height - h) \ 2, w, h)
            Else
                Dim x As Integer = r.Left, y As Integer = r.Top
                If AlignHorz = HorizontalAlignment.Center Then x = r.Left + (r.Width - Image.Width) \ 2
                If AlignHorz = HorizontalAlignment.Right Then x = r.Right - Image.Width
                If AlignVert = VerticalAlignment.Center OrElse AlignVert = VerticalAlignment.General Then y = r.Top + (r.Height - Image.Height) \ 2
                If AlignVert = VerticalAlignment.Bottom Then y = r.Bottom - Image.Height
                g.DrawImage(Image, x, y, Image.Width, Image.Height)
            End If
        End Sub
    End Class

    ''' <summary>The images a check box cell shows in each of its states.</summary>
    Public Class CheckBoxPicture
        Private ReadOnly images As New Dictionary(Of CheckBoxPictureIndex, Image)

        Default Public Property Item(index As CheckBoxPictureIndex) As Image
            Get
                Dim img As Image = Nothing
                images.TryGetValue(index, img)
                Return img
            End Get
            Set(value As Image)
                images(index) = value
            End Set
        End Property

        Public Property [True] As Image
            Get
                Return Item(CheckBoxPictureIndex.True)
            End Get
            Set(value As Image)
                Item(CheckBoxPictureIndex.True) = value
            End Set
        End Property
        Public Property [False] As Image
            Get
                Return Item(CheckBoxPictureIndex.False)
            End Get
            Set(value As Image)
                Item(CheckBoxPictureIndex.False) = value
            End Set
        End Property
        Public Property TruePressed As Image
            Get
                Return Item(CheckBoxPictureIndex.TruePressed)
            End Get
            Set(value As Image)
                Item(CheckBoxPictureIndex.TruePressed) = value
            End Set
        End Property
        Public Property FalsePressed As Image
            Get
                Return Item(CheckBoxPictureIndex.FalsePressed)
            End Get
            Set(value As Image)
                Item(CheckBoxPictureIndex.FalsePressed) = value
            End Set
        End Property
        Public Property TrueDisabled As Image
            Get
                Return Item(CheckBoxPictureIndex.TrueDisabled)
            End Get
            Set(value As Image)
                Item(CheckBoxPictureIndex.TrueDisabled) = value
            End Set
        End Property
        Public Property FalseDisabled As Image
            Get
                Return Item(CheckBoxPictureIndex.FalseDisabled)
            End Get
            Set(value As Image)
                Item(CheckBoxPictureIndex.FalseDisabled) = value
            End Set
        End Property
        Public Property Indeterminate As Image
            Get
                Return Item(CheckBoxPictureIndex.Indeterminate)
            End Get
            Set(value As Image)
                Item(CheckBoxPictureIndex.Indeterminate) = value
            End Set
        End Property
        Public Property IndeterminatePressed As Image
            Get
                Return Item(CheckBoxPictureIndex.IndeterminatePressed)
            End Get
            Set(value As Image)
                Item(CheckBoxPictureIndex.IndeterminatePressed) = value
            End Set
        End Property
        Public Property IndeterminateDisabled As Image
            Get
                Return Item(CheckBoxPictureIndex.IndeterminateDisabled)
            End Get
            Set(value As Image)
                Item(CheckBoxPictureIndex.IndeterminateDisabled) = value
            End Set
        End Property
    End Class

End Namespace

Namespace GrapeCity.Spreadsheet.Win
    ''' <summary>Base of the stand-in's StyleInfo: the colours and lock a style keeps.</summary>
    Public Class BaseStyleInfo
        Public Property BackColor As Color = Color.Empty
        Public Property ForeColor As Color = Color.Empty
        Friend LockedValue As Boolean?
        Public Property Locked As Boolean
            Get
                Return LockedValue.GetValueOrDefault()
            End Get
            Set(value As Boolean)
                LockedValue = value
            End Set
        End Property
    End Class
End Namespace

Namespace FarPoint.Excel
    <Flags>
    Public Enum ExcelSaveFlags
        NoFlagsSet = 0
        SaveCustomRowHeaders = 1
        SaveCustomColumnHeaders = 2
        SaveBothCustomRowAndColumnHeaders = 3
        NoFormulas = 4
        SaveAsFiltered = 8
        SaveAsViewed = 16
        DataOnly = 32
        SaveBoundColumnHeaders = 64
        UseOOXMLFormat = 128
    End Enum
End Namespace

Namespace FarPoint.CalcEngine
    ''' <summary>Placeholder so the formula engine namespace that files import exists; no formulas are evaluated.</summary>
    Friend Class NamespaceMarker
    End Class
End Namespace
