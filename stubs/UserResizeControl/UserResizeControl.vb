' Stand-in for the UserResizeControl component: a control placed on a form (docked Fill, disabled,
' at the back) that, when UseCtrlResize is on, resizes and moves every control of Parent_Form in
' proportion to the form's client size against TopLevelSize, the size the form was designed at.
' Written from what its callers set.

Namespace UserResizeControl

    Public Class UserResizeControl
        Inherits UserControl

        Private _form As Form
        Private _captured As Boolean
        Private _base As SizeF
        Private ReadOnly _original As New Dictionary(Of Control, Layout)()

        Public Sub New()
            ' It lies behind the form's controls and lets the form's background show through.
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.Transparent
        End Sub

        ' A control's bounds and font at the design size.
        Private NotInheritable Class Layout
            Public Bounds As Rectangle
            Public FontSize As Single
        End Class

        ''' <summary>The form whose controls are resized.</summary>
        Public Property Parent_Form As Form
            Get
                Return _form
            End Get
            Set(value As Form)
                If _form Is value Then Return
                If _form IsNot Nothing Then
                    RemoveHandler _form.Load, AddressOf Form_Load
                    RemoveHandler _form.Resize, AddressOf Form_Resize
                End If
                _form = value
                _captured = False
                _original.Clear()
                If _form IsNot Nothing Then
                    AddHandler _form.Load, AddressOf Form_Load
                    AddHandler _form.Resize, AddressOf Form_Resize
                End If
            End Set
        End Property

        ''' <summary>The client size of the form at design time; the base of the proportions.</summary>
        Public Property TopLevelSize As Size

        ''' <summary>When True the controls follow the form's size.</summary>
        Public Property UseCtrlResize As Boolean

        ''' <summary>When True a text box selects all its text when it gets the focus.</summary>
        Public Property _SelectAllOption As Boolean

        ''' <summary>Kept only: every caller sets False (combo boxes keep their drop-down width).</summary>
        Public Property _Combobox_DropDownWidth As Boolean

        ''' <summary>Kept only: every caller sets False (the grid's combo cells keep their width).</summary>
        Public Property _Spread_DropDownWidth As Boolean

        ''' <summary>Kept only: every caller sets False (text lengths stay counted in characters).</summary>
        Public Property _MaxLength_Replace_ToByte As Boolean

        Private Sub Form_Load(sender As Object, e As EventArgs)
            CaptureLayout()
            Apply()
        End Sub

        Private Sub Form_Resize(sender As Object, e As EventArgs)
            If _captured Then Apply()
        End Sub

        ' Records the design bounds of every control on the form and hooks the options.
        Private Sub CaptureLayout()
            If _form Is Nothing OrElse _captured Then Return
            _captured = True
            If TopLevelSize.Width <= 0 OrElse TopLevelSize.Height <= 0 Then TopLevelSize = _form.ClientSize
            ' The design size as the controls now stand: the form may have scaled them for the
            ' screen's DPI or font (AutoScaleMode) since it was designed.
            Dim fx As Single = 1.0F, fy As Single = 1.0F
            If _form.AutoScaleMode <> AutoScaleMode.None AndAlso _form.AutoScaleDimensions.Width > 0 AndAlso _form.AutoScaleDimensions.Height > 0 Then
                fx = _form.CurrentAutoScaleDimensions.Width / _form.AutoScaleDimensions.Width
                fy = _form.CurrentAutoScaleDimensions.Height / _form.AutoScaleDimensions.Height
            End If
            _base = New SizeF(TopLevelSize.Width * fx, TopLevelSize.Height * fy)
            CaptureChildren(_form)
        End Sub

        Private Sub CaptureChildren(parent As Control)
            For Each c As Control In parent.Controls
                If c Is Me Then Continue For
                _original(c) = New Layout With {.Bounds = c.Bounds, .FontSize = c.Font.Size}
                If _SelectAllOption AndAlso TypeOf c Is TextBoxBase Then
                    AddHandler c.Enter, AddressOf TextBox_Enter
                End If
                ' The inside of a user control is laid out by the control itself.
                If Not TypeOf c Is UserControl Then CaptureChildren(c)
            Next
        End Sub

        ' Puts every recorded control at its design bounds times the form's size ratio.
        Private Sub Apply()
            If Not UseCtrlResize OrElse _form Is Nothing OrElse _form.WindowState = FormWindowState.Minimized Then Return
            Dim client As Size = _form.ClientSize
            If client.Width <= 0 OrElse client.Height <= 0 Then Return
            If _base.Width <= 0 OrElse _base.Height <= 0 Then Return
            Dim rx As Double = client.Width / _base.Width
            Dim ry As Double = client.Height / _base.Height
            Dim rf As Double = Math.Min(rx, ry)

            _form.SuspendLayout()
            Try
                For Each pair In _original
                    Dim c As Control = pair.Key
                    If c.IsDisposed Then Continue For
                    Dim b As Rectangle = pair.Value.Bounds
                    Dim nb As New Rectangle(CInt(b.X * rx), CInt(b.Y * ry), CInt(b.Width * rx), CInt(b.Height * ry))
                    Select Case c.Dock
                        Case DockStyle.None
                            c.Bounds = nb
                        Case DockStyle.Top, DockStyle.Bottom
                            c.Height = nb.Height
                        Case DockStyle.Left, DockStyle.Right
                            c.Width = nb.Width
                    End Select
                    Dim size As Single = CSng(pair.Value.FontSize * rf)
                    If size > 1 AndAlso Math.Abs(c.Font.Size - size) > 0.05 Then
                        c.Font = New Font(c.Font.FontFamily, size, c.Font.Style, c.Font.Unit, c.Font.GdiCharSet)
                    End If
                Next
            Finally
                _form.ResumeLayout(True)
            End Try
        End Sub

        Private Sub TextBox_Enter(sender As Object, e As EventArgs)
            Dim tb = DirectCast(sender, TextBoxBase)
            ' Deferred, so a mouse click that gave the focus does not undo the selection.
            tb.BeginInvoke(New MethodInvoker(AddressOf tb.SelectAll))
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Parent_Form = Nothing
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
