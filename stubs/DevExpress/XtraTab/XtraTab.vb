' Stand-in for the DevExpress tab control (DevExpress.XtraTab): a TabControl whose page and
' header appearances are put on the pages.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils

Namespace DevExpress.XtraTab

    ''' <summary>Appearances of a tab header and page.</summary>
    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject()
        Public ReadOnly Property HeaderActive As New AppearanceObject()
        Public ReadOnly Property PageClient As New AppearanceObject()
    End Class

    Public Class XtraTabPage
        Inherits TabPage

        Public Sub New()
            UseVisualStyleBackColor = False
            Appearance.PageClient.Bind(Me)
        End Sub

        Public ReadOnly Property Appearance As New PageAppearance()
    End Class

    ''' <summary>The page left (PrevPage) and the page now selected (Page).</summary>
    Public Class TabPageChangedEventArgs
        Inherits EventArgs

        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            Me.PrevPage = prevPage
            Me.Page = page
        End Sub

        Public ReadOnly Property PrevPage As XtraTabPage
        Public ReadOnly Property Page As XtraTabPage
    End Class

    Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As TabPageChangedEventArgs)

    ''' <summary>Tab headers are drawn by the control so header appearances show.</summary>
    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        Private ReadOnly _appearance As New AppearanceObject()
        Private _headerAutoFill As DefaultBoolean = DefaultBoolean.Default
        Private _lastPage As XtraTabPage

        ''' <summary>Raised when another page becomes the selected one.</summary>
        Public Event SelectedPageChanged As TabPageChangedEventHandler

        Public Sub New()
            _appearance.Bind(Me)
            DrawMode = TabDrawMode.OwnerDrawFixed
            AddHandler AppearancePage.Header.Changed, Sub() Invalidate()
            AddHandler AppearancePage.HeaderActive.Changed, Sub() Invalidate()
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property

        Public ReadOnly Property AppearancePage As New PageAppearance()
        ''' <summary>
        ''' LookAndFeel is only stored in this stub, while in DevExpress it picks the skin used to
        ''' paint the tabs and pages.
        ''' </summary>
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        ''' <summary>True: the tabs share the whole width of the control.</summary>
        Public Property HeaderAutoFill As DefaultBoolean
            Get
                Return _headerAutoFill
            End Get
            Set(value As DefaultBoolean)
                _headerAutoFill = value
                ResizeTabs()
            End Set
        End Property

        Private Sub ResizeTabs()
            If _headerAutoFill = DefaultBoolean.True AndAlso TabCount > 0 Then
                SizeMode = TabSizeMode.Fixed
                ItemSize = New Size(Math.Max(20, (Width - 4) \ TabCount), Math.Max(ItemSize.Height, Font.Height + 8))
            ElseIf SizeMode = TabSizeMode.Fixed Then
                SizeMode = TabSizeMode.Normal
            End If
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            Dim page = SelectedTabPage
            If page Is _lastPage Then Return
            Dim prev = _lastPage
            _lastPage = page
            RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(prev, page))
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If _headerAutoFill = DefaultBoolean.True Then ResizeTabs()
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If _headerAutoFill = DefaultBoolean.True Then ResizeTabs()
        End Sub

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            MyBase.OnDrawItem(e)
            If e.Index < 0 OrElse e.Index >= TabCount Then Return
            Dim page As TabPage = TabPages(e.Index)
            Dim active As Boolean = e.Index = SelectedIndex
            Dim app As AppearanceObject = AppearancePage.Header
            ' Only the page's own Header font is used here, and its header colours are ignored,
            ' whereas DevExpress lets a page's Header appearance colour its own tab.
            Dim own = TryCast(page, XtraTabPage)
            Dim back As Color = If(active AndAlso Not AppearancePage.HeaderActive.BackColor.IsEmpty, AppearancePage.HeaderActive.BackColor,
                                   If(app.BackColor.IsEmpty, SystemColors.Control, app.BackColor))
            Dim font As Font = If(app.EffectiveFont(If(own?.Appearance.Header.EffectiveFont(Me.Font), Me.Font)), Me.Font)
            If active Then font = If(AppearancePage.HeaderActive.EffectiveFont(font), font)
            Dim fore As Color = If(active AndAlso Not AppearancePage.HeaderActive.ForeColor.IsEmpty, AppearancePage.HeaderActive.ForeColor,
                                   If(app.ForeColor.IsEmpty, ForeColor, app.ForeColor))
            Using b As New SolidBrush(back)
                e.Graphics.FillRectangle(b, e.Bounds)
            End Using
            TextRenderer.DrawText(e.Graphics, page.Text, font, e.Bounds, fore, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
