' Stands in for DevComponents DotNetBar's panels: PanelEx (a Panel that paints its style and text),
' PanelDockContainer, DockSite with its document containers, ExpandableSplitter (a Splitter) and, in .Controls,
' GroupPanel (a panel with a caption whose children sit in the area under it), SlidePanel (opens/closes),
' PageSlider / PageSliderPage (shows the selected page) and Flyout (shows its content next to a target control).
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>Panel that paints its Style (colours, border) and its Text.</summary>
    Public Class PanelEx
        Inherits Panel
        Private ReadOnly _style As New PanelStyle

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
            AddHandler _style.Changed, Sub() Invalidate()
        End Sub

        Public ReadOnly Property Style As PanelStyle
            Get
                Return _style
            End Get
        End Property
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color

        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            _style.Paint(e.Graphics, ClientRectangle, Text, Font, ForeColor, BackColor)
        End Sub
    End Class

    ''' <summary>Panel shown by a dock window item of a Bar.</summary>
    Public Class PanelDockContainer
        Inherits PanelEx
    End Class

    ''' <summary>Base of the document layout kept by a DockSite.</summary>
    Public MustInherit Class DocumentBaseContainer
    End Class

    ''' <summary>A Bar placed in a DockSite's document layout with its size.</summary>
    Public Class DocumentBarContainer
        Inherits DocumentBaseContainer
        ''' <summary>
        ''' The bar and its layout size are only kept, and DockSite here never arranges bars by
        ''' them, whereas DotNetBar's DockSite lays out its document bars from this container tree.
        ''' </summary>
        Private ReadOnly _bar As Bar, _width As Integer, _height As Integer
        Public Sub New(bar As Bar, layoutWidth As Integer, layoutHeight As Integer)
            _bar = bar : _width = layoutWidth : _height = layoutHeight
        End Sub
    End Class

    ''' <summary>Document layout of a DockSite: its parts and orientation.</summary>
    Public Class DocumentDockContainer
        Inherits DocumentBaseContainer
        Private ReadOnly _parts As New List(Of DocumentBaseContainer)
        Private ReadOnly _orientation As eOrientation
        Public Sub New()
        End Sub
        Public Sub New(documents As DocumentBaseContainer(), orientation As eOrientation)
            If documents IsNot Nothing Then _parts.AddRange(documents)
            _orientation = orientation
        End Sub
    End Class

    ''' <summary>Edge of a form that holds docked Bars.</summary>
    Public Class DockSite
        Inherits Panel
        Public Property DocumentDockContainer As DocumentDockContainer
    End Class

    ''' <summary>Splitter with colour settings kept.</summary>
    Public Class ExpandableSplitter
        Inherits Splitter
        ''' <summary>
        ''' Expandable and the colour settings below are only kept. This splitter paints and behaves
        ''' as a plain Splitter and does not collapse on click, unlike DotNetBar's
        ''' ExpandableSplitter, which draws its grip and expand button in these colours and can
        ''' collapse the control it is tied to.
        ''' </summary>
        Public Property Expandable As Boolean = True
        Public Property Style As eSplitterStyle
        Public Property BackColor2 As Color
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property ExpandFillColor As Color
        Public Property ExpandFillColorSchemePart As eColorSchemePart
        Public Property ExpandLineColor As Color
        Public Property ExpandLineColorSchemePart As eColorSchemePart
        Public Property GripDarkColor As Color
        Public Property GripDarkColorSchemePart As eColorSchemePart
        Public Property GripLightColor As Color
        Public Property GripLightColorSchemePart As eColorSchemePart
        Public Property HotBackColor As Color
        Public Property HotBackColor2 As Color
        Public Property HotBackColor2SchemePart As eColorSchemePart
        Public Property HotBackColorSchemePart As eColorSchemePart
        Public Property HotExpandFillColor As Color
        Public Property HotExpandFillColorSchemePart As eColorSchemePart
        Public Property HotExpandLineColor As Color
        Public Property HotExpandLineColorSchemePart As eColorSchemePart
        Public Property HotGripDarkColor As Color
        Public Property HotGripDarkColorSchemePart As eColorSchemePart
        Public Property HotGripLightColor As Color
        Public Property HotGripLightColorSchemePart As eColorSchemePart
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>Panel with a caption; the controls added to it live in an inner area below the caption.</summary>
    Public Class GroupPanel
        Inherits Panel
        Private Const Edge As Integer = 3
        Private ReadOnly _style As New BoxStyle, _over As New BoxStyle, _down As New BoxStyle
        Private ReadOnly _content As New Panel With {.Dock = DockStyle.Fill, .BackColor = Color.Transparent}

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
            DirectCast(Controls, ContentCollection).AddOwn(_content)
            AddHandler _style.Changed, Sub() UpdateCaption()
            UpdateCaption()
        End Sub

        Public ReadOnly Property Style As BoxStyle
            Get
                Return _style
            End Get
        End Property
        ''' <summary>
        ''' StyleMouseOver and StyleMouseDown are kept but never painted, because OnPaint draws with
        ''' Style alone, whereas DotNetBar switches to these styles while the mouse is over or
        ''' pressed on the panel.
        ''' </summary>
        Public ReadOnly Property StyleMouseOver As BoxStyle
            Get
                Return _over
            End Get
        End Property
        Public ReadOnly Property StyleMouseDown As BoxStyle
            Get
                Return _down
            End Get
        End Property
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle
        Public Property DisabledBackColor As Color

        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                UpdateCaption()
            End Set
        End Property

        Private ReadOnly Property CaptionHeight As Integer
            Get
                If _style Is Nothing OrElse String.IsNullOrEmpty(Text) Then Return 0
                Return If(_style.Font, Font).Height + 6
            End Get
        End Property

        Private Sub UpdateCaption()
            If _style Is Nothing Then Return
            Padding = New System.Windows.Forms.Padding(Edge, Edge + CaptionHeight, Edge, Edge)
            Invalidate()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            UpdateCaption()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r = ClientRectangle
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Dim c1 = If(_style.BackColor.IsEmpty, SchemeColors.Get(_style.BackColorSchemePart, Color.Empty), _style.BackColor)
            If Not c1.IsEmpty Then
                Dim c2 = If(_style.BackColor2.IsEmpty, SchemeColors.Get(_style.BackColor2SchemePart, c1), _style.BackColor2)
                Using b As New Drawing2D.LinearGradientBrush(r, c1, c2, CSng(_style.BackColorGradientAngle))
                    e.Graphics.FillRectangle(b, r)
                End Using
            End If
            Dim cap = CaptionHeight
            If cap > 0 Then
                Dim fore = If(_style.TextColor.IsEmpty, SchemeColors.Get(_style.TextColorSchemePart, ForeColor), _style.TextColor)
                Dim flags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine
                Select Case _style.TextAlignment
                    Case eStyleTextAlignment.Center : flags = flags Or TextFormatFlags.HorizontalCenter
                    Case eStyleTextAlignment.Far : flags = flags Or TextFormatFlags.Right
                End Select
                TextRenderer.DrawText(e.Graphics, Text, If(_style.Font, Font), New Rectangle(4, 1, Width - 8, cap + Edge - 2), fore, flags)
            End If
            If _style.HasBorder Then
                _style.PaintBorder(e.Graphics, r)
            Else
                ControlPaint.DrawBorder(e.Graphics, r, SystemColors.ControlDark, ButtonBorderStyle.Solid)
            End If
        End Sub

        Protected Overrides Function CreateControlsInstance() As ControlCollection
            Return New ContentCollection(Me)
        End Function

        ''' <summary>Sends added controls to the inner area.</summary>
        Private Class ContentCollection
            Inherits ControlCollection
            Private ReadOnly _panel As GroupPanel
            Public Sub New(owner As GroupPanel)
                MyBase.New(owner)
                _panel = owner
            End Sub
            Friend Sub AddOwn(c As Control)
                MyBase.Add(c)
            End Sub
            Public Overrides Sub Add(value As Control)
                If value Is _panel._content OrElse _panel._content Is Nothing Then
                    MyBase.Add(value)
                Else
                    _panel._content.Controls.Add(value)
                End If
            End Sub
        End Class
    End Class

    ''' <summary>Panel that is opened and closed through IsOpen.</summary>
    Public Class SlidePanel
        Inherits Panel
        Public Property SlideOutButtonVisible As Boolean
        Public Property UsesBlockingAnimation As Boolean
        ''' <summary>
        ''' IsOpen only shows or hides the panel at once, and SlideOutButtonVisible and
        ''' UsesBlockingAnimation have no effect, while DotNetBar's SlidePanel slides in and out
        ''' with an animation.
        ''' </summary>
        Public Property IsOpen As Boolean
            Get
                Return Visible
            End Get
            Set(value As Boolean)
                Visible = value
                If value Then BringToFront()
            End Set
        End Property
        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property
    End Class

    ''' <summary>Page of a PageSlider.</summary>
    Public Class PageSliderPage
        Inherits Panel
    End Class

    ''' <summary>Shows one of its pages at a time.</summary>
    Public Class PageSlider
        Inherits Panel
        Private _selected As PageSliderPage
        ''' <summary>
        ''' PagePadding, the indicator, drag, margin and scroll bar settings are kept without
        ''' effect, since this slider only swaps which page is visible, whereas DotNetBar's
        ''' PageSlider scrolls between its pages and can be dragged.
        ''' </summary>
        Public Property PagePadding As DevComponents.DotNetBar.Padding
        Public Property IndicatorVisible As Boolean
        Public Property MouseDragEnabled As Boolean
        Public Property PageMouseDragEnabled As Boolean
        Public Property NextPageVisibleMargin As Integer
        Public Property ScrollBarVisibility As eScrollBarVisibility

        Public Property SelectedPage As PageSliderPage
            Get
                If _selected Is Nothing Then _selected = Controls.OfType(Of PageSliderPage)().FirstOrDefault()
                Return _selected
            End Get
            Set(value As PageSliderPage)
                _selected = value
                ShowSelected()
            End Set
        End Property

        Private Sub ShowSelected()
            Dim sel = SelectedPage
            For Each p In Controls.OfType(Of PageSliderPage)()
                If p Is sel Then
                    p.Dock = DockStyle.Fill
                    p.Visible = True
                    p.BringToFront()
                Else
                    p.Visible = False
                End If
            Next
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is PageSliderPage Then ShowSelected()
        End Sub
    End Class

    ''' <summary>Shows its Content in a pop-up next to TargetControl when that control is clicked (or hovered).</summary>
    Public Class Flyout
        Inherits Component
        Private _target As Control
        Private _popup As ToolStripDropDown

        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Private _content As Control
        Public Property Parent As Form

        ''' <summary>The control shown in the pop-up; it stays hidden until the pop-up opens.</summary>
        Public Property Content As Control
            Get
                Return _content
            End Get
            Set(value As Control)
                _content = value
                If value IsNot Nothing AndAlso _popup Is Nothing Then value.Visible = False
            End Set
        End Property
        Public Property DisplayMode As eFlyoutDisplayMode
        Public Property DropShadow As Boolean
        ''' <summary>
        ''' PointerSide here only picks which side of the target the pop-up opens on and no pointer
        ''' is drawn, unlike DotNetBar's Flyout, which draws its callout pointer on that side.
        ''' </summary>
        Public Property PointerSide As ePointerSide

        Public Property TargetControl As Control
            Get
                Return _target
            End Get
            Set(value As Control)
                If _target IsNot Nothing Then
                    RemoveHandler _target.Click, AddressOf TargetClick
                    RemoveHandler _target.MouseEnter, AddressOf TargetHover
                End If
                _target = value
                If _target IsNot Nothing Then
                    AddHandler _target.Click, AddressOf TargetClick
                    AddHandler _target.MouseEnter, AddressOf TargetHover
                End If
            End Set
        End Property

        Private Sub TargetClick(sender As Object, e As EventArgs)
            If DisplayMode = eFlyoutDisplayMode.MouseClick Then ShowFlyout()
        End Sub
        Private Sub TargetHover(sender As Object, e As EventArgs)
            If DisplayMode = eFlyoutDisplayMode.MouseOver Then ShowFlyout()
        End Sub

        Private Sub ShowFlyout()
            If Content Is Nothing OrElse _target Is Nothing Then Return
            If _popup Is Nothing Then
                _popup = New ToolStripDropDown With {.Padding = System.Windows.Forms.Padding.Empty, .DropShadowEnabled = DropShadow}
                Dim size = Content.Size
                Content.Visible = True
                Dim host As New ToolStripControlHost(Content) With {.Margin = System.Windows.Forms.Padding.Empty, .Padding = System.Windows.Forms.Padding.Empty, .AutoSize = False, .Size = size}
                _popup.Items.Add(host)
                ' The pop-up (and the content it holds) goes with the form of its target, also where the form's
                ' components are not disposed; Mono's finalizer would dispose the held content off the UI thread.
                AddHandler _target.Disposed, Sub(s, e) _popup.Dispose()
            End If
            Dim p As Point
            Select Case PointerSide
                Case ePointerSide.Left : p = New Point(_target.Width, 0)
                Case ePointerSide.Right : p = New Point(-_popup.Width, 0)
                Case ePointerSide.Bottom : p = New Point(0, -_popup.Height)
                Case Else : p = New Point(0, _target.Height)
            End Select
            _popup.Show(_target, p)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _popup IsNot Nothing Then _popup.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
