' Stand-in for FarPoint Spread cell types (FarPoint.Win.Spread.CellType). A cell type turns a cell's value into
' its text and back, draws the cell and answers a click or an edit the way that kind of cell does.
Imports System.Globalization

Namespace FarPoint.Win.Spread.CellType

    ''' <summary>
    ''' Only Format and Parse are declared here; the library's ICellType also carries the painting
    ''' and editor members, which this code keeps on BaseCellType instead.
    ''' </summary>
    Public Interface ICellType
        Function Format(value As Object) As String
        Function Parse(text As String) As Object
    End Interface

    ''' <summary>Base of every cell type of the stand-in.</summary>
    Public MustInherit Class BaseCellType
        Implements ICellType, IRenderer

        ''' <summary>The text shown for a value.</summary>
        Public Overridable Function Format(value As Object) As String Implements ICellType.Format
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Return Convert.ToString(value, CultureInfo.CurrentCulture)
        End Function

        ''' <summary>The value kept for a text typed or set.</summary>
        Public Overridable Function Parse(text As String) As Object Implements ICellType.Parse
            If text Is Nothing Then Return Nothing
            Return text
        End Function

        ''' <summary>The control used to edit the cell in place (Nothing = the cell is not edited as text).</summary>
        Protected Friend Overridable Function CreateEditor() As Control
            Dim tb As New TextBox With {.BorderStyle = BorderStyle.None}
            Return tb
        End Function

        ''' <summary>True when a click on the cell is answered by the type itself (check box, button).</summary>
        Protected Friend Overridable ReadOnly Property ActsOnClick As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>Answers a click: returns the new value, or the old one when nothing changes.</summary>
        Protected Friend Overridable Function OnClick(value As Object) As Object
            Return value
        End Function

        ''' <summary>Draws the cell's content (background and border are drawn by the grid).</summary>
        Protected Friend Overridable Sub PaintCell(g As Graphics, r As Rectangle, value As Object, text As String, foreColor As Color, font As Font, hAlign As CellHorizontalAlignment, vAlign As CellVerticalAlignment, isActive As Boolean)
            DrawText(g, r, text, foreColor, font, hAlign, vAlign, WrapText, IsNumericValue(value))
        End Sub

        Protected Overridable ReadOnly Property WrapText As Boolean
            Get
                Return False
            End Get
        End Property

        Protected Shared Function IsNumericValue(value As Object) As Boolean
            Return TypeOf value Is Double OrElse TypeOf value Is Integer OrElse TypeOf value Is Decimal OrElse TypeOf value Is Single OrElse TypeOf value Is Long OrElse TypeOf value Is Short
        End Function

        Friend Shared Sub DrawText(g As Graphics, r As Rectangle, text As String, foreColor As Color, font As Font, hAlign As CellHorizontalAlignment, vAlign As CellVerticalAlignment, wrap As Boolean, numeric As Boolean)
            If String.IsNullOrEmpty(text) Then Return
            Dim flags As TextFormatFlags = TextFormatFlags.NoPrefix Or TextFormatFlags.PreserveGraphicsClipping
            Select Case hAlign
                Case CellHorizontalAlignment.Center : flags = flags Or TextFormatFlags.HorizontalCenter
                Case CellHorizontalAlignment.Right : flags = flags Or TextFormatFlags.Right
                Case CellHorizontalAlignment.Left : flags = flags Or TextFormatFlags.Left
                Case Else : If numeric Then flags = flags Or TextFormatFlags.Right
            End Select
            Select Case vAlign
                Case CellVerticalAlignment.Top : flags = flags Or TextFormatFlags.Top
                Case CellVerticalAlignment.Center : flags = flags Or TextFormatFlags.VerticalCenter
                Case Else : flags = flags Or TextFormatFlags.Bottom
            End Select
            If wrap Then flags = flags Or TextFormatFlags.WordBreak Else flags = flags Or TextFormatFlags.SingleLine Or TextFormatFlags.EndEllipsis
            Dim inner As New Rectangle(r.Left + 1, r.Top + 1, Math.Max(0, r.Width - 3), Math.Max(0, r.Height - 2))
            If g Is SheetPrinter.PrinterPage Then
                SheetPrinter.DrawString(g, text, If(font, Control.DefaultFont), If(foreColor.IsEmpty, Color.Black, foreColor), inner, flags)
                Return
            End If
            TextRenderer.DrawText(g, text, If(font, Control.DefaultFont), inner, If(foreColor.IsEmpty, Color.Black, foreColor), flags)
        End Sub

        Public Overrides Function ToString() As String
            Return Me.GetType().Name
        End Function
    End Class

    Public Class GeneralCellType
        Inherits BaseCellType
        Public Property NumberFormat As NumberFormatInfo = CType(CultureInfo.CurrentCulture.NumberFormat.Clone(), NumberFormatInfo)
        Public Property FormatString As String

        Public Overrides Function Format(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If Not String.IsNullOrEmpty(FormatString) AndAlso TypeOf value Is IFormattable Then
                Return CType(value, IFormattable).ToString(FormatString, NumberFormat)
            End If
            If TypeOf value Is IFormattable AndAlso IsNumericValue(value) Then Return CType(value, IFormattable).ToString(Nothing, NumberFormat)
            Return MyBase.Format(value)
        End Function
    End Class

    Public Class TextCellType
        Inherits BaseCellType
        Public Property [ReadOnly] As Boolean
        Public Property Multiline As Boolean
        Public Property WordWrap As Boolean
        Public Property ShrinkToFit As Boolean
        Public Property MaxLength As Integer = 255
        Public Property ScrollBars As ScrollBars

        Protected Overrides ReadOnly Property WrapText As Boolean
            Get
                Return WordWrap OrElse Multiline
            End Get
        End Property

        Protected Friend Overrides Function CreateEditor() As Control
            If [ReadOnly] Then Return Nothing
            Dim tb As New TextBox With {.BorderStyle = BorderStyle.None, .Multiline = Multiline, .WordWrap = WordWrap}
            If MaxLength > 0 Then tb.MaxLength = MaxLength
            Return tb
        End Function

        Protected Friend Overrides Sub PaintCell(g As Graphics, r As Rectangle, value As Object, text As String, foreColor As Color, font As Font, hAlign As CellHorizontalAlignment, vAlign As CellVerticalAlignment, isActive As Boolean)
            DrawText(g, r, text, foreColor, font, hAlign, vAlign, WrapText, False)
        End Sub
    End Class

    Public Class RichTextCellType
        Inherits BaseCellType
        Public Property [ReadOnly] As Boolean
        Public Property Multiline As Boolean
        Public Property WordWrap As Boolean
        Public Property MaxLength As Integer
        Public Property ScrollBars As RichTextBoxScrollBars

        Protected Overrides ReadOnly Property WrapText As Boolean
            Get
                Return WordWrap OrElse Multiline
            End Get
        End Property

        ''' <summary>
        ''' Text that begins like RTF is reduced to its plain text through a RichTextBox, so the
        ''' cell shows no formatting, unlike the library's rich-text cell, which displays the
        ''' formatted text; if the RTF cannot be loaded, the raw string is shown.
        ''' </summary>
        Public Overrides Function Format(value As Object) As String
            Dim s As String = MyBase.Format(value)
            If s.StartsWith("{\rtf", StringComparison.Ordinal) Then
                Try
                    Using rtb As New RichTextBox()
                        rtb.Rtf = s
                        Return rtb.Text
                    End Using
                Catch
                End Try
            End If
            Return s
        End Function

        Protected Friend Overrides Function CreateEditor() As Control
            If [ReadOnly] Then Return Nothing
            Dim tb As New TextBox With {.BorderStyle = BorderStyle.None, .Multiline = Multiline, .WordWrap = WordWrap}
            If MaxLength > 0 Then tb.MaxLength = MaxLength
            Return tb
        End Function
    End Class

    Public Class NumberCellType
        Inherits BaseCellType
        Public Property DecimalPlaces As Integer = 2
        Public Property MaximumValue As Double = 99999999999999.0
        Public Property MinimumValue As Double = -99999999999999.0
        Public Property FixedPoint As Boolean = True
        Public Property Separator As String = ","
        Public Property ShowSeparator As Boolean

        Protected Overridable ReadOnly Property Prefix As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides Function Format(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Dim d As Double
            If Not Double.TryParse(Convert.ToString(value, CultureInfo.CurrentCulture), NumberStyles.Any, CultureInfo.CurrentCulture, d) Then Return Convert.ToString(value)
            Dim places As Integer = Math.Max(0, DecimalPlaces)
            Dim s As String
            If FixedPoint Then
                s = d.ToString(If(ShowSeparator, "N", "F") & places.ToString(), CultureInfo.CurrentCulture)
            Else
                s = Math.Round(d, places).ToString(If(ShowSeparator, "#,0." & New String("#"c, places), "0." & New String("#"c, places)), CultureInfo.CurrentCulture)
            End If
            If ShowSeparator AndAlso Separator <> "" AndAlso Separator <> CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator Then
                s = s.Replace(CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator, Separator)
            End If
            Return Prefix & s
        End Function

        Public Overrides Function Parse(text As String) As Object
            If String.IsNullOrEmpty(text) Then Return Nothing
            Dim t As String = If(String.IsNullOrEmpty(Prefix), text, text.Replace(Prefix, ""))
            If Separator <> "" Then t = t.Replace(Separator, "")
            Dim d As Double
            If Double.TryParse(t, NumberStyles.Any, CultureInfo.CurrentCulture, d) Then
                Return Math.Max(MinimumValue, Math.Min(MaximumValue, d))
            End If
            Return Nothing
        End Function
    End Class

    Public Class CurrencyCellType
        Inherits NumberCellType
        Public Property ShowCurrencySymbol As Boolean = True

        Protected Overrides ReadOnly Property Prefix As String
            Get
                Return If(ShowCurrencySymbol, CultureInfo.CurrentCulture.NumberFormat.CurrencySymbol, "")
            End Get
        End Property
    End Class

    ''' <summary>
    ''' CreateEditor is not overridden, so the cell is edited in the plain text box from
    ''' BaseCellType and Parse reads the typed text; the library's date-time cell has its own editor
    ''' with a drop-down calendar.
    ''' </summary>
    Public Class DateTimeCellType
        Inherits BaseCellType
        Public Property Calendar As Calendar
        Public Property CalendarSurroundingDaysColor As Color
        Public Property MaximumTime As TimeSpan = TimeSpan.FromDays(1).Subtract(TimeSpan.FromTicks(1))
        Public Property MinimumDate As Date = New Date(1, 1, 1)
        Public Property TimeDefault As Date
        Public Property DateTimeFormat As DateTimeFormat = DateTimeFormat.ShortDate
        Public Property UserDefinedFormat As String
        Public Property NullDisplay As String = ""
        Public Property EditorValue As DateTimeEditorValue

        Protected Overridable ReadOnly Property FormatPattern As String
            Get
                Select Case DateTimeFormat
                    Case DateTimeFormat.LongDate : Return CultureInfo.CurrentCulture.DateTimeFormat.LongDatePattern
                    Case DateTimeFormat.TimeOnly : Return CultureInfo.CurrentCulture.DateTimeFormat.LongTimePattern
                    Case DateTimeFormat.ShortDateWithTime : Return CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern & " " & CultureInfo.CurrentCulture.DateTimeFormat.LongTimePattern
                    Case DateTimeFormat.UserDefined, DateTimeFormat.Custom : If Not String.IsNullOrEmpty(UserDefinedFormat) Then Return UserDefinedFormat
                End Select
                Return CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
            End Get
        End Property

        Public Overrides Function Format(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return NullDisplay
            If TypeOf value Is Date Then Return CDate(value).ToString(FormatPattern, CultureInfo.CurrentCulture)
            If TypeOf value Is TimeSpan Then Return Date.MinValue.Add(CType(value, TimeSpan)).ToString(FormatPattern, CultureInfo.CurrentCulture)
            Dim d As Date
            Dim s As String = Convert.ToString(value)
            If s = "" Then Return NullDisplay
            If Date.TryParse(s, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d.ToString(FormatPattern, CultureInfo.CurrentCulture)
            Return s
        End Function

        Public Overrides Function Parse(text As String) As Object
            If String.IsNullOrEmpty(text) OrElse text = NullDisplay Then Return Nothing
            Dim d As Date
            If Date.TryParseExact(text, FormatPattern, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
            If Date.TryParse(text, CultureInfo.CurrentCulture, DateTimeStyles.None, d) Then Return d
            Return Nothing
        End Function
    End Class

    Public Class CheckBoxCellType
        Inherits BaseCellType
        Public Property Picture As New FarPoint.Win.CheckBoxPicture()
        Public Property TextAlign As FarPoint.Win.ButtonTextAlign = FarPoint.Win.ButtonTextAlign.TextRightPictLeft
        Public Property BackgroundImage As FarPoint.Win.Picture
        Public Property ThreeState As Boolean
        Public Property FocusRectangle As FarPoint.Win.FocusRectangle
        Public Property Caption As String

        ''' <summary>0 = unchecked, 1 = checked, 2 = indeterminate.</summary>
        Friend Shared Function StateOf(value As Object) As Integer
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return 0
            If TypeOf value Is Boolean Then Return If(CBool(value), 1, 0)
            Dim s As String = Convert.ToString(value).Trim()
            If s = "" Then Return 0
            If String.Equals(s, "True", StringComparison.OrdinalIgnoreCase) Then Return 1
            If String.Equals(s, "False", StringComparison.OrdinalIgnoreCase) Then Return 0
            Dim d As Double
            If Double.TryParse(s, d) Then Return If(d = 0, 0, If(d = 2, 2, 1))
            Return 0
        End Function

        Public Overrides Function Format(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            Select Case StateOf(value)
                Case 1 : Return "True"
                Case 2 : Return "Indeterminate"
                Case Else : Return "False"
            End Select
        End Function

        Public Overrides Function Parse(text As String) As Object
            If String.IsNullOrEmpty(text) Then Return Nothing
            Dim st As Integer = StateOf(text)
            If st = 2 AndAlso ThreeState Then Return 2
            Return st = 1
        End Function

        Protected Friend Overrides Function CreateEditor() As Control
            Return Nothing
        End Function

        Protected Friend Overrides ReadOnly Property ActsOnClick As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Friend Overrides Function OnClick(value As Object) As Object
            Dim st As Integer = StateOf(value)
            If ThreeState Then
                Return If(st = 0, CObj(1), If(st = 1, CObj(2), CObj(0)))
            End If
            Return st <> 1
        End Function

        Protected Friend Overrides Sub PaintCell(g As Graphics, r As Rectangle, value As Object, text As String, foreColor As Color, font As Font, hAlign As CellHorizontalAlignment, vAlign As CellVerticalAlignment, isActive As Boolean)
            Dim st As Integer = StateOf(value)
            Dim pic As Image = If(st = 1, Picture.True, If(st = 2, Picture.Indeterminate, Picture.False))
            Dim box As Integer = Math.Min(13, Math.Max(6, r.Height - 4))
            Dim cap As String = Caption
            Dim x As Integer
            If String.IsNullOrEmpty(cap) Then
                x = r.Left + (r.Width - box) \ 2
                If hAlign = CellHorizontalAlignment.Left Then x = r.Left + 2
                If hAlign = CellHorizontalAlignment.Right Then x = r.Right - box - 2
            ElseIf TextAlign = FarPoint.Win.ButtonTextAlign.TextLeftPictRight Then
                x = r.Right - box - 2
            Else
                x = r.Left + 2
            End If
            Dim y As Integer = r.Top + (r.Height - box) \ 2
            Dim boxRect As New Rectangle(x, y, box, box)
            If pic IsNot Nothing Then
                g.DrawImage(pic, x, r.Top + (r.Height - pic.Height) \ 2, pic.Width, pic.Height)
            Else
                ControlPaint.DrawCheckBox(g, boxRect, If(st = 1, ButtonState.Checked, If(st = 2, ButtonState.Checked Or ButtonState.Inactive, ButtonState.Normal)) Or ButtonState.Flat)
            End If
            If Not String.IsNullOrEmpty(cap) Then
                Dim tr As Rectangle = If(TextAlign = FarPoint.Win.ButtonTextAlign.TextLeftPictRight, New Rectangle(r.Left, r.Top, r.Width - box - 4, r.Height), New Rectangle(x + box + 2, r.Top, r.Right - x - box - 2, r.Height))
                DrawText(g, tr, cap, foreColor, font, CellHorizontalAlignment.Left, CellVerticalAlignment.Center, False, False)
            End If
        End Sub
    End Class

    Public Class ComboBoxCellType
        Inherits BaseCellType
        Public Property Items As String() = New String() {}
        Public Property Editable As Boolean
        Public Property AllowEditorVerticalAlign As Boolean
        Public Property ButtonAlign As FarPoint.Win.ButtonAlign

        Protected Friend Overrides Function CreateEditor() As Control
            Dim cb As New ComboBox With {.DropDownStyle = If(Editable, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList), .IntegralHeight = False}
            If Items IsNot Nothing Then cb.Items.AddRange(Items.Select(Function(s) CObj(If(s, ""))).ToArray())
            Return cb
        End Function

        Protected Friend Overrides Sub PaintCell(g As Graphics, r As Rectangle, value As Object, text As String, foreColor As Color, font As Font, hAlign As CellHorizontalAlignment, vAlign As CellVerticalAlignment, isActive As Boolean)
            Dim bw As Integer = If(isActive, Math.Min(16, r.Width \ 3), 0)
            If bw > 0 Then
                Dim br As Rectangle = If(ButtonAlign = FarPoint.Win.ButtonAlign.Left, New Rectangle(r.Left, r.Top, bw, r.Height), New Rectangle(r.Right - bw - 1, r.Top, bw, r.Height - 1))
                ControlPaint.DrawComboButton(g, br, ButtonState.Flat)
                If ButtonAlign = FarPoint.Win.ButtonAlign.Left Then r = New Rectangle(r.Left + bw, r.Top, r.Width - bw, r.Height) Else r = New Rectangle(r.Left, r.Top, r.Width - bw, r.Height)
            End If
            DrawText(g, r, text, foreColor, font, hAlign, vAlign, False, False)
        End Sub
    End Class

    Public Class ButtonCellType
        Inherits BaseCellType
        Public Property Text As String
        Public Property ButtonColor As Color = SystemColors.Control
        Public Property ButtonColor2 As Color
        Public Property TextColor As Color = SystemColors.ControlText

        Protected Friend Overrides Function CreateEditor() As Control
            Return Nothing
        End Function

        Protected Friend Overrides ReadOnly Property ActsOnClick As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Friend Overrides Sub PaintCell(g As Graphics, r As Rectangle, value As Object, text As String, foreColor As Color, font As Font, hAlign As CellHorizontalAlignment, vAlign As CellVerticalAlignment, isActive As Boolean)
            Dim br As New Rectangle(r.Left + 1, r.Top + 1, Math.Max(1, r.Width - 3), Math.Max(1, r.Height - 3))
            Using b As New SolidBrush(If(ButtonColor.IsEmpty, SystemColors.Control, ButtonColor))
                g.FillRectangle(b, br)
            End Using
            ControlPaint.DrawBorder3D(g, br, Border3DStyle.Raised)
            Dim cap As String = If(String.IsNullOrEmpty(Me.Text), text, Me.Text)
            DrawText(g, br, cap, If(TextColor.IsEmpty, foreColor, TextColor), font, CellHorizontalAlignment.Center, CellVerticalAlignment.Center, False, False)
        End Sub
    End Class

    Public Class ImageCellType
        Inherits BaseCellType
        Public Property Style As FarPoint.Win.RenderStyle
        Public Property TransparencyColor As Color
        Public Property TransparencyTolerance As Integer

        Public Overrides Function Format(value As Object) As String
            If TypeOf value Is Image Then Return ""
            Return MyBase.Format(value)
        End Function

        Protected Friend Overrides Function CreateEditor() As Control
            Return Nothing
        End Function

        Protected Friend Overrides Sub PaintCell(g As Graphics, r As Rectangle, value As Object, text As String, foreColor As Color, font As Font, hAlign As CellHorizontalAlignment, vAlign As CellVerticalAlignment, isActive As Boolean)
            Dim img As Image = TryCast(value, Image)
            If img Is Nothing AndAlso TypeOf value Is Byte() Then
                Try
                    img = Image.FromStream(New IO.MemoryStream(CType(value, Byte())))
                Catch
                End Try
            End If
            If img Is Nothing Then Return
            Dim h As FarPoint.Win.HorizontalAlignment = If(hAlign = CellHorizontalAlignment.Left, FarPoint.Win.HorizontalAlignment.Left, If(hAlign = CellHorizontalAlignment.Right, FarPoint.Win.HorizontalAlignment.Right, FarPoint.Win.HorizontalAlignment.Center))
            Dim v As FarPoint.Win.VerticalAlignment = If(vAlign = CellVerticalAlignment.Top, FarPoint.Win.VerticalAlignment.Top, If(vAlign = CellVerticalAlignment.Bottom, FarPoint.Win.VerticalAlignment.Bottom, FarPoint.Win.VerticalAlignment.Center))
            Dim p As New FarPoint.Win.Picture(img, Style, TransparencyColor, TransparencyTolerance, h, v)
            p.Paint(g, r)
        End Sub
    End Class

    Public Class EmptyCellType
        Inherits BaseCellType

        Public Overrides Function Format(value As Object) As String
            Return ""
        End Function

        Protected Friend Overrides Function CreateEditor() As Control
            Return Nothing
        End Function

        Protected Friend Overrides Sub PaintCell(g As Graphics, r As Rectangle, value As Object, text As String, foreColor As Color, font As Font, hAlign As CellHorizontalAlignment, vAlign As CellVerticalAlignment, isActive As Boolean)
        End Sub
    End Class

    Public Class ColorPickerCellType
        Inherits BaseCellType
        Public Property BoxWidth As Integer = -1
        Public Property Caption As String
        Public Property Style As ColorPickerStyle
        Public Property UnknownText As String = ""
        Public Property AllowFullOpen As Boolean = True
        Public Property DropDown As Boolean = True

        Public Overrides Function Format(value As Object) As String
            If TypeOf value Is Color Then
                Dim c As Color = CType(value, Color)
                Return If(c.IsNamedColor, c.Name, String.Format("{0}, {1}, {2}", c.R, c.G, c.B))
            End If
            If value Is Nothing Then Return UnknownText
            Return MyBase.Format(value)
        End Function

        Protected Friend Overrides Function CreateEditor() As Control
            Return Nothing
        End Function

        Protected Friend Overrides ReadOnly Property ActsOnClick As Boolean
            Get
                Return True
            End Get
        End Property

        Protected Friend Overrides Function OnClick(value As Object) As Object
            Using dlg As New ColorDialog With {.AllowFullOpen = AllowFullOpen}
                If TypeOf value Is Color Then dlg.Color = CType(value, Color)
                If dlg.ShowDialog() = DialogResult.OK Then Return dlg.Color
            End Using
            Return value
        End Function

        Protected Friend Overrides Sub PaintCell(g As Graphics, r As Rectangle, value As Object, text As String, foreColor As Color, font As Font, hAlign As CellHorizontalAlignment, vAlign As CellVerticalAlignment, isActive As Boolean)
            Dim bw As Integer = If(BoxWidth > 0, BoxWidth, r.Height - 4)
            If TypeOf value Is Color Then
                Using b As New SolidBrush(CType(value, Color))
                    g.FillRectangle(b, r.Left + 2, r.Top + 2, bw, r.Height - 5)
                End Using
                g.DrawRectangle(Pens.Gray, r.Left + 2, r.Top + 2, bw, r.Height - 5)
            End If
            DrawText(g, New Rectangle(r.Left + bw + 4, r.Top, Math.Max(0, r.Width - bw - 4), r.Height), If(Caption, text), foreColor, font, CellHorizontalAlignment.Left, vAlign, False, False)
        End Sub
    End Class

    Public Class FilterBarCellType
        Inherits BaseCellType
        Public Property FormatString As String

        Protected Friend Overrides Function CreateEditor() As Control
            Return Nothing
        End Function
    End Class

End Namespace
