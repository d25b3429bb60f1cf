' Stands in for DevComponents.Editors: ComboItem (a combo entry showing its Text), IntegerInput (a
' NumericUpDown with an Integer Value) and DateTimeAdv.DateTimeInput (a DateTimePicker with its input
' buttons and the drop-down calendar's settings kept). Value, Text and ValueChanged are the WinForms
' control's own, except that ValueChanged is not raised between BeginInit and EndInit, and MinDate /
' MaxDate accept the whole calendar (MaxDate starts at the picker's 9998-12-31 and may be raised to 9999-12-31; Value
' keeps a date past the picker's range) while the picker underneath keeps its narrower range.
Imports System.ComponentModel
Imports DevComponents.DotNetBar

Namespace DevComponents.Editors

    ''' <summary>Entry of a combo box; shows its Text.</summary>
    Public Class ComboItem
        Public Sub New()
        End Sub
        Public Property Text As String = ""
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>Integer input box with up/down buttons.</summary>
    Public Class IntegerInput
        Inherits NumericUpDown
        Private ReadOnly _bg As New BoxStyle
        Private ReadOnly _freeText As New InputButton(False)

        Public Sub New()
            Minimum = Integer.MinValue
            Maximum = Integer.MaxValue
            DecimalPlaces = 0
        End Sub

        Public ReadOnly Property BackgroundStyle As BoxStyle
            Get
                Return _bg
            End Get
        End Property
        Public ReadOnly Property ButtonFreeText As InputButton
            Get
                Return _freeText
            End Get
        End Property
        Public Property AllowEmptyState As Boolean
        Public Property ShowUpDown As Boolean = True

        Public Shadows Property Value As Integer
            Get
                Return CInt(MyBase.Value)
            End Get
            Set(value As Integer)
                MyBase.Value = Math.Min(Maximum, Math.Max(Minimum, CDec(value)))
            End Set
        End Property
        Public Property MaxValue As Integer
            Get
                Return CInt(Maximum)
            End Get
            Set(value As Integer)
                Maximum = value
            End Set
        End Property
        Public Property MinValue As Integer
            Get
                Return CInt(Minimum)
            End Get
            Set(value As Integer)
                Minimum = value
            End Set
        End Property
    End Class

End Namespace

Namespace DevComponents.Editors.DateTimeAdv

    ''' <summary>Settings of the drop-down calendar of a DateTimeInput (kept).</summary>
    Public Class MonthCalendarSettings
        Public ReadOnly Property BackgroundStyle As New BoxStyle
        Public ReadOnly Property CommandsBackgroundStyle As New BoxStyle
        Public ReadOnly Property NavigationBackgroundStyle As New BoxStyle
        Public Property AnnuallyMarkedDates As Date()
        Public Property CalendarDimensions As Size
        Public Property ClearButtonVisible As Boolean
        Public Property TodayButtonVisible As Boolean
        Public Property DateTimeInputMonthControl As DateTimeInput
        Public Property DayHeaderFont As Font
        Public Property DaySize As Size
        Public Property DisplayMonth As Date
    End Class

    ''' <summary>Date/time input: a DateTimePicker with input buttons.</summary>
    Public Class DateTimeInput
        Inherits DateTimePicker
        Implements ISupportInitialize

        ''' <summary>Designer start of initialisation: until EndInit the value is set without ValueChanged.</summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initializing = True
        End Sub

        ''' <summary>Designer end of initialisation.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            _initializing = False
        End Sub
        Private _initializing As Boolean
        Private _minDate As Date = DateTimePicker.MinimumDateTime, _maxDate As Date = DateTimePicker.MaximumDateTime
        Private _held As Date

        ''' <summary>Earliest date accepted; the picker underneath keeps its own narrower range.</summary>
        Public Shadows Property MinDate As Date
            Get
                Return _minDate
            End Get
            Set(value As Date)
                _minDate = value
                MyBase.MinDate = Clamp(value)
            End Set
        End Property

        ''' <summary>Latest date accepted (up to the last day of year 9999).</summary>
        Public Shadows Property MaxDate As Date
            Get
                Return _maxDate
            End Get
            Set(value As Date)
                _maxDate = value
                MyBase.MaxDate = Clamp(value)
            End Set
        End Property

        ''' <summary>A date brought into the range the picker underneath can show.</summary>
        Private Shared Function Clamp(value As Date) As Date
            If value < DateTimePicker.MinimumDateTime Then Return DateTimePicker.MinimumDateTime
            If value > DateTimePicker.MaximumDateTime Then Return DateTimePicker.MaximumDateTime
            Return value
        End Function
        Public Event ButtonCustomClick As EventHandler
        Public Event PopupClose As EventHandler
        Private ReadOnly _bg As New BoxStyle
        Private ReadOnly _calendar As New MonthCalendarSettings
        Private ReadOnly _dropDown As New InputButton(True), _custom As New InputButton(False), _clear As New InputButton(False)
        Private _customButton As Button
        Private _format As eDateTimePickerFormat
        Private _inputAlign As eHorizontalAlignment
        Private _customFormat As String
        Private _empty As Boolean
        Private _quiet As Boolean

        Public Sub New()
            AddHandler _custom.Changed, Sub() SyncCustomButton()
            Format = eDateTimePickerFormat.Short
        End Sub

        Public ReadOnly Property BackgroundStyle As BoxStyle
            Get
                Return _bg
            End Get
        End Property
        Public ReadOnly Property MonthCalendar As MonthCalendarSettings
            Get
                Return _calendar
            End Get
        End Property
        Public ReadOnly Property ButtonDropDown As InputButton
            Get
                Return _dropDown
            End Get
        End Property
        Public ReadOnly Property ButtonCustom As InputButton
            Get
                Return _custom
            End Get
        End Property
        Public ReadOnly Property ButtonClear As InputButton
            Get
                Return _clear
            End Get
        End Property
        Public Property Style As eDotNetBarStyle
        Public Property IsPopupCalendarOpen As Boolean
        Public Property AllowEmptyState As Boolean
        Public Property AutoAdvance As Boolean
        Public Property WatermarkAlignment As eTextAlignment
        Public Property IsInputReadOnly As Boolean

        Public Property InputHorizontalAlignment As eHorizontalAlignment
            Get
                Return _inputAlign
            End Get
            Set(value As eHorizontalAlignment)
                _inputAlign = value
            End Set
        End Property

        ''' <summary>Display format (mapped onto the picker's Format).</summary>
        Public Shadows Property Format As eDateTimePickerFormat
            Get
                Return _format
            End Get
            Set(value As eDateTimePickerFormat)
                _format = value
                ApplyFormat()
            End Set
        End Property

        Public Shadows Property CustomFormat As String
            Get
                Return _customFormat
            End Get
            Set(value As String)
                _customFormat = value
                ApplyFormat()
            End Set
        End Property

        ''' <summary>The date; Nothing (Date.MinValue) empties the input.</summary>
        Public Shadows Property Value As Date
            Get
                If _empty Then Return Date.MinValue
                If _held <> Date.MinValue AndAlso MyBase.Value = DateTimePicker.MaximumDateTime Then Return _held
                Return MyBase.Value
            End Get
            Set(value As Date)
                If value = Date.MinValue Then
                    If _empty Then Return
                    _empty = True
                    ApplyFormat()
                    _quiet = True
                    Try
                        OnValueChanged(EventArgs.Empty)
                    Finally
                        _quiet = False
                    End Try
                    Return
                End If
                If value < MinDate Then value = MinDate
                If value > MaxDate Then value = MaxDate
                _held = If(value > DateTimePicker.MaximumDateTime, value, Date.MinValue)
                value = Clamp(value)
                Dim wasEmpty = _empty
                _empty = False
                ApplyFormat()
                If wasEmpty AndAlso MyBase.Value = value Then
                    OnValueChanged(EventArgs.Empty)
                Else
                    MyBase.Value = value
                End If
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                If _empty Then Return ""
                Return MyBase.Text
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) Then
                    Me.Value = Date.MinValue
                Else
                    Me.Value = Date.Parse(value)
                End If
            End Set
        End Property

        Private Sub ApplyFormat()
            If _empty Then
                MyBase.Format = DateTimePickerFormat.Custom
                MyBase.CustomFormat = " "
                Return
            End If
            MyBase.CustomFormat = _customFormat
            Select Case _format
                Case eDateTimePickerFormat.Custom : MyBase.Format = DateTimePickerFormat.Custom
                Case eDateTimePickerFormat.Long : MyBase.Format = DateTimePickerFormat.Long
                Case Else : MyBase.Format = DateTimePickerFormat.Short
            End Select
        End Sub

        Protected Overrides Sub OnValueChanged(eventargs As EventArgs)
            If _empty AndAlso Not _quiet Then
                _empty = False
                ApplyFormat()
            End If
            If _initializing Then Return
            MyBase.OnValueChanged(eventargs)
        End Sub

        Private Sub SyncCustomButton()
            If _customButton Is Nothing AndAlso _custom.Visible Then
                _customButton = New Button With {.Dock = DockStyle.Right, .Width = 22, .FlatStyle = FlatStyle.Flat, .TabStop = False}
                _customButton.FlatAppearance.BorderSize = 0
                AddHandler _customButton.Click, Sub() RaiseEvent ButtonCustomClick(Me, EventArgs.Empty)
                Controls.Add(_customButton)
            End If
            If _customButton IsNot Nothing Then
                _customButton.Visible = _custom.Visible
                _customButton.Text = _custom.Caption
            End If
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            If IsInputReadOnly Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        Protected Overrides Sub OnDropDown(eventargs As EventArgs)
            IsPopupCalendarOpen = True
            MyBase.OnDropDown(eventargs)
        End Sub

        Protected Overrides Sub OnCloseUp(eventargs As EventArgs)
            IsPopupCalendarOpen = False
            If _empty Then
                _empty = False
                ApplyFormat()
                OnValueChanged(EventArgs.Empty)
            End If
            MyBase.OnCloseUp(eventargs)
            RaiseEvent PopupClose(Me, eventargs)
        End Sub
    End Class

End Namespace
