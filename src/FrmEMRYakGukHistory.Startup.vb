' Builds a pharmacy history form whose spreadsheet lists dispensing records grouped by drug and by
' day, with header, subtotal and total rows. The constructor prepares a cloned sheet, control
' bindings and the combo lists, and GetHyList feeds the drug combo from the ys table. While a
' sheet is filled row by row, HeaderAdd, SumAdd and AddRow share one row cursor passed ByRef. The
' current and previous drug code and date, plus running sum lists, are also shared, so they must
' be called in row order. Sum_재고현황 appends one amount-total row to the stock sheet.
Imports miteNo
Imports cspModCommon
Imports cspModCommon.modCommon
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports cspControls.GlobalVar
Imports cspModComSpread.modComSpread
Imports DevExpress.Pdf.Drawing
Imports DevExpress.XtraPrinting
Imports ComPublic
Imports CsPdf

Partial Public Class FrmEMRYakGukHistory
    Inherits DevComponents.DotNetBar.OfficeForm


    Private jegoCalc As New JegoCalculate(Me)
    ''' <summary>
    ''' True when the third character of Setup133 is anything other than "Y" in either case; the
    ''' constructor uses it to show or hide the dispensing panel.
    ''' </summary>
    Private ReadOnly Property UseJegoYn As Boolean
        Get
            Return UCase(Mid(WSREC.Setup133, 3, 1)) <> "Y"
        End Get
    End Property

    Public Sub New()

        ' 디자이너에서 이 호출은 필요합니다.
        InitializeComponent()
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        sprJoje.ActiveSheetIndex = 0
        ' Sheet 0 is copied and added under the name "cloneSheet", so the spread ends up with one
        ' more sheet than the designer defines.
        Dim sheetForClone = sprJoje.Sheets(0)
        Dim newSheet = sheetForClone.Clone()
        newSheet.SheetName = "cloneSheet"
        sprJoje.Sheets.Add(newSheet)

        ' chk재고현황 is enabled only while chk관리대장 is checked, and it follows that box for the life
        ' of the form.
        Dim Dbind = New Binding("Enabled", chk관리대장, "Checked")
        chk재고현황.DataBindings.Add(Dbind)
        pnlJoje.Visible = UseJegoYn
        sprJoje.Sheets("마약향정").ColumnHeader.Visible = False

        Call GmComboSet()
        Call SpreadSetCursor(Me)
        Call ComboSet_Hy()
        Call ComboSet_Jinchal()
    End Sub
    ''' <summary>
    ''' Returns (code, Korean name, ys_etc2, unit) tuples for ys rows with bucode '01' and yakgu '3'
    ''' that are not stopped as of Ymd. An empty ys_jungji counts as never stopped.
    ''' </summary>
    Private Function GetHyList(Ymd As String, Optional ListYsCode As List(Of String) = Nothing, Optional ListHy As List(Of String) = Nothing) As List(Of Tuple(Of String, String, String, String))
        Dim ListResult = New List(Of Tuple(Of String, String, String, String))
        Dim sql = String.Format(" 
        SELECT ys_code, ys_etc2, ys_danwi,
        (SELECT jk_kormyung FROM jk WHERE jk_code = ys_code AND jk_ymd <= '{0}' ORDER BY jk_ymd DESC LIMIT 1) jk_kormyung FROM ys 
        WHERE ys_bucode = '01' 
        AND (ys_jungji = '' OR ys_jungji > '{1}') 
        AND ys_yakgu = '3' ", Ymd, Ymd)

        If ListYsCode IsNot Nothing AndAlso ListYsCode.Count > 0 Then
            sql &= String.Format("
        AND ys_code IN ('{0}')", Join(ListYsCode.ToArray(), "','"))
        End If
        ' Without a ListHy filter, rows with ys_etc2 '1' or '2' are left out, so only an explicit
        ' list can return those two groups.
        If ListHy IsNot Nothing AndAlso ListHy.Count > 0 Then
            sql &= String.Format("
        AND ys_etc2 IN ('{0}') ", Join(ListHy.ToArray(), "','"))
        Else
            sql &= "
        AND ys_etc2 NOT IN ('1', '2')"
        End If
        ' chk주사 narrows the result to codes whose ys_hmcode starts with '04', including for the
        ' combo filled in the constructor.
        If chk주사.Checked Then
            sql &= "
        AND ys_hmcode LIKE '04%'"
        End If
        sql &= "
        ORDER BY ys_etc2, ys_code "

        Dim dt = My_SELECT(myCon, sql, WSREC.DBDir)
        If (dt.Rows.Count > 0) Then
            For Each _dr As DataRow In dt.Rows
                Dim ysCode = CStr(_dr("ys_code"))
                ' Concatenating with "" turns a DBNull name, as when no jk row matches, into an
                ' empty string before trimming.
                Dim ysKorMyung = Trim(_dr("jk_kormyung") & "")
                Dim ysHy = Trim(_dr("ys_etc2") & "")
                Dim ysDanwi = Trim(_dr("ys_danwi") & "")
                ListResult.Add(Tuple.Create(ysCode, ysKorMyung, ysHy, ysDanwi))
            Next
        End If
        dt.Dispose()
        Return ListResult
    End Function
    ''' <summary>
    ''' The combo starts with a blank entry, then one entry per drug whose ys_etc2 is '1' or '2' as
    ''' of today. For example, code A1 with group '2' and name B shows as "A1 [마약]B", and its value
    ''' is the code alone.
    ''' </summary>
    Private Sub ComboSet_Hy()
        csCombo.ItemsAdd(cmb약수가Hy, "", {""})
        Dim ListHy As New List(Of String)
        ListHy.AddRange({"1", "2"})
        Dim ListResult = GetHyList(Date.Now.ToString("yyyyMMdd"), Nothing, ListHy)
        If ListResult.Count > 0 Then
            For Each _tuple In ListResult
                Dim ysCode = _tuple.Item1
                Dim ysKormyung = _tuple.Item2
                Dim ysHy = _tuple.Item3
                ' Any value other than '1' is labelled [마약]; only '1' or '2' can reach here
                ' because of the ListHy filter.
                Dim sHy = If(ysHy = "1", "[향정]", "[마약]")
                csCombo.ItemsAdd(cmb약수가Hy, ysCode & " " & sHy & ysKormyung, {ysCode})
            Next
        End If
    End Sub
    Private Sub ComboSet_Jinchal()
        modCommon.ComboSet_Doctor(cmbJinchal, Date.Now.ToString("yyyyMMdd"), True, False, False)
        cmbJinchal.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The form is shown before JojeList runs, and the list is loaded only when a chart number is
    ''' already set, as HistoryFirst does.
    ''' </summary>
    Private Sub FrmEMRYakGukHistory_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Show()
        If TxtChartH1.GetChart <> "" Then
            Call JojeList()
        End If
    End Sub

    ''' <summary>
    ''' Only the first chart number is used; an empty list leaves the textbox unchanged.
    ''' </summary>
    Friend Sub HistoryFirst(ListChart As List(Of String))
        If ListChart.Count > 0 Then
            TxtChartH1.Text = ListChart(0)
        End If

    End Sub
    ''' <summary>
    ''' Appends one row that totals four amount columns over every row above it. For example, three
    ''' rows of 100, 200 and 300 give 600. Calling it twice would count the first total row in the
    ''' second.
    ''' </summary>
    Sub Sum_재고현황()
        Dim sv = sprJoje.Sheets("재고현황")
        Dim sumColIndex As Integer() = {
        sv.Columns("기간내입고금액").Index,
        sv.Columns("기간내출고금액").Index,
        sv.Columns("기간내잔고금액").Index,
        sv.Columns("현재잔고금액").Index
    }
        With sv
            Dim row As Integer
            .RowCount += 1
            row = sv.RowCount - 1
            For Each idx In sumColIndex
                Dim sum1 As Decimal = 0
                For i = 0 To row - 1
                    sum1 += sv.Cells(i, idx).Value
                Next
                sv.Cells(row, idx).Value = sum1
            Next

            sv.Cells(row, sv.Columns("기간이전재고량").Index).CellType = New TextCellType()
            sv.Cells(row, sv.Columns("기간이전재고량").Index).Value = "금액 합계 ☞"
            sv.Cells(row, sv.Columns("기간이전재고량").Index).HorizontalAlignment = CellHorizontalAlignment.Right

            sv.Cells(row, 0, row, sv.ColumnCount - 1).Font = New Font(sv.FpSpread.Font, FontStyle.Bold)
            sv.Cells(row, 0, row, sv.ColumnCount - 1).BackColor = Color.FromArgb(155, 250, 200)
        End With
    End Sub
    ''' <summary>
    ''' Advances the shared row cursor and grows the sheet by 100 rows whenever the cursor reaches
    ''' the last row. For example, with 100 rows, moving from 98 to 99 makes 200 rows, so a spare
    ''' row always stays below the cursor.
    ''' </summary>
    Private Sub AddRow(ByRef row As Integer, sv As SheetView)

        row += 1
        If row >= sv.RowCount - 1 Then
            With sv
                .RowCount += 100
            End With
        End If

    End Sub

    Private Function GetJegoCount(ByVal dicSu As Dictionary(Of String, Decimal), ysCode As String) As Decimal
        If dicSu.Keys.Contains(ysCode) Then
            GetJegoCount = dicSu(ysCode)
        Else
            GetJegoCount = 0
        End If
    End Function
    ''' <summary>
    ''' Closes a day group when it is the last record or when the drug or the date changed from a
    ''' non-empty previous value. It closes the drug total when it is the last record or the drug
    ''' changed.
    ''' </summary>
    Private Sub SumAdd(sv As SheetView, last As Boolean,
                       ByRef row As Integer, ByRef svysCode As String, ByRef svYmd As String, ysCode As String, ByRef dataYmd As String,
                       ByRef ListSum As List(Of Decimal), ByRef ListChongSum As List(Of Decimal), ByRef dicSu As Dictionary(Of String, Decimal))


        ' 일 계 
        If last OrElse (svysCode <> "" AndAlso svysCode <> ysCode) OrElse (svYmd <> "" AndAlso svYmd <> dataYmd) Then
            AddRow(row, sv)

            sv.AddSpanCell(row, 0, 1, sv.Columns("DC").Index)
            sv.Cells(row, 0).Value = "♣ 출고량 일 계 ==>"
            sv.Cells(row, 0).HorizontalAlignment = CellHorizontalAlignment.Right
            ' The sums are kept signed and shown as absolute values. Day sums of -3 and -2 show 5,
            ' and -5 goes into ListChongSum. A later day of -4 then makes the total show 9.
            sv.Cells(row, sv.Columns("수량").Index).Value = Math.Abs(ListSum.Sum())
            ' The stock shown belongs to svysCode, the drug whose group is being closed, not the
            ' incoming ysCode.
            sv.Cells(row, sv.Columns("재고량").Index).Value = GetJegoCount(dicSu, svysCode)

            sv.Cells(row, 0, row, sv.ColumnCount - 1).Font = New Font(sprJoje.Font, FontStyle.Bold)
            sv.Cells(row, 0, row, sv.ColumnCount - 1).BackColor = Color.FromArgb(255, 255, 192)

            ListChongSum.Add(ListSum.Sum())
            ListSum.Clear()
        End If

        ' 총 계 
        If last OrElse (svysCode <> "" AndAlso svysCode <> ysCode) Then
            ' Clearing svYmd means the next drug's first date is not taken as a date change from
            ' the previous drug.
            svYmd = ""
            AddRow(row, sv)
            sv.AddSpanCell(row, 0, 1, sv.Columns("DC").Index)
            sv.Cells(row, 0).Value = "♣ 출고량 총 계 ==>"
            sv.Cells(row, 0).HorizontalAlignment = CellHorizontalAlignment.Right
            sv.Cells(row, sv.Columns("수량").Index).Value = Math.Abs(ListChongSum.Sum())
            sv.Cells(row, sv.Columns("재고량").Index).Value = GetJegoCount(dicSu, svysCode)

            sv.Cells(row, 0, row, sv.ColumnCount - 1).Font = New Font(sprJoje.Font, FontStyle.Bold)
            sv.Cells(row, 0, row, sv.ColumnCount - 1).BackColor = Color.FromArgb(255, 192, 128)
            sv.Cells(row, 0, row, sv.ColumnCount - 1).ForeColor = Color.Blue

            ListChongSum.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Writes a drug's name row, its unit and starting stock row, and a title row built from each
    ''' column's Tag. This runs only when ysCode differs from svysCode, which this method does not
    ''' update. A code missing from dicSu shows 0 stock.
    ''' </summary>
    Private Sub HeaderAdd(sv As SheetView, ByRef Row As Integer, dicSu As Dictionary(Of String, Decimal), ByRef svysCode As String, ysCode As String, ysMyung As String, ysDanwi As String)
        If svysCode <> ysCode Then
            Dim value As Decimal = 0
            dicSu.TryGetValue(ysCode, value)
            AddRow(Row, sv)
            ' Every drug after the first starts on a new printed page.
            If svysCode <> "" Then
                sv.SetRowPageBreak(Row, True)
            End If
            sv.Cells(Row, 0).Value = "◎ 품명: "
            sv.Cells(Row, 1).Value = ysMyung
            sv.AddSpanCell(Row, 1, 1, sv.ColumnCount - 1)


            AddRow(Row, sv)
            sv.Cells(Row, 0).Value = "◎ 단위: "
            sv.Cells(Row, 1).Value = ysDanwi
            sv.AddSpanCell(Row, 1, 1, 2)

            sv.Cells(Row, 3).Value = $"◎ 원재고량: {value} "
            sv.AddSpanCell(Row, 3, 1, sv.ColumnCount - 3)

            sv.Cells(Row - 1, 0, Row, sv.ColumnCount - 1).HorizontalAlignment = CellHorizontalAlignment.Left
            sv.Cells(Row - 1, 0, Row, sv.ColumnCount - 1).BackColor = Color.FromArgb(227, 227, 227)

            ' 컬럼 타이틀 
            AddRow(Row, sv)
            For j = 0 To sv.ColumnCount - 1
                sv.Cells(Row, j).Value = sv.Columns(j).Tag
            Next
            sv.Cells(Row, 0, Row, sv.ColumnCount - 1).HorizontalAlignment = CellHorizontalAlignment.Center
            sv.Cells(Row, 0, Row, sv.ColumnCount - 1).BackColor = Color.FromArgb(242, 241, 240)
        End If
    End Sub


End Class
