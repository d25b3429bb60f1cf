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

    ''' <summary>
    ''' Fills the stock sheet (재고현황) for the drugs chosen on the screen: the stock before the
    ''' period, what came in and went out in it with their amounts at the latest price, the stock at
    ''' its end and the stock today. Drugs with nothing to show are left out unless a drug was
    ''' chosen by code.
    ''' </summary>
    Private Async Sub ListLoad_재고현황(jinchal As String)
        Dim sheet As FarPoint.Win.Spread.SheetView = sprJoje.Sheets("재고현황")
        sprJoje.ActiveSheet = sheet
        sheet.RowCount = 0

        jegoCalc.SetVariables()
        If jegoCalc.hyTpList.Count = 0 Then Return

        Dim symd As String = _selectInfo.StartYmd
        Dim eymd As String = _selectInfo.EndYmd
        Dim before = Await jegoCalc.GetDictionaryYsCodeJegoSu(symd, eymd, False, False)
        Dim received = jegoCalc.GetDictionaryFromDrugIn(symd, eymd)
        Dim used = Await jegoCalc.GetDictionaryFromPham(symd, eymd, CInt(Val(Strings.Left(eymd, 4))))
        Dim today = Await jegoCalc.GetDictionaryYsCodeJegoSu(symd, Date.Today.ToString("yyyyMMdd"), True, False)
        Dim price = jegoCalc.GetDictionaryJkCodeDanga(eymd)
        Dim anyChosen As Boolean = jegoCalc.ysCodeList.Count > 0

        For Each drug In jegoCalc.hyTpList
            Dim code As String = drug.Item1
            Dim beforeSu, inSu, useSu, nowSu, danga As Decimal
            before.TryGetValue(code, beforeSu)
            received.TryGetValue(code, inSu)
            used.TryGetValue(code, useSu)
            today.TryGetValue(code, nowSu)
            price.TryGetValue(code, danga)
            Dim outSu As Decimal = -useSu
            Dim endSu As Decimal = beforeSu + inSu - outSu
            If Not anyChosen AndAlso beforeSu = 0 AndAlso inSu = 0 AndAlso outSu = 0 AndAlso nowSu = 0 Then Continue For

            Dim row As Integer = sheet.RowCount
            sheet.RowCount = row + 1
            sheet.Cells(row, 0).Value = code
            sheet.Cells(row, 1).Value = drug.Item2
            sheet.Cells(row, 2).Value = danga
            sheet.Cells(row, 3).Value = beforeSu
            sheet.Cells(row, 4).Value = inSu
            sheet.Cells(row, 5).Value = inSu * danga
            sheet.Cells(row, 6).Value = outSu
            sheet.Cells(row, 7).Value = outSu * danga
            sheet.Cells(row, 8).Value = endSu
            sheet.Cells(row, 9).Value = endSu * danga
            sheet.Cells(row, 10).Value = nowSu
            sheet.Cells(row, 11).Value = nowSu * danga
        Next
    End Sub

    ''' <summary>
    ''' Fills the narcotics/psychotropics ledger (마약향정): the dispensings, returns and disposals
    ''' of the chosen drugs in the period, read month by month (ProcessYearData), one line per drug,
    ''' day, patient and kind, listed by drug and day with the running stock (ProcessUIUpdate).
    ''' The search can be cancelled with the search button.
    ''' </summary>
    Private Async Function ListLoad_마약향정관리대장(jinchal As String) As Task
        Dim sheet As FarPoint.Win.Spread.SheetView = sprJoje.Sheets("마약향정")
        sprJoje.ActiveSheet = sheet
        sheet.RowCount = 0

        jegoCalc.SetVariables()
        Dim changeAmount As Boolean = chk증감량포함조회.Checked
        Dim startDate, endDate As Date
        If Not Date.TryParseExact(_selectInfo.StartYmd, "yyyyMMdd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, startDate) OrElse
           Not Date.TryParseExact(_selectInfo.EndYmd, "yyyyMMdd", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, endDate) Then Return

        Dim months As New List(Of Date)
        Dim month As New Date(startDate.Year, startDate.Month, 1)
        While month <= endDate
            months.Add(month)
            month = month.AddMonths(1)
        End While

        cts = New Threading.CancellationTokenSource()
        btnSearch.Text = "취소"
        Dim bar As New CsBarController(PBar)
        Try
            bar.Show()
            Dim rows As New List(Of PhamPl)
            Dim done As Integer = 0
            For Each yearMonths In months.GroupBy(Function(m) m.Year)
                cts.Token.ThrowIfCancellationRequested()
                rows.AddRange(ProcessYearData(yearMonths.Key, yearMonths.ToList(), "", If(jinchal, ""), changeAmount))
                done += yearMonths.Count()
                bar.Progress(done, months.Count, $"조회 중 입니다. ({Math.Round(done / months.Count * 100)}%)")
                Await Task.Yield()
            Next

            Dim byJojeDay As Boolean = opt조제일기준.Checked
            Dim lines As List(Of Object) = rows.Where(Function(p) p.SubRecord IsNot Nothing).
                GroupBy(Function(p) New With {Key .ysCode = Trim(p.SubRecord.yscode & ""), Key .Ymd = Trim(p.SubRecord.ymd & ""),
                                             Key .JojeYmd = If(p.Pham Is Nothing, "", Trim(p.Pham.jojeymd & "")), Key .Chart = Trim(p.SubRecord.chart & ""),
                                             Key .Gubun = Trim(p.SubRecord.gubun & ""), Key .OutAge = Trim(p.SubRecord.outage & ""),
                                             Key .DCDate = Trim(p.SubRecord.dcdate & "")}).
                Select(Function(g) CObj(New With {
                    .ysCode = g.Key.ysCode, .YsMyung = Trim(g.First().SubRecord.ysmyung & ""),
                    .YsDanwi = If(g.First().YsRecord Is Nothing, "", Trim(g.First().YsRecord.danwi & "")),
                    .Ymd = g.Key.Ymd, .JojeYmd = g.Key.JojeYmd, .Chart = g.Key.Chart, .Suname = Trim(g.First().SubRecord.suname & ""),
                    .Gubun = g.Key.Gubun, .OutAge = g.Key.OutAge, .DCDate = g.Key.DCDate,
                    .somo = g.Sum(Function(p) LedgerAmount(p.SubRecord))})).
                OrderBy(Function(o) CStr(o.ysCode)).ThenBy(Function(o) CStr(If(byJojeDay, o.JojeYmd, o.Ymd))).ThenBy(Function(o) CStr(o.Chart)).
                ToList()

            Await ProcessUIUpdate(lines, changeAmount, bar, months.Count, months.Count + lines.Count)
        Catch ex As OperationCanceledException
            cspModCommon.modCommon.Msg("조회가 취소되었습니다.", MessageBoxButtons.OK, 1, "")
        Finally
            bar.Hide()
            If cts IsNot Nothing Then
                cts.Dispose()
                cts = Nothing
            End If
            btnSearch.Text = "조회"
        End Try
    End Function

    ''' <summary>
    ''' The quantity of one dispensing line: ilto x chongto; for a dose change after dispensing
    ''' (outage "2") the old amount less the new one, so an increase comes out negative.
    ''' </summary>
    Private Shared Function LedgerAmount(pl As cspModels.Cs2002.PhamSub) As Decimal
        Dim ilto As Decimal = CDec(Val(pl.ilto & "")), chongto As Decimal = CDec(Val(pl.chongto & ""))
        If Trim(pl.outage & "") = "2" Then
            Dim oilto As Decimal = CDec(Val(pl.oilto & "")), ochongto As Decimal = CDec(Val(pl.ochongto & ""))
            Return oilto * ochongto - (oilto + ilto) * (ochongto + chongto)
        End If
        Return ilto * chongto
    End Function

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
