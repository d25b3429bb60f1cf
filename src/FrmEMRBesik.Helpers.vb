Partial Public Class FrmEMRBesik
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Writes the totals section below the meal list: one row per diet or guardian meal with its
    ''' count, a subtotal after each group and a grand total at the end.
    ''' </summary>
    Private Class SpreadRowClosure
        Public Property Owner As FrmEMRBesik
        Public Property Sheet As FarPoint.Win.Spread.SheetView
        ''' <summary>The last row written so far.</summary>
        Public Property Row As Integer
        ''' <summary>Adds the next row below Row.</summary>
        Public Property BeforeRow As Action
        ''' <summary>Writes kind, name and count into the row just added.</summary>
        Public Property WriteRow As Action(Of String, String, Integer)

        Private _sectionCount As Integer
        Private _totalCount As Integer
        Private _firstTotalRow As Integer = -1

        Private Shared ReadOnly TotalColor As Color = Color.FromArgb(192, 0, 192)

        Public Sub New(previous As SpreadRowClosure)
            If previous Is Nothing Then Return
            Owner = previous.Owner
            Sheet = previous.Sheet
            Row = previous.Row
        End Sub

        ''' <summary>Starts the totals: counts are reset, and the first totals row gets a rule above it.</summary>
        Public Sub ApplyBorder()
            _sectionCount = 0
            _totalCount = 0
            _firstTotalRow = Row + 1
        End Sub

        Public Sub AddTotalRow()
            Row += 1
            If Sheet.RowCount < Row + 1 Then Sheet.RowCount = Row + 1
            If Row = _firstTotalRow Then
                Sheet.Cells(Row, 0, Row, Sheet.ColumnCount - 1).Border =
                    New FarPoint.Win.ComplexBorder(New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None),
                                                   New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.DoubleLine, Color.Blue),
                                                   New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None),
                                                   New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None),
                                                   New FarPoint.Win.ComplexBorderSide(FarPoint.Win.ComplexBorderSideStyle.None), False, False)
            End If
        End Sub

        Public Sub WriteRowCells(kind As String, name As String, count As Integer)
            Sheet.Cells(Row, 1).Value = kind
            Sheet.Cells(Row, 3).Value = name
            Sheet.Cells(Row, 5).Value = count
        End Sub

        ''' <summary>One diet (식이) or guardian (보호자) meal with its count.</summary>
        Public Sub WriteItem(kind As String, name As String, count As Integer)
            BeforeRow?.Invoke()
            WriteRow?.Invoke(kind, name, count)
            _sectionCount += count
            _totalCount += count
        End Sub

        Public Sub WriteSubtotal()
            BeforeRow?.Invoke()
            Sheet.Cells(Row, 3).Value = "소 계"
            Sheet.Cells(Row, 5).Value = _sectionCount
            Sheet.Cells(Row, 0, Row, Sheet.ColumnCount - 1).ForeColor = TotalColor
            _sectionCount = 0
        End Sub

        Public Sub WriteGrandTotal()
            BeforeRow?.Invoke()
            Sheet.Cells(Row, 3).Value = "합 계"
            Sheet.Cells(Row, 5).Value = _totalCount
            Sheet.Cells(Row, 0, Row, Sheet.ColumnCount - 1).ForeColor = Color.Blue
        End Sub
    End Class
End Class
