' Stand-in for FarPoint Spread's Excel import/export: writes the sheets' cell values/texts, column widths, spans
' and header texts to an Excel workbook and reads values back, through the NPOI package.
Imports System.IO
Imports System.Globalization
Imports NPOI.SS.UserModel
Imports NPOI.SS.Util
Imports NPOI.HSSF.UserModel
Imports NPOI.XSSF.UserModel

Namespace FarPoint.Win.Spread

    Friend NotInheritable Class WorkbookIO
        Private Sub New()
        End Sub

        Private Shared Function IsNumber(v As Object) As Boolean
            Return TypeOf v Is Double OrElse TypeOf v Is Integer OrElse TypeOf v Is Decimal OrElse TypeOf v Is Single OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte
        End Function

        ''' <summary>Writes the sheets as a workbook: .xlsx names get Office Open XML, others the Excel 97 format.
        ''' Numbers stay numbers, everything else is written as the text the cell shows.</summary>
        Public Shared Sub WriteWorkbook(fileName As String, sheets As SheetView(), withHeaders As Boolean, Optional asViewed As Boolean = False)
            Dim wb As IWorkbook = If(String.Equals(Path.GetExtension(fileName), ".xlsx", StringComparison.OrdinalIgnoreCase), CType(New XSSFWorkbook(), IWorkbook), New HSSFWorkbook())
            ' Only the values, texts, column widths, hidden columns, spans and bold header texts
            ' are written in this stub; cell colours, fonts and borders are not, while Spread's
            ' own Excel export also writes the cells' styles.
            Dim bold As ICellStyle = wb.CreateCellStyle()
            Dim bf As IFont = wb.CreateFont()
            bf.IsBold = True
            bold.SetFont(bf)
            Dim used As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For i As Integer = 0 To sheets.Length - 1
                Dim name As String = WorkbookUtil.CreateSafeSheetName(If(String.IsNullOrWhiteSpace(sheets(i).SheetName), "Sheet" & (i + 1).ToString(), sheets(i).SheetName))
                Dim baseName As String = name, k As Integer = 1
                While used.Contains(name)
                    k += 1 : name = Strings.Left(baseName, 27) & "(" & k.ToString() & ")"
                End While
                used.Add(name)
                WriteSheet(wb.CreateSheet(name), sheets(i), withHeaders, asViewed, bold)
            Next
            Using fs As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                wb.Write(fs)
            End Using
            wb.Close()
        End Sub

        Private Shared Sub WriteSheet(sh As ISheet, s As SheetView, withHeaders As Boolean, asViewed As Boolean, bold As ICellStyle)
            Dim cols = Enumerable.Range(0, s.ColumnCount).Where(Function(c) Not asViewed OrElse s.ColAxis.IsVisible(c)).ToList()
            For i As Integer = 0 To cols.Count - 1
                sh.SetColumnWidth(i, CInt(Math.Min(255 * 256, Math.Max(1, s.ColAxis.Size(cols(i))) * 256 / 7)))
                If Not s.ColAxis.IsVisible(cols(i)) Then sh.SetColumnHidden(i, True)
            Next
            Dim outRow As Integer = 0
            If withHeaders AndAlso s.ColumnHeader.Visible Then
                For hr As Integer = 0 To s.HeaderRowAxis.Count - 1
                    Dim xr = sh.CreateRow(outRow)
                    For i As Integer = 0 To cols.Count - 1
                        Dim t = s.ColumnHeaderText(hr, cols(i))
                        If t = "" Then Continue For
                        Dim xc = xr.CreateCell(i)
                        xc.SetCellValue(t)
                        xc.CellStyle = bold
                    Next
                    outRow += 1
                Next
            End If
            Dim rowMap As New Dictionary(Of Integer, Integer)
            For r As Integer = 0 To s.RowCount - 1
                If asViewed AndAlso Not s.RowAxis.IsVisible(r) Then Continue For
                rowMap(r) = outRow
                Dim xr = sh.CreateRow(outRow)
                For i As Integer = 0 To cols.Count - 1
                    Dim c = cols(i)
                    Dim v = s.ValueAt(SheetArea.Cells, r, c)
                    If v Is Nothing OrElse TypeOf v Is DBNull Then Continue For
                    Dim ct = s.EffectiveCellType(SheetArea.Cells, r, c)
                    If IsNumber(v) AndAlso (ct Is Nothing OrElse TypeOf ct Is CellType.GeneralCellType OrElse TypeOf ct Is CellType.NumberCellType) Then
                        xr.CreateCell(i).SetCellValue(Convert.ToDouble(v, CultureInfo.InvariantCulture))
                    Else
                        Dim t = s.TextAt(SheetArea.Cells, r, c)
                        If t <> "" Then xr.CreateCell(i).SetCellValue(t)
                    End If
                Next
                outRow += 1
            Next
            For Each sp In s.SpanList(SheetArea.Cells)
                Dim c1 = cols.IndexOf(sp.Column), c2 = cols.IndexOf(Math.Min(s.ColumnCount - 1, sp.Column + sp.ColumnCount - 1))
                Dim lastRow As Integer = Math.Min(s.RowCount - 1, sp.Row + sp.RowCount - 1)
                If Not rowMap.ContainsKey(sp.Row) OrElse Not rowMap.ContainsKey(lastRow) OrElse c1 < 0 OrElse c2 < 0 Then Continue For
                If rowMap(lastRow) = rowMap(sp.Row) AndAlso c1 = c2 Then Continue For
                sh.AddMergedRegion(New CellRangeAddress(rowMap(sp.Row), rowMap(lastRow), c1, c2))
            Next
        End Sub

        ''' <summary>Reads the values of one sheet of a workbook (.xls or .xlsx); Nothing when it can't be read.</summary>
        Public Shared Function ReadSheet(fileName As String, sheetIndex As Integer) As List(Of List(Of Object))
            If Not File.Exists(fileName) Then Return Nothing
            Dim wb As IWorkbook
            Try
                Using fs As New FileStream(fileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                    wb = WorkbookFactory.Create(fs)
                End Using
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is ArgumentException OrElse TypeOf ex Is InvalidDataException OrElse TypeOf ex Is NPOI.Util.RecordFormatException
                Return Nothing
            End Try
            If sheetIndex < 0 OrElse sheetIndex >= wb.NumberOfSheets Then Return Nothing
            Dim sh = wb.GetSheetAt(sheetIndex)
            Dim result As New List(Of List(Of Object))
            Dim fmt As New DataFormatter(CultureInfo.CurrentCulture)
            For r As Integer = 0 To sh.LastRowNum
                Dim rowList As New List(Of Object)
                Dim xr = sh.GetRow(r)
                If xr IsNot Nothing Then
                    For c As Integer = 0 To xr.LastCellNum - 1
                        Dim xc = xr.GetCell(c)
                        Dim v As Object = Nothing
                        If xc IsNot Nothing Then
                            Dim t = If(xc.CellType = NPOI.SS.UserModel.CellType.Formula, xc.CachedFormulaResultType, xc.CellType)
                            Select Case t
                                Case NPOI.SS.UserModel.CellType.Numeric
                                    If DateUtil.IsCellDateFormatted(xc) Then v = xc.DateCellValue Else v = xc.NumericCellValue
                                Case NPOI.SS.UserModel.CellType.Boolean : v = xc.BooleanCellValue
                                Case NPOI.SS.UserModel.CellType.String : v = xc.StringCellValue
                                Case NPOI.SS.UserModel.CellType.Blank : v = Nothing
                                Case Else : v = fmt.FormatCellValue(xc)
                            End Select
                        End If
                        rowList.Add(v)
                    Next
                End If
                result.Add(rowList)
            Next
            wb.Close()
            Return result
        End Function
    End Class

End Namespace
