' Stand-in for the DevExpress layout panels (DevExpress.Utils.Layout): StackPanel puts its
' controls one after another in a row or column; TablePanel puts them into the cells of a grid of
' fixed and relative rows and columns.
Imports System.ComponentModel

Namespace DevExpress.Utils.Layout

    ''' <summary>
    ''' Each panel recomputes its children's bounds in OnLayout, and every setter here calls
    ''' PerformLayout so a change shows at once. Unlike the DevExpress TablePanel, which fits
    ''' AutoSize rows and columns to their content, Measure here treats AutoSize like Absolute and
    ''' takes Size as pixels.
    ''' </summary>
    Public Enum StackPanelLayoutDirection
        LeftToRight
        RightToLeft
        TopDown
        BottomUp
    End Enum

    Public Enum TablePanelEntityStyle
        Absolute
        Relative
        AutoSize
    End Enum

    ''' <summary>Common base of the layout panels.</summary>
    Public MustInherit Class XtraLayoutPanelBase
        Inherits Panel
        Implements ISupportInitialize

        Private _appearance As New AppearanceObject()

        Protected Sub New()
            _appearance.Bind(Me)
        End Sub

        Public ReadOnly Property Appearance As AppearanceObject
            Get
                Return _appearance
            End Get
        End Property

        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel()

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            SuspendLayout()
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ResumeLayout(True)
        End Sub
    End Class

    ''' <summary>Lays its controls out in a line, in LayoutDirection, in the order of Controls.</summary>
    Public Class StackPanel
        Inherits XtraLayoutPanelBase

        Private _direction As StackPanelLayoutDirection = StackPanelLayoutDirection.LeftToRight
        Private ReadOnly _stretched As New HashSet(Of Control)()

        Public Property LayoutDirection As StackPanelLayoutDirection
            Get
                Return _direction
            End Get
            Set(value As StackPanelLayoutDirection)
                _direction = value
                PerformLayout()
            End Set
        End Property

        ''' <summary>A stretched control fills the panel across the line.</summary>
        Public Sub SetStretched(control As Control, value As Boolean)
            If value Then _stretched.Add(control) Else _stretched.Remove(control)
            PerformLayout()
        End Sub

        Protected Overrides Sub OnControlRemoved(e As ControlEventArgs)
            _stretched.Remove(e.Control)
            MyBase.OnControlRemoved(e)
        End Sub

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            Dim area As Rectangle = DisplayRectangle
            area = New Rectangle(area.X + Padding.Left, area.Y + Padding.Top,
                                 area.Width - Padding.Horizontal, area.Height - Padding.Vertical)
            Dim horizontal As Boolean = _direction = StackPanelLayoutDirection.LeftToRight OrElse _direction = StackPanelLayoutDirection.RightToLeft
            Dim reverse As Boolean = _direction = StackPanelLayoutDirection.RightToLeft OrElse _direction = StackPanelLayoutDirection.BottomUp
            Dim pos As Integer = If(horizontal, If(reverse, area.Right, area.Left), If(reverse, area.Bottom, area.Top))
            For Each c As Control In Controls
                If Not c.Visible Then Continue For
                Dim m As Padding = c.Margin
                Dim b As Rectangle = c.Bounds
                If horizontal Then
                    Dim y As Integer = area.Top + m.Top
                    Dim h As Integer = If(_stretched.Contains(c), Math.Max(0, area.Height - m.Vertical), b.Height)
                    If Not _stretched.Contains(c) Then y = area.Top + Math.Max(0, (area.Height - b.Height) \ 2)
                    If reverse Then
                        pos -= m.Right + b.Width
                        c.SetBounds(pos, y, b.Width, h)
                        pos -= m.Left
                    Else
                        pos += m.Left
                        c.SetBounds(pos, y, b.Width, h)
                        pos += b.Width + m.Right
                    End If
                Else
                    Dim x As Integer = area.Left + m.Left
                    Dim w As Integer = If(_stretched.Contains(c), Math.Max(0, area.Width - m.Horizontal), b.Width)
                    If reverse Then
                        pos -= m.Bottom + b.Height
                        c.SetBounds(x, pos, w, b.Height)
                        pos -= m.Top
                    Else
                        pos += m.Top
                        c.SetBounds(x, pos, w, b.Height)
                        pos += b.Height + m.Bottom
                    End If
                End If
            Next
        End Sub
    End Class

    ''' <summary>Size of a TablePanel row or column: pixels (Absolute) or a share (Relative).</summary>
    Public MustInherit Class TablePanelEntity
        Protected Sub New(style As TablePanelEntityStyle, size As Single)
            Me.Style = style
            Me.Size = size
        End Sub

        Public Property Style As TablePanelEntityStyle
        Public Property Size As Single
    End Class

    Public Class TablePanelColumn
        Inherits TablePanelEntity

        Public Sub New(style As TablePanelEntityStyle, width As Single)
            MyBase.New(style, width)
        End Sub
    End Class

    Public Class TablePanelRow
        Inherits TablePanelEntity

        Public Sub New(style As TablePanelEntityStyle, height As Single)
            MyBase.New(style, height)
        End Sub
    End Class

    ''' <summary>Puts each control into its cell (SetRow/SetColumn); a control docked Fill, or
    ''' anchored on all sides, fills its cell.</summary>
    Public Class TablePanel
        Inherits XtraLayoutPanelBase

        Private ReadOnly _rowOf As New Dictionary(Of Control, Integer)()
        Private ReadOnly _colOf As New Dictionary(Of Control, Integer)()

        Public Sub New()
            Columns = New EntityCollection(Of TablePanelColumn)(Me)
            Rows = New EntityCollection(Of TablePanelRow)(Me)
        End Sub

        Public ReadOnly Property Columns As EntityCollection(Of TablePanelColumn)
        Public ReadOnly Property Rows As EntityCollection(Of TablePanelRow)

        Public Class EntityCollection(Of T As TablePanelEntity)
            Inherits System.Collections.ObjectModel.Collection(Of T)
            Private ReadOnly _owner As TablePanel

            Friend Sub New(owner As TablePanel)
                _owner = owner
            End Sub

            Public Sub AddRange(items As T())
                For Each it In items
                    Add(it)
                Next
            End Sub

            Protected Overrides Sub InsertItem(index As Integer, item As T)
                MyBase.InsertItem(index, item)
                _owner.PerformLayout()
            End Sub
        End Class

        Public Sub SetRow(control As Control, row As Integer)
            _rowOf(control) = row
            PerformLayout()
        End Sub

        Public Sub SetColumn(control As Control, column As Integer)
            _colOf(control) = column
            PerformLayout()
        End Sub

        ' Start and length of every entity along a line of the given length.
        Private Shared Function Measure(Of T As TablePanelEntity)(items As IList(Of T), length As Integer) As Integer()
            Dim n As Integer = items.Count
            Dim sizes(n - 1) As Double
            Dim fixedTotal As Double = 0, relTotal As Double = 0
            For i = 0 To n - 1
                If items(i).Style = TablePanelEntityStyle.Relative Then relTotal += items(i).Size Else fixedTotal += items(i).Size
            Next
            Dim rest As Double = Math.Max(0, length - fixedTotal)
            For i = 0 To n - 1
                If items(i).Style = TablePanelEntityStyle.Relative Then
                    sizes(i) = If(relTotal > 0, rest * items(i).Size / relTotal, 0)
                Else
                    sizes(i) = items(i).Size
                End If
            Next
            Dim starts(n) As Integer
            Dim acc As Double = 0
            For i = 0 To n - 1
                starts(i) = CInt(Math.Round(acc))
                acc += sizes(i)
            Next
            starts(n) = CInt(Math.Round(acc))
            Return starts
        End Function

        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            MyBase.OnLayout(levent)
            If Columns Is Nothing OrElse Rows Is Nothing Then Return
            Dim area As Rectangle = DisplayRectangle
            Dim xs As Integer() = If(Columns.Count > 0, Measure(Columns, area.Width), {0, area.Width})
            Dim ys As Integer() = If(Rows.Count > 0, Measure(Rows, area.Height), {0, area.Height})
            For Each c As Control In Controls
                Dim col As Integer = 0, row As Integer = 0
                _colOf.TryGetValue(c, col)
                _rowOf.TryGetValue(c, row)
                col = Math.Max(0, Math.Min(col, xs.Length - 2))
                row = Math.Max(0, Math.Min(row, ys.Length - 2))
                Dim cell As New Rectangle(area.X + xs(col), area.Y + ys(row), xs(col + 1) - xs(col), ys(row + 1) - ys(row))
                Dim m As Padding = c.Margin
                Dim allSides As AnchorStyles = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top Or AnchorStyles.Bottom
                If c.Dock = DockStyle.Fill OrElse c.Anchor = allSides Then
                    c.SetBounds(cell.X + m.Left, cell.Y + m.Top, Math.Max(0, cell.Width - m.Horizontal), Math.Max(0, cell.Height - m.Vertical))
                Else
                    c.SetBounds(cell.X + m.Left, cell.Y + m.Top, c.Width, c.Height)
                End If
            Next
        End Sub
    End Class

End Namespace
