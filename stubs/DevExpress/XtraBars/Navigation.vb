' Stand-in for the DevExpress navigation containers (DevExpress.XtraBars.Navigation): TabPane is a
' tab control of pages; NavigationFrame shows one page at a time with no tabs.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils

Namespace DevExpress.XtraBars.Navigation

    ''' <summary>A page of a TabPane or NavigationFrame.</summary>
    Public Class NavigationPageBase
        Inherits TabPage

        ''' <summary>
        ''' Pages are ordinary WinForms tab pages, so TabPane shows the standard tab strip instead
        ''' of DevExpress's skinned tab buttons, and AppearanceButton and LookAndFeel are only
        ''' stored.
        ''' </summary>
        Private ReadOnly _appearance As New AppearanceObject()

        Public Sub New()
            UseVisualStyleBackColor = False
            _appearance.Bind(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property

        ''' <summary>The tab's text.</summary>
        Public Property Caption As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property
    End Class

    Public Class TabNavigationPage
        Inherits NavigationPageBase
    End Class

    Public Class NavigationPage
        Inherits NavigationPageBase
    End Class

    Public Class SelectedPageChangedEventArgs
        Inherits EventArgs

        Public Sub New(oldPage As NavigationPageBase, page As NavigationPageBase)
            Me.OldPage = oldPage
            Me.Page = page
        End Sub

        Public ReadOnly Property OldPage As NavigationPageBase
        Public ReadOnly Property Page As NavigationPageBase
    End Class

    Public Delegate Sub SelectedPageChangedEventHandler(sender As Object, e As SelectedPageChangedEventArgs)

    ''' <summary>The pages of a pane; adding a page puts it into the pane once.</summary>
    Public Class NavigationPageCollection
        Private ReadOnly _owner As TabControl

        Friend Sub New(owner As TabControl)
            _owner = owner
        End Sub

        Public Sub AddRange(pages As NavigationPageBase())
            For Each p In pages
                If Not _owner.TabPages.Contains(p) Then _owner.TabPages.Add(p)
            Next
        End Sub
    End Class

    ''' <summary>Settings of the page-change animation; kept only (pages change at once).</summary>
    Public Class TransitionAnimationProperties
        Public Property FrameCount As Integer
    End Class

    ''' <summary>Appearance of the tab buttons.</summary>
    Public Class TabButtonAppearance
        Public ReadOnly Property Pressed As New AppearanceObject()
    End Class

    ''' <summary>Shared part of TabPane and NavigationFrame.</summary>
    Public MustInherit Class NavigationPaneBase
        Inherits TabControl
        Implements ISupportInitialize

        Private ReadOnly _appearance As New AppearanceObject()
        Private _lastPage As NavigationPageBase

        Public Event SelectedPageChanged As SelectedPageChangedEventHandler

        Protected Sub New()
            Pages = New NavigationPageCollection(Me)
            _appearance.Bind(Me)
        End Sub

        Public ReadOnly Property Pages As NavigationPageCollection
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel()

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property

        Public Property SelectedPage As NavigationPageBase
            Get
                Return TryCast(SelectedTab, NavigationPageBase)
            End Get
            Set(value As NavigationPageBase)
                If value IsNot Nothing AndAlso Not TabPages.Contains(value) Then TabPages.Add(value)
                SelectedTab = value
            End Set
        End Property

        Public Property SelectedPageIndex As Integer
            Get
                Return SelectedIndex
            End Get
            Set(value As Integer)
                SelectedIndex = value
            End Set
        End Property

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            Dim page As NavigationPageBase = SelectedPage
            If page IsNot _lastPage Then
                Dim old As NavigationPageBase = _lastPage
                _lastPage = page
                ' The event is raised only after the change; DevExpress also raises a cancellable
                ' SelectedPageChanging first, which this stub does not have.
                RaiseEvent SelectedPageChanged(Me, New SelectedPageChangedEventArgs(old, page))
            End If
        End Sub

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If _lastPage Is Nothing Then _lastPage = SelectedPage
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Pages with tab buttons.</summary>
    Public Class TabPane
        Inherits NavigationPaneBase

        Private _regularSize As Size

        Public ReadOnly Property AppearanceButton As New TabButtonAppearance()

        ''' <summary>The size the pane has when expanded.</summary>
        Public Property RegularSize As Size
            Get
                Return _regularSize
            End Get
            Set(value As Size)
                _regularSize = value
            End Set
        End Property
    End Class

    ''' <summary>Pages with no tabs: only the selected page shows.</summary>
    Public Class NavigationFrame
        Inherits NavigationPaneBase

        Public Sub New()
            DirectCast(Me, TabControl).Appearance = TabAppearance.FlatButtons
            ItemSize = New Size(0, 1)
            SizeMode = TabSizeMode.Fixed
        End Sub

        Public ReadOnly Property TransitionAnimationProperties As New TransitionAnimationProperties()

        ' The tab strip is hidden: the display area is the whole control.
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Return New Rectangle(0, 0, Width, Height)
            End Get
        End Property
    End Class

End Namespace
