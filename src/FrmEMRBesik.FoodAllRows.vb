' Appends rows one by one to a spreadsheet view. Each call advances the shared row counter and
' grows the sheet by one row before writing cells, so rows stay contiguous. The sheet name decides
' how values are formatted and which column a sum goes in.
Imports miteNo
Imports miteNo.영양실.Model

    Partial Public Class FrmEMRBesik
        Inherits DevComponents.DotNetBar.OfficeForm

        Partial Public Class FoodAllDisplay

            Private Sub SetValue(value0 As String, value1 As String, Optional value2 As String = Nothing)
                row += 1
                _sheetView.RowCount += 1

                If _sheetView.SheetName = "병실별" Then
                    ' A seven-character value such as "1234567" becomes "123/4567". A null value
                    ' fails the test and is written unchanged.
                    If value0?.Length = 7 Then
                        value0 = $"{Strings.Left(value0, 3)}/{Mid(value0, 4, 4)}"
                    End If
                End If

                _sheetView.Cells(row, 0).Value = value0
                _sheetView.Cells(row, 1).Value = value1

                ' In Visual Basic an empty string equals Nothing, so an empty or omitted third
                ' value leaves the cell untouched.
                If value2 <> Nothing Then
                    _sheetView.Cells(row, 2).Value = value2
                End If
            End Sub

            Private Sub SetSum(text As String, sumCount As Integer, Optional foreColor As Color = Nothing, Optional backColor As Color = Nothing)
                row += 1
                _sheetView.RowCount += 1
                _sheetView.Cells(row, 0).Value = text

                If _sheetView.SheetName = "식사별" Then
                    _sheetView.Cells(row, 1).Value = sumCount
                Else
                    ' On other sheets the label spans the first two columns and the count goes in
                    ' the third.
                    _sheetView.AddSpanCell(row, 0, 1, 2)
                    _sheetView.Cells(row, 2).Value = sumCount
                End If

                ' An unset color equals Nothing, so the whole row falls back to RGB 192, 0, 192.
                _sheetView.Cells(row, 0, row, _sheetView.ColumnCount - 1).ForeColor = If(foreColor = Nothing, Color.FromArgb(192, 0, 192), foreColor)
                _sheetView.Cells(row, 0, row, _sheetView.ColumnCount - 1).BackColor = backColor
            End Sub
        End Class

        Private Structure LabelPrintSetting
            Public yForm As String
            Public LabelIndex As Integer
            Public ChartPrint As Boolean
            Public svRow As Integer
        End Structure
    End Class
