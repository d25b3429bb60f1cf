' Stand-in for the maker's control library (cspControls): the small controls the screens place
' (button, labelled text box, fly-out panel, drop-down host, clipboard monitor) and the style
' helper objects their designer code sets (Border, BackgroundStyle, ButtonCustom ...).
Imports System.ComponentModel

Namespace cspControls.Enums
    ''' <summary>Where a drop-down opens relative to its target control.</summary>
    Public Enum PopupPosition
        LeftBottom
        RightBottom
        LeftTop
        RightTop
    End Enum
End Namespace

Namespace cspControls

    ''' <summary>Look settings a designer assigns (Class, CornerType ...); kept, not drawn.</summary>
    Public Class CtlElementStyle
        Public Property [Class] As String = ""
        Public Property CornerType As Object
        Public Property TextAlignment As Object
        Public Property BackColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
    End Class

    ''' <summary>A small button inside an input box (search, clear, drop-down).</summary>
    Public Class CtlInputButton
        Private _visible As Boolean
        Private _text As String = ""
        Private _symbol As String = ""
        Friend Changed As Action
        Public Property Symbol As String
            Get
                Return _symbol
            End Get
            Set(value As String)
                _symbol = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property SymbolColor As Color = Color.Empty
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
                Changed?.Invoke()
            End Set
        End Property
        Public Property Enabled As Boolean = True
        Public Property Tooltip As String = ""
        ''' <summary>Caption shown on the real button: the text, or a plain sign for the symbol.</summary>
        Friend Function Caption(defaultCaption As String) As String
            If _text <> "" Then Return _text
            Return defaultCaption
        End Function
    End Class

    ''' <summary>Push button with the look settings the screens assign (colour table, style, shape, symbol).</summary>
    Public Class ButtonXP
        Inherits Button
        Public Property ColorTable As Object
        Public Property Style As Object
        Public Property Shape As Object
        Public Property Symbol As String = ""
        Public Property SymbolSize As Single
        Public Property SymbolColor As Color = Color.Empty
        Public Property TextColor As Color
            Get
                Return ForeColor
            End Get
            Set(value As Color)
                ForeColor = value
            End Set
        End Property
    End Class

    ''' <summary>A caption label on the left and a text box filling the rest.</summary>
    Public Class LabeldTextBox
        Inherits UserControl
        Private ReadOnly lbl As New Label With {.Dock = DockStyle.Left, .TextAlign = ContentAlignment.MiddleLeft, .AutoSize = False, .Width = 60}
        Private ReadOnly txt As New TextBox With {.Dock = DockStyle.Fill}

        Public Sub New()
            Controls.Add(txt)
            Controls.Add(lbl)
            Height = 21
            AddHandler txt.TextChanged, Sub(s, e) OnTextChanged(e)
        End Sub

        <Browsable(True), DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)>
        Public Overrides Property Text As String
            Get
                Return txt.Text
            End Get
            Set(value As String)
                txt.Text = If(value, "")
            End Set
        End Property
        Public Property LabelText As String
            Get
                Return lbl.Text
            End Get
            Set(value As String)
                lbl.Text = value
            End Set
        End Property
        Public Property LabelWidth As Integer
            Get
                Return lbl.Width
            End Get
            Set(value As Integer)
                lbl.Width = value
            End Set
        End Property
        Public Property LabelFont As Font
            Get
                Return lbl.Font
            End Get
            Set(value As Font)
                lbl.Font = value
            End Set
        End Property
        Public Property LabelForeColor As Color
            Get
                Return lbl.ForeColor
            End Get
            Set(value As Color)
                lbl.ForeColor = value
            End Set
        End Property
        Public Property LabelBackColor As Color
            Get
                Return lbl.BackColor
            End Get
            Set(value As Color)
                lbl.BackColor = value
            End Set
        End Property
        Public Property TextFont As Font
            Get
                Return txt.Font
            End Get
            Set(value As Font)
                txt.Font = value
            End Set
        End Property
        Public Property TextForeColor As Color
            Get
                Return txt.ForeColor
            End Get
            Set(value As Color)
                txt.ForeColor = value
            End Set
        End Property
        Public Property TextBackColor As Color
            Get
                Return txt.BackColor
            End Get
            Set(value As Color)
                txt.BackColor = value
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return txt.ReadOnly
            End Get
            Set(value As Boolean)
                txt.ReadOnly = value
            End Set
        End Property
    End Class

    ''' <summary>A panel that opens next to its target control when the target is clicked, and closes on the next click.</summary>
    Public Class UserFlyOutPanel
        Inherits Panel
        Private _target As Control

        Public Property TargetControl As Control
            Get
                Return _target
            End Get
            Set(value As Control)
                If _target IsNot Nothing Then RemoveHandler _target.Click, AddressOf TargetClicked
                _target = value
                If _target IsNot Nothing Then AddHandler _target.Click, AddressOf TargetClicked
            End Set
        End Property

        Private Sub TargetClicked(sender As Object, e As EventArgs)
            If Visible Then
                Visible = False
                Exit Sub
            End If
            If Parent IsNot Nothing AndAlso _target.Parent IsNot Nothing Then
                Dim p = Parent.PointToClient(_target.Parent.PointToScreen(New Point(_target.Left, _target.Bottom)))
                Location = p
            End If
            Visible = True
            BringToFront()
        End Sub
    End Class

    ''' <summary>Shows a content control in a drop-down below its target control.</summary>
    Public Class ToolStripDropDownControl
        Inherits Component
        Private _dropDown As ToolStripDropDown
        Private _content As Control

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property TargetControl As Control
        Public Property PopPosition As Enums.PopupPosition = Enums.PopupPosition.LeftBottom
        Public Property Content As Control
            Get
                Return _content
            End Get
            Set(value As Control)
                _content = value
                _dropDown = Nothing
            End Set
        End Property

        Public Sub Show()
            If _content Is Nothing Then Exit Sub
            If _dropDown Is Nothing Then
                _dropDown = New ToolStripDropDown With {.Padding = Padding.Empty, .Font = _content.Font}
                _content.Visible = True
                _content.Location = Point.Empty
                _content.Size = ContentSize(_content)
                _dropDown.Items.Add(New ToolStripControlHost(_content) With {.Margin = Padding.Empty, .Padding = Padding.Empty, .AutoSize = False, .Size = _content.Size})
            End If
            If TargetControl Is Nothing Then
                _dropDown.Show(Cursor.Position)
                Exit Sub
            End If
            Dim x As Integer = 0, y As Integer = TargetControl.Height
            Select Case PopPosition
                Case Enums.PopupPosition.RightBottom : x = TargetControl.Width - _content.Width
                Case Enums.PopupPosition.LeftTop : y = -_content.Height
                Case Enums.PopupPosition.RightTop : x = TargetControl.Width - _content.Width : y = -_content.Height
            End Select
            ' Kept on the screen, as a drop-down is.
            Dim area = Screen.FromControl(TargetControl).WorkingArea
            Dim p = TargetControl.PointToScreen(New Point(x, y))
            _dropDown.Show(New Point(Math.Max(area.Left, Math.Min(p.X, area.Right - _content.Width)), Math.Max(area.Top, Math.Min(p.Y, area.Bottom - _content.Height))))
        End Sub

        Public Sub Hide()
            _dropDown?.Close()
        End Sub

        ' The drop-down (and the content it holds) goes with the form that owns this component.
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _dropDown?.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        ''' <summary>The size that holds <paramref name="c"/> and every control inside it (its controls may be laid out past it).</summary>
        Private Shared Function ContentSize(c As Control) As Size
            Dim w = c.ClientSize.Width, h = c.ClientSize.Height
            For Each child As Control In c.Controls
                Dim s = ContentSize(child)
                w = Math.Max(w, child.Left + s.Width) : h = Math.Max(h, child.Top + s.Height)
            Next
            Return New Size(w + c.Width - c.ClientSize.Width, h + c.Height - c.ClientSize.Height)
        End Function
    End Class

    Public Class ClipboardChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property DataObject As IDataObject
        Public Sub New(data As IDataObject)
            DataObject = data
        End Sub
    End Class

    ''' <summary>Raises ClipboardChanged when the clipboard's text changes (checked twice a second while the control exists).</summary>
    Public Class ClipboardMonitor
        Inherits Control
        Private WithEvents tmr As New Timer With {.Interval = 500}
        Private _last As String

        Public Event ClipboardChanged As EventHandler(Of ClipboardChangedEventArgs)

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            _last = ReadText()
            tmr.Start()
        End Sub
        Protected Overrides Sub OnHandleDestroyed(e As EventArgs)
            tmr.Stop()
            MyBase.OnHandleDestroyed(e)
        End Sub

        Private Shared Function ReadText() As String
            Try
                If Clipboard.ContainsText() Then Return Clipboard.GetText()
            Catch
            End Try
            Return Nothing
        End Function

        Private Sub tmr_Tick(sender As Object, e As EventArgs) Handles tmr.Tick
            Dim now = ReadText()
            If now Is Nothing OrElse now = _last Then Exit Sub
            _last = now
            Dim data As IDataObject = Nothing
            Try
                data = Clipboard.GetDataObject()
            Catch
            End Try
            If data IsNot Nothing Then RaiseEvent ClipboardChanged(Me, New ClipboardChangedEventArgs(data))
            _last = ReadText()
        End Sub
    End Class
End Namespace
