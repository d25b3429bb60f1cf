' Builds a summary of food orders on a spread sheet, counting records by their Gubun code (diet)
' and bGubun code (guardian). Rows are appended one at a time through the shared row counter, with
' SetHeader, SetValue and SetSum writing the header, count and total rows. SetSpreadDisplay is the
' entry point. On the "식사별" sheet it writes flat counts per code. On any other sheet it writes
' counts per BsCode, each broken down by code and shaded in alternating bands through sRow and
' gubunBackColor.
Imports miteNo.영양실.Model
Imports cspModComSpread

Partial Public Class FrmEMRBesik
    Inherits DevComponents.DotNetBar.OfficeForm

    Partial Public Class FoodAllDisplay

        Public Sub SetSpreadDisplay_Siki(blList As List(Of blRecord))
            ' 식이 , 보호자

            If blList.Count = 0 Then Return

            ' Sorting before GroupBy makes the groups come out in code order, since GroupBy keeps
            ' the order of first occurrence. Records with an empty Gubun are left out.
            Dim groupList = blList.Where(Function(s) s.Gubun <> "").OrderBy(Function(s) s.Gubun).GroupBy(Function(s) s.Gubun, Function(Gubun, c) New With {Gubun, .Group = c})
            Dim groupListBox = blList.Where(Function(s) s.bGubun <> "").OrderBy(Function(s) s.bGubun).GroupBy(Function(s) s.bGubun, Function(bGubun, c) New With {bGubun, .Group = c})

            Dim iCnt = 0
            Dim iTotCnt = 0

            ' A record with both codes set is counted in both sections. For example, Gubun values
            ' A, A, B plus one bGubun X give diet 3, guardian 1 and a grand total of 4.
            If groupList.Count > 0 Then
                SetHeader("식이")

                For Each item In groupList
                    SetValue(item.Group(0).Name, item.Group.Count, Nothing)
                    iCnt += item.Group.Count
                    iTotCnt += item.Group.Count
                Next

                SetSum("식이 합계 ====>", iCnt, Color.Red, Nothing)
            End If

            ' iCnt is reset so the guardian sum holds only its own section, while iTotCnt keeps
            ' running for the grand total.
            iCnt = 0
            If groupListBox.Count > 0 Then
                SetHeader("보호자")

                For Each item In groupListBox
                    SetValue(item.Group(0).bName, item.Group.Count, Nothing)
                    iCnt += item.Group.Count
                    iTotCnt += item.Group.Count
                Next

                SetSum("보호자 합계 ====>", iCnt, Color.Red, Nothing)
            End If

            SetSum("총 합계 ====>", iTotCnt, Color.White, Color.Blue)
        End Sub

        Public Sub SetSpreadDisplay(blList As List(Of blRecord))
            If _sheetView.SheetName = "식사별" Then
                SetSpreadDisplay_Siki(blList)
            Else
                ' 병동별
                Dim bl = GetBlList(blList)

                ' The check runs on the list returned by GetBlList, not on the list passed in.
                If bl.Count = 0 Then Return

                Dim groupList = bl.Where(Function(s) s.Gubun <> "").OrderBy(Function(s) s.BsCode).ThenBy(Function(s) s.Gubun).GroupBy(Function(s) s.BsCode, Function(BsCode, c) New With {BsCode, .Group = c})
                Dim groupListBox = bl.Where(Function(s) s.bGubun <> "").OrderBy(Function(s) s.BsCode).ThenBy(Function(s) s.bGubun).GroupBy(Function(s) s.BsCode, Function(BsCode, c) New With {BsCode, .Group = c})

                Dim iCnt As Integer = 0
                Dim iTotCnt As Integer = 0

                If groupList.Count > 0 Then
                    SetHeader("식이")

                    For Each item In groupList
                        ' sRow marks the first row of this BsCode's block so that SetBackColor can
                        ' shade the whole block afterwards.
                        sRow = row + 1
                        Dim list = item.Group.GroupBy(Function(s) s.Gubun, Function(Gubun, c) New With {Gubun, .Group = c})
                        For i As Integer = 0 To list.Count - 1
                            Dim gr = list(i)

                            ' The BsCode is written only on the block's first row, so later rows
                            ' of the same BsCode leave that cell empty.
                            SetValue(If(i = 0, item.BsCode, Nothing), gr.Group(0).Name, gr.Group.Count)

                        Next

                        ' Rows with an empty BsCode still count toward the section total but get
                        ' no per-BsCode sum row.
                        If item.BsCode <> "" Then SetSum("병동별 합계 ====>", item.Group.Count, Nothing, Nothing)

                        iTotCnt += item.Group.Count

                        SetBackColor()
                    Next

                    SetSum("식이 전체 합계 ====>", iTotCnt, Color.Red, Nothing)
                End If

                ' The diet total is kept in iCnt so that iTotCnt can be reused for the guardian
                ' section.
                iCnt = iTotCnt
                iTotCnt = 0

                If groupListBox.Count > 0 Then
                    SetHeader("보호자")

                    For Each item In groupListBox
                        sRow = row + 1
                        Dim list = item.Group.GroupBy(Function(s) s.bGubun, Function(bGubun, c) New With {bGubun, .Group = c})
                        For i As Integer = 0 To list.Count - 1
                            Dim gr = list(i)

                            SetValue(If(i = 0, item.BsCode, Nothing), gr.Group(0).bName, gr.Group.Count)

                        Next

                        If item.BsCode <> "" Then SetSum($"{_sheetView.SheetName} 합계 ====>", item.Group.Count, Nothing, Nothing)

                        iTotCnt += item.Group.Count

                        SetBackColor()
                    Next

                    SetSum("보호자 전체 합계 ====>", iTotCnt, Color.Red, Nothing)
                End If
                ' The grand total is the diet total plus the guardian total.
                iCnt += iTotCnt
                SetSum("총 합계 ====>", iCnt, Color.White, Color.Blue)
            End If
        End Sub

        Private Sub SetBackColor()
            If sRow <= row Then
                ' Each call toggles between light green and an empty color, so neighbouring blocks
                ' alternate their shading.
                gubunBackColor = If(gubunBackColor = Nothing, Color.FromArgb(222, 253, 206), Nothing)

                ' Shading runs across every column, from the block's first row through the current
                ' last row.
                _sheetView.Cells(sRow, 0, row, _sheetView.ColumnCount - 1).BackColor = Me.gubunBackColor
                modComSpread.BorderSet(_sheetView, row, 0, row, _sheetView.ColumnCount - 1, New FarPoint.Win.ComplexBorderSide(Color.DeepSkyBlue, 1), False, False, False, True)
            End If
        End Sub

        Private Sub SetHeader(text As String)
            ' The row counter moves forward before the new row is added, so row always points at
            ' the last row written.
            row += 1
            _sheetView.RowCount += 1
            _sheetView.Cells(row, 0).Value = text
            _sheetView.Cells(row, 0).Font = New Font(_sheetView.FpSpread.Font, FontStyle.Bold)
            _sheetView.Cells(row, 0).ForeColor = Color.White
            _sheetView.Cells(row, 0).BackColor = Color.DarkGreen
            _sheetView.Cells(row, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left

            ' The header cell spans all columns, so the section title fills the full width of the
            ' sheet.
            _sheetView.AddSpanCell(row, 0, 1, _sheetView.ColumnCount)
        End Sub
    End Class

End Class
