' Stand-in for the DevExpress wait indicator (DevExpress.XtraWaitForm.ProgressPanel): a panel
' that shows its caption and text with a turning mark while it is visible.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils

Namespace DevExpress.XtraWaitForm

    Public Class ProgressPanel
        Inherits Control

        Private ReadOnly _appearance As New AppearanceObject()
        Private ReadOnly _appearanceCaption As New AppearanceObject()
        Private ReadOnly _timer As New Timer() With {.Interval = 100}
        Private _step As Integer
        Private _caption As String = "Please Wait"

        Public Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
            _appearance.Bind(Me)
            AddHandler _appearanceCaption.Changed, Sub() Invalidate()
            AddHandler _timer.Tick, Sub()
                                        _step = (_step + 1) Mod 8
                                        Invalidate()
                                    End Sub
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property

        Public ReadOnly Property AppearanceCaption As AppearanceObject
            Get
                Return _appearanceCaption
            End Get
        End Property

        ''' <summary>
        ''' LookAndFeel is created here but never read, so no skin reaches the panel, unlike
        ''' DevExpress, where it selects the skin the panel is painted with; AllowHtmlTextInToolTip
        ''' is likewise only stored.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()
        Public Property AllowHtmlTextInToolTip As DefaultBoolean
        Public Property AnimationToTextDistance As Integer = 6
        Public Property ImageHorzOffset As Integer

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            Invalidate()
        End Sub

        Protected Overrides Sub OnVisibleChanged(e As EventArgs)
            MyBase.OnVisibleChanged(e)
            _timer.Enabled = Visible
        End Sub

        ''' <summary>
        ''' The turning mark here is eight small dots in ForeColor, with one lit per timer tick,
        ''' rather than the skin's animated image that DevExpress draws.
        ''' </summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Dim r As Integer = Math.Min(12, Math.Max(4, Height \ 3))
            Dim cx As Integer = 8 + ImageHorzOffset + r
            Dim cy As Integer = Height \ 2
            For i = 0 To 7
                Dim a As Double = Math.PI * 2 * i / 8
                Dim alpha As Integer = If(i = _step, 255, 70)
                Using b As New SolidBrush(Color.FromArgb(alpha, ForeColor))
                    g.FillEllipse(b, CSng(cx + Math.Cos(a) * r - 2), CSng(cy + Math.Sin(a) * r - 2), 4.0F, 4.0F)
                End Using
            Next
            Dim x As Integer = cx + r + AnimationToTextDistance
            Dim capFont As Font = If(_appearanceCaption.EffectiveFont(Font), Font)
            Dim capColor As Color = If(_appearanceCaption.ForeColor.IsEmpty, ForeColor, _appearanceCaption.ForeColor)
            Dim capH As Integer = TextRenderer.MeasureText(g, "Ag", capFont).Height
            Dim textH As Integer = If(String.IsNullOrEmpty(Text), 0, TextRenderer.MeasureText(g, "Ag", Font).Height)
            Dim y As Integer = (Height - capH - textH) \ 2
            TextRenderer.DrawText(g, _caption, capFont, New Point(x, y), capColor)
            If textH > 0 Then TextRenderer.DrawText(g, Text, Font, New Point(x, y + capH), ForeColor)
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _timer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
