' Stand-in for the DevExpress WinForms basic controls (DevExpress.XtraEditors): form, buttons,
' label, panels and splitter, built on the System.Windows.Forms controls. Appearance settings are
' put on the underlying control; skins (LookAndFeel) are kept but not drawn.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Controls

    ''' <summary>
    ''' Each control maps its DevExpress settings onto the WinForms control it inherits from, so
    ''' several DevExpress styles become the few that the base control has.
    ''' </summary>
    Public Enum PaintStyles
        [Default]
        Light
    End Enum

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum

End Namespace

Namespace DevExpress.XtraEditors

    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

    Public Enum LabelLineOrientation
        [Default]
        Horizontal
        Vertical
    End Enum

    Public Enum LineLocation
        [Default]
        Top
        Center
        Bottom
        Left
        Right
    End Enum

    Public Enum DropDownArrowStyle
        [Default]
        Show
        Hide
        SplitButton
    End Enum

    ''' <summary>Icon settings of an XtraForm: Icon (and Image, used as the icon when no Icon).</summary>
    Public Class FormIconOptions
        Private ReadOnly _form As Form
        Private _image As Image

        Friend Sub New(form As Form)
            _form = form
        End Sub

        Public Property Icon As Icon
            Get
                Return _form.Icon
            End Get
            Set(value As Icon)
                _form.Icon = value
            End Set
        End Property

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                Dim bmp = TryCast(value, Bitmap)
                If bmp IsNot Nothing Then _form.Icon = Icon.FromHandle(bmp.GetHicon())
            End Set
        End Property
    End Class

    ''' <summary>Stand-in for DevExpress's skinnable form: a plain Form.</summary>
    Public Class XtraForm
        Inherits Form

        Private ReadOnly _appearance As New AppearanceObject()

        Public Sub New()
            IconOptions = New FormIconOptions(Me)
            _appearance.Bind(Me)
        End Sub

        Public ReadOnly Property IconOptions As FormIconOptions
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property
    End Class

    ''' <summary>A push button with an appearance, an image and a paint style.</summary>
    Public Class SimpleButton
        Inherits Button

        Private ReadOnly _appearance As New AppearanceObject()
        Private ReadOnly _imageOptions As New ImageOptions()
        Private _paintStyle As PaintStyles

        Public Sub New()
            _appearance.Bind(Me)
            AddHandler _imageOptions.Changed, Sub()
                                                  Image = _imageOptions.DisplayImage
                                                  ImageAlign = ContentAlignment.MiddleLeft
                                                  TextImageRelation = TextImageRelation.ImageBeforeText
                                              End Sub
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property

        Public ReadOnly Property ImageOptions As ImageOptions
            Get
                Return _imageOptions
            End Get
        End Property

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()

        ''' <summary>Light: flat, with a border only under the mouse.</summary>
        Public Property PaintStyle As PaintStyles
            Get
                Return _paintStyle
            End Get
            Set(value As PaintStyles)
                _paintStyle = value
                If value = PaintStyles.Light Then
                    FlatStyle = FlatStyle.Flat
                    FlatAppearance.BorderSize = 0
                    FlatAppearance.MouseOverBackColor = SystemColors.ControlLight
                Else
                    FlatStyle = FlatStyle.Standard
                End If
            End Set
        End Property
    End Class

    ''' <summary>A button with a drop-down arrow: a click on the arrow opens DropDownControl (a
    ''' PopupMenu or a ContextMenuStrip) under the button, a click elsewhere raises Click.</summary>
    Public Class DropDownButton
        Inherits SimpleButton

        Private Const ArrowWidth As Integer = 16
        Private _arrowStyle As DropDownArrowStyle
        Private _arrowPressed As Boolean

        Public Property DropDownControl As Object
        Public Property MenuManager As Object

        Public Property DropDownArrowStyle As DropDownArrowStyle
            Get
                Return _arrowStyle
            End Get
            Set(value As DropDownArrowStyle)
                _arrowStyle = value
                Invalidate()
            End Set
        End Property

        Private ReadOnly Property ShowsArrow As Boolean
            Get
                Return _arrowStyle <> DropDownArrowStyle.Hide AndAlso DropDownControl IsNot Nothing
            End Get
        End Property

        Protected Overrides Sub OnMouseDown(mevent As MouseEventArgs)
            _arrowPressed = ShowsArrow AndAlso mevent.Button = MouseButtons.Left AndAlso mevent.X >= Width - ArrowWidth
            MyBase.OnMouseDown(mevent)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            If _arrowPressed Then
                _arrowPressed = False
                ShowDropDown()
                Return
            End If
            MyBase.OnClick(e)
        End Sub

        ''' <summary>Opens DropDownControl under the button.</summary>
        Private Sub ShowDropDown()
            Dim at As Point = PointToScreen(New Point(0, Height))
            Dim pop = TryCast(DropDownControl, XtraBars.PopupMenu)
            If pop IsNot Nothing Then
                pop.ShowPopup(at)
                Return
            End If
            Dim cms = TryCast(DropDownControl, ContextMenuStrip)
            If cms IsNot Nothing Then cms.Show(at)
        End Sub

        Protected Overrides Sub OnPaint(pevent As PaintEventArgs)
            MyBase.OnPaint(pevent)
            If Not ShowsArrow Then Return
            Dim cx As Integer = Width - ArrowWidth \ 2 - 2
            Dim cy As Integer = Height \ 2
            Dim tri() As Point = {New Point(cx - 4, cy - 2), New Point(cx + 4, cy - 2), New Point(cx, cy + 2)}
            Using b As New SolidBrush(If(Enabled, ForeColor, SystemColors.GrayText))
                pevent.Graphics.FillPolygon(b, tri)
            End Using
            Using p As New Pen(SystemColors.ControlDark)
                pevent.Graphics.DrawLine(p, Width - ArrowWidth - 2, 4, Width - ArrowWidth - 2, Height - 5)
            End Using
        End Sub
    End Class

    ''' <summary>A label with an appearance, an auto-size mode and an optional line.</summary>
    Public Class LabelControl
        Inherits Label

        Private ReadOnly _appearance As New AppearanceObject()
        Private ReadOnly _imageOptions As New ImageOptions()
        Private _autoSizeMode As LabelAutoSizeMode
        Private _borderStyle As BorderStyles
        Private _lineVisible As Boolean
        Private _lineColor As Color
        Private _lineLocation As LineLocation
        Private _lineOrientation As LabelLineOrientation

        Public Sub New()
            AutoSize = True
            AddHandler _appearance.Changed, Sub()
                                                _appearance.ApplyTo(Me)
                                                If _appearance.Options.UseTextOptions Then TextAlign = _appearance.TextOptions.ToContentAlignment(TextAlign)
                                            End Sub
            AddHandler _imageOptions.Changed, Sub()
                                                  Image = _imageOptions.DisplayImage
                                                  ImageAlign = ContentAlignment.MiddleLeft
                                              End Sub
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property

        Public ReadOnly Property ImageOptions As ImageOptions
            Get
                Return _imageOptions
            End Get
        End Property

        ''' <summary>Horizontal: the label grows in width with its text; None: fixed size.</summary>
        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _autoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                _autoSizeMode = value
                ' Vertical turns AutoSize off here, so the label keeps a fixed size. A DevExpress
                ' label set to Vertical keeps its width and grows in height to fit its wrapped
                ' text.
                AutoSize = value = LabelAutoSizeMode.Default OrElse value = LabelAutoSizeMode.Horizontal
            End Set
        End Property

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                ' Every style other than NoBorder and Default becomes one single-line border here,
                ' Style3D included. DevExpress draws the chosen style.
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder OrElse value = BorderStyles.Default,
                                        System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Property LineVisible As Boolean
            Get
                Return _lineVisible
            End Get
            Set(value As Boolean)
                _lineVisible = value : Invalidate()
            End Set
        End Property

        Public Property LineColor As Color
            Get
                Return _lineColor
            End Get
            Set(value As Color)
                _lineColor = value : Invalidate()
            End Set
        End Property

        Public Property LineLocation As LineLocation
            Get
                Return _lineLocation
            End Get
            Set(value As LineLocation)
                _lineLocation = value : Invalidate()
            End Set
        End Property

        Public Property LineOrientation As LabelLineOrientation
            Get
                Return _lineOrientation
            End Get
            Set(value As LabelLineOrientation)
                _lineOrientation = value : Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not _lineVisible Then Return
            Using p As New Pen(If(_lineColor.IsEmpty, SystemColors.ControlDark, _lineColor))
                If _lineOrientation = LabelLineOrientation.Vertical Then
                    Dim x As Integer = If(_lineLocation = LineLocation.Left, 0, If(_lineLocation = LineLocation.Right, Width - 1, Width \ 2))
                    e.Graphics.DrawLine(p, x, 0, x, Height)
                Else
                    Dim y As Integer = If(_lineLocation = LineLocation.Top, 0, If(_lineLocation = LineLocation.Bottom, Height - 1, Height \ 2))
                    e.Graphics.DrawLine(p, 0, y, Width, y)
                End If
            End Using
        End Sub
    End Class

    ''' <summary>A panel with a DevExpress border style.</summary>
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize

        Private _borderStyle As BorderStyles

        Public Sub New()
            ' Default therefore shows a single-line border here, because _borderStyle starts as
            ' Default while the base border is FixedSingle. DevExpress takes the default border
            ' from the skin.
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                ' Simple, Flat, HotFlat, UltraFlat and Office2003 all become one single line here,
                ' and only Style3D gets a 3D border. DevExpress draws each chosen style.
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None,
                                        If(value = BorderStyles.Style3D, System.Windows.Forms.BorderStyle.Fixed3D, System.Windows.Forms.BorderStyle.FixedSingle))
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A panel with a caption (a GroupBox).</summary>
    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Private ReadOnly _appearanceCaption As New AppearanceObject()
        Private ReadOnly _captionImageOptions As New ImageOptions()

        Public Sub New()
            AddHandler _appearanceCaption.Changed, Sub() Invalidate()
            AddHandler _captionImageOptions.Changed, Sub() Invalidate()
        End Sub

        ''' <summary>Font and colour of the caption only.</summary>
        Public ReadOnly Property AppearanceCaption As AppearanceObject
            Get
                Return _appearanceCaption
            End Get
        End Property

        Public ReadOnly Property CaptionImageOptions As ImageOptions
            Get
                Return _captionImageOptions
            End Get
        End Property

        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()

        ' The caption is drawn here so it can have its own font, colour and image.
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim capFont As Font = If(_appearanceCaption.EffectiveFont(Font), Font)
            Dim capColor As Color = If(_appearanceCaption.ForeColor.IsEmpty, ForeColor, _appearanceCaption.ForeColor)
            Dim img As Image = _captionImageOptions.DisplayImage
            Dim textSize As Size = TextRenderer.MeasureText(e.Graphics, Text, capFont)
            Dim top As Integer = textSize.Height \ 2
            Using p As New Pen(SystemColors.ControlDark)
                e.Graphics.DrawRectangle(p, 0, top, Width - 1, Height - top - 1)
            End Using
            Dim x As Integer = 8
            Dim capWidth As Integer = textSize.Width + If(img IsNot Nothing, img.Width + 2, 0)
            Using b As New SolidBrush(BackColor)
                e.Graphics.FillRectangle(b, x - 2, 0, capWidth + 4, textSize.Height)
            End Using
            If img IsNot Nothing Then
                e.Graphics.DrawImage(img, x, Math.Max(0, (textSize.Height - img.Height) \ 2))
                x += img.Width + 2
            End If
            TextRenderer.DrawText(e.Graphics, Text, capFont, New Point(x, 0), If(Enabled, capColor, SystemColors.GrayText))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A splitter that resizes the docked control before it.</summary>
    Public Class SplitterControl
        Inherits Splitter

        Private ReadOnly _appearance As New AppearanceObject()

        Public Sub New()
            _appearance.Bind(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property
    End Class

End Namespace
