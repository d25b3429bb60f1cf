Partial Public Class FrmEMRYakGukHistory
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>A step called back with no arguments (e.g. appending the drug summary row).</summary>
    Private Delegate Sub Callback()

    ''' <summary>Where DataDisplay stands: the grid row being written and the quantities summed for the current drug.</summary>
    Private Class DispenseRowState
        Public Property Owner As FrmEMRYakGukHistory
        Public Property RowIndex As Integer
        ''' <summary>0 normal quantity, 1 dose-change difference, 2 discontinued (DC) quantity.</summary>
        Public Property Quantities As Double()
        Public Property CellType As Object

        Public Sub New(previous As DispenseRowState)
            If previous Is Nothing Then Return
            Owner = previous.Owner
            RowIndex = previous.RowIndex
            Quantities = previous.Quantities
            CellType = previous.CellType
        End Sub
    End Class

    ''' <summary>The grid being filled and its row state.</summary>
    Private Class GridFillContext
        Public Property State As DispenseRowState
        Public Property Sheet As FarPoint.Win.Spread.SheetView

        Public Sub New(previous As GridFillContext)
            If previous Is Nothing Then Return
            State = previous.State
            Sheet = previous.Sheet
        End Sub

        ''' <summary>
        ''' Adds the summary row of the drug just listed below the current row: the net quantity
        ''' (normal plus dose changes) under 총, the three sums spelled out beside it. The sums
        ''' start again at zero for the next drug.
        ''' </summary>
        Public Sub AppendSummaryRow()
            Dim q = State.Quantities
            State.RowIndex += 1
            Sheet.RowCount += 1
            Dim r As Integer = State.RowIndex
            Sheet.Cells(r, 1).Tag = "그룹"
            Sheet.Cells(r, 0).Locked = True
            Sheet.Cells(r, 0).CellType = New FarPoint.Win.Spread.CellType.TextCellType
            Sheet.Cells(r, 8).Value = "소 계"
            Sheet.Cells(r, 11).Value = q(0) + q(1)
            Sheet.Cells(r, 12).Value = $"정상 {q(0)} / 증감 {q(1)} / DC {q(2)}"
            Sheet.Cells(r, 0, r, Sheet.ColumnCount - 1).BackColor = Color.FromArgb(255, 255, 210)
            Sheet.Cells(r, 0, r, Sheet.ColumnCount - 1).ForeColor = Color.Blue
            Array.Clear(q, 0, q.Length)
        End Sub
    End Class

    Partial Public Class JegoCalculate
        ''' <summary>
        ''' Stock of each drug: the initial stock (initjego) plus what came in (drugin) less what was
        ''' dispensed (pham) from the initial stock date up to the day before symd, or up to eymd
        ''' when toEnd. changeAmount counts dose changes after dispensing as the dispensing does.
        ''' </summary>
        Friend Async Function GetDictionaryYsCodeJegoSu(symd As String, eymd As String, toEnd As Boolean, changeAmount As Boolean) As Task(Of Dictionary(Of String, Decimal))
            Dim stock As Dictionary(Of String, Decimal) = GetDictionaryFromInitJego()
            If String.IsNullOrEmpty(BaseYmd) Then Return stock

            Dim lastYmd As String = eymd
            If Not toEnd Then
                Dim startDate As Date
                If Not Date.TryParseExact(symd, "yyyyMMdd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, startDate) Then Return stock
                lastYmd = startDate.AddDays(-1).ToString("yyyyMMdd")
            End If
            If String.Compare(lastYmd, BaseYmd, StringComparison.Ordinal) < 0 Then Return stock

            DictionarySummary(stock, GetDictionaryFromDrugIn(BaseYmd, lastYmd))
            DictionarySummary(stock, Await GetDictionaryFromPham(BaseYmd, lastYmd, CInt(Val(Strings.Left(lastYmd, 4))), changeAmount))
            Return stock
        End Function
    End Class
End Class
