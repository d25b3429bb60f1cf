' Stand-in for the DevExpress data editors (DevExpress.XtraEditors): each editor is the matching
' System.Windows.Forms control (TextBox, ComboBox, DateTimePicker, NumericUpDown, CheckBox) with
' the DevExpress members on top: EditValue and its events, and a Properties object whose settings
' are put on the control.
Imports System.ComponentModel
Imports System.Globalization
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors

    ''' <summary>Things the editors share.</summary>
    Friend NotInheritable Class EditorHelper
        Private Sub New()
        End Sub

        ''' <summary>Puts the Properties' appearance on the control.</summary>
        Friend Shared Sub ApplyAppearance(c As Control, p As RepositoryItem)
            p.Appearance.ApplyTo(c)
        End Sub

        ''' <summary>A .NET date format for a DevExpress mask or format string.</summary>
        Friend Shared Function DateFormat(spec As String, fallback As String) As String
            If String.IsNullOrEmpty(spec) Then Return fallback
            Dim dtf As DateTimeFormatInfo = CultureInfo.CurrentCulture.DateTimeFormat
            Select Case spec
                Case "d" : Return dtf.ShortDatePattern
                Case "D" : Return dtf.LongDatePattern
                Case "t" : Return dtf.ShortTimePattern
                Case "T" : Return dtf.LongTimePattern
                Case "g" : Return dtf.ShortDatePattern & " " & dtf.ShortTimePattern
                Case "G" : Return dtf.ShortDatePattern & " " & dtf.LongTimePattern
                Case "f" : Return dtf.LongDatePattern & " " & dtf.ShortTimePattern
                Case "F" : Return dtf.FullDateTimePattern
            End Select
            If spec.Length = 1 Then Return fallback
            Return spec
        End Function

        ''' <summary>A date from an edit value: a Date, or text such as "2024-05-01" or "20240501".</summary>
        Friend Shared Function ToDate(value As Object, ByRef result As Date) As Boolean
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return False
            If TypeOf value Is Date Then result = CDate(value) : Return True
            Dim s As String = value.ToString().Trim()
            If s = "" Then Return False
            If Date.TryParseExact(s, {"yyyyMMdd", "yyyyMMddHHmmss", "yyyyMMddHHmm"}, CultureInfo.InvariantCulture, DateTimeStyles.None, result) Then Return True
            Return Date.TryParse(s, result)
        End Function
    End Class

    ''' <summary>A text box.</summary>
    Public Class TextEdit
        Inherits TextBox
        Implements ISupportInitialize

        ''' <summary>
        ''' Unlike the DevExpress TextEdit, this stub has no EditValue property or EditValueChanged
        ''' event, so the value is read and written only through the Text property of the WinForms
        ''' TextBox.
        ''' </summary>
        Private ReadOnly _properties As New RepositoryItemTextEdit()

        Public Sub New()
            AddHandler _properties.SettingChanged, AddressOf ApplySetting
        End Sub

        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return _properties
            End Get
        End Property

        Private Sub ApplySetting(name As String)
            Select Case name
                Case "Appearance"
                    EditorHelper.ApplyAppearance(Me, _properties)
                    If _properties.Appearance.Options.UseTextOptions Then TextAlign = _properties.Appearance.TextOptions.ToHorizontal(TextAlign)
                Case "ReadOnly" : [ReadOnly] = _properties.ReadOnly
                ' DevExpress treats a MaxLength of 0 as no limit, but here 0 or less becomes
                ' 32767, the WinForms TextBox default, so longer text is still cut off.
                Case "MaxLength" : MaxLength = If(_properties.MaxLength > 0, _properties.MaxLength, 32767)
                Case "BorderStyle"
                    BorderStyle = If(_properties.BorderStyle = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.Fixed3D)
                Case "AutoHeight" : AutoSize = _properties.AutoHeight
            End Select
        End Sub

        ' A numeric mask lets only digits (and a sign and a decimal point where allowed) in.
        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If e.Handled OrElse Not _properties.MaskSettings.IsNumeric OrElse Char.IsControl(e.KeyChar) Then Return
            Dim ok As Boolean = Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "-"c OrElse
                                (e.KeyChar = "."c AndAlso Not _properties.MaskSettings.IsIntegerOnly)
            If Not ok Then e.Handled = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A combo box; TextEditStyle DisableTextEditor makes it a drop-down list.</summary>
    Public Class ComboBoxEdit
        Inherits ComboBox
        Implements ISupportInitialize

        ''' <summary>
        ''' Unlike the DevExpress ComboBoxEdit, this stub has no EditValue property, so the value
        ''' comes only from the Text or SelectedItem of the WinForms ComboBox, although
        ''' EditValueChanged is still raised.
        ''' </summary>
        Private ReadOnly _properties As RepositoryItemComboBox

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            _properties = New RepositoryItemComboBox(Items)
            AddHandler _properties.SettingChanged, AddressOf ApplySetting
        End Sub

        Public ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return _properties
            End Get
        End Property

        Private Sub ApplySetting(name As String)
            Select Case name
                Case "Appearance" : EditorHelper.ApplyAppearance(Me, _properties)
                Case "TextEditStyle"
                    DropDownStyle = If(_properties.TextEditStyle = TextEditStyles.Standard, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
                ' Here ReadOnly disables the whole control, so it greys out and cannot take focus.
                ' A read-only DevExpress editor stays enabled and focusable and only refuses
                ' edits.
                Case "ReadOnly" : Enabled = Not _properties.ReadOnly
                Case "MaxLength" : MaxLength = _properties.MaxLength
            End Select
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If SelectedIndex < 0 Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A date box. EditValue may be Nothing (shown empty); DateTime is then
    ''' Date.MinValue. Editor buttons other than the drop-down are offered on the right-click menu,
    ''' and a Delete button also by the Delete key; choosing one raises ButtonClick.</summary>
    Public Class DateEdit
        Inherits DateTimePicker
        Implements ISupportInitialize

        Private ReadOnly _properties As New RepositoryItemDateEdit()
        Private _editValue As Object
        Private _updating As Boolean

        Public Event EditValueChanged As EventHandler
        Public Event ButtonClick As ButtonPressedEventHandler

        Public Sub New()
            Format = DateTimePickerFormat.Custom
            AddHandler _properties.SettingChanged, AddressOf ApplySetting
            ShowValue()
        End Sub

        Public ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return _properties
            End Get
        End Property

        Public Property MenuManager As Object
        Public Property ToolTipAnchor As ToolTipAnchor

        ''' <summary>A Date, or Nothing when empty.</summary>
        Public Property EditValue As Object
            Get
                Return _editValue
            End Get
            Set(value As Object)
                Dim d As Date
                Dim newValue As Object = If(EditorHelper.ToDate(value, d) AndAlso d > Date.MinValue, CObj(d), Nothing)
                If Object.Equals(newValue, _editValue) Then ShowValue() : Return
                _editValue = newValue
                ShowValue()
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The date; Date.MinValue when empty.</summary>
        Public Property DateTime As Date
            Get
                Return If(_editValue Is Nothing, Date.MinValue, CDate(_editValue))
            End Get
            Set(value As Date)
                EditValue = If(value = Date.MinValue, Nothing, CObj(value))
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                If _editValue Is Nothing Then Return ""
                Return CDate(_editValue).ToString(DisplayFormatString())
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property

        Private Function DisplayFormatString() As String
            Dim spec As String = _properties.MaskSettings.MaskExpression
            If spec = "" Then spec = _properties.DisplayFormat.FormatString
            Return EditorHelper.DateFormat(spec, "yyyy-MM-dd")
        End Function

        Private Sub ShowValue()
            _updating = True
            Try
                If _editValue Is Nothing Then
                    CustomFormat = " "
                Else
                    Dim d As Date = CDate(_editValue)
                    If d < MinDate Then d = MinDate
                    If d > MaxDate Then d = MaxDate
                    Value = d
                    CustomFormat = DisplayFormatString()
                End If
            Finally
                _updating = False
            End Try
        End Sub

        Private Sub ApplySetting(name As String)
            Select Case name
                Case "Appearance" : EditorHelper.ApplyAppearance(Me, _properties)
                Case "Mask", "DisplayFormat" : ShowValue()
                ' As in ComboBoxEdit, ReadOnly disables the picker here, whereas DevExpress leaves
                ' a read-only DateEdit enabled and only blocks changes.
                Case "ReadOnly" : Enabled = Not _properties.ReadOnly
            End Select
        End Sub

        Protected Overrides Sub OnValueChanged(eventargs As EventArgs)
            MyBase.OnValueChanged(eventargs)
            If Not _updating Then EditValue = Value
        End Sub

        ' Picking the date already shown while the box is empty still fills it.
        Protected Overrides Sub OnCloseUp(eventargs As EventArgs)
            MyBase.OnCloseUp(eventargs)
            If _editValue Is Nothing Then EditValue = Value
        End Sub

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If e.Handled OrElse e.KeyCode <> Keys.Delete Then Return
            For Each b In _properties.Buttons
                If b.Kind = ButtonPredefines.Delete AndAlso b.Visible AndAlso b.Enabled Then
                    PerformButtonClick(b)
                    e.Handled = True
                    Return
                End If
            Next
            If _properties.AllowNullInput = DefaultBoolean.True Then
                EditValue = Nothing
                e.Handled = True
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button <> MouseButtons.Right Then Return
            Dim menu As New ContextMenuStrip()
            For Each b In ExtraButtons()
                Dim btn As EditorButton = b
                Dim mi As New ToolStripMenuItem(btn.DisplayText) With {.Enabled = btn.Enabled}
                AddHandler mi.Click, Sub() PerformButtonClick(btn)
                menu.Items.Add(mi)
            Next
            If menu.Items.Count = 0 Then menu.Dispose() : Return
            AddHandler menu.Closed, Sub() BeginInvoke(New MethodInvoker(AddressOf menu.Dispose))
            menu.Show(Me, e.Location)
        End Sub

        ' The visible buttons other than a plain drop-down button.
        Private Iterator Function ExtraButtons() As IEnumerable(Of EditorButton)
            For Each b In _properties.Buttons
                If Not b.Visible Then Continue For
                If b.Kind = ButtonPredefines.Combo AndAlso String.IsNullOrEmpty(b.Caption) Then Continue For
                Yield b
            Next
        End Function

        Private Sub PerformButtonClick(button As EditorButton)
            RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(button))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A time box (up-down arrows).</summary>
    Public Class TimeEdit
        Inherits DateTimePicker
        Implements ISupportInitialize

        Private ReadOnly _properties As New RepositoryItemTimeEdit()

        Public Sub New()
            Format = DateTimePickerFormat.Custom
            ShowUpDown = True
            AddHandler _properties.SettingChanged, AddressOf ApplySetting
            ApplyFormat()
        End Sub

        Public ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return _properties
            End Get
        End Property

        Public Property Time As Date
            Get
                Return Value
            End Get
            Set(value As Date)
                If value < MinDate Then value = MinDate
                If value > MaxDate Then value = MaxDate
                Me.Value = value
            End Set
        End Property

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                Dim d As Date
                If EditorHelper.ToDate(value, d) Then Time = d
            End Set
        End Property

        Private Sub ApplyFormat()
            Dim spec As String = _properties.MaskSettings.MaskExpression
            If spec = "" Then spec = _properties.DisplayFormat.FormatString
            CustomFormat = EditorHelper.DateFormat(spec, "HH:mm:ss")
        End Sub

        Private Sub ApplySetting(name As String)
            Select Case name
                Case "Appearance" : EditorHelper.ApplyAppearance(Me, _properties)
                Case "Mask", "DisplayFormat" : ApplyFormat()
                ' ReadOnly disables the picker here as well, unlike DevExpress, where a read-only
                ' TimeEdit stays enabled and focusable.
                Case "ReadOnly" : Enabled = Not _properties.ReadOnly
            End Select
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A number box with up-down arrows.</summary>
    Public Class SpinEdit
        Inherits NumericUpDown

        Private ReadOnly _properties As New RepositoryItemSpinEdit()

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            AddHandler _properties.SettingChanged, AddressOf ApplySetting
            ApplyRange()
            DecimalPlaces = 2
        End Sub

        Public ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return _properties
            End Get
        End Property

        Public Property MenuManager As Object

        Public Property EditValue As Object
            Get
                Return Value
            End Get
            Set(value As Object)
                Dim d As Decimal = 0
                If value IsNot Nothing AndAlso Not TypeOf value Is DBNull Then Decimal.TryParse(value.ToString(), d)
                Me.Value = Math.Max(Minimum, Math.Min(Maximum, d))
            End Set
        End Property

        Private Sub ApplyRange()
            ' DevExpress SpinEdit treats a MinValue and MaxValue of 0 as no limit. This stub
            ' instead uses a fixed range of plus or minus 9999999999 and reads no minimum setting.
            ' For a nonzero MaxValue it sets the minimum to the smaller of 0 and MaxValue, so a
            ' MaxValue of 50 gives a range of 0 to 50.
            If _properties.MaxValue = 0 Then
                Minimum = -9999999999D
                Maximum = 9999999999D
            Else
                Minimum = Math.Min(0D, _properties.MaxValue)
                Maximum = _properties.MaxValue
            End If
        End Sub

        Private Sub ApplySetting(name As String)
            Select Case name
                Case "Appearance" : EditorHelper.ApplyAppearance(Me, _properties)
                Case "Range" : ApplyRange()
                Case "IsFloatValue" : DecimalPlaces = If(_properties.IsFloatValue, 2, 0)
                Case "ReadOnly" : [ReadOnly] = _properties.ReadOnly
            End Select
        End Sub

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            MyBase.OnValueChanged(e)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>A check box; Properties.Caption is its text.</summary>
    Public Class CheckEdit
        Inherits CheckBox
        Implements ISupportInitialize

        Private ReadOnly _properties As New RepositoryItemCheckEdit()

        Public Sub New()
            AddHandler _properties.SettingChanged, AddressOf ApplySetting
        End Sub

        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return _properties
            End Get
        End Property

        Private Sub ApplySetting(name As String)
            Select Case name
                Case "Appearance" : EditorHelper.ApplyAppearance(Me, _properties)
                Case "Caption" : Text = _properties.Caption
                Case "AutoWidth" : AutoSize = _properties.AutoWidth
                Case "ReadOnly" : AutoCheck = Not _properties.ReadOnly
            End Select
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A set of option buttons made from Properties.Items; EditValue is the value of the
    ''' chosen item.</summary>
    Public Class RadioGroup
        Inherits Panel
        Implements ISupportInitialize

        Private ReadOnly _properties As New RepositoryItemRadioGroup()
        Private ReadOnly _buttons As New List(Of RadioButton)
        Private _selectedIndex As Integer = -1

        Public Sub New()
            AddHandler _properties.SettingChanged, AddressOf ApplySetting
        End Sub

        Public ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return _properties
            End Get
        End Property

        ''' <summary>The chosen item's index; -1 when none.</summary>
        Private Property SelectedIndex As Integer
            Get
                Return _selectedIndex
            End Get
            Set(value As Integer)
                If value < -1 OrElse value >= _buttons.Count Then value = -1
                If value = _selectedIndex Then Return
                _selectedIndex = value
                For i = 0 To _buttons.Count - 1
                    _buttons(i).Checked = (i = value)
                Next
            End Set
        End Property

        Public Property EditValue As Object
            Get
                If _selectedIndex < 0 OrElse _selectedIndex >= _properties.Items.Count Then Return Nothing
                Return _properties.Items(_selectedIndex).Value
            End Get
            Set(value As Object)
                Dim found As Integer = -1
                For i = 0 To _properties.Items.Count - 1
                    If Object.Equals(_properties.Items(i).Value, value) OrElse
                       (value IsNot Nothing AndAlso _properties.Items(i).Value IsNot Nothing AndAlso _properties.Items(i).Value.ToString() = value.ToString()) Then
                        found = i : Exit For
                    End If
                Next
                SelectedIndex = found
            End Set
        End Property

        Private Sub ApplySetting(name As String)
            Select Case name
                Case "Appearance" : EditorHelper.ApplyAppearance(Me, _properties)
                Case "Items" : BuildButtons()
                Case "ReadOnly"
                    For Each b In _buttons
                        b.AutoCheck = Not _properties.ReadOnly
                    Next
            End Select
        End Sub

        Private Sub BuildButtons()
            For Each b In _buttons
                Controls.Remove(b)
                b.Dispose()
            Next
            _buttons.Clear()
            For i = 0 To _properties.Items.Count - 1
                Dim index As Integer = i
                Dim it As RadioGroupItem = _properties.Items(i)
                Dim rb As New RadioButton With {.Text = it.Description, .AutoSize = False, .Checked = (i = _selectedIndex)}
                AddHandler rb.CheckedChanged, Sub(s, e) If DirectCast(s, RadioButton).Checked Then SelectedIndex = index
                _buttons.Add(rb)
                Controls.Add(rb)
            Next
            LayoutButtons()
        End Sub

        ' The buttons share the width in one row.
        Private Sub LayoutButtons()
            If _buttons.Count = 0 Then Return
            Dim area As Rectangle = DisplayRectangle
            Dim w As Integer = Math.Max(1, area.Width \ _buttons.Count)
            For i = 0 To _buttons.Count - 1
                _buttons(i).SetBounds(area.X + i * w, area.Y, w, area.Height)
            Next
        End Sub

        Protected Overrides Sub OnResize(eventargs As EventArgs)
            MyBase.OnResize(eventargs)
            LayoutButtons()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A simple dialog asking for a line of text.</summary>
    Public NotInheritable Class XtraInputBox
        Private Sub New()
        End Sub

        ''' <summary>Shows prompt; returns the text typed, or "" when cancelled.</summary>
        Public Shared Function Show(prompt As String, title As String, defaultResponse As String) As String
            Using f As New Form() With {.Text = title, .FormBorderStyle = FormBorderStyle.FixedDialog, .MinimizeBox = False, .MaximizeBox = False,
                                        .StartPosition = FormStartPosition.CenterParent, .ClientSize = New Size(360, 120), .ShowInTaskbar = False}
                Dim lbl As New Label With {.Text = prompt, .AutoSize = False, .Bounds = New Rectangle(12, 10, 336, 36)}
                Dim tb As New TextBox With {.Text = If(defaultResponse, ""), .Bounds = New Rectangle(12, 50, 336, 22)}
                Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Bounds = New Rectangle(192, 84, 75, 26)}
                Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Bounds = New Rectangle(273, 84, 75, 26)}
                f.Controls.AddRange({lbl, tb, ok, cancel})
                f.AcceptButton = ok
                f.CancelButton = cancel
                If f.ShowDialog() = DialogResult.OK Then Return tb.Text
                Return ""
            End Using
        End Function
    End Class

End Namespace
