' Stand-in for FarPoint Spread: the enumerations of FarPoint.Win.Spread, .Model and .CellType that src/ uses.

Namespace FarPoint.Win.Spread
    Public Enum CellHorizontalAlignment
        General = 0
        Left = 1
        Center = 2
        Right = 3
        [Default] = 4
    End Enum

    Public Enum CellVerticalAlignment
        General = 0
        Top = 1
        Center = 2
        Bottom = 3
        [Default] = 4
    End Enum

    Public Enum OperationMode
        Normal = 0
        [ReadOnly] = 1
        RowMode = 2
        SingleSelect = 3
        MultiSelect = 4
        ExtendedSelect = 5
    End Enum

    Public Enum ScrollBarPolicy
        AsNeeded = 0
        Always = 1
        Never = 2
    End Enum

    Public Enum TabStripPolicy
        AsNeeded = 0
        Always = 1
        Never = 2
    End Enum

    Public Enum TabStripButtonPolicy
        AsNeeded = 0
        Always = 1
        Never = 2
        ShowDropDown = 3
        HorizontalScrollBar = 4
        ShowAll = 5
        ShowScroll = 6
        OnDemand = 7
        OnDemandScrollButtons = 8
    End Enum

    Public Enum TabStripPlacement
        Top = 0
        Bottom = 1
        WithScrollBars = 2
    End Enum

    Public Enum TextTipPolicy
        Off = 0
        Floating = 1
        Fixed = 2
        FixedFocus = 3
    End Enum

    <Flags>
    Public Enum ButtonDrawModes
        Always = 0
        CurrentCell = 1
        CurrentRow = 2
        CurrentColumn = 4
        AlwaysPrimaryButton = 8
        AlwaysSecondaryButton = 16
        CellBorder = 32
    End Enum

    Public Enum GridLineType
        None = 0
        Flat = 1
        Raised = 2
        Lowered = 3
    End Enum

    Public Enum HeaderAutoText
        Blank = 0
        Numbers = 1
        Letters = 2
    End Enum

    <Flags>
    Public Enum ResetOption
        None = 0
        Width = 1
        Current = 2
        All = 255
    End Enum

    Public Enum PrintOrientation
        Auto = 0
        Portrait = 1
        Landscape = 2
    End Enum

    Public Enum PrintType
        All = 0
        CellRange = 1
        CurrentPage = 2
        PageRange = 3
    End Enum

    Public Enum PrintHeader
        Show = 0
        Hide = 1
        ShowOnce = 2
    End Enum

    Public Enum Centering
        None = 0
        Horizontal = 1
        Vertical = 2
        Both = 3
    End Enum

    Public Enum PrintPageOrder
        Auto = 0
        DownThenOver = 1
        OverThenDown = 2
    End Enum

    Public Enum BorderCollapse
        Separate = 0
        Collapse = 1
        Enhanced = 2
    End Enum

    <Flags>
    Public Enum NonEmptyItemFlag
        Data = 1
        Style = 2
        Tag = 4
        Formula = 8
        NoteText = 16
    End Enum

    Public Enum HorizontalPosition
        Left = 0
        Center = 1
        Right = 2
        Nearest = 3
    End Enum

    Public Enum VerticalPosition
        Top = 0
        Center = 1
        Bottom = 2
        Nearest = 3
    End Enum

End Namespace

Namespace FarPoint.Win.Spread.Model
    Public Enum ReferenceStyle
        A1 = 0
        R1C1 = 1
    End Enum

    Public Enum SelectionPolicy
        [Single] = 0
        Range = 1
        MultiRange = 2
    End Enum

    Public Enum SelectionUnit
        Cell = 0
        Row = 1
        Column = 2
    End Enum

    Public Enum MergePolicy
        None = 0
        Always = 1
        Restricted = 2
    End Enum

    ''' <summary>A block of cells: first row and column and the counts (-1 = all rows / all columns).</summary>
    Public Class CellRange
        Public ReadOnly Property Row As Integer
        Public ReadOnly Property Column As Integer
        Public ReadOnly Property RowCount As Integer
        Public ReadOnly Property ColumnCount As Integer

        Public Sub New(row As Integer, column As Integer, rowCount As Integer, columnCount As Integer)
            Me.Row = row : Me.Column = column : Me.RowCount = rowCount : Me.ColumnCount = columnCount
        End Sub

        Public Function Contains(r As Integer, c As Integer) As Boolean
            Dim rowIn As Boolean = Row = -1 OrElse (r >= Row AndAlso r < Row + RowCount)
            Dim colIn As Boolean = Column = -1 OrElse (c >= Column AndAlso c < Column + ColumnCount)
            Return rowIn AndAlso colIn
        End Function

        Public Overrides Function ToString() As String
            Return String.Format("CellRange({0},{1},{2},{3})", Row, Column, RowCount, ColumnCount)
        End Function
    End Class
End Namespace

Namespace FarPoint.Win.Spread.CellType
    Public Enum DateTimeFormat
        ShortDate = 0
        LongDate = 1
        TimeOnly = 2
        ShortDateWithTime = 3
        UserDefined = 4
        Custom = 5
    End Enum

    Public Enum DateTimeEditorValue
        [Default] = 0
        DateTime = 1
        [String] = 2
    End Enum

    Public Enum ColorPickerStyle
        ComboBox = 0
        Button = 1
    End Enum
End Namespace

Namespace FarPoint.Win.Spread.CalcEngine
    ''' <summary>Placeholder so the imported namespace exists; no formulas are evaluated.</summary>
    Friend Class NamespaceMarker
    End Class
End Namespace
