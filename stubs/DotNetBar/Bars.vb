' Stands in for DevComponents DotNetBar's item hosts: ContextMenuBar (gives controls a context menu made from
' an item's sub items), Bar (shows its dock window or its items), ItemPanel (lays out item views) and
' ExplorerBar with ExplorerBarGroupItem (collapsible groups of item buttons). Clicking a shown item raises
' that item's Click event.
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>Holds popup items and attaches them to controls as their context menu.</summary>
    Public Class ContextMenuBar
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>Designer start of initialisation.</summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Designer end of initialisation.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private ReadOnly _items As New SubItemsCollection(Nothing)
        Private ReadOnly _menus As New Dictionary(Of Control, ContextMenuStrip)

        Public Sub New()
            Visible = False
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return _items
            End Get
        End Property
        Public Property AntiAlias As Boolean
        Public Property IsMaximized As Boolean
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle
        Public Property DockSide As eDockSide

        ''' <summary>Makes the sub items of menu the context menu of control (Nothing removes it).</summary>
        Public Sub SetContextMenuEx(control As Control, menu As BaseItem)
            ' The menu here is a plain WinForms ContextMenuStrip, and it stays closed when the sub
            ' items give no entries; DotNetBar pops up its own styled menu instead.
            If control Is Nothing Then Return
            Dim old As ContextMenuStrip = Nothing
            If _menus.TryGetValue(control, old) Then
                If control.ContextMenuStrip Is old Then control.ContextMenuStrip = Nothing
                _menus.Remove(control)
                old.Dispose()
            End If
            If menu Is Nothing Then Return
            Dim cms As New ContextMenuStrip
            cms.Items.Add(New ToolStripSeparator) ' placeholder so the strip opens; rebuilt on opening
            AddHandler cms.Opening, Sub(s, e)
                                        cms.Items.Clear()
                                        MenuBuilder.Fill(cms.Items, menu.SubItems)
                                        e.Cancel = (cms.Items.Count = 0)
                                    End Sub
            _menus(control) = cms
            control.ContextMenuStrip = cms
        End Sub

        Protected Overrides Sub SetVisibleCore(value As Boolean)
            ' the bar itself is never shown on the form; only its menus are
            MyBase.SetVisibleCore(DesignMode AndAlso value)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                For Each m In _menus.Values
                    m.Dispose()
                Next
                _menus.Clear()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>Tool bar or dock window bar: shows its dock window item's control, or its items in a row.</summary>
    Public Class Bar
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>Designer start of initialisation.</summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Designer end of initialisation.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private ReadOnly _items As New SubItemsCollection(Nothing)
        Private ReadOnly _row As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .WrapContents = False}

        Public Sub New()
            AddHandler _items.Changed, Sub() Rebuild()
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return _items
            End Get
        End Property
        ''' <summary>
        ''' AutoHide and the other settings below are only stored in this stub, while in DotNetBar
        ''' AutoHide slides a docked bar out of view when it is not in use.
        ''' </summary>
        Public Property AutoHide As Boolean
        Public Property CloseSingleTab As Boolean
        Public Property GrabHandleStyle As eGrabHandleStyle
        Public Property IsMaximized As Boolean
        Public Property LayoutType As eLayoutType
        Public Property Stretch As Boolean
        Public Property Style As eDotNetBarStyle
        Public Property AutoSyncBarCaption As Boolean

        Private Sub Rebuild()
            Dim shown As Boolean = False
            Dim others As New List(Of BaseItem)
            For Each it In _items
                Dim dci = TryCast(it, DockContainerItem)
                If dci IsNot Nothing AndAlso dci.Control IsNot Nothing Then
                    If dci.Control.Parent IsNot Me Then Controls.Add(dci.Control)
                    dci.Control.Dock = DockStyle.Fill
                    ' Only the first visible dock container item's control is shown, and no tab
                    ' strip is drawn to reach the others, whereas a DotNetBar dock bar shows a tab
                    ' for each of its dock container items.
                    dci.Control.Visible = Not shown AndAlso dci.Visible
                    If dci.Control.Visible Then shown = True
                Else
                    others.Add(it)
                End If
            Next
            If others.Count > 0 Then
                If _row.Parent IsNot Me Then Controls.Add(_row)
                MenuBuilder.FillPanel(_row, others)
            End If
        End Sub
    End Class

    ''' <summary>Panel that shows its items (buttons, labels, check boxes ...) one after another.</summary>
    Public Class ItemPanel
        Inherits Panel
        Private ReadOnly _items As New SubItemsCollection(Nothing)
        Private ReadOnly _bg As New BoxStyle
        Private ReadOnly _flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .WrapContents = False, .FlowDirection = FlowDirection.LeftToRight}
        Private _orientation As eOrientation

        Public Sub New()
            Controls.Add(_flow)
            AddHandler _items.Changed, Sub() MenuBuilder.FillPanel(_flow, _items)
        End Sub

        Public ReadOnly Property Items As SubItemsCollection
            Get
                Return _items
            End Get
        End Property
        Public ReadOnly Property BackgroundStyle As BoxStyle
            Get
                Return _bg
            End Get
        End Property
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property DragDropSupport As Boolean
        Public Property LicenseKey As String

        Public Property LayoutOrientation As eOrientation
            Get
                Return _orientation
            End Get
            Set(value As eOrientation)
                _orientation = value
                _flow.FlowDirection = If(value = eOrientation.Vertical, FlowDirection.TopDown, FlowDirection.LeftToRight)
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

    ''' <summary>Collapsible group of an ExplorerBar; its sub items are shown as buttons under its title.</summary>
    Public Class ExplorerBarGroupItem
        Inherits BaseItem
        Private ReadOnly _back As New BoxStyle, _title As New BoxStyle, _titleHot As New BoxStyle
        Private _expanded As Boolean = True

        Public ReadOnly Property BackStyle As BoxStyle
            Get
                Return _back
            End Get
        End Property
        Public ReadOnly Property TitleStyle As BoxStyle
            Get
                Return _title
            End Get
        End Property
        ''' <summary>
        ''' TitleHotStyle and StockStyle are never applied here, so the title does not change under
        ''' the mouse as it does in DotNetBar.
        ''' </summary>
        Public ReadOnly Property TitleHotStyle As BoxStyle
            Get
                Return _titleHot
            End Get
        End Property
        Public Property StockStyle As eExplorerBarStockStyle

        Public Property Expanded As Boolean
            Get
                Return _expanded
            End Get
            Set(value As Boolean)
                _expanded = value
                Changed()
            End Set
        End Property

        Protected Overrides Function CreateView() As Control
            Dim box As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoSize = True,
                                                 .Margin = New System.Windows.Forms.Padding(4, 4, 4, 2)}
            Dim title As New Label With {.AutoSize = False, .Height = 22, .TextAlign = ContentAlignment.MiddleLeft, .Cursor = Cursors.Hand,
                                         .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold), .Margin = System.Windows.Forms.Padding.Empty}
            AddHandler title.Click, Sub() Expanded = Not Expanded
            Dim body As New FlowLayoutPanel With {.FlowDirection = FlowDirection.TopDown, .WrapContents = False, .AutoSize = True,
                                                  .Margin = System.Windows.Forms.Padding.Empty}
            box.Controls.Add(title)
            box.Controls.Add(body)
            RebuildChildren(box)
            Return box
        End Function

        Protected Overrides Sub UpdateView(view As Control)
            view.Visible = Visible
            view.Enabled = Enabled
            Dim title = view.Controls(0), body = view.Controls(1)
            title.Text = Text
            If Not _title.BackColor.IsEmpty Then title.BackColor = _title.BackColor
            If Not _title.TextColor.IsEmpty Then title.ForeColor = _title.TextColor
            If Not _back.BackColor.IsEmpty Then body.BackColor = _back.BackColor
            body.Visible = _expanded
            If view.Parent IsNot Nothing Then title.Width = Math.Max(60, view.Parent.ClientSize.Width - 12) Else If title.Width < 60 Then title.Width = 180
        End Sub

        Protected Overrides Sub RebuildChildren(view As Control)
            MenuBuilder.FillPanel(view.Controls(1), SubItems)
        End Sub
    End Class

    ''' <summary>Vertical list of collapsible item groups.</summary>
    Public Class ExplorerBar
        Inherits Panel
        Implements ISupportInitialize

        ''' <summary>Designer start of initialisation.</summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Designer end of initialisation.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private ReadOnly _groups As New SubItemsCollection(Nothing)
        Private ReadOnly _back As New BoxStyle
        Private ReadOnly _flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .WrapContents = False, .FlowDirection = FlowDirection.TopDown}

        Public Sub New()
            Controls.Add(_flow)
            AddHandler _groups.Changed, Sub()
                                            MenuBuilder.FillPanel(_flow, _groups)
                                            FitTitles()
                                        End Sub
            AddHandler _flow.Resize, Sub() FitTitles()
        End Sub

        ''' <summary>Stretches the group titles over the bar's width.</summary>
        Private Sub FitTitles()
            Dim w = Math.Max(60, _flow.ClientSize.Width - 12)
            For Each box As Control In _flow.Controls
                If box.Controls.Count > 0 Then box.Controls(0).Width = w
            Next
        End Sub

        Public ReadOnly Property Groups As SubItemsCollection
            Get
                Return _groups
            End Get
        End Property
        Public ReadOnly Property BackStyle As BoxStyle
            Get
                Return _back
            End Get
        End Property
        ''' <summary>
        ''' GroupImages and Images are only stored, so groups show no pictures here, unlike
        ''' DotNetBar's ExplorerBar, which draws them.
        ''' </summary>
        Public Property GroupImages As ImageList
        Public Property Images As ImageList
        Public Property StockStyle As eExplorerBarStockStyle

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

End Namespace
