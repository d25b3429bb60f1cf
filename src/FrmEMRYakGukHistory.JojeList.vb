' Fills the controlled-drug sheet of the dispensing grid and starts a list load from the search
' controls. JojeList saves the chosen date range in _selectInfo, reads the department code and, if
' CancelButtonEvent returns True, runs one of three loaders. ProcessUIUpdate walks grouped
' dispensing records in order. SumAdd and HeaderAdd place subtotal and drug header rows around
' each detail row, and a per-drug stock dictionary from jegoCalc keeps a running balance. With no
' records it prints one stock-total block per drug instead. Rows are appended through the shared
' RowIndex, and the loop can be stopped through cts.
Option Explicit On

Imports System.Data.SqlClient
Imports cspHerbs.Herbs
Imports cspCalculateStructure.YakGukStructure
Imports cspModels
Imports cspModCommon
Imports DevComponents.DotNetBar.Controls
Imports cspRefInterface
Imports CefSharp
Imports CefSharp.WinForms
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.ServiceModel

Partial Public Class FrmEMRYakGukHistory
    Inherits DevComponents.DotNetBar.OfficeForm


    ''' <summary>
    ''' TotalSearchDates is the progress already used by the search phase, so the bar continues from
    ''' there up to TotalProgressCount. ChangeAmount is passed to jegoCalc and also changes the sign
    ''' rule for excluded dispensing rows.
    ''' </summary>
    Private Async Function ProcessUIUpdate(PhrGroup As IEnumerable(Of Object), ChangeAmount As Boolean, BarController As CsBarController, TotalSearchDates As Integer, TotalProgressCount As Integer) As Task
        Dim Sheet As SheetView = Me.sprJoje.Sheets("마약향정")
        ' Starts at -1 so the first AddRow call gives the first data row.
        Dim RowIndex As Integer = -1

        If PhrGroup.Count > 0 Then
            Dim Ymd As String = Nothing    '표시할 일자..

            ' Opening stock per drug code for the selected range. It is updated in place below, so
            ' each detail row shows the balance after that row.
            Dim StockByCode As Dictionary(Of String, Decimal) = Await Me.jegoCalc.GetDictionaryYsCodeJegoSu(Me._selectInfo.StartYmd, Me._selectInfo.EndYmd, False, ChangeAmount)
            Dim LastDate As String
            Dim LastYsCode As String

            ' With no cancellation source the method returns before any rows are drawn, which also
            ' skips the final RowCount trim.
            If Me.cts IsNot Nothing Then    '프로세스를 중단하시겠습니까? 이후로 코드가~
                LastDate = ""
                LastYsCode = ""

                Dim Quantities As New List(Of Decimal)
                Dim TotalQuantities As New List(Of Decimal)

                ' Layout stays suspended while rows are written and is resumed only for the
                ' periodic repaints below, which keeps the grid from redrawing on every cell.
                BarController.Show()
                Me.sprJoje.SuspendLayout()

                Try
                    Dim ProcessedCount As Integer = 0
                    Dim RowTotal As Integer = PhrGroup.Count
                    For Each phr As Object In PhrGroup
                        Dim phrDetail As Object = phr        'Group By 절을 거치고..
                        ' Cancellation raises an exception out of the loop. The Finally block
                        ' still resumes layout and closes the bar, but the closing SumAdd is
                        ' skipped.
                        Me.cts.Token.ThrowIfCancellationRequested()
                        Ymd = If(Me.opt조제일기준.Checked, phrDetail.JojeYmd, phrDetail.Ymd)
                        Dim ysDanwi As String = phrDetail.YsDanwi

                        ' Runs before the new row is added and compares the previous code and date
                        ' with the current ones. This lets subtotal and total rows land between
                        ' the previous drug or date and this row.
                        Call Me.SumAdd(Sheet, False, RowIndex, LastYsCode, LastDate, phrDetail.ysCode, Ymd, Quantities, TotalQuantities, StockByCode)    '처음이 아니라면....(소계, 합계 추가..)
                        Call Me.HeaderAdd(Sheet, RowIndex, StockByCode, LastYsCode, phrDetail.ysCode, phrDetail.YsMyung, phrDetail.YsDanwi)   '아래에서 새로운 약품의 재고가 '0'으로 자동 추가되므로....
                        Call Me.AddRow(RowIndex, Sheet)

                        ' The date is written only on the first row of each date, so following
                        ' rows of the same day leave the cell blank.
                        If LastDate <> Ymd Then
                            Sheet.Cells(RowIndex, Sheet.Columns("일자").Index).Value = sFormat(Ymd, "0000-00-00")
                        End If
                        Sheet.Cells(RowIndex, Sheet.Columns("차트번호").Index).Value = phrDetail.Chart

                        Sheet.Cells(RowIndex, Sheet.Columns("수진자명").Index).Value = phrDetail.Suname


                        Dim flag재고제외조제기록 As Boolean = ChangeAmount AndAlso phrDetail.outage = "0"
                        Dim sumAmount As Decimal = phrDetail.somo   '수량합계
                        Dim somoAmount As Decimal = sumAmount       '소모량
                        ' somoAmount is the signed change to stock. For example, a dispensing row
                        ' with somo 3 gives -3 and shows 3 in the quantity column. A return with
                        ' somo -2 becomes 2, adds 2 to stock and shows -2.
                        Select Case phrDetail.Gubun
                            Case "2", "4"   '반품
                                Sheet.Cells(RowIndex, 0, RowIndex, Sheet.ColumnCount - 1).ForeColor = Color.FromArgb(0, 112, 0)
                                Sheet.Cells(RowIndex, Sheet.Columns("DC").Index).Value = "반품"

                                Sheet.Cells(RowIndex, Sheet.Columns("비고").Index).Value = $"반품일시: {sFormat(Strings.Left(phrDetail.DCDate, 12), "0000-00-00 00:00")}"

                                ' Returns are stored with a negative somo, so Abs turns them into
                                ' a stock increase.
                                sumAmount = Math.Abs(sumAmount)
                                somoAmount = sumAmount
                            Case "3", "5"   '폐기
                                Sheet.Cells(RowIndex, 0, RowIndex, Sheet.ColumnCount - 1).ForeColor = Color.FromArgb(0, 173, 173)
                                Sheet.Cells(RowIndex, Sheet.Columns("DC").Index).Value = "폐기"

                                Sheet.Cells(RowIndex, Sheet.Columns("비고").Index).Value = $"폐기일시: {sFormat(Strings.Left(phrDetail.DCDate, 12), "0000-00-00 00:00")}"

                                somoAmount = -sumAmount
                            Case Else      '조제내역[제외조제내역] 처리...
                                ' With ChangeAmount, excluded dispensing rows (outage "2") keep
                                ' the sign of somo, so a negative adjustment lowers stock instead
                                ' of raising it.
                                If ChangeAmount AndAlso phrDetail.outage = "2" Then
                                    somoAmount = sumAmount
                                Else
                                    somoAmount = -somoAmount
                                End If
                        End Select

                        If phrDetail.Gubun = "0" AndAlso phrDetail.OutAge = "2" Then    '제외조제인 경우...
                            If phrDetail.somo < 0 Then
                                Sheet.Cells(RowIndex, 0, RowIndex, Sheet.ColumnCount - 1).ForeColor = Color.Blue
                                Sheet.Cells(RowIndex, Sheet.Columns("DC").Index).Value = "증량"
                            Else
                                Sheet.Cells(RowIndex, 0, RowIndex, Sheet.ColumnCount - 1).ForeColor = Color.Red
                                Sheet.Cells(RowIndex, Sheet.Columns("DC").Index).Value = "감량"
                            End If
                        End If


                        ' Dates are yyyyMMdd strings, so the string comparison follows the
                        ' calendar. Only rows dated after jegoCalc.BaseYmd, or discarded or
                        ' returned after it by the first eight characters of DCDate, change the
                        ' running stock. Earlier rows only show the balance.
                        If Me.jegoCalc.BaseYmd <> "" AndAlso ((Me.jegoCalc.BaseYmd < Ymd) Or (Me.jegoCalc.BaseYmd < Strings.Left(phrDetail.DCDate, 8))) Then    '조제기록 마지막일자와 다르다면...
                            If StockByCode.ContainsKey(phrDetail.ysCode) Then
                                Select Case phrDetail.Gubun
                                    ' Discard rows leave an existing balance unchanged. A code not
                                    ' yet in the dictionary is still added with somoAmount
                                    ' whatever the Gubun.
                                    Case "3", "5"
                                    Case Else
                                        StockByCode(phrDetail.ysCode) += somoAmount
                                End Select
                            Else
                                StockByCode.Add(phrDetail.ysCode, somoAmount)
                            End If
                        End If
                        ' The quantity column shows the opposite sign of the stock change, so
                        ' normal dispensing appears as a positive amount.
                        Sheet.Cells(RowIndex, Sheet.Columns("수량").Index).Value = -somoAmount
                        Sheet.Cells(RowIndex, Sheet.Columns("재고량").Index).Value = Me.GetJegoCount(StockByCode, phrDetail.ysCode)
                        ' Collected for SumAdd, which builds the subtotal and total rows from
                        ' these amounts.
                        Quantities.Add(somoAmount)

                        LastDate = Ymd
                        LastYsCode = phrDetail.ysCode

                        ProcessedCount += 1

                        ' The screen is refreshed every tenth row and on the last row. With
                        ' TotalSearchDates 30, 20 rows done and TotalProgressCount 130, the bar
                        ' shows 50 of 130, which is 38%.
                        If ProcessedCount Mod 10 <> 0 AndAlso ProcessedCount <> RowTotal Then Continue For

                        Dim progressValue As Integer = TotalSearchDates + ProcessedCount
                        Dim percent As Double = Math.Round((progressValue / TotalProgressCount) * 100)
                        BarController.Progress(progressValue, TotalProgressCount, $"화면 출력중입니다. ({percent}%)")
                        ' Resume, Refresh and DoEvents let the grid paint its current rows. Layout
                        ' is then suspended again, and Task.Yield hands control back to the
                        ' message loop before the next batch.
                        Me.sprJoje.ResumeLayout()
                        Me.sprJoje.Refresh()
                        Application.DoEvents()
                        Me.sprJoje.SuspendLayout()
                        Await Task.Yield()
                    Next

                    ' The final call passes an empty code, so the last drug's subtotal and grand
                    ' total are closed after the loop.
                    Call Me.SumAdd(Sheet, True, RowIndex, LastYsCode, LastDate, "", Ymd, Quantities, TotalQuantities, StockByCode)
                Finally
                    Me.sprJoje.ResumeLayout()
                    BarController.Progress(TotalProgressCount, TotalProgressCount, "완료! (100%)")
                    BarController.Hide()
                End Try
            Else
                Return
            End If
        Else
            Dim IsYsCodeListEmpty As Boolean = Me.jegoCalc.ysCodeList.Count() = 0
            Dim MyJegoCnt As Dictionary(Of String, Decimal) = Await Me.jegoCalc.GetDictionaryYsCodeJegoSu(Me._selectInfo.StartYmd, Me._selectInfo.EndYmd, True, ChangeAmount)
            ' Each tuple holds the code in Item1, the name in Item2 and the unit in Item4. Item3
            ' is not used here.
            For Each jaegoCode As Tuple(Of String, String, String, String) In Me.jegoCalc.hyTpList
                Dim yakjaegoSu As Decimal = 0
                Dim ysCode As String = jaegoCode.Item1
                Dim ysMyung As String = jaegoCode.Item2
                Dim ysDanwi As String = jaegoCode.Item4
                ' A code missing from the dictionary leaves yakjaegoSu at 0.
                MyJegoCnt.TryGetValue(ysCode, yakjaegoSu)

                ' When ysCodeList has entries every drug gets a block. Otherwise only drugs with a
                ' non-zero stock are listed.
                If Not IsYsCodeListEmpty OrElse yakjaegoSu <> 0 Then   '진찰 클릭하여 약품 선택되지 않았거나, 재고가 있다면....
                    Call Me.AddRow(RowIndex, Sheet)
                    Sheet.Cells(RowIndex, 0).Value = "◎ 품명: "
                    Sheet.Cells(RowIndex, 1).Value = ysMyung
                    Sheet.Cells(RowIndex, 0, RowIndex, 1).HorizontalAlignment = CellHorizontalAlignment.Left
                    Sheet.AddSpanCell(RowIndex, 1, 1, Sheet.ColumnCount - 1)

                    Call Me.AddRow(RowIndex, Sheet)
                    Sheet.Cells(RowIndex, 0).Value = "◎ 단위: "
                    Sheet.Cells(RowIndex, 1).Value = ysDanwi
                    Sheet.Cells(RowIndex, 0, RowIndex, 1).HorizontalAlignment = CellHorizontalAlignment.Left
                    Sheet.AddSpanCell(RowIndex, 1, 1, Sheet.ColumnCount - 1)

                    Call Me.AddRow(RowIndex, Sheet)
                    ' The label spans every column before DC so it sits right-aligned next to the
                    ' stock value.
                    Sheet.AddSpanCell(RowIndex, 0, 1, Sheet.Columns("DC").Index)
                    Sheet.Cells(RowIndex, 0).Value = "♣ 재고 총 계 ==>"
                    Sheet.Cells(RowIndex, 0).HorizontalAlignment = CellHorizontalAlignment.Right
                    Sheet.Cells(RowIndex, Sheet.Columns("재고량").Index).Value = yakjaegoSu
                    Sheet.Cells(RowIndex, 0, RowIndex, Sheet.ColumnCount - 1).Font = New Font(Me.sprJoje.Font, FontStyle.Bold)
                    Sheet.Cells(RowIndex, 0, RowIndex, Sheet.ColumnCount - 1).BackColor = Color.FromArgb(255, 192, 128)
                    Sheet.Cells(RowIndex, 0, RowIndex, Sheet.ColumnCount - 1).ForeColor = Color.Blue
                End If
            Next
            BarController.Progress(TotalProgressCount, TotalProgressCount, "완료! (100%)")
            BarController.Hide()
            Me.sprJoje.ResumeLayout()
        End If

        ' Drops trailing blank rows so the sheet ends at the last row that holds data.
        Sheet.RowCount = Sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
    End Function

    ''' <summary>
    ''' Async Sub, so callers cannot await it and the chosen loader runs on after the call returns.
    ''' </summary>
    Friend Async Sub JojeList()
        Me._selectInfo.StartYmd = Format(dtiSymd.Value, "yyyyMMdd")
        Me._selectInfo.EndYmd = Format(EndDatePicker.Value, "yyyyMMdd")

        ' The department code comes from the department combo, with 0 as the fallback argument.
        Dim ysBuse As String = CStr(csCombo.SelectedValue(Me.cmbJinchal, 0))

        ' The loaders run only when CancelButtonEvent returns True.
        If Me.CancelButtonEvent() Then
            If Me.chk관리대장.Checked Then
                If Me.chk재고현황.Checked Then
                    ' This loader is called without Await, unlike the register loader in the other
                    ' branch.
                    Me.ListLoad_재고현황(ysBuse)
                Else
                    Await Me.ListLoad_마약향정관리대장(ysBuse)
                End If
            Else
                Call Me.ListLoad_조제기록(ysBuse)
            End If
        End If
    End Sub
End Class
