' Stands in for DevComponents DotNetBar's tab controls: SuperTabControl / SuperTabStrip with SuperTabItem and
' SuperTabControlPanel, and TabControl / TabStrip with TabItem and TabControlPanel. The controls hold their
' tabs, paint a plain tab header, select a tab on click (or through SelectedTab / SelectedTabIndex), show the
' selected tab's attached panel and hide the others, and raise SelectedTabChanged, the tab item's Click /
' MouseUp and TabStripMouseClick. Other items placed among the tabs (labels, check boxes, hosted controls)
' are shown on the header after the tabs.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>Data of SuperTabControl / SuperTabStrip SelectedTabChanged.</summary>
    Public Class SuperTabStripSelectedTabChangedEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' The old and new tabs are stored here but no property exposes them, unlike DotNetBar's
        ''' event data, which hands both tabs to SelectedTabChanged handlers.
        ''' </summary>
        Private ReadOnly _old, _new As BaseItem
        Friend Sub New(oldTab As BaseItem, newTab As BaseItem)
            _old = oldTab : _new = newTab
        End Sub
    End Class

    ''' <summary>Data of TabControl / TabStrip SelectedTabChanged.</summary>
    Public Class TabStripTabChangedEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' The old and new tabs are kept but not exposed, unlike DotNetBar's
        ''' TabStripTabChangedEventArgs, which gives handlers both tabs.
        ''' </summary>
        Private ReadOnly _old, _new As TabItem
        Friend Sub New(oldTab As TabItem, newTab As TabItem)
            _old = oldTab : _new = newTab
        End Sub
    End Class

    ''' <summary>Tab of a SuperTabControl / SuperTabStrip.</summary>
    Public Class SuperTabItem
        Inherits BaseItem
        Public Property AttachedControl As Control
        Public Property FixedTabSize As Size
        ''' <summary>
        ''' Symbol, SymbolSize, SymbolSet, ImageAlignment and TextAlignment are only stored:
        ''' TabCore.Paint draws the tab's text alone, centred, whereas DotNetBar draws the symbol
        ''' and follows these alignments.
        ''' </summary>
        Public Property Symbol As String
        Public Property SymbolSize As Single
        Public Property SymbolSet As eSymbolSet
        Public Property ImageAlignment As ImageAlignment
        Public Property TextAlignment As eItemAlignment
    End Class

    ''' <summary>Tab of a TabControl / TabStrip.</summary>
    Public Class TabItem
        Inherits BaseItem
        Public Event MouseUp As MouseEventHandler
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Property AttachedControl As Control
        Public Property BackColor As Color
        Public Property TextColor As Color
        Friend Sub DoMouseUp(e As MouseEventArgs)
            RaiseEvent MouseUp(Me, e)
        End Sub
    End Class

    ''' <summary>Panel shown while its SuperTabItem is selected.</summary>
    Public Class SuperTabControlPanel
        Inherits Panel
        Public Property TabItem As SuperTabItem
    End Class

    ''' <summary>Panel shown while its TabItem is selected; paints its Style.</summary>
    Public Class TabControlPanel
        Inherits Panel
        Private ReadOnly _style As New PanelStyle
        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.SupportsTransparentBackColor, True)
            AddHandler _style.Changed, Sub() Invalidate()
        End Sub
        Public ReadOnly Property Style As PanelStyle
            Get
                Return _style
            End Get
        End Property
        Public Property TabItem As TabItem
        ''' <summary>
        ''' DisabledBackColor is stored but never used in painting, unlike DotNetBar, where it
        ''' colours the panel while it is disabled.
        ''' </summary>
        Public Property DisabledBackColor As Color
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            _style.Paint(e.Graphics, ClientRectangle, Nothing, Font, ForeColor, BackColor)
        End Sub
    End Class

    ''' <summary>Control box of a super tab strip (menu and close boxes).</summary>
    Public Class SuperTabControlBox
        Inherits BaseItem
        ''' <summary>
        ''' The menu and close boxes are plain items that nothing paints or clicks in this stub,
        ''' unlike DotNetBar's SuperTabControl, which shows them on the tab header.
        ''' </summary>
        Private ReadOnly _menu As New BaseItem, _close As New BaseItem
        Public ReadOnly Property MenuBox As BaseItem
            Get
                Return _menu
            End Get
        End Property
        Public ReadOnly Property CloseBox As BaseItem
            Get
                Return _close
            End Get
        End Property
    End Class

    ''' <summary>The tab list, selection and header of a tab control (shared by the four tab controls).</summary>
    Friend Class TabCore
        Private ReadOnly _owner As Control
        Private ReadOnly _tabs As New SubItemsCollection(Nothing)
        Private _selected As Integer = 0
        Private _rects As Rectangle() = {}
        Private ReadOnly _hooked As New List(Of BaseItem)
        Friend Vertical As Boolean
        Friend TabFont As Font
        Friend SelectedTabFont As Font
        Friend Spacing As Integer
        Friend FixedSize As Size
        Friend AutoSelectAttached As Boolean = True
        Friend Event SelectionChanged(oldTab As BaseItem, newTab As BaseItem)
        Friend Event ItemClicked(item As BaseItem)

        Friend Sub New(owner As Control)
            _owner = owner
            AddHandler _tabs.Changed, AddressOf TabsChanged
        End Sub

        Friend ReadOnly Property Tabs As SubItemsCollection
            Get
                Return _tabs
            End Get
        End Property

        Private Shared Function IsTab(it As BaseItem) As Boolean
            Return TypeOf it Is SuperTabItem OrElse TypeOf it Is TabItem
        End Function

        Private Shared Function Attached(it As BaseItem) As Control
            If TypeOf it Is SuperTabItem Then Return DirectCast(it, SuperTabItem).AttachedControl
            If TypeOf it Is TabItem Then Return DirectCast(it, TabItem).AttachedControl
            Return Nothing
        End Function

        Private Sub TabsChanged(sender As Object, e As EventArgs)
            For Each it In _hooked
                RemoveHandler it.ItemChanged, AddressOf ItemChanged
                RemoveHandler it.Click, AddressOf ItemClick
            Next
            _hooked.Clear()
            For Each it In _tabs
                If it Is Nothing Then Continue For
                AddHandler it.ItemChanged, AddressOf ItemChanged
                AddHandler it.Click, AddressOf ItemClick
                _hooked.Add(it)
                If Not IsTab(it) Then
                    Dim v = it.ViewIn(_owner)
                    If v IsNot Nothing AndAlso v.Parent IsNot _owner Then _owner.Controls.Add(v) : v.BringToFront()
                End If
            Next
            ApplyAttached()
            Relayout()
        End Sub

        Private Sub ItemChanged(sender As Object, e As EventArgs)
            Relayout()
        End Sub

        Private Sub ItemClick(sender As Object, e As EventArgs)
            RaiseEvent ItemClicked(DirectCast(sender, BaseItem))
        End Sub

        Friend Property SelectedIndex As Integer
            Get
                Return _selected
            End Get
            Set(value As Integer)
                If value = _selected Then Return
                Dim oldTab = SelectedTab
                _selected = value
                ApplyAttached()
                _owner.Invalidate()
                RaiseEvent SelectionChanged(oldTab, SelectedTab)
            End Set
        End Property

        Friend Property SelectedTab As BaseItem
            Get
                If _selected >= 0 AndAlso _selected < _tabs.Count Then Return _tabs(_selected)
                Return Nothing
            End Get
            Set(value As BaseItem)
                Dim i = _tabs.IndexOf(value)
                If i >= 0 Then SelectedIndex = i
            End Set
        End Property

        ''' <summary>Shows the selected tab's attached control and hides those of the other tabs.</summary>
        Friend Sub ApplyAttached()
            If Not AutoSelectAttached Then Return
            Dim sel = SelectedTab
            For Each it In _tabs
                Dim c = Attached(it)
                If c Is Nothing Then Continue For
                If it Is sel Then
                    c.Visible = True
                    c.BringToFront()
                Else
                    c.Visible = False
                End If
            Next
        End Sub

        ''' <summary>Thickness of the header (height, or width when vertical).</summary>
        Friend Function HeaderThickness() As Integer
            Dim f = If(TabFont, _owner.Font)
            If Vertical Then
                Dim w = 60
                For Each it In _tabs
                    If it IsNot Nothing AndAlso it.Visible Then w = Math.Max(w, TextRenderer.MeasureText(it.Text, If(SelectedTabFont, f)).Width + 16)
                Next
                Return w
            End If
            Return Math.Max(f.Height, If(SelectedTabFont, f).Height) + 10
        End Function

        ''' <summary>Places the tabs and the other items inside the header rectangle.</summary>
        Friend Sub Relayout()
            Dim header = HeaderBounds()
            Dim f = If(TabFont, _owner.Font)
            Dim rects(_tabs.Count - 1) As Rectangle
            Dim pos = If(Vertical, header.Top, header.Left)
            For i = 0 To _tabs.Count - 1
                Dim it = _tabs(i)
                If it Is Nothing OrElse Not it.Visible Then Continue For
                If IsTab(it) Then
                    If Vertical Then
                        Dim h = f.Height + 10
                        rects(i) = New Rectangle(header.Left, pos, header.Width, h)
                        pos += h + Spacing
                    Else
                        Dim w = TextRenderer.MeasureText(it.Text, If(SelectedTabFont, f)).Width + 16
                        Dim st = TryCast(it, SuperTabItem)
                        If FixedSize.Width > 0 Then w = FixedSize.Width
                        If st IsNot Nothing AndAlso st.FixedTabSize.Width > 0 Then w = st.FixedTabSize.Width
                        rects(i) = New Rectangle(pos, header.Top, w, header.Height)
                        pos += w + Spacing
                    End If
                Else
                    For Each v In it.Views
                        If v.IsDisposed OrElse v.Parent IsNot _owner Then Continue For
                        If Vertical Then
                            v.Location = New Point(header.Left + 2, pos + 2)
                            pos += v.Height + 4
                        Else
                            v.Location = New Point(pos + 4, header.Top + Math.Max(0, (header.Height - v.Height) \ 2))
                            pos += v.Width + 8
                        End If
                    Next
                End If
            Next
            _rects = rects
            _owner.Invalidate()
        End Sub

        Friend Function HeaderBounds() As Rectangle
            Dim t = HeaderThickness()
            If TypeOf _owner Is SuperTabStrip OrElse TypeOf _owner Is TabStrip Then Return _owner.ClientRectangle
            If Vertical Then Return New Rectangle(0, 0, t, _owner.ClientSize.Height)
            Return New Rectangle(0, 0, _owner.ClientSize.Width, t)
        End Function

        Friend Sub Paint(g As Graphics, back As Color, border As Color)
            Dim f = If(TabFont, _owner.Font)
            For i = 0 To Math.Min(_rects.Length, _tabs.Count) - 1
                Dim r = _rects(i)
                If r.IsEmpty Then Continue For
                Dim it = _tabs(i)
                Dim sel = (i = _selected)
                Dim ti = TryCast(it, TabItem)
                Dim fill = If(sel, SystemColors.Window, If(ti IsNot Nothing AndAlso Not ti.BackColor.IsEmpty, ti.BackColor, back))
                Using b As New SolidBrush(fill)
                    g.FillRectangle(b, r)
                End Using
                Using p As New Pen(border)
                    g.DrawRectangle(p, r.Left, r.Top, r.Width - 1, r.Height - 1)
                End Using
                Dim fore = If(Not it.Enabled, SystemColors.GrayText, If(ti IsNot Nothing AndAlso Not ti.TextColor.IsEmpty, ti.TextColor, _owner.ForeColor))
                TextRenderer.DrawText(g, it.Text, If(sel, If(SelectedTabFont, f), f), r, fore,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine)
            Next
        End Sub

        Friend Function HitTest(p As Point) As Integer
            For i = 0 To Math.Min(_rects.Length, _tabs.Count) - 1
                If Not _rects(i).IsEmpty AndAlso _rects(i).Contains(p) Then Return i
            Next
            Return -1
        End Function

        ''' <summary>A mouse click on the header: selects the clicked tab and raises its Click.</summary>
        Friend Sub HeaderClick(e As MouseEventArgs)
            Dim i = HitTest(e.Location)
            If i < 0 Then Return
            Dim it = _tabs(i)
            If Not it.Enabled Then Return
            SelectedIndex = i
            it.DoClick()
        End Sub

        Friend Sub HeaderMouseUp(e As MouseEventArgs)
            Dim i = HitTest(e.Location)
            If i < 0 Then Return
            Dim ti = TryCast(_tabs(i), TabItem)
            If ti IsNot Nothing Then ti.DoMouseUp(e)
        End Sub
    End Class

    ''' <summary>Tab control whose tabs show SuperTabControlPanels.</summary>
    Public Class SuperTabControl
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>Designer start of initialisation.</summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Designer end of initialisation.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _core.ApplyAttached()
            _core.Relayout()
        End Sub
        Public Event SelectedTabChanged As EventHandler(Of SuperTabStripSelectedTabChangedEventArgs)
        Public Event TabStripMouseClick As MouseEventHandler
        Private ReadOnly _core As TabCore
        Private ReadOnly _box As New SuperTabControlBox
        Private _alignment As eTabStripAlignment

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor, True)
            _core = New TabCore(Me)
            AddHandler _core.SelectionChanged, Sub(o, n) RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs(o, n))
            UpdatePadding()
        End Sub

        Public ReadOnly Property Tabs As SubItemsCollection
            Get
                Return _core.Tabs
            End Get
        End Property
        Public ReadOnly Property ControlBox As SuperTabControlBox
            Get
                Return _box
            End Get
        End Property
        Public Property SelectedTabIndex As Integer
            Get
                Return _core.SelectedIndex
            End Get
            Set(value As Integer)
                _core.SelectedIndex = value
            End Set
        End Property
        Public Property SelectedTab As SuperTabItem
            Get
                Return TryCast(_core.SelectedTab, SuperTabItem)
            End Get
            Set(value As SuperTabItem)
                _core.SelectedTab = value
            End Set
        End Property
        Public Property TabFont As Font
            Get
                Return _core.TabFont
            End Get
            Set(value As Font)
                _core.TabFont = value : UpdatePadding()
            End Set
        End Property
        Public Property SelectedTabFont As Font
            Get
                Return _core.SelectedTabFont
            End Get
            Set(value As Font)
                _core.SelectedTabFont = value : UpdatePadding()
            End Set
        End Property
        Public Property TabAlignment As eTabStripAlignment
            Get
                Return _alignment
            End Get
            Set(value As eTabStripAlignment)
                _alignment = value
                ' Only Left makes the header vertical, so Right and Bottom are laid out like Top,
                ' unlike DotNetBar, which puts the tabs on the chosen side.
                _core.Vertical = (value = eTabStripAlignment.Left)
                UpdatePadding()
            End Set
        End Property
        ''' <summary>
        ''' ReorderTabsEnabled, TabStyle and TextAlignment are only stored, so tabs cannot be
        ''' dragged to a new order and keep one look, unlike DotNetBar.
        ''' </summary>
        Public Property ReorderTabsEnabled As Boolean
        Public Property TabStyle As eSuperTabStyle
        Public Property TextAlignment As eItemAlignment

        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

        ''' <summary>The area under (or beside) the tab header, where the panels dock.</summary>
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                If _core Is Nothing Then Return MyBase.DisplayRectangle
                Dim r = ClientRectangle
                Dim t = _core.HeaderThickness()
                If _core.Vertical Then Return New Rectangle(r.Left + t, r.Top, Math.Max(0, r.Width - t), r.Height)
                Return New Rectangle(r.Left, r.Top + t, r.Width, Math.Max(0, r.Height - t))
            End Get
        End Property

        Private Sub UpdatePadding()
            _core.Relayout()
            PerformLayout()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            If _core Is Nothing Then Return
            UpdatePadding()
        End Sub
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If _core Is Nothing Then Return
            _core.Relayout()
        End Sub
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If _core Is Nothing Then Return
            _core.ApplyAttached()
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _core Is Nothing Then Return
            _core.Paint(e.Graphics, SystemColors.Control, SystemColors.ControlDark)
        End Sub
        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If _core Is Nothing Then Return
            If _core.HeaderBounds().Contains(e.Location) Then
                _core.HeaderClick(e)
                RaiseEvent TabStripMouseClick(Me, e)
            End If
        End Sub
    End Class

    ''' <summary>Strip of super tabs (no panels of its own; shows attached controls when asked).</summary>
    Public Class SuperTabStrip
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>Designer start of initialisation.</summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Designer end of initialisation.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _core.ApplyAttached()
            _core.Relayout()
        End Sub
        Public Event SelectedTabChanged As EventHandler(Of SuperTabStripSelectedTabChangedEventArgs)
        ''' <summary>Raised with the clicked item (a tab or another item on the strip) as sender.</summary>
        Public Event ItemClick As EventHandler
        Private ReadOnly _core As TabCore
        Private ReadOnly _box As New SuperTabControlBox
        Private ReadOnly _bg As New BoxStyle
        Private _alignment As eTabStripAlignment

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor, True)
            _core = New TabCore(Me)
            AddHandler _core.SelectionChanged, Sub(o, n) RaiseEvent SelectedTabChanged(Me, New SuperTabStripSelectedTabChangedEventArgs(o, n))
            AddHandler _core.ItemClicked, Sub(it) RaiseEvent ItemClick(it, EventArgs.Empty)
        End Sub

        Public ReadOnly Property Tabs As SubItemsCollection
            Get
                Return _core.Tabs
            End Get
        End Property
        Public ReadOnly Property ControlBox As SuperTabControlBox
            Get
                Return _box
            End Get
        End Property
        Public ReadOnly Property BackgroundStyle As BoxStyle
            Get
                Return _bg
            End Get
        End Property
        Public Property SelectedTabIndex As Integer
            Get
                Return _core.SelectedIndex
            End Get
            Set(value As Integer)
                _core.SelectedIndex = value
            End Set
        End Property
        Public Property SelectedTab As SuperTabItem
            Get
                Return TryCast(_core.SelectedTab, SuperTabItem)
            End Get
            Set(value As SuperTabItem)
                _core.SelectedTab = value
            End Set
        End Property
        Public Property AutoSelectAttachedControl As Boolean
            Get
                Return _core.AutoSelectAttached
            End Get
            Set(value As Boolean)
                _core.AutoSelectAttached = value
                _core.ApplyAttached()
            End Set
        End Property
        Public Property TabFont As Font
            Get
                Return _core.TabFont
            End Get
            Set(value As Font)
                _core.TabFont = value : _core.Relayout()
            End Set
        End Property
        Public Property SelectedTabFont As Font
            Get
                Return _core.SelectedTabFont
            End Get
            Set(value As Font)
                _core.SelectedTabFont = value : _core.Relayout()
            End Set
        End Property
        Public Property TabAlignment As eTabStripAlignment
            Get
                Return _alignment
            End Get
            Set(value As eTabStripAlignment)
                _alignment = value
                _core.Vertical = (value = eTabStripAlignment.Left)
                _core.Relayout()
            End Set
        End Property
        ''' <summary>
        ''' The spacing is kept only while the strip is vertical or left-aligned, and the getter
        ''' gives 0 when it is horizontal.
        ''' </summary>
        Public Property TabVerticalSpacing As Integer
            Get
                Return If(_core.Vertical, _core.Spacing, 0)
            End Get
            Set(value As Integer)
                If _core.Vertical OrElse _alignment = eTabStripAlignment.Left Then _core.Spacing = value
                _core.Relayout()
            End Set
        End Property
        ''' <summary>
        ''' TabHorizontalSpacing is only stored, and the horizontal gap between tabs comes from the
        ''' same Spacing that TabVerticalSpacing sets.
        ''' </summary>
        Public Property TabHorizontalSpacing As Integer
        Public Property FixedTabSize As Size
            Get
                Return _core.FixedSize
            End Get
            Set(value As Size)
                _core.FixedSize = value : _core.Relayout()
            End Set
        End Property
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property ReorderTabsEnabled As Boolean
        Public Property TabCloseButtonHot As Image
        Public Property TabStyle As eSuperTabStyle

        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If _core Is Nothing Then Return
            _core.Relayout()
        End Sub
        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            If _core Is Nothing Then Return
            _core.Relayout()
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _core Is Nothing Then Return
            _core.Paint(e.Graphics, SystemColors.Control, SystemColors.ControlDark)
        End Sub
        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If _core Is Nothing Then Return
            _core.HeaderClick(e)
        End Sub
    End Class

    ''' <summary>Tab control whose tabs show TabControlPanels.</summary>
    Public Class TabControl
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>Designer start of initialisation.</summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Designer end of initialisation.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _core.ApplyAttached()
            _core.Relayout()
        End Sub
        Public Event SelectedTabChanged As EventHandler(Of TabStripTabChangedEventArgs)
        Private ReadOnly _core As TabCore
        Private ReadOnly _scheme As New TabColorScheme
        Private _alignment As eTabStripAlignment

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor, True)
            _core = New TabCore(Me)
            AddHandler _core.SelectionChanged, Sub(o, n) RaiseEvent SelectedTabChanged(Me, New TabStripTabChangedEventArgs(TryCast(o, TabItem), TryCast(n, TabItem)))
            AddHandler _scheme.Changed, Sub() Invalidate()
            UpdatePadding()
        End Sub

        Public ReadOnly Property Tabs As SubItemsCollection
            Get
                Return _core.Tabs
            End Get
        End Property
        Public ReadOnly Property ColorScheme As TabColorScheme
            Get
                Return _scheme
            End Get
        End Property
        Public Property SelectedTabIndex As Integer
            Get
                Return _core.SelectedIndex
            End Get
            Set(value As Integer)
                _core.SelectedIndex = value
            End Set
        End Property
        Public Property SelectedTab As TabItem
            Get
                Return TryCast(_core.SelectedTab, TabItem)
            End Get
            Set(value As TabItem)
                _core.SelectedTab = value
            End Set
        End Property
        Public Property SelectedTabFont As Font
            Get
                Return _core.SelectedTabFont
            End Get
            Set(value As Font)
                _core.SelectedTabFont = value : UpdatePadding()
            End Set
        End Property
        Public Property TabAlignment As eTabStripAlignment
            Get
                Return _alignment
            End Get
            Set(value As eTabStripAlignment)
                _alignment = value
                _core.Vertical = (value = eTabStripAlignment.Left)
                UpdatePadding()
            End Set
        End Property
        ''' <summary>
        ''' CanReorderTabs, TabLayoutType and Style are only stored, so tabs always sit in one
        ''' unwrapped row with the same look and cannot be dragged to a new order, unlike DotNetBar,
        ''' where these change the layout, appearance and reordering.
        ''' </summary>
        Public Property CanReorderTabs As Boolean
        Public Property TabLayoutType As eTabLayoutType
        Public Property Style As eTabStripStyle
        Public Property FixedTabSize As Size
            Get
                Return _core.FixedSize
            End Get
            Set(value As Size)
                _core.FixedSize = value : _core.Relayout()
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

        ''' <summary>The area under (or beside) the tab header, where the panels dock.</summary>
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                If _core Is Nothing Then Return MyBase.DisplayRectangle
                Dim r = ClientRectangle
                Dim t = _core.HeaderThickness()
                If _core.Vertical Then Return New Rectangle(r.Left + t, r.Top, Math.Max(0, r.Width - t), r.Height)
                Return New Rectangle(r.Left, r.Top + t, r.Width, Math.Max(0, r.Height - t))
            End Get
        End Property

        Private Sub UpdatePadding()
            _core.Relayout()
            PerformLayout()
        End Sub

        Protected Overrides Sub OnFontChanged(e As EventArgs)
            MyBase.OnFontChanged(e)
            If _core Is Nothing Then Return
            UpdatePadding()
        End Sub
        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If _core Is Nothing Then Return
            _core.Relayout()
        End Sub
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If _core Is Nothing Then Return
            _core.ApplyAttached()
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _core Is Nothing Then Return
            If Not _scheme.TabBackground.IsEmpty Then
                Using b As New SolidBrush(_scheme.TabBackground)
                    e.Graphics.FillRectangle(b, _core.HeaderBounds())
                End Using
            End If
            _core.Paint(e.Graphics, If(_scheme.TabItemBackground.IsEmpty, SystemColors.Control, _scheme.TabItemBackground),
                        If(_scheme.TabBorder.IsEmpty, SystemColors.ControlDark, _scheme.TabBorder))
        End Sub
        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If _core Is Nothing Then Return
            _core.HeaderClick(e)
        End Sub
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If _core Is Nothing Then Return
            _core.HeaderMouseUp(e)
        End Sub
    End Class

    ''' <summary>Strip of tabs (shows attached controls when asked).</summary>
    Public Class TabStrip
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>Designer start of initialisation.</summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Designer end of initialisation.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _core.ApplyAttached()
            _core.Relayout()
        End Sub
        Public Event SelectedTabChanged As EventHandler(Of TabStripTabChangedEventArgs)
        Private ReadOnly _core As TabCore
        Private ReadOnly _scheme As New TabColorScheme
        Private _alignment As eTabStripAlignment

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.SupportsTransparentBackColor, True)
            _core = New TabCore(Me)
            AddHandler _core.SelectionChanged, Sub(o, n) RaiseEvent SelectedTabChanged(Me, New TabStripTabChangedEventArgs(TryCast(o, TabItem), TryCast(n, TabItem)))
            AddHandler _scheme.Changed, Sub() Invalidate()
        End Sub

        Public ReadOnly Property Tabs As SubItemsCollection
            Get
                Return _core.Tabs
            End Get
        End Property
        Public ReadOnly Property ColorScheme As TabColorScheme
            Get
                Return _scheme
            End Get
        End Property
        Public Property SelectedTab As TabItem
            Get
                Return TryCast(_core.SelectedTab, TabItem)
            End Get
            Set(value As TabItem)
                _core.SelectedTab = value
            End Set
        End Property
        Public Property AutoSelectAttachedControl As Boolean
            Get
                Return _core.AutoSelectAttached
            End Get
            Set(value As Boolean)
                _core.AutoSelectAttached = value
                _core.ApplyAttached()
            End Set
        End Property
        Public Property SelectedTabFont As Font
            Get
                Return _core.SelectedTabFont
            End Get
            Set(value As Font)
                _core.SelectedTabFont = value : _core.Relayout()
            End Set
        End Property
        Public Property TabAlignment As eTabStripAlignment
            Get
                Return _alignment
            End Get
            Set(value As eTabStripAlignment)
                _alignment = value
                _core.Vertical = (value = eTabStripAlignment.Left)
                _core.Relayout()
            End Set
        End Property
        ''' <summary>
        ''' AutoHideSystemBox, CanReorderTabs, CloseButtonVisible, TabLayoutType and Style are only
        ''' stored, so no close button or system box is drawn, unlike DotNetBar's TabStrip, which
        ''' shows a close button when CloseButtonVisible is set.
        ''' </summary>
        Public Property AutoHideSystemBox As Boolean
        Public Property CanReorderTabs As Boolean
        Public Property CloseButtonVisible As Boolean
        Public Property TabLayoutType As eTabLayoutType
        Public Property Style As eTabStripStyle

        <Browsable(True)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If _core Is Nothing Then Return
            _core.Relayout()
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _core Is Nothing Then Return
            If Not _scheme.TabBackground.IsEmpty Then
                Using b As New SolidBrush(_scheme.TabBackground)
                    e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            End If
            _core.Paint(e.Graphics, SystemColors.Control, If(_scheme.TabBorder.IsEmpty, SystemColors.ControlDark, _scheme.TabBorder))
        End Sub
        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If _core Is Nothing Then Return
            _core.HeaderClick(e)
        End Sub
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If _core Is Nothing Then Return
            _core.HeaderMouseUp(e)
        End Sub
    End Class

End Namespace
