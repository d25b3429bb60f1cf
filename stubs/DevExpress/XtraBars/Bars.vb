' Stand-in for the DevExpress bar manager and pop-up menus (DevExpress.XtraBars): bar items keep
' their caption and visibility and raise ItemClick when chosen; a PopupMenu shows its linked items
' as a context menu. No tool bars are drawn: the dock controls stay empty.
Imports System.ComponentModel

Namespace DevExpress.XtraBars

    ''' <summary>
    ''' BarManager here only stores Form, MaxItemId and Categories and uses none of them, whereas
    ''' DevExpress places its bar dock controls on Form.
    ''' </summary>
    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    ''' <summary>A category items are grouped under.</summary>
    Public Class BarManagerCategory
        Public Sub New(name As String, guid As Guid)
            Me.Name = name
            Me.Guid = guid
        End Sub

        Public ReadOnly Property Name As String
        Public ReadOnly Property Guid As Guid
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs

        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BarItem
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    ''' <summary>A command of a bar or menu.</summary>
    Public MustInherit Class BarItem
        Inherits Component

        Public Event ItemClick As ItemClickEventHandler

        Public Property Caption As String = ""
        Public Property Id As Integer
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Visibility As BarItemVisibility = BarItemVisibility.Always
        Public Property CategoryGuid As Guid
        Friend Property Manager As BarManager

        ''' <summary>Raises ItemClick, as choosing the item does.</summary>
        Friend Sub PerformClick()
            ' Only the item's own ItemClick is raised here; DevExpress also raises
            ' BarManager.ItemClick for every item, an event this stub's BarManager does not have.
            RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    ''' <summary>The link of an item into a menu.</summary>
    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub

        Public ReadOnly Property Item As BarItem
    End Class

    ''' <summary>Owns the bar items of a form.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property Form As Control
        Public Property MaxItemId As Integer

        Public ReadOnly Property Items As New ItemList(Me)
        Public ReadOnly Property DockControls As New DockControlList(Me)
        Public ReadOnly Property Categories As New CategoryList()

        Public Class ItemList
            Inherits System.Collections.ObjectModel.Collection(Of BarItem)
            Private ReadOnly _owner As BarManager

            Friend Sub New(owner As BarManager)
                _owner = owner
            End Sub

            Public Sub AddRange(items As BarItem())
                For Each it In items
                    Add(it)
                Next
            End Sub

            Protected Overrides Sub InsertItem(index As Integer, item As BarItem)
                item.Manager = _owner
                MyBase.InsertItem(index, item)
            End Sub
        End Class

        Public Class DockControlList
            Inherits System.Collections.ObjectModel.Collection(Of BarDockControl)
            Private ReadOnly _owner As BarManager

            Friend Sub New(owner As BarManager)
                _owner = owner
            End Sub

            Protected Overrides Sub InsertItem(index As Integer, item As BarDockControl)
                item.Manager = _owner
                MyBase.InsertItem(index, item)
            End Sub
        End Class

        Public Class CategoryList
            Inherits System.Collections.ObjectModel.Collection(Of BarManagerCategory)

            Public Sub AddRange(items As BarManagerCategory())
                For Each it In items
                    Add(it)
                Next
            End Sub
        End Class

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>The strip a bar docks in; empty here, as no bars are drawn.</summary>
    Public Class BarDockControl
        Inherits Control

        Public Property Manager As BarManager
    End Class

    ''' <summary>A pop-up menu of linked bar items.</summary>
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize

        Private _menu As ContextMenuStrip

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub

        Public Property Manager As BarManager
        Public Property Name As String = ""
        Public ReadOnly Property LinksPersistInfo As New LinkList()

        Public Class LinkList
            Inherits System.Collections.ObjectModel.Collection(Of LinkPersistInfo)

            Public Sub AddRange(items As LinkPersistInfo())
                For Each it In items
                    Add(it)
                Next
            End Sub
        End Class

        ''' <summary>True while the menu is open; setting False closes it.</summary>
        Public Property Visible As Boolean
            Get
                Return _menu IsNot Nothing AndAlso _menu.Visible
            End Get
            Set(value As Boolean)
                If value Then
                    ShowPopup(Cursor.Position)
                ElseIf _menu IsNot Nothing Then
                    _menu.Close()
                End If
            End Set
        End Property

        ''' <summary>Opens the menu at screen point p with the linked items that are visible.</summary>
        Public Sub ShowPopup(p As Point)
            If _menu Is Nothing Then _menu = New ContextMenuStrip()
            _menu.Items.Clear()
            For Each link In LinksPersistInfo
                Dim item As BarItem = link.Item
                If item Is Nothing OrElse item.Visibility = BarItemVisibility.Never OrElse item.Visibility = BarItemVisibility.OnlyInCustomizing Then Continue For
                Dim mi As New ToolStripMenuItem(item.Caption)
                AddHandler mi.Click, Sub() item.PerformClick()
                _menu.Items.Add(mi)
            Next
            If _menu.Items.Count > 0 Then _menu.Show(p)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then _menu?.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
