' Stands in for DevComponents DotNetBar's form-level pieces: OfficeForm / RibbonForm (plain WinForms forms),
' StyleManager (keeps the chosen style), MessageBoxEx, ToastNotification (a short-lived message over a control),
' DesktopAlertWindow (a small alert window at a screen corner) and DotNetBarManager (keeps its dock sites).
Imports System.ComponentModel

Namespace DevComponents.DotNetBar

    ''' <summary>Office-styled form: a Form with the glass switch kept.</summary>
    Public Class OfficeForm
        Inherits Form
        ''' <summary>
        ''' EnableGlass is only kept here, and the form is a plain WinForms form, whereas
        ''' DotNetBar's OfficeForm paints its own Office-styled frame.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
        Public Property EnableGlass As Boolean = True
    End Class

    ''' <summary>Ribbon form: a Form.</summary>
    Public Class RibbonForm
        Inherits OfficeForm
    End Class

    ''' <summary>Keeps the application-wide style settings given in the designer.</summary>
    Public Class StyleManager
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        ''' <summary>
        ''' These settings are only stored and nothing applies them, unlike DotNetBar's
        ''' StyleManager, which restyles the application's forms and controls.
        ''' </summary>
        Public Property ManagerStyle As eStyle
        Public Property ManagerColorTint As Color
        Public Property MetroColorParameters As Metro.ColorTables.MetroColorGeneratorParameters
    End Class

    ''' <summary>Message box: shows a WinForms message box.</summary>
    Public NotInheritable Class MessageBoxEx
        Private Sub New()
        End Sub
        Public Shared Function Show(text As String) As DialogResult
            ' This shows a plain WinForms message box rather than DotNetBar's own styled one.
            Return MessageBox.Show(text)
        End Function
    End Class

    ''' <summary>A short message shown over a control that closes by itself.</summary>
    Public NotInheritable Class ToastNotification
        Private Sub New()
        End Sub

        Public Shared Sub Show(parent As Control, message As String, position As eToastPosition)
            Show(parent, message, Nothing, 2000, eToastGlowColor.None, position)
        End Sub

        Public Shared Sub Show(parent As Control, message As String, image As Image, timeoutMilliseconds As Integer,
                               glowColor As eToastGlowColor, position As eToastPosition)
            If parent Is Nothing OrElse parent.IsDisposed Then Return
            Dim lbl As New Label With {
                .AutoSize = True,
                .Text = If(message, "").Trim(ControlChars.Cr, ControlChars.Lf),
                .BackColor = Color.FromArgb(64, 64, 64),
                .ForeColor = Color.White,
                .Padding = New System.Windows.Forms.Padding(12),
                .Font = New Font(parent.Font.FontFamily, parent.Font.Size + 1.0F, FontStyle.Bold),
                .BorderStyle = BorderStyle.FixedSingle,
                .Image = image}
            parent.Controls.Add(lbl)
            Dim sz = lbl.PreferredSize
            ' The label is always centred over parent, and the position and glowColor arguments
            ' are ignored in this stub, while DotNetBar places its toast by eToastPosition.
            lbl.Location = New Point(Math.Max(0, (parent.ClientSize.Width - sz.Width) \ 2),
                                     Math.Max(0, (parent.ClientSize.Height - sz.Height) \ 2))
            lbl.BringToFront()
            Dim t As New Timer With {.Interval = Math.Max(500, timeoutMilliseconds)}
            AddHandler t.Tick, Sub()
                                   t.Stop() : t.Dispose()
                                   If Not lbl.IsDisposed Then
                                       If lbl.Parent IsNot Nothing Then lbl.Parent.Controls.Remove(lbl)
                                       lbl.Dispose()
                                   End If
                               End Sub
            t.Start()
        End Sub
    End Class

    ''' <summary>Keeps the dock sites and shortcuts the designer gives it.</summary>
    Public Class DotNetBarManager
        Inherits Component
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public ReadOnly Property AutoDispatchShortcuts As New List(Of eShortcut)
        Public Property BottomDockSite As DockSite
        Public Property LeftDockSite As DockSite
        Public Property RightDockSite As DockSite
        Public Property TopDockSite As DockSite
        Public Property ToolbarBottomDockSite As DockSite
        Public Property ToolbarLeftDockSite As DockSite
        Public Property ToolbarRightDockSite As DockSite
        Public Property ToolbarTopDockSite As DockSite
        Public Property EnableFullSizeDock As Boolean
        Public Property LicenseKey As String
        Public Property ParentForm As Form
        Public Property Style As eDotNetBarStyle
    End Class

End Namespace

Namespace DevComponents.DotNetBar.Controls

    ''' <summary>A small alert window shown at a corner of the screen.</summary>
    Public Class DesktopAlertWindow
        Inherits Form
        Private ReadOnly _label As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft, .Padding = New System.Windows.Forms.Padding(8)}
        Private ReadOnly _close As New Button With {.Text = "X", .Dock = DockStyle.Right, .Width = 24, .FlatStyle = FlatStyle.Flat}
        Private _timer As Timer

        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            TopMost = True
            StartPosition = FormStartPosition.Manual
            Size = New Size(320, 90)
            Controls.Add(_label)
            Controls.Add(_close)
            AddHandler _close.Click, Sub() Close()
            AddHandler _label.Click, Sub() Close()
        End Sub

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                _label.Text = value
            End Set
        End Property

        Public Property CloseButtonVisible As Boolean
            Get
                Return _close.Visible
            End Get
            Set(value As Boolean)
                _close.Visible = value
            End Set
        End Property
        Public Property Symbol As String
        Public Property SymbolSet As eSymbolSet
        Public Property SymbolColor As Color
        Public Property AlertPosition As eAlertPosition
        Public Property AlertId As Integer
        Public Property AutoClose As Boolean = True
        Public Property AutoCloseTimeOut As Integer = 6

        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            Dim wa = Screen.PrimaryScreen.WorkingArea
            ' The window always opens at the top-left of the primary screen's working area, and
            ' AlertPosition and the symbol settings are only stored, while DotNetBar's desktop
            ' alert is placed by AlertPosition.
            Location = New Point(wa.Left + 8, wa.Top + 8)
            If AutoClose AndAlso AutoCloseTimeOut > 0 Then
                _timer = New Timer With {.Interval = AutoCloseTimeOut * 1000}
                AddHandler _timer.Tick, Sub()
                                            _timer.Stop()
                                            Close()
                                        End Sub
                _timer.Start()
            End If
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing AndAlso _timer IsNot Nothing Then _timer.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
