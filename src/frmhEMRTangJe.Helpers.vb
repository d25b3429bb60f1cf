Partial Public Class frmhEMRTangJe
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>The check state a header click sets: 1 all checked, 0 all cleared.</summary>
    Private Class ToggleState
        Public Property Value As Integer

        Public Sub New(previous As ToggleState)
            If previous IsNot Nothing Then Value = previous.Value
        End Sub
    End Class

    ''' <summary>Toggles the check column of the history sheet from its header cell.</summary>
    Private Class ColumnToggle
        Public Property State As ToggleState
        Public Property Sheet As FarPoint.Win.Spread.SheetView

        Public Sub New(previous As ColumnToggle)
            If previous Is Nothing Then Return
            State = previous.State
            Sheet = previous.Sheet
        End Sub

        ''' <summary>
        ''' Flips column column: the header cell remembers (Tag "1") whether the rows are now all
        ''' checked, and State.Value says which way to set them.
        ''' </summary>
        Public Sub ToggleColumn(column As Integer)
            Dim header = Sheet.ColumnHeader.Cells(0, column)
            Dim nowChecked As Boolean = CStr(header.Tag) = "1"
            State.Value = If(nowChecked, 0, 1)
            header.Tag = CStr(State.Value)
        End Sub
    End Class
End Class
