' Stand-in for the DevExpress checked combo box (DevExpress.XtraEditors.CheckedComboBoxEdit): a
' read-only text box that shows the checked items and a drop-down list of check boxes (with an
' optional "select all" line). EditValue is the checked values joined with ", ".
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    Public Class CheckedComboBoxEdit
        Inherits UserControl
        Implements ISupportInitialize

        Private Const Separator As String = ", "

        Private ReadOnly _properties As New RepositoryItemCheckedComboBoxEdit()
        Private ReadOnly _text As New TextBox()
        Private ReadOnly _arrow As New Button()
        Private _dropDown As ToolStripDropDown
        Private _list As CheckedListBox
        Private _syncing As Boolean
        Private _superTip As SuperToolTip

        Public Event EditValueChanging As ChangingEventHandler
        Public Event EditValueChanged As EventHandler
        Public Event CustomDisplayText As CustomDisplayTextEventHandler

        Public Sub New()
            _text.ReadOnly = True
            _text.BorderStyle = System.Windows.Forms.BorderStyle.None
            _text.BackColor = SystemColors.Window
            _text.Dock = DockStyle.Fill
            _arrow.Text = "▾"
            _arrow.Dock = DockStyle.Right
            _arrow.Width = 18
            _arrow.FlatStyle = FlatStyle.Flat
            _arrow.FlatAppearance.BorderSize = 0
            _arrow.TabStop = False
            BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            BackColor = SystemColors.Window
            Controls.Add(_text)
            Controls.Add(_arrow)
            Size = New Size(150, 22)
            AddHandler _arrow.Click, Sub() ShowPopup()
            AddHandler _text.Click, Sub() ShowPopup()
            ' Keys and mouse hovering on the parts count as on the editor.
            AddHandler _text.KeyDown, Sub(s, e) OnKeyDown(e)
            AddHandler _text.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler _text.KeyPress, Sub(s, e) OnKeyPress(e)
            AddHandler _text.MouseHover, Sub(s, e) OnMouseHover(e)
            AddHandler _arrow.MouseHover, Sub(s, e) OnMouseHover(e)
            AddHandler _properties.SettingChanged, AddressOf ApplySetting
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckedComboBoxEdit
            Get
                Return _properties
            End Get
        End Property

        Public Property MenuManager As Object
        Public Property ToolTipAnchor As ToolTipAnchor
        Public Property ToolTipIconType As ToolTipIconType

        ''' <summary>The rich tool tip shown when the mouse rests on the editor.</summary>
        Public Property SuperTip As SuperToolTip
            Get
                Return _superTip
            End Get
            Set(value As SuperToolTip)
                _superTip = value
                SuperTipHelper.SetTip(_text, value)
                SuperTipHelper.SetTip(_arrow, value)
                SuperTipHelper.SetTip(Me, value)
            End Set
        End Property

        ''' <summary>The checked values joined with ", "; setting it checks the items whose values
        ''' it lists.</summary>
        Public Property EditValue As Object
            Get
                Return String.Join(Separator, _properties.Items.GetCheckedValues().Select(Function(v) If(v?.ToString(), "")))
            End Get
            Set(value As Object)
                Dim wanted As New HashSet(Of String)
                If TypeOf value Is IEnumerable AndAlso Not TypeOf value Is String Then
                    For Each v In DirectCast(value, IEnumerable)
                        wanted.Add(If(v?.ToString(), "").Trim())
                    Next
                ElseIf value IsNot Nothing AndAlso Not TypeOf value Is DBNull Then
                    For Each part In value.ToString().Split(","c)
                        If part.Trim() <> "" Then wanted.Add(part.Trim())
                    Next
                End If
                Dim states As New List(Of Boolean)
                For Each it In _properties.Items
                    states.Add(wanted.Contains(If(it.Value?.ToString(), "").Trim()))
                Next
                ChangeChecks(states)
            End Set
        End Property

        ' Applies new check states, raising EditValueChanging (which may cancel) and EditValueChanged.
        Private Function ChangeChecks(states As IList(Of Boolean)) As Boolean
            Dim items = _properties.Items
            Dim changed As Boolean = False
            For i = 0 To items.Count - 1
                If (items(i).CheckState = CheckState.Checked) <> states(i) Then changed = True : Exit For
            Next
            If Not changed Then UpdateText() : Return True
            Dim oldValue As Object = EditValue
            Dim newParts As New List(Of String)
            For i = 0 To items.Count - 1
                If states(i) Then newParts.Add(If(items(i).Value?.ToString(), ""))
            Next
            Dim e As New ChangingEventArgs(oldValue, String.Join(Separator, newParts))
            ' A handler that changes e.NewValue has no effect in this stub, because the check
            ' states in states are applied regardless, whereas DevExpress takes a NewValue changed
            ' in EditValueChanging as the editor's new value.
            RaiseEvent EditValueChanging(Me, e)
            If e.Cancel Then SyncList() : Return False
            For i = 0 To items.Count - 1
                items(i).CheckState = If(states(i), CheckState.Checked, CheckState.Unchecked)
            Next
            UpdateText()
            SyncList()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            Return True
        End Function

        ' The text: the checked items' texts, unless a CustomDisplayText handler replaces it.
        Private Sub UpdateText()
            Dim parts As New List(Of String)
            For Each it In _properties.Items
                If it.CheckState = CheckState.Checked Then parts.Add(it.ToString())
            Next
            Dim e As New CustomDisplayTextEventArgs(EditValue, String.Join(Separator, parts))
            RaiseEvent CustomDisplayText(Me, e)
            _text.Text = If(e.DisplayText, "")
        End Sub

        Private Sub ApplySetting(name As String)
            Select Case name
                Case "Appearance" : EditorHelper.ApplyAppearance(_text, _properties)
                Case "Items"
                    _dropDown?.Close()
                    UpdateText()
                Case "ReadOnly" : _arrow.Enabled = Not _properties.ReadOnly
            End Select
        End Sub

        Private ReadOnly Property HasSelectAll As Boolean
            Get
                Return _properties.SelectAllItemVisible AndAlso _properties.Items.Count > 0
            End Get
        End Property

        ''' <summary>Opens the drop-down list of check boxes under the editor.</summary>
        Private Sub ShowPopup()
            If Not Enabled OrElse _properties.ReadOnly OrElse _properties.Items.Count = 0 Then Return
            If _dropDown Is Nothing Then
                _list = New CheckedListBox With {.CheckOnClick = True, .BorderStyle = System.Windows.Forms.BorderStyle.None, .IntegralHeight = False}
                AddHandler _list.ItemCheck, AddressOf List_ItemCheck
                Dim host As New ToolStripControlHost(_list) With {.AutoSize = False, .Margin = Padding.Empty, .Padding = Padding.Empty}
                _dropDown = New ToolStripDropDown With {.AutoSize = False, .Padding = Padding.Empty}
                _dropDown.Items.Add(host)
            End If
            _syncing = True
            Try
                _list.Font = Font
                _list.Items.Clear()
                If HasSelectAll Then _list.Items.Add(_properties.SelectAllItemCaption)
                For Each it In _properties.Items
                    _list.Items.Add(it.ToString())
                Next
            Finally
                _syncing = False
            End Try
            SyncList()
            ' A DropDownRows below 7 still allows up to 7 rows here, because of the Math.Max with
            ' 7. DevExpress shows at most DropDownRows items in the drop-down.
            Dim rows As Integer = Math.Max(1, Math.Min(_list.Items.Count, Math.Max(_properties.DropDownRows, 7)))
            Dim size As New Size(Math.Max(Width, 120), rows * _list.ItemHeight + 6)
            _list.Size = size
            DirectCast(_dropDown.Items(0), ToolStripControlHost).Size = size
            _dropDown.Size = New Size(size.Width + 2, size.Height + 2)
            _dropDown.Show(Me, New Point(0, Height))
            _list.Focus()
        End Sub

        ' Puts the items' check states on the drop-down list.
        Private Sub SyncList()
            If _list Is Nothing OrElse _list.Items.Count = 0 Then Return
            _syncing = True
            Try
                Dim offset As Integer = If(HasSelectAll, 1, 0)
                Dim all As Boolean = _properties.Items.Count > 0
                For i = 0 To _properties.Items.Count - 1
                    If i + offset >= _list.Items.Count Then Exit For
                    Dim isOn As Boolean = _properties.Items(i).CheckState = CheckState.Checked
                    If Not isOn Then all = False
                    _list.SetItemChecked(i + offset, isOn)
                Next
                If offset = 1 Then _list.SetItemChecked(0, all)
            Finally
                _syncing = False
            End Try
        End Sub

        Private Sub List_ItemCheck(sender As Object, e As ItemCheckEventArgs)
            If _syncing Then Return
            Dim offset As Integer = If(HasSelectAll, 1, 0)
            Dim states As New List(Of Boolean)
            For Each it In _properties.Items
                states.Add(it.CheckState = CheckState.Checked)
            Next
            Dim isOn As Boolean = e.NewValue = CheckState.Checked
            If offset = 1 AndAlso e.Index = 0 Then
                For i = 0 To states.Count - 1
                    states(i) = isOn
                Next
            Else
                Dim index As Integer = e.Index - offset
                If index < 0 OrElse index >= states.Count Then Return
                states(index) = isOn
            End If
            ' The list updates its own boxes after this handler; the rest are set afterwards.
            BeginInvoke(New MethodInvoker(Sub()
                                              If Not ChangeChecks(states) Then SyncList()
                                          End Sub))
        End Sub

        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e)
            _text.BackColor = If(Enabled, SystemColors.Window, SystemColors.Control)
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not e.Handled AndAlso (e.KeyCode = Keys.F4 OrElse (e.Alt AndAlso e.KeyCode = Keys.Down)) Then
                ShowPopup()
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _dropDown?.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, so each setting made between them takes
        ''' effect at once. DevExpress editors hold back their updates until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
