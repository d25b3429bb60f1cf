' Stand-in for FarPoint Spread: event arguments and handlers the grid raises from mouse and key input.
Imports FarPoint.Win.Spread.Model

Namespace FarPoint.Win.Spread

    <Flags>
    Public Enum LegacyBehaviors
        None = 0
        Style = 1
        KeyboardNavigation = 2
        AutoSize = 4
        All = 7
    End Enum

    ''' <summary>The view of a control that event arguments point back to.</summary>
    Public Class SpreadView
        Friend ReadOnly Owner As FpSpread
        Friend Sub New(owner As FpSpread)
            Me.Owner = owner
        End Sub
        Public Property TextTipAppearance As TipAppearance
            Get
                Return Owner.TextTipAppearance
            End Get
            Set(value As TipAppearance)
                Owner.TextTipAppearance = value
            End Set
        End Property
    End Class

    Public Class CellClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property X As Integer
        Public ReadOnly Property Y As Integer
        Public ReadOnly Property Button As MouseButtons
        Public ReadOnly Property ColumnHeader As Boolean
        Public ReadOnly Property RowHeader As Boolean
        Public Property Cancel As Boolean
        Public Sub New(view As SpreadView, row As Integer, column As Integer, x As Integer, y As Integer, button As MouseButtons, columnHeader As Boolean, rowHeader As Boolean)
            Me.View = view : Me.Row = row : Me.Column = column : Me.X = x : Me.Y = y
            Me.Button = button : Me.ColumnHeader = columnHeader : Me.RowHeader = rowHeader
        End Sub
    End Class
    Public Delegate Sub CellClickEventHandler(sender As Object, e As CellClickEventArgs)

    Public Class EditorNotifyEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property EditingControl As Control
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public Sub New(view As SpreadView, editingControl As Control, row As Integer, column As Integer)
            Me.View = view : Me.EditingControl = editingControl : Me.Row = row : Me.Column = column
        End Sub
    End Class
    Public Delegate Sub EditorNotifyEventHandler(sender As Object, e As EditorNotifyEventArgs)

    Public Class ChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public Sub New(view As SpreadView, row As Integer, column As Integer)
            Me.View = view : Me.Row = row : Me.Column = column
        End Sub
    End Class
    Public Delegate Sub ChangeEventHandler(sender As Object, e As ChangeEventArgs)

    Public Class EnterCellEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public Sub New(view As SpreadView, row As Integer, column As Integer)
            Me.View = view : Me.Row = row : Me.Column = column
        End Sub
    End Class
    Public Delegate Sub EnterCellEventHandler(sender As Object, e As EnterCellEventArgs)

    Public Class LeaveCellEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property NewRow As Integer
        Public ReadOnly Property NewColumn As Integer
        Public Property Cancel As Boolean
        Public Sub New(view As SpreadView, row As Integer, column As Integer, newRow As Integer, newColumn As Integer)
            Me.View = view : Me.Row = row : Me.Column = column : Me.NewRow = newRow : Me.NewColumn = newColumn
        End Sub
    End Class
    Public Delegate Sub LeaveCellEventHandler(sender As Object, e As LeaveCellEventArgs)

    Public Class TopChangeEventArgs
        Inherits EventArgs
        Public ReadOnly Property RowViewportIndex As Integer
        Public ReadOnly Property OldTop As Integer
        Public ReadOnly Property NewTop As Integer
        Public Sub New(rowViewportIndex As Integer, oldTop As Integer, newTop As Integer)
            Me.RowViewportIndex = rowViewportIndex : Me.OldTop = oldTop : Me.NewTop = newTop
        End Sub
    End Class
    Public Delegate Sub TopChangeEventHandler(sender As Object, e As TopChangeEventArgs)

    Public Class TextTipFetchEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property ColumnHeader As Boolean
        Public ReadOnly Property RowHeader As Boolean
        Public Property ShowTip As Boolean
        Public Property TipText As String
        Public Property TipWidth As Integer
        Public Property WrapText As Boolean
        Public Sub New(view As SpreadView, row As Integer, column As Integer, columnHeader As Boolean, rowHeader As Boolean, tipText As String)
            Me.View = view : Me.Row = row : Me.Column = column : Me.ColumnHeader = columnHeader : Me.RowHeader = rowHeader : Me.TipText = tipText
        End Sub
    End Class
    Public Delegate Sub TextTipFetchEventHandler(sender As Object, e As TextTipFetchEventArgs)

    Public Class SheetTabClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property SheetTabIndex As Integer
        Public Property Cancel As Boolean
        Public Sub New(sheetTabIndex As Integer)
            Me.SheetTabIndex = sheetTabIndex
        End Sub
    End Class
    Public Delegate Sub SheetTabClickEventHandler(sender As Object, e As SheetTabClickEventArgs)

    Public Class SheetTabDoubleClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property SheetTabIndex As Integer
        Public Property Cancel As Boolean
        Public Sub New(sheetTabIndex As Integer)
            Me.SheetTabIndex = sheetTabIndex
        End Sub
    End Class
    Public Delegate Sub SheetTabDoubleClickEventHandler(sender As Object, e As SheetTabDoubleClickEventArgs)

    Public Class DialogKeyEventArgs
        Inherits EventArgs
        Public ReadOnly Property KeyData As Keys
        Public ReadOnly Property IsInputKey As Boolean
        Public Property Handled As Boolean
        Public Sub New(keyData As Keys, isInputKey As Boolean)
            Me.KeyData = keyData : Me.IsInputKey = isInputKey
        End Sub
        Public ReadOnly Property KeyCode As Keys
            Get
                Return KeyData And Keys.KeyCode
            End Get
        End Property
    End Class
    Public Delegate Sub DialogKeyEventHandler(sender As Object, e As DialogKeyEventArgs)

    Public Class SelectionChangedEventArgs
        Inherits EventArgs
        Public ReadOnly Property View As SpreadView
        Public ReadOnly Property Range As CellRange
        Public Sub New(view As SpreadView, range As CellRange)
            Me.View = view : Me.Range = range
        End Sub
    End Class
    Public Delegate Sub SelectionChangedEventHandler(sender As Object, e As SelectionChangedEventArgs)

End Namespace
