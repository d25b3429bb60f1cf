' Stands in for the plain input controls of DevComponents DotNetBar: LabelX (a Label), ButtonX and
' ColorPickerButton (Buttons), ListBoxAdv (a ListBox) and, in .Controls, TextBoxX (a TextBox with watermark
' and inner buttons), ComboBoxEx (a ComboBox that draws its own items), CheckBoxX (a CheckBox that can act
' as a radio button), RichTextBoxEx, ProgressBarX, MaskedTextBoxAdv, TextBoxDropDown and Line.
' What the code reads is the WinForms control's own state; appearance settings are kept.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Imports DevComponents.Editors

Namespace DevComponents.DotNetBar

    ''' <summary>Label with a box style.</summary>
    Public Class LabelX
        Inherits Label
        Private ReadOnly _bg As New BoxStyle
        Private _align As StringAlignment = StringAlignment.Near
        Private _fontBold As Boolean

        Public Sub New()
            TextAlign = ContentAlignment.MiddleLeft
            BackColor = Color.Transparent
            AddHandler _bg.Changed, Sub() Invalidate()
        End Sub

        Public ReadOnly Property BackgroundStyle As BoxStyle
            Get
                Return _bg
            End Get
        End Property

        ''' <summary>Horizontal text alignment (mapped onto the label's TextAlign).</summary>
        Public Property TextAlignment As StringAlignment
            Get
                Return _align
            End Get
            Set(value As StringAlignment)
                _align = value
                Select Case value
                    Case StringAlignment.Center : TextAlign = ContentAlignment.MiddleCenter
                    Case StringAlignment.Far : TextAlign = ContentAlignment.MiddleRight
                    Case Else : TextAlign = ContentAlignment.MiddleLeft
                End Select
            End Set
        End Property

        Public Property FontBold As Boolean
            Get
                Return _fontBold
            End Get
            Set(value As Boolean)
                _fontBold = value
                Font = New Font(Font, If(value, Font.Style Or FontStyle.Bold, Font.Style And Not FontStyle.Bold))
            End Set
        End Property

        Public Property WordWrap As Boolean
        Public Property FocusCuesEnabled As Boolean = True
        ''' <summary>
        ''' Symbol and SymbolSize are stored but never drawn, while DotNetBar's LabelX paints the
        ''' symbol glyph beside the text.
        ''' </summary>
        Public Property Symbol As String
        Public Property SymbolSize As Single
        Public Property BorderSide As eBorderSide
        Public Property BorderType As eBorderType

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If Not _bg.BackColor.IsEmpty Then
                Dim c2 = If(_bg.BackColor2.IsEmpty, _bg.BackColor, _bg.BackColor2)
                Using b As New LinearGradientBrush(ClientRectangle, _bg.BackColor, c2, CSng(_bg.BackColorGradientAngle))
                    If ClientRectangle.Width > 0 AndAlso ClientRectangle.Height > 0 Then e.Graphics.FillRectangle(b, ClientRectangle)
                End Using
            End If
            MyBase.OnPaint(e)
            _bg.PaintBorder(e.Graphics, ClientRectangle)
            If BorderType <> eBorderType.None Then ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub
    End Class

    ''' <summary>Button with an optional check state and a drop-down of sub items.</summary>
    Public Class ButtonX
        Inherits Button
        Public Event CheckedChanged As EventHandler
        Private ReadOnly _subItems As New SubItemsCollection(Nothing)
        Private _checked As Boolean
        Private _lastMouseX As Integer = -1
        Private _imagePosition As eImagePosition
        Private _tooltip As String
        Private Shared _tips As ToolTip

        Public Sub New()
            AddHandler _subItems.Changed, Sub() Invalidate()
        End Sub

        ''' <summary>
        ''' Style, ColorTable, Shape and the Symbol settings are only stored, so the button keeps
        ''' the plain WinForms look instead of DotNetBar's coloured, shaped rendering with a symbol
        ''' glyph.
        ''' </summary>
        Public Property Style As eDotNetBarStyle
        Public Property ColorTable As eButtonColor
        Public Property Shape As ShapeDescriptor
        Public Property Symbol As String
        Public Property SymbolSize As Single
        Public Property SymbolColor As Color
        Public Property SymbolSet As eSymbolSet
        Public Property FocusCuesEnabled As Boolean = True
        Public Property ImageFixedSize As Size
        Public Property TextAlignment As eButtonTextAlignment
        Public Property AutoCheckOnClick As Boolean
        Public Property AutoExpandOnClick As Boolean
        Public Property SubItemsExpandWidth As Integer = 12

        Public ReadOnly Property SubItems As SubItemsCollection
            Get
                Return _subItems
            End Get
        End Property

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                If Not value.IsEmpty Then ForeColor = value
            End Set
        End Property

        Public Property ImagePosition As eImagePosition
            Get
                Return _imagePosition
            End Get
            Set(value As eImagePosition)
                _imagePosition = value
                Select Case value
                    Case eImagePosition.Top : TextImageRelation = TextImageRelation.ImageAboveText
                    Case eImagePosition.Right : TextImageRelation = TextImageRelation.TextBeforeImage
                    Case Else : TextImageRelation = TextImageRelation.ImageBeforeText
                End Select
            End Set
        End Property

        Public Property Tooltip As String
            Get
                Return _tooltip
            End Get
            Set(value As String)
                _tooltip = value
                If _tips Is Nothing Then _tips = New ToolTip
                _tips.SetToolTip(Me, value)
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(value As Boolean)
                If _checked = value Then Return
                _checked = value
                Invalidate()
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            _lastMouseX = e.X
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnClick(e As EventArgs)
            Dim x = _lastMouseX
            _lastMouseX = -1
            If _subItems.Count > 0 AndAlso (AutoExpandOnClick OrElse (x >= 0 AndAlso x >= Width - SubItemsExpandWidth)) Then
                Dim m As New ContextMenuStrip
                MenuBuilder.Fill(m.Items, _subItems)
                AddHandler m.Closed, Sub() m.BeginInvoke(New Action(AddressOf m.Dispose))
                m.Show(Me, New Point(0, Height))
                Return
            End If
            If AutoCheckOnClick Then Checked = Not Checked
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _checked Then
                Using p As New Pen(SystemColors.Highlight, 2)
                    e.Graphics.DrawRectangle(p, 1, 1, Width - 3, Height - 3)
                End Using
            End If
            If _subItems.Count > 0 Then
                Dim cx = Width - SubItemsExpandWidth \ 2 - 2, cy = Height \ 2
                Using b As New SolidBrush(ForeColor)
                    e.Graphics.FillPolygon(b, {New Point(cx - 3, cy - 1), New Point(cx + 4, cy - 1), New Point(cx, cy + 3)})
                End Using
            End If
        End Sub
    End Class

    ''' <summary>Button that picks a colour.</summary>
    Public Class ColorPickerButton
        Inherits ButtonX
        Private _color As Color = Color.Black
        Public Property SelectedColorImageRectangle As Rectangle = New Rectangle(2, 2, 12, 12)
        Public Property SelectedColor As Color
            Get
                Return _color
            End Get
            Set(value As Color)
                _color = value
                Invalidate()
            End Set
        End Property
        ''' <summary>
        ''' A click here opens the standard ColorDialog and then raises Click, whereas DotNetBar's
        ''' ColorPickerButton drops down its own colour palette.
        ''' </summary>
        Protected Overrides Sub OnClick(e As EventArgs)
            Using dlg As New ColorDialog With {.Color = _color}
                If dlg.ShowDialog() = DialogResult.OK Then SelectedColor = dlg.Color
            End Using
            MyBase.OnClick(e)
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using b As New SolidBrush(_color)
                e.Graphics.FillRectangle(b, SelectedColorImageRectangle)
            End Using
        End Sub
    End Class

    ''' <summary>Entry of a ListBoxAdv.</summary>
    Public Class ListBoxItem
        Public Property Text As String = ""
        Public Property Tag As Object
        Public Property Value As Object
        Public Property TextColor As Color
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    ''' <summary>List box whose entries raise ItemClick.</summary>
    Public Class ListBoxAdv
        Inherits ListBox
        Public Event ItemClick As EventHandler
        Private ReadOnly _bg As New BoxStyle

        Public Sub New()
            DrawMode = DrawMode.OwnerDrawFixed
        End Sub
        Public ReadOnly Property BackgroundStyle As BoxStyle
            Get
                Return _bg
            End Get
        End Property
        Public Property LicenseKey As String
        Public Property ContainerControlProcessDialogKey As Boolean
        Public Property DragDropSupport As Boolean
        Public Property CheckStateMember As String
        Public Property AutoScroll As Boolean

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim i = IndexFromPoint(e.Location)
            If i >= 0 Then RaiseEvent ItemClick(Items(i), EventArgs.Empty)
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Dim it = Items(e.Index)
                Dim c = e.ForeColor
                Dim lbi = TryCast(it, ListBoxItem)
                If lbi IsNot Nothing AndAlso Not lbi.TextColor.IsEmpty AndAlso (e.State And DrawItemState.Selected) = 0 Then c = lbi.TextColor
                TextRenderer.DrawText(e.Graphics, GetItemText(it), e.Font, e.Bounds, c, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
    End Class

End Namespace

Namespace DevComponents.Editors

    ''' <summary>Settings of a button inside an input control (drop-down, clear, custom ...).</summary>
    Public Class InputButton
        Friend Event Changed As EventHandler
        Private _visible As Boolean, _text As String = "", _symbol As String
        Friend Sub New(visible As Boolean)
            _visible = visible
        End Sub
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "") : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Symbol As String
            Get
                Return _symbol
            End Get
            Set(value As String)
                _symbol = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        ''' <summary>
        ''' SymbolColor and Shortcut are only stored, and Symbol never reaches the inner button,
        ''' which shows Caption text only; in DotNetBar the symbol is drawn on the button.
        ''' </summary>
        Public Property SymbolColor As Color
        Public Property Shortcut As DevComponents.DotNetBar.eShortcut
        ''' <summary>Text shown on the button: its text, else "...".</summary>
        Friend ReadOnly Property Caption As String
            Get
                Return If(_text <> "", _text, "...")
            End Get
        End Property
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>Text box with watermark text, an enter-beep switch and up to two inner buttons.</summary>
    Public Class TextBoxX
        Inherits TextBox
        Public Event ButtonCustomClick As EventHandler
        Public Event ButtonCustom2Click As EventHandler
        Private ReadOnly _border As New BoxStyle
        Private ReadOnly _bc1 As New InputButton(False), _bc2 As New InputButton(False)
        Private _btn1 As Button, _btn2 As Button
        Private _watermark As String = ""
        Private _wmColor As Color = SystemColors.GrayText
        Private _wmFont As Font
        Private _wmBehavior As eWatermarkBehavior = eWatermarkBehavior.HideOnFocus

        Public Sub New()
            AddHandler _bc1.Changed, Sub() SyncButtons()
            AddHandler _bc2.Changed, Sub() SyncButtons()
        End Sub

        Public ReadOnly Property Border As BoxStyle
            Get
                Return _border
            End Get
        End Property
        Public ReadOnly Property ButtonCustom As InputButton
            Get
                Return _bc1
            End Get
        End Property
        Public ReadOnly Property ButtonCustom2 As InputButton
            Get
                Return _bc2
            End Get
        End Property
        Public Property PreventEnterBeep As Boolean
        ''' <summary>
        ''' DisabledBackColor is only stored, so a disabled box keeps the WinForms disabled colour
        ''' instead of this one as in DotNetBar.
        ''' </summary>
        Public Property DisabledBackColor As Color

        Public Property WatermarkText As String
            Get
                Return _watermark
            End Get
            Set(value As String)
                _watermark = If(value, "") : Invalidate()
            End Set
        End Property
        Public Property WatermarkColor As Color
            Get
                Return _wmColor
            End Get
            Set(value As Color)
                _wmColor = value : Invalidate()
            End Set
        End Property
        Public Property WatermarkFont As Font
            Get
                Return _wmFont
            End Get
            Set(value As Font)
                _wmFont = value : Invalidate()
            End Set
        End Property
        Public Property WatermarkBehavior As eWatermarkBehavior
            Get
                Return _wmBehavior
            End Get
            Set(value As eWatermarkBehavior)
                _wmBehavior = value : Invalidate()
            End Set
        End Property

        Private Sub SyncButtons()
            _btn1 = SyncButton(_btn1, _bc1, Sub() RaiseEvent ButtonCustomClick(Me, EventArgs.Empty))
            _btn2 = SyncButton(_btn2, _bc2, Sub() RaiseEvent ButtonCustom2Click(Me, EventArgs.Empty))
        End Sub

        Private Function SyncButton(btn As Button, settings As InputButton, onClick As Action) As Button
            If btn Is Nothing AndAlso settings.Visible Then
                btn = New Button With {.Dock = DockStyle.Right, .Width = 20, .FlatStyle = FlatStyle.Flat, .Cursor = Cursors.Default, .TabStop = False}
                btn.FlatAppearance.BorderSize = 0
                AddHandler btn.Click, Sub() onClick()
                Controls.Add(btn)
            End If
            If btn IsNot Nothing Then
                btn.Visible = settings.Visible
                btn.Text = settings.Caption
            End If
            Return btn
        End Function

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If PreventEnterBeep AndAlso Not Multiline AndAlso e.KeyChar = ControlChars.Cr Then e.Handled = True
        End Sub

        Private ReadOnly Property WatermarkShown As Boolean
            Get
                If _watermark = "" OrElse TextLength > 0 Then Return False
                If _wmBehavior = eWatermarkBehavior.HideOnFocus AndAlso Focused Then Return False
                Return True
            End Get
        End Property

        Protected Overrides Sub WndProc(ByRef m As Message)
            MyBase.WndProc(m)
            If m.Msg = &HF AndAlso WatermarkShown Then
                Using g = CreateGraphics()
                    Dim flags = TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPadding
                    If TextAlign = HorizontalAlignment.Center Then flags = flags Or TextFormatFlags.HorizontalCenter
                    If TextAlign = HorizontalAlignment.Right Then flags = flags Or TextFormatFlags.Right
                    TextRenderer.DrawText(g, _watermark, If(_wmFont, Font), New Rectangle(1, 0, ClientSize.Width - 2, ClientSize.Height), _wmColor, flags)
                End Using
            End If
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e) : Invalidate()
        End Sub
        Protected Overrides Sub OnLostFocus(e As EventArgs)
            MyBase.OnLostFocus(e) : Invalidate()
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If _watermark <> "" Then Invalidate()
        End Sub
    End Class

    ''' <summary>Combo box that draws its own entries (and several columns of a bound row when asked).</summary>
    Public Class ComboBoxEx
        Inherits ComboBox
        Private _columns As String() = {}

        Public Property Style As eDotNetBarStyle
        Public Property PopupCloseButtonVisible As Boolean
        ''' <summary>
        ''' DropDownColumnsHeaders is only stored, so the drop-down shows no header row, whereas
        ''' DotNetBar draws these captions above the columns.
        ''' </summary>
        Public Property DropDownColumnsHeaders As String

        ''' <summary>Comma-separated field names shown side by side in the drop-down.</summary>
        Public Property DropDownColumns As String
            Get
                Return String.Join(",", _columns)
            End Get
            Set(value As String)
                _columns = If(value, "").Split({","c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) s.Trim()).ToArray()
            End Set
        End Property

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Dim item = Items(e.Index)
                Dim color = If((e.State And DrawItemState.Selected) <> 0, SystemColors.HighlightText, ForeColor)
                Dim parts = If((e.State And DrawItemState.ComboBoxEdit) <> 0, Nothing, ColumnTexts(item))
                If parts Is Nothing Then
                    TextRenderer.DrawText(e.Graphics, GetItemText(item), e.Font, e.Bounds, color, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix)
                Else
                    Dim w = e.Bounds.Width \ parts.Length
                    For i = 0 To parts.Length - 1
                        Dim r As New Rectangle(e.Bounds.Left + i * w, e.Bounds.Top, w, e.Bounds.Height)
                        TextRenderer.DrawText(e.Graphics, parts(i), e.Font, r, color, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix)
                    Next
                End If
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub

        Private Function ColumnTexts(item As Object) As String()
            If _columns.Length < 2 Then Return Nothing
            Dim props = TypeDescriptor.GetProperties(item)
            Dim res As New List(Of String)
            For Each c In _columns
                Dim p = props.Find(c, True)
                If p Is Nothing Then Return Nothing
                res.Add(Convert.ToString(p.GetValue(item)))
            Next
            Return res.ToArray()
        End Function

    End Class

    ''' <summary>Check box that can act as a radio button among its siblings and exposes its state as a value.</summary>
    Public Class CheckBoxX
        Inherits CheckBox
        Public Event CheckValueChanged As EventHandler
        Private ReadOnly _bg As New BoxStyle
        Private _checkStyle As eCheckBoxStyle

        Public Sub New()
            BackColor = Color.Transparent
        End Sub

        Public ReadOnly Property BackgroundStyle As BoxStyle
            Get
                Return _bg
            End Get
        End Property
        Public Property Style As eDotNetBarStyle
        Public Property CheckValueIndeterminate As Object

        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                If Not value.IsEmpty Then ForeColor = value
            End Set
        End Property

        Public Property CheckBoxStyle As eCheckBoxStyle
            Get
                Return _checkStyle
            End Get
            Set(value As eCheckBoxStyle)
                _checkStyle = value
                AutoCheck = (value <> eCheckBoxStyle.RadioButton)
            End Set
        End Property

        ''' <summary>"Y" when checked, "N" when not, CheckValueIndeterminate when indeterminate.</summary>
        Public Property CheckValue As Object
            Get
                ' The checked and unchecked values are fixed at "Y" and "N" here, while DotNetBar
                ' reads them from CheckValueChecked and CheckValueUnchecked, which only default to
                ' those strings; when the value is set, "True" in any case also counts as checked
                ' in this stub.
                Select Case CheckState
                    Case CheckState.Checked : Return "Y"
                    Case CheckState.Indeterminate : Return CheckValueIndeterminate
                    Case Else : Return "N"
                End Select
            End Get
            Set(value As Object)
                If value IsNot Nothing AndAlso CheckValueIndeterminate IsNot Nothing AndAlso ThreeState AndAlso value.Equals(CheckValueIndeterminate) Then
                    CheckState = CheckState.Indeterminate
                Else
                    Dim s = Convert.ToString(value)
                    Checked = (s = "Y" OrElse String.Equals(s, "True", StringComparison.OrdinalIgnoreCase))
                End If
            End Set
        End Property

        Protected Overrides Sub OnClick(e As EventArgs)
            If _checkStyle = eCheckBoxStyle.RadioButton AndAlso Not Checked Then Checked = True
            MyBase.OnClick(e)
        End Sub

        Protected Overrides Sub OnCheckStateChanged(e As EventArgs)
            MyBase.OnCheckStateChanged(e)
            ReportCheckValue()
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Checked AndAlso _checkStyle = eCheckBoxStyle.RadioButton AndAlso Parent IsNot Nothing Then
                For Each c As Control In Parent.Controls
                    Dim o = TryCast(c, CheckBoxX)
                    If o IsNot Nothing AndAlso o IsNot Me AndAlso o._checkStyle = eCheckBoxStyle.RadioButton Then o.Checked = False
                Next
            End If
            MyBase.OnCheckedChanged(e)
            ReportCheckValue()
        End Sub

        ' CheckValueChanged once for each new state: Mono's Checked raises CheckedChanged only, .NET's raises both events.
        Private _reported As CheckState
        Private Sub ReportCheckValue()
            If CheckState = _reported Then Return
            _reported = CheckState
            RaiseEvent CheckValueChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Paints the box (a round one in the RadioButton style) and the text after it.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            ' BackgroundStyle is never painted here, and the box is the flat ControlPaint glyph
            ' rather than DotNetBar's styled check mark.
            Dim size = 13
            Dim glyph As New Rectangle(1, Math.Max(0, (ClientSize.Height - size) \ 2), size, size)
            Dim state = If(Checked, ButtonState.Checked, ButtonState.Normal) Or If(Enabled, ButtonState.Normal, ButtonState.Inactive) Or ButtonState.Flat
            If _checkStyle = eCheckBoxStyle.RadioButton Then
                ControlPaint.DrawRadioButton(e.Graphics, glyph, state)
            ElseIf CheckState = CheckState.Indeterminate Then
                ControlPaint.DrawMixedCheckBox(e.Graphics, glyph, state)
            Else
                ControlPaint.DrawCheckBox(e.Graphics, glyph, state)
            End If
            Dim textRect As New Rectangle(glyph.Right + 3, 0, Math.Max(0, ClientSize.Width - glyph.Right - 3), ClientSize.Height)
            TextRenderer.DrawText(e.Graphics, Text, Font, textRect, If(Enabled, ForeColor, SystemColors.GrayText),
                                  TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.WordBreak)
        End Sub
    End Class

    ''' <summary>Rich text box with a box style.</summary>
    Public Class RichTextBoxEx
        Inherits RichTextBox
        Private ReadOnly _bg As New BoxStyle
        Public ReadOnly Property BackgroundStyle As BoxStyle
            Get
                Return _bg
            End Get
        End Property
        Public Property BackColorRichTextBox As Color
            Get
                Return BackColor
            End Get
            Set(value As Color)
                BackColor = value
            End Set
        End Property
    End Class

    ''' <summary>Progress bar that can show a text.</summary>
    Public Class ProgressBarX
        Inherits ProgressBar
        Implements ISupportInitialize

        ''' <summary>Designer start of initialisation.</summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>Designer end of initialisation.</summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private ReadOnly _bg As New BoxStyle
        Private _textVisible As Boolean
        Public ReadOnly Property BackgroundStyle As BoxStyle
            Get
                Return _bg
            End Get
        End Property
        Public Property Style As eDotNetBarStyle
        Public Property TextVisible As Boolean
            Get
                Return _textVisible
            End Get
            Set(value As Boolean)
                _textVisible = value : Invalidate()
            End Set
        End Property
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
        Protected Overrides Sub WndProc(ByRef m As Message)
            MyBase.WndProc(m)
            If m.Msg = &HF AndAlso _textVisible AndAlso Not String.IsNullOrEmpty(Text) Then
                Using g = CreateGraphics()
                    TextRenderer.DrawText(g, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                End Using
            End If
        End Sub
    End Class

    ''' <summary>Masked text box with a box style.</summary>
    Public Class MaskedTextBoxAdv
        Inherits MaskedTextBox
        Private ReadOnly _bg As New BoxStyle
        Public ReadOnly Property BackgroundStyle As BoxStyle
            Get
                Return _bg
            End Get
        End Property
        Public Property Style As eDotNetBarStyle
    End Class

    ''' <summary>Text field with a drop-down part; a base for controls that show a text and open a list.</summary>
    Public Class TextBoxDropDown
        Inherits UserControl
        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw, True)
            BackColor = SystemColors.Window
        End Sub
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
        ''' <summary>
        ''' This stub only paints Text and a border, with no editing and no drop-down button,
        ''' whereas DotNetBar's TextBoxDropDown holds an editable text box with a drop-down button.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            TextRenderer.DrawText(e.Graphics, Text, Font, ClientRectangle, ForeColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid)
        End Sub
    End Class

    ''' <summary>A horizontal or vertical line.</summary>
    Public Class Line
        Inherits Control
        Private _dash As DashStyle = DashStyle.Solid, _thickness As Integer = 1, _vertical As Boolean
        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub
        Public Property DashStyle As DashStyle
            Get
                Return _dash
            End Get
            Set(value As DashStyle)
                _dash = value : Invalidate()
            End Set
        End Property
        Public Property Thickness As Integer
            Get
                Return _thickness
            End Get
            Set(value As Integer)
                _thickness = value : Invalidate()
            End Set
        End Property
        Public Property VerticalLine As Boolean
            Get
                Return _vertical
            End Get
            Set(value As Boolean)
                _vertical = value : Invalidate()
            End Set
        End Property
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using p As New Pen(ForeColor, Math.Max(1, _thickness))
                If _dash <> DashStyle.Custom Then p.DashStyle = _dash Else p.DashPattern = {2.0F, 2.0F}
                If _vertical Then
                    e.Graphics.DrawLine(p, Width \ 2, 0, Width \ 2, Height)
                Else
                    e.Graphics.DrawLine(p, 0, Height \ 2, Width, Height \ 2)
                End If
            End Using
        End Sub
    End Class

End Namespace
