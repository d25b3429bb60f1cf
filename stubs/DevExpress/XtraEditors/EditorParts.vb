' Stand-in for the parts of the DevExpress editors (DevExpress.XtraEditors.Controls and
' .Repository): editor buttons, item collections, event arguments, masks and the "Properties"
' settings objects. A Properties object tells its editor when a setting changes, and the editor
' puts the setting on the underlying System.Windows.Forms control.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Glyph
        Close
        Right
        Left
        Up
        Down
        Ellipsis
        OK
        Plus
        Minus
        Delete
        Search
        Clear
        DropDown
        Combo
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Class EditorButtonImageOptions
        Inherits ImageOptions
    End Class

    ''' <summary>A button inside an editor.</summary>
    Public Class EditorButton
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub

        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean,
                       isLeft As Boolean, imageOptions As EditorButtonImageOptions, shortcut As KeyShortcut,
                       appearance As AppearanceObject, appearanceHovered As AppearanceObject, appearancePressed As AppearanceObject,
                       appearanceDisabled As AppearanceObject, toolTip As String, tag As Object, superTip As SuperToolTip,
                       toolTipAnchor As ToolTipAnchor)
            ' The four appearance arguments, superTip and toolTipAnchor are dropped in this stub.
            ' The DevExpress EditorButton keeps them in its Appearance, AppearanceHovered,
            ' AppearancePressed, AppearanceDisabled, SuperTip and ToolTipAnchor properties.
            Me.Kind = kind
            Me.Caption = If(caption, "")
            Me.Width = width
            Me.Enabled = enabled
            Me.Visible = visible
            Me.IsLeft = isLeft
            Me.ImageOptions = imageOptions
            Me.Shortcut = shortcut
            Me.ToolTip = If(toolTip, "")
            Me.Tag = tag
        End Sub

        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property IsLeft As Boolean
        Public Property ImageOptions As EditorButtonImageOptions
        Public Property Shortcut As KeyShortcut
        Public Property ToolTip As String = ""
        Public Property Tag As Object

        ''' <summary>The text to show for the button.</summary>
        Friend ReadOnly Property DisplayText As String
            Get
                If Not String.IsNullOrEmpty(Caption) Then Return Caption
                Return Kind.ToString()
            End Get
        End Property
    End Class

    Public Class EditorButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of EditorButton)

        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Add(b)
            Next
        End Sub
    End Class

    Public Class ButtonPressedEventArgs
        Inherits EventArgs

        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub

        Public ReadOnly Property Button As EditorButton
    End Class

    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    ''' <summary>Raised before an editor's value changes; Cancel keeps the old value.</summary>
    Public Class ChangingEventArgs
        Inherits CancelEventArgs

        Public Sub New(oldValue As Object, newValue As Object)
            Me.OldValue = oldValue
            Me.NewValue = newValue
        End Sub

        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
    End Class

    Public Delegate Sub ChangingEventHandler(sender As Object, e As ChangingEventArgs)

    ''' <summary>Lets a handler replace the text an editor shows for its value.</summary>
    Public Class CustomDisplayTextEventArgs
        Inherits EventArgs

        Public Sub New(value As Object, displayText As String)
            Me.Value = value
            Me.DisplayText = displayText
        End Sub

        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
    End Class

    Public Delegate Sub CustomDisplayTextEventHandler(sender As Object, e As CustomDisplayTextEventArgs)

    ''' <summary>The items of a combo box editor: the underlying ComboBox's items.</summary>
    Public Class ComboBoxItemCollection
        Implements IEnumerable

        Private ReadOnly _items As ComboBox.ObjectCollection

        Friend Sub New(items As ComboBox.ObjectCollection)
            _items = items
        End Sub

        Public Function Add(item As Object) As Integer
            Return _items.Add(item)
        End Function

        Public Sub AddRange(items As Object())
            _items.AddRange(items)
        End Sub

        Public Sub Clear()
            _items.Clear()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As Object
            Get
                Return _items(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function
    End Class

    ''' <summary>An item with a value.</summary>
    Public Class ListBoxItem
        Public Sub New(value As Object)
            Me.Value = value
        End Sub

        Public Property Value As Object

        Public Overrides Function ToString() As String
            Return If(Value?.ToString(), "")
        End Function
    End Class

    ''' <summary>An item of a checked list: a value, the text shown for it and a check state.</summary>
    Public Class CheckedListBoxItem
        Inherits ListBoxItem

        Public Sub New(value As Object)
            MyBase.New(value)
        End Sub

        Public Sub New(value As Object, description As String)
            MyBase.New(value)
            Me.Description = description
        End Sub

        Public Property Description As String
        Public Property CheckState As CheckState = CheckState.Unchecked

        Public Overrides Function ToString() As String
            If Not String.IsNullOrEmpty(Description) Then Return Description
            Return MyBase.ToString()
        End Function
    End Class

    Public Class CheckedListBoxItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of CheckedListBoxItem)

        Friend Event ListChanged As EventHandler

        Public Overloads Function Add(value As Object) As Integer
            Return Add(value, Nothing)
        End Function

        Public Overloads Function Add(value As Object, description As String) As Integer
            Dim it As CheckedListBoxItem = TryCast(value, CheckedListBoxItem)
            If it Is Nothing Then it = New CheckedListBoxItem(value, description)
            MyBase.Add(it)
            Return Count - 1
        End Function

        ''' <summary>The values of the checked items, in list order.</summary>
        Public Function GetCheckedValues() As List(Of Object)
            Dim result As New List(Of Object)
            For Each it In Me
                If it.CheckState = CheckState.Checked Then result.Add(it.Value)
            Next
            Return result
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As CheckedListBoxItem)
            MyBase.InsertItem(index, item)
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As CheckedListBoxItem)
            MyBase.SetItem(index, item)
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A choice of a RadioGroup.</summary>
    Public Class RadioGroupItem
        Public Sub New(value As Object, description As String)
            Me.Value = value
            Me.Description = description
        End Sub

        Public Property Value As Object
        Public Property Description As String
    End Class

    Public Class RadioGroupItemCollection
        Inherits System.Collections.ObjectModel.Collection(Of RadioGroupItem)

        Friend Event ListChanged As EventHandler

        Public Sub AddRange(items As RadioGroupItem())
            For Each it In items
                Add(it)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As RadioGroupItem)
            MyBase.InsertItem(index, item)
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent ListChanged(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Mask

    ''' <summary>Input mask settings, set by name: "mask" is the mask text and "MaskManagerType"
    ''' the kind of mask (numeric or date-time).</summary>
    Public Class MaskSettings
        Private ReadOnly _values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Friend Event Changed As EventHandler

        Public Sub [Set](name As String, value As Object)
            _values(name) = value
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Friend Function [Get](name As String) As Object
            Dim v As Object = Nothing
            _values.TryGetValue(name, v)
            Return v
        End Function

        ''' <summary>The mask text ("mask"), or "".</summary>
        Friend ReadOnly Property MaskExpression As String
            Get
                Return If(TryCast([Get]("mask"), String), "")
            End Get
        End Property

        ''' <summary>True when the mask takes numbers only.</summary>
        Friend ReadOnly Property IsNumeric As Boolean
            Get
                Dim t = TryCast([Get]("MaskManagerType"), Type)
                If t IsNot Nothing AndAlso t Is GetType(DevExpress.Data.Mask.NumericMaskManager) Then Return True
                Dim m As String = MaskExpression
                Return m <> "" AndAlso Text.RegularExpressions.Regex.IsMatch(m, "^[NnDdFfCc]\d*$|^[0#,.]+$")
            End Get
        End Property

        ''' <summary>True when the mask takes only whole numbers.</summary>
        Friend ReadOnly Property IsIntegerOnly As Boolean
            Get
                Dim m As String = MaskExpression
                Return IsNumeric AndAlso (m.IndexOf("."c) < 0) AndAlso Not m.StartsWith("F", StringComparison.OrdinalIgnoreCase)
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Enum VistaCalendarInitialViewStyle
        MonthView
        YearView
        YearsGroupView
        CenturyView
    End Enum

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Enum CalendarView
        [Default]
        Classic
        Vista
        TouchUI
    End Enum

    ''' <summary>The settings of an editor (its Properties).</summary>
    Public MustInherit Class RepositoryItem
        Implements ISupportInitialize

        Private _autoHeight As Boolean = True
        Private _readOnly As Boolean

        ''' <summary>Raised with the name of the setting that changed.</summary>
        Friend Event SettingChanged(name As String)

        Protected Sub New()
            AddHandler Appearance.Changed, Sub() OnSettingChanged("Appearance")
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject()
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject()
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()

        Public Property AutoHeight As Boolean
            Get
                Return _autoHeight
            End Get
            Set(value As Boolean)
                _autoHeight = value : OnSettingChanged("AutoHeight")
            End Set
        End Property

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                _readOnly = value : OnSettingChanged("ReadOnly")
            End Set
        End Property

        Protected Sub OnSettingChanged(name As String)
            RaiseEvent SettingChanged(name)
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, so each setting raises SettingChanged at
        ''' once, even during initialization. A DevExpress repository item defers its change
        ''' notifications until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem

        Private _maxLength As Integer
        Private _borderStyle As Controls.BorderStyles
        Private _allowNullInput As DefaultBoolean = DefaultBoolean.Default

        Public Sub New()
            AddHandler MaskSettings.Changed, Sub() OnSettingChanged("Mask")
            AddHandler DisplayFormat.Changed, Sub() OnSettingChanged("DisplayFormat")
            AddHandler EditFormat.Changed, Sub() OnSettingChanged("EditFormat")
        End Sub

        Public ReadOnly Property MaskSettings As New Mask.MaskSettings()
        Public ReadOnly Property DisplayFormat As New FormatInfo()
        Public ReadOnly Property EditFormat As New FormatInfo()
        Public Property UseMaskAsDisplayFormat As Boolean

        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                _maxLength = value : OnSettingChanged("MaxLength")
            End Set
        End Property

        Public Property BorderStyle As Controls.BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As Controls.BorderStyles)
                _borderStyle = value : OnSettingChanged("BorderStyle")
            End Set
        End Property

        Public Property AllowNullInput As DefaultBoolean
            Get
                Return _allowNullInput
            End Get
            Set(value As DefaultBoolean)
                _allowNullInput = value : OnSettingChanged("AllowNullInput")
            End Set
        End Property
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit

        Private _textEditStyle As Controls.TextEditStyles

        Public ReadOnly Property Buttons As New Controls.EditorButtonCollection()

        ''' <summary>The button that opens the editor's drop-down.</summary>
        Public Property ActionButtonIndex As Integer

        Public Property TextEditStyle As Controls.TextEditStyles
            Get
                Return _textEditStyle
            End Get
            Set(value As Controls.TextEditStyles)
                _textEditStyle = value : OnSettingChanged("TextEditStyle")
            End Set
        End Property
    End Class

    Public Class RepositoryItemComboBox
        Inherits RepositoryItemButtonEdit

        Friend Sub New(items As ComboBox.ObjectCollection)
            Me.Items = New Controls.ComboBoxItemCollection(items)
        End Sub

        Public ReadOnly Property Items As Controls.ComboBoxItemCollection
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemButtonEdit
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemButtonEdit

        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemTimeEdit()
        Public Property CalendarView As CalendarView
        Public Property VistaDisplayMode As DefaultBoolean = DefaultBoolean.Default
        Public Property VistaCalendarInitialViewStyle As VistaCalendarInitialViewStyle
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit

        Private _maxValue As Decimal
        Private _isFloatValue As Boolean = True

        ''' <summary>Upper limit (the lower limit is 0); while it is 0 the range is +/- 9,999,999,999
        ''' (no set limit).</summary>
        Public Property MaxValue As Decimal
            Get
                Return _maxValue
            End Get
            Set(value As Decimal)
                _maxValue = value : OnSettingChanged("Range")
            End Set
        End Property

        Public Property IsFloatValue As Boolean
            Get
                Return _isFloatValue
            End Get
            Set(value As Boolean)
                _isFloatValue = value : OnSettingChanged("IsFloatValue")
            End Set
        End Property
    End Class

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem

        Private _caption As String = ""
        Private _autoWidth As Boolean

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : OnSettingChanged("Caption")
            End Set
        End Property

        Public Property AutoWidth As Boolean
            Get
                Return _autoWidth
            End Get
            Set(value As Boolean)
                _autoWidth = value : OnSettingChanged("AutoWidth")
            End Set
        End Property
    End Class

    Public Class RepositoryItemCheckedComboBoxEdit
        Inherits RepositoryItemButtonEdit

        Private _dataSource As Object
        Private _displayMember As String = ""
        Private _valueMember As String = ""

        Public Sub New()
            AddHandler Items.ListChanged, Sub() OnSettingChanged("Items")
        End Sub

        Public ReadOnly Property Items As New Controls.CheckedListBoxItemCollection()
        Public Property SelectAllItemCaption As String = "(Select All)"
        Public Property SelectAllItemVisible As Boolean = True
        Public Property AllowMultiSelect As Boolean
        Public Property DropDownRows As Integer = 7

        ''' <summary>A list (DataTable, BindingSource ...) the items are made from.</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value : LoadFromDataSource()
            End Set
        End Property

        Public Property DisplayMember As String
            Get
                Return _displayMember
            End Get
            Set(value As String)
                _displayMember = If(value, "") : LoadFromDataSource()
            End Set
        End Property

        Public Property ValueMember As String
            Get
                Return _valueMember
            End Get
            Set(value As String)
                _valueMember = If(value, "") : LoadFromDataSource()
            End Set
        End Property

        ' Replaces the items with one item per row of DataSource.
        Private Sub LoadFromDataSource()
            If _dataSource Is Nothing Then Return
            Dim list As IEnumerable = TryCast(ListBindingHelper.GetList(_dataSource), IEnumerable)
            If list Is Nothing Then Return
            Dim props As PropertyDescriptorCollection = ListBindingHelper.GetListItemProperties(_dataSource)
            Dim vp As PropertyDescriptor = If(_valueMember <> "", props.Find(_valueMember, True), Nothing)
            Dim dp As PropertyDescriptor = If(_displayMember <> "", props.Find(_displayMember, True), Nothing)
            Items.Clear()
            For Each row In list
                Dim v As Object = If(vp IsNot Nothing, vp.GetValue(row), row)
                Dim d As Object = If(dp IsNot Nothing, dp.GetValue(row), v)
                Items.Add(v, If(d?.ToString(), ""))
            Next
        End Sub
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem

        Public Sub New()
            AddHandler Items.ListChanged, Sub() OnSettingChanged("Items")
        End Sub

        Public ReadOnly Property Items As New Controls.RadioGroupItemCollection()
    End Class

End Namespace
