' Adds copy and selection behaviour to FarPoint spread grids. InstallMouseSelectionHandler wires
' Ctrl+C to CopySelectedCellsToClipboard and uses mouse events to switch the active sheet between
' row selection (plain click) and cell selection (drag). The module-level _firstCell marks a press
' in progress from MouseDown until MouseUp and is shared by every spread the handlers are
' installed on. Both copy routines read cell text and put it on the clipboard. The range copier
' emits tab-separated columns and CRLF-separated rows and hands its text to SaveClipboard, which
' skips empty text and swallows clipboard errors.
Imports System.Runtime.InteropServices
Imports System.Text

Public Module ModSpreadHelper

    ' 1) 마우스 드래그로 셀 선택 시, 마지막에 SheetView.SelectionUnit=Row나 Column인 경우,
    ' 마우스 선택이 끝나면 다시 Cell 단위 선택으로 돌려준다든지
    ' 2) Ctrl+C 입력 시점에 선택된 Cell(혹은 Range) 내용을 클립보드 복사하거나,
    '    각 시트의 ActiveCell 데이터를 복사하는 등의 편의 기능을 여기에 추가.

    Private _firstCell As FarPoint.Win.Spread.Model.CellRange

    ''' <summary>
    ''' Call once per spread; each call adds another full set of handlers, so a second call would
    ''' make every handler run twice per event.
    ''' </summary>
    Public Sub InstallMouseSelectionHandler(spread As FarPoint.Win.Spread.FpSpread)
        ' 아래와 같이 한 번 초기화해주면, 이후 추가 셀 클릭/드래그 시 자동으로 처리
        ' 선택 이벤트 로직 연결
        AddHandler spread.KeyDown, Sub(s, e)
                                       If e.Control AndAlso e.KeyCode = Keys.C Then
                                           ' 선택한 셀 범위 Clipboard 복사 or 
                                           ' activeCell 내용 복사 등
                                           e.SuppressKeyPress = True
                                           ' Marking the key handled stops it from being passed on
                                           ' to the control's default key processing after the
                                           ' custom copy.
                                           e.Handled = True
                                           CopySelectedCellsToClipboard(CType(s, FarPoint.Win.Spread.FpSpread))
                                       End If
                                   End Sub
        ' 1) MouseDown 시점에 첫 번째 셀 기억
        AddHandler spread.MouseDown, Sub(sender, e)
                                         ' Only the first MouseDown of a press records the start
                                         ' cell; _firstCell stays set until MouseUp, so any
                                         ' further MouseDown before then is ignored.
                                         If _firstCell Is Nothing Then
                                             ' 첫 번째 셀 좌표
                                             _firstCell = spread.GetCellFromPixel(0, 0, e.X, e.Y)
                                             ' 시트 접근 후, SelectionUnit 임시 변경
                                             Dim sv = spread.ActiveSheet
                                             ' A press starts in row mode, so a click without
                                             ' dragging selects the whole row.
                                             sv.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
                                             sv.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
                                             sv.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
                                         End If
                                     End Sub

        ' 2) MouseMove(혹은 DragOver) 이벤트에서 "드래그가 실제 일어났음"을 감지
        AddHandler spread.MouseMove, Sub(sender, e)
                                         If _firstCell IsNot Nothing Then
                                             ' Checked on every move while a press is active; the
                                             ' first move into a different cell switches the sheet
                                             ' to cell mode so the drag selects a cell range
                                             ' rather than rows.
                                             Dim currentCell = spread.GetCellFromPixel(0, 0, e.X, e.Y)
                                             ' 만약 이동한 셀이 첫 칸과 다르다면 드래그 중이라 판단
                                             If currentCell.Row <> _firstCell.Row OrElse currentCell.Column <> _firstCell.Column Then
                                                 Dim sv = spread.ActiveSheet
                                                 ' 여기서는 즉시로 원하는 SelectionUnit 복구
                                                 sv.OperationMode = FarPoint.Win.Spread.OperationMode.Normal
                                                 sv.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
                                                 sv.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Cell
                                             End If
                                         End If
                                     End Sub

        ' 3) 마우스 업 시점에는 다시 첫 칸 클리어
        AddHandler spread.MouseUp, Sub(sender, e)
                                       ' Clearing here lets the next MouseDown record a new start
                                       ' cell; if MouseUp is never received, the press stays
                                       ' treated as in progress.
                                       _firstCell = Nothing
                                   End Sub

        ' 4) 선택 범위가 한 셀이거나 행 전체면 RowMode로,
        '    여러 셀이면 Normal OperationMode로 변경한다.
        AddHandler spread.SelectionChanged, Sub(sender, e)
                                                ' Only the first selection range decides the mode.
                                                ' Example: a 1x1 range or a range with ColumnCount
                                                ' -1 (whole rows) goes to row mode, while a 3x2
                                                ' range goes to cell mode.
                                                Dim sheetView = spread.ActiveSheet
                                                Dim selectionCount = sheetView.GetSelections().Count()
                                                If selectionCount > 0 Then
                                                    Dim selection As FarPoint.Win.Spread.Model.CellRange = sheetView.GetSelections()(0)
                                                    Dim selectionRowCount = selection.RowCount
                                                    Dim selectionColumnCount = selection.ColumnCount
                                                    If (selectionRowCount = 1 AndAlso selectionColumnCount = 1) OrElse selectionColumnCount = -1 Then
                                                        sheetView.OperationMode = FarPoint.Win.Spread.OperationMode.RowMode
                                                        sheetView.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
                                                        sheetView.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Row
                                                    Else ' 선택범위가 여러 셀일 경우 
                                                        sheetView.OperationMode = FarPoint.Win.Spread.OperationMode.Normal
                                                        sheetView.SelectionPolicy = FarPoint.Win.Spread.Model.SelectionPolicy.MultiRange
                                                        sheetView.SelectionUnit = FarPoint.Win.Spread.Model.SelectionUnit.Cell
                                                    End If
                                                End If
                                            End Sub

    End Sub

    ''' <summary>
    ''' 스프레드에 선택된 셀 복사 : 현재 활성화된 셀의 값을 클립보드에 복사한다.
    ''' </summary>
    ''' <param name="spread"></param>
    Public Sub CopyActiveCellToClipboard(spread As FarPoint.Win.Spread.FpSpread)
        ' Copies only the active cell. Nothing happens when there is no active cell (index below
        ' 0) or its text is empty, so the previous clipboard content stays.
        If spread IsNot Nothing Then
            Dim sheetView = spread.ActiveSheet
            Dim activeRowIndex As Integer = sheetView.ActiveRowIndex
            Dim activeColumnIndex As Integer = sheetView.ActiveColumnIndex
            If activeRowIndex >= 0 AndAlso activeColumnIndex >= 0 Then
                Dim text = sheetView.Cells(activeRowIndex, activeColumnIndex).Text
                If Not String.IsNullOrEmpty(text) Then
                    Clipboard.Clear()
                    ' Passing True keeps the text on the clipboard after the application exits.
                    Clipboard.SetDataObject(text, True)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' 스프레드에 선택된 셀 복사: 드래그, Ctrl+클릭 혹은 Ctrl+A 선택된 셀 영역 복사한다.
    ''' </summary>
    ''' <param name="spread"></param>
    Public Sub CopySelectedCellsToClipboard(spread As FarPoint.Win.Spread.FpSpread)
        ' Builds one text block from all selection ranges in order, appending each range's rows
        ' after the previous range's rows.
        If spread IsNot Nothing AndAlso spread.ActiveSheet IsNot Nothing Then
            Dim sheetView = spread.ActiveSheet
            Dim selections As FarPoint.Win.Spread.Model.CellRange() = sheetView.GetSelections()
            Dim textToCopy As String = String.Empty
            Dim stringBuilder = New StringBuilder()
            If selections IsNot Nothing AndAlso selections.Length > 0 Then
                For i As Integer = 0 To selections.Length - 1
                    Dim range As FarPoint.Win.Spread.Model.CellRange = selections(i)
                    ' Row -1 means the range spans all rows, so the loop runs from 0 to
                    ' RowCount-1; otherwise it runs from Row to Row+RowCount-1. Example: Row 2
                    ' with RowCount 3 gives rows 2, 3 and 4.
                    For rowIndex As Integer = If(range.Row = -1, 0, range.Row) To If(range.Row = -1, sheetView.RowCount, range.Row + range.RowCount) - 1
                        ' Rows past the end of the sheet are skipped.
                        If rowIndex < sheetView.RowCount Then
                            ' A range with Column -1 covers whole rows; only the active cell's
                            ' text is copied and the method returns at once, discarding any text
                            ' built from earlier ranges.
                            If range.Column = -1 Then
                                Dim activeRowIndex As Integer = sheetView.ActiveRowIndex
                                Dim activeColumnIndex As Integer = sheetView.ActiveColumnIndex
                                If activeRowIndex >= 0 AndAlso activeRowIndex < sheetView.RowCount AndAlso activeColumnIndex >= 0 AndAlso activeColumnIndex < sheetView.ColumnCount Then
                                    textToCopy = sheetView.GetText(activeRowIndex, activeColumnIndex)
                                End If
                                ' If the active cell is out of bounds, textToCopy is still empty
                                ' here, so SaveClipboard copies nothing.
                                SaveClipboard(textToCopy)
                                Exit Sub
                            End If
                            ' Columns past ColumnCount are skipped, and a tab is added only
                            ' between columns inside the range.
                            For colIndex As Integer = range.Column To range.Column + range.ColumnCount - 1
                                If colIndex < sheetView.ColumnCount Then
                                    stringBuilder.Append(sheetView.GetText(rowIndex, colIndex))
                                    If colIndex < range.Column + range.ColumnCount - 1 Then
                                        stringBuilder.Append(Chr(9))
                                    End If
                                End If
                            Next colIndex
                            ' Every row, including the last one of each range, ends with CRLF.
                            stringBuilder.Append(vbCrLf)
                        End If
                    Next
                Next
                textToCopy = stringBuilder.ToString()
                ' Only the final CRLF is removed. Example: rows A,B and C,D copy as A tab B CRLF C
                ' tab D.
                If textToCopy.EndsWith(vbCrLf) Then
                    textToCopy = textToCopy.Substring(0, textToCopy.Length - vbCrLf.Length)
                End If
            End If
            ' Also reached with no selections; the empty text is then ignored by SaveClipboard.
            SaveClipboard(textToCopy)
        End If
    End Sub

    ''' <summary>
    ''' Skips null or empty text so that an empty copy does not clear the clipboard.
    ''' </summary>
    Private Sub SaveClipboard(textToCopy As String)
        If Not String.IsNullOrEmpty(textToCopy) Then
            ' Any exception from the clipboard calls is caught and dropped, so a copy never throws
            ' to the caller; ExternalException is caught separately but handled the same way.
            Try
                Clipboard.Clear()
                Clipboard.SetDataObject(textToCopy, True)
            Catch ex As ExternalException
            Catch ex As Exception
            End Try
        End If
    End Sub

End Module
