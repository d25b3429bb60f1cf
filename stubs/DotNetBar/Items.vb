' Stands in for DevComponents DotNetBar's item model: BaseItem and its kinds (ButtonItem, LabelItem,
' CheckBoxItem, ComboBoxItem, ControlContainerItem, DockContainerItem, ColorPickerDropDown, ItemContainer)
' and the SubItems collection. Items hold their state; the bars that show them build WinForms views or
' menu entries from them, and a click on a view or entry raises the item's Click event.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace DevComponents.DotNetBar

    ''' <summary>Ordered item list that tells its owner when it changes.</summary>
    Public Class SubItemsCollection
        Inherits Collection(Of BaseItem)
        Friend Event Changed As EventHandler
        Friend ReadOnly Parent As BaseItem

        Friend Sub New(parent As BaseItem)
            Me.Parent = parent
        End Sub

        Public Sub AddRange(items As BaseItem())
            If items Is Nothing Then Return
            For Each it In items
                Add(it)
            Next
        End Sub

        Public Overloads Sub Add(item As BaseItem, index As Integer)
            If index < 0 OrElse index > Count Then index = Count
            Insert(index, item)
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As BaseItem)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.ParentItem = Parent
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As BaseItem)
            MyBase.SetItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>Base of every bar item: name, text, visibility, sub items and the Click event.</summary>
    Public Class BaseItem
        Inherits Component

        Public Event Click As EventHandler
        ''' <summary>Raised when text, visibility, enabled state or sub items change (hosts re-read the item).</summary>
        Friend Event ItemChanged As EventHandler

        Private ReadOnly _subItems As SubItemsCollection
        Private _text As String = ""
        Private _visible As Boolean = True
        Private _enabled As Boolean = True
        Friend ParentItem As BaseItem
        ''' <summary>Live WinForms views of this item (kept in step with its state).</summary>
        Friend ReadOnly Views As New List(Of Control)

        Public Sub New()
            _subItems = New SubItemsCollection(Me)
            AddHandler _subItems.Changed, Sub(s, e) OnSubItemsChanged()
        End Sub

        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property BeginGroup As Boolean
        Public Property GlobalItem As Boolean
        Public Property Cursor As Cursor
        Public Property Tooltip As String

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                Changed()
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                Changed()
            End Set
        End Property

        Public ReadOnly Property SubItems As SubItemsCollection
            Get
                Return _subItems
            End Get
        End Property

        ''' <summary>Raises Click as a user's click on the item does.</summary>
        Friend Sub DoClick()
            If Not _enabled Then Return
            OnClick(EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub

        Protected Sub Changed()
            For Each v In Views.ToArray()
                If v.IsDisposed OrElse (v.Parent Is Nothing AndAlso Not TypeOf Me Is ComboBoxItem AndAlso Not TypeOf Me Is ControlContainerItem) Then
                    Views.Remove(v)
                Else
                    UpdateView(v)
                End If
            Next
            RaiseEvent ItemChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overridable Sub OnSubItemsChanged()
            For Each v In Views.ToArray()
                If v.IsDisposed Then Views.Remove(v) Else RebuildChildren(v)
            Next
            RaiseEvent ItemChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The item's view placed in host, or a new view when it has none there yet.</summary>
        Friend Function ViewIn(host As Control) As Control
            For Each v In Views
                If Not v.IsDisposed AndAlso v.Parent Is host Then Return v
            Next
            Return GetView()
        End Function

        ''' <summary>Makes a WinForms control showing this item (Nothing when the item has no view).</summary>
        Friend Function GetView() As Control
            Dim v = CreateView()
            If v Is Nothing Then Return Nothing
            If Not Views.Contains(v) Then Views.Add(v)
            UpdateView(v)
            Return v
        End Function

        ''' <summary>
        ''' Each item here is shown as an ordinary WinForms control (a flat button by default),
        ''' whereas DotNetBar draws its items itself inside the hosting bar instead of adding child
        ''' controls.
        ''' </summary>
        Protected Overridable Function CreateView() As Control
            Dim b As New Button With {.AutoSize = True, .FlatStyle = FlatStyle.Flat, .TextAlign = ContentAlignment.MiddleLeft}
            b.FlatAppearance.BorderSize = 0
            AddHandler b.Click, Sub() ViewClicked(b)
            Return b
        End Function

        ''' <summary>A click on a view: opens the sub items as a menu when there are some, and raises Click.</summary>
        Friend Sub ViewClicked(view As Control)
            ' AutoExpandOnClick is not consulted here: any click on an item with sub items opens
            ' them as a context menu below the view and then also raises Click.
            If _subItems.Count > 0 Then
                Dim m As New ContextMenuStrip
                MenuBuilder.Fill(m.Items, _subItems)
                AddHandler m.Closed, Sub() m.BeginInvoke(New Action(AddressOf m.Dispose))
                m.Show(view, New Point(0, view.Height))
            End If
            DoClick()
        End Sub

        Protected Overridable Sub UpdateView(view As Control)
            view.Text = _text
            view.Visible = _visible
            view.Enabled = _enabled
            If Cursor IsNot Nothing Then view.Cursor = Cursor
        End Sub

        Protected Overridable Sub RebuildChildren(view As Control)
        End Sub

        ''' <summary>Makes a menu entry for this item.</summary>
        Friend Overridable Function CreateMenuItem() As ToolStripItem
            Dim mi As New ToolStripMenuItem(_text) With {.Enabled = _enabled, .ToolTipText = Tooltip}
            If _subItems.Count > 0 Then MenuBuilder.Fill(mi.DropDownItems, _subItems)
            AddHandler mi.Click, Sub() DoClick()
            Return mi
        End Function
    End Class

    ''' <summary>Builds menu entries from items.</summary>
    Friend NotInheritable Class MenuBuilder
        Friend Shared Sub Fill(target As ToolStripItemCollection, items As IEnumerable(Of BaseItem))
            For Each it In items
                If it Is Nothing OrElse Not it.Visible Then Continue For
                If it.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator)
                Dim mi = it.CreateMenuItem()
                If mi IsNot Nothing Then target.Add(mi)
            Next
        End Sub

        ''' <summary>Fills a panel with the views of the given items.</summary>
        Friend Shared Sub FillPanel(panel As Control, items As IEnumerable(Of BaseItem))
            Dim wanted As New List(Of Control)
            For Each it In items
                If it Is Nothing Then Continue For
                Dim v = it.ViewIn(panel)
                If v IsNot Nothing Then wanted.Add(v)
            Next
            panel.SuspendLayout()
            For Each c As Control In panel.Controls.Cast(Of Control).ToArray()
                If Not wanted.Contains(c) Then panel.Controls.Remove(c)
            Next
            For i = 0 To wanted.Count - 1
                If wanted(i).Parent IsNot panel Then panel.Controls.Add(wanted(i))
                panel.Controls.SetChildIndex(wanted(i), i)
            Next
            panel.ResumeLayout()
        End Sub
    End Class

    ''' <summary>Button item: a clickable entry in a bar, menu, explorer group or drop-down.</summary>
    Public Class ButtonItem
        Inherits BaseItem
        Public Property ButtonStyle As eButtonStyle
        Public Property AutoExpandOnClick As Boolean
        Public Property Symbol As String
        Public Property SymbolSize As Single
        Public Property SymbolSet As eSymbolSet
        Public Property SymbolColor As Color
        Public Property ImagePaddingHorizontal As Integer
        Public Property ImagePaddingVertical As Integer
        Public Property ForeColor As Color
        Public Property HotFontUnderline As Boolean
        Public Property HotForeColor As Color
        Public Property HotTrackingStyle As eHotTrackingStyle
        Public Property ColorTable As eButtonColor

        ''' <summary>A copy of this button with its settings and sub items (Click handlers are not copied).</summary>
        Public Overridable Function Clone() As BaseItem
            Dim c As New ButtonItem With {
                .Name = Name, .Text = Text, .Tag = Tag, .Visible = Visible, .Enabled = Enabled, .BeginGroup = BeginGroup,
                .GlobalItem = GlobalItem, .Cursor = Cursor, .Tooltip = Tooltip, .ButtonStyle = ButtonStyle,
                .AutoExpandOnClick = AutoExpandOnClick, .Symbol = Symbol, .SymbolSize = SymbolSize, .SymbolSet = SymbolSet,
                .SymbolColor = SymbolColor, .ImagePaddingHorizontal = ImagePaddingHorizontal,
                .ImagePaddingVertical = ImagePaddingVertical, .ForeColor = ForeColor, .HotFontUnderline = HotFontUnderline,
                .HotForeColor = HotForeColor, .HotTrackingStyle = HotTrackingStyle, .ColorTable = ColorTable}
            For Each s In SubItems
                Dim b = TryCast(s, ButtonItem)
                c.SubItems.Add(If(b IsNot Nothing, b.Clone(), s))
            Next
            Return c
        End Function

        ''' <summary>
        ''' Of the appearance settings only ForeColor reaches the view, while symbols, image
        ''' padding, hot tracking, button style and the colour table are only stored, unlike
        ''' DotNetBar, which draws with them.
        ''' </summary>
        Protected Overrides Sub UpdateView(view As Control)
            MyBase.UpdateView(view)
            If Not ForeColor.IsEmpty Then view.ForeColor = ForeColor
        End Sub
    End Class

    ''' <summary>Label item: text shown in a bar or menu.</summary>
    Public Class LabelItem
        Inherits BaseItem
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property BorderSide As eBorderSide
        Public Property BorderType As eBorderType
        Public Property Height As Integer
        Public Property Width As Integer
        Public Property PaddingBottom As Integer
        Public Property PaddingLeft As Integer
        Public Property PaddingTop As Integer
        Public Property SingleLineColor As Color

        ''' <summary>
        ''' BorderSide, BorderType and SingleLineColor are only stored, so this label never draws a
        ''' border, unlike DotNetBar's LabelItem.
        ''' </summary>
        Protected Overrides Function CreateView() As Control
            Return New Label With {.AutoSize = (Width <= 0), .TextAlign = ContentAlignment.MiddleLeft}
        End Function
        Protected Overrides Sub UpdateView(view As Control)
            MyBase.UpdateView(view)
            If Width > 0 Then view.Width = Width
            If Height > 0 Then view.Height = Height
            If Not BackColor.IsEmpty Then view.BackColor = BackColor
            If Not ForeColor.IsEmpty Then view.ForeColor = ForeColor
            view.Padding = New System.Windows.Forms.Padding(PaddingLeft, PaddingTop, 0, PaddingBottom)
        End Sub
        Friend Overrides Function CreateMenuItem() As ToolStripItem
            Return New ToolStripLabel(Text)
        End Function
    End Class

    ''' <summary>Data of a check item's CheckedChanged event.</summary>
    Public Class CheckBoxChangeEventArgs
        Inherits EventArgs
        Private ReadOnly _item As CheckBoxItem
        Friend Sub New(item As CheckBoxItem)
            _item = item
        End Sub
    End Class

    ''' <summary>Check box item.</summary>
    Public Class CheckBoxItem
        Inherits BaseItem
        Public Event CheckedChanged(sender As Object, e As CheckBoxChangeEventArgs)
        Private _checked As Boolean
        Public Property CheckBoxPosition As eCheckBoxPosition

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                Changed()
                RaiseEvent CheckedChanged(Me, New CheckBoxChangeEventArgs(Me))
            End Set
        End Property

        ''' <summary>
        ''' CheckBoxPosition is only stored, so the view is always a plain WinForms check box with
        ''' its box on the left.
        ''' </summary>
        Protected Overrides Function CreateView() As Control
            Dim cb As New CheckBox With {.AutoSize = True}
            AddHandler cb.CheckedChanged, Sub()
                                              Checked = cb.Checked
                                          End Sub
            AddHandler cb.Click, Sub() DoClick()
            Return cb
        End Function
        Protected Overrides Sub UpdateView(view As Control)
            MyBase.UpdateView(view)
            DirectCast(view, CheckBox).Checked = _checked
        End Sub
        Friend Overrides Function CreateMenuItem() As ToolStripItem
            Dim mi As New ToolStripMenuItem(Text) With {.Checked = _checked, .CheckOnClick = True, .Enabled = Enabled}
            AddHandler mi.CheckedChanged, Sub() Checked = mi.Checked
            AddHandler mi.Click, Sub() DoClick()
            Return mi
        End Function
    End Class

    ''' <summary>Combo box item: a drop-down list placed in a bar.</summary>
    Public Class ComboBoxItem
        Inherits BaseItem
        Private ReadOnly _combo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            AddHandler _combo.SelectedIndexChanged, Sub(s, e)
                                                        RaiseEvent SelectedIndexChanged(Me, e)
                                                    End Sub
        End Sub

        Public ReadOnly Property Items As ComboBox.ObjectCollection
            Get
                Return _combo.Items
            End Get
        End Property
        Public Shadows Property Text As String
            Get
                Return _combo.Text
            End Get
            Set(value As String)
                _combo.Text = value
                Dim i = _combo.FindStringExact(value)
                If i >= 0 Then _combo.SelectedIndex = i
            End Set
        End Property
        Public Property DropDownHeight As Integer
            Get
                Return _combo.DropDownHeight
            End Get
            Set(value As Integer)
                _combo.DropDownHeight = value
            End Set
        End Property
        Public Property ItemHeight As Integer
            Get
                Return _combo.ItemHeight
            End Get
            Set(value As Integer)
                _combo.ItemHeight = value
            End Set
        End Property
        Protected Overrides Function CreateView() As Control
            Return _combo
        End Function
        Protected Overrides Sub UpdateView(view As Control)
            view.Visible = Visible
            view.Enabled = Enabled
        End Sub
        Friend Overrides Function CreateMenuItem() As ToolStripItem
            Return New ToolStripControlHost(_combo)
        End Function
    End Class

    ''' <summary>Item that hosts a control.</summary>
    Public Class ControlContainerItem
        Inherits BaseItem
        Private _control As Control
        Public Property AllowItemResize As Boolean
        Public Property MenuVisibility As eMenuVisibility
        Public Property Control As Control
            Get
                Return _control
            End Get
            Set(value As Control)
                _control = value
                Changed()
            End Set
        End Property
        Protected Overrides Function CreateView() As Control
            Return _control
        End Function
        Protected Overrides Sub UpdateView(view As Control)
            view.Visible = Visible
        End Sub
        Friend Overrides Function CreateMenuItem() As ToolStripItem
            If _control Is Nothing Then Return Nothing
            Return New ToolStripControlHost(_control)
        End Function
    End Class

    ''' <summary>Dock window item of a Bar: holds the control (usually a PanelDockContainer) it shows.</summary>
    Public Class DockContainerItem
        Inherits ControlContainerItem
        Public Sub New()
        End Sub
    End Class

    ''' <summary>Item that lays out its sub items side by side.</summary>
    Public Class ItemContainer
        Inherits BaseItem
        Public Property LayoutOrientation As eOrientation
        ''' <summary>
        ''' LayoutOrientation is read only when a panel is made, so changing it later leaves
        ''' existing views as they were.
        ''' </summary>
        Protected Overrides Function CreateView() As Control
            Return New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False,
                .FlowDirection = If(LayoutOrientation = eOrientation.Vertical, FlowDirection.TopDown, FlowDirection.LeftToRight)}
        End Function
        Protected Overrides Sub UpdateView(view As Control)
            view.Visible = Visible
            view.Enabled = Enabled
            If view.Controls.Count = 0 Then RebuildChildren(view)
        End Sub
        Protected Overrides Sub RebuildChildren(view As Control)
            MenuBuilder.FillPanel(view, SubItems)
        End Sub
    End Class

    ''' <summary>Button item that picks a colour.</summary>
    Public Class ColorPickerDropDown
        Inherits ButtonItem
        Public Event SelectedColorChanged As EventHandler
        Private _color As Color = Color.Black
        Public Property SelectedColorImageRectangle As Rectangle
        Public Property SelectedColor As Color
            Get
                Return _color
            End Get
            Set(value As Color)
                If _color = value Then Return
                _color = value
                RaiseEvent SelectedColorChanged(Me, EventArgs.Empty)
            End Set
        End Property
        ''' <summary>
        ''' This opens the standard WinForms colour dialog after raising Click, while DotNetBar's
        ''' ColorPickerDropDown drops down its own colour palette.
        ''' </summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Using dlg As New ColorDialog With {.Color = _color}
                If dlg.ShowDialog() = DialogResult.OK Then SelectedColor = dlg.Color
            End Using
        End Sub
    End Class

End Namespace
