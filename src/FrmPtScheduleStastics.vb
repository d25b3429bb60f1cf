' Counts scheduled therapy rows from the ptschedule table and shows them in a spread grid with one
' column per day or per month, then lets the user chart those counts. ListLoad checks rights and
' the date range and reads the filters, and ScheduleStastics queries grouped counts and fills the
' grid row by row. The same walk fills three shared lists: CList of category and kind pairs, PList
' of per-row totals and YList of per-cell counts. The graph handlers on TongGraph1 read only those
' lists and the checked items in cmkItem, and they draw through the SpreadGraphController that
' TongGraph1_Load creates. A query must therefore run before any chart can show data.
Option Explicit On
Option Strict Off

Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports cspModComSpread
Imports DevComponents.DotNetBar.Controls
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports GrapeCity.Spreadsheet.Zoom
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Imports System.ComponentModel.Design
Imports System.Runtime

Public Class FrmPtScheduleStastics
    ''' <summary>
    ''' One aggregated value for charting. In PList, Value is a grid row's total and Yoil is empty;
    ''' in YList, Value is one cell's count and Yoil is that column's header label. Gubun receives
    ''' ps_basename and Kindof receives ps_etcname, because of how ScheduleStastics names its
    ''' locals.
    ''' </summary>
    Private Structure PtSchedule
        Public Name As String
        Public Gubun As String
        Public Kindof As String
        Public Value As Single
        Public Yoil As String
        Public Sub New(Name As String, Gubun As String, Kindof As String, Value As Single, Optional Yoil As String = "")
            Me.Name = Name
            Me.Gubun = Gubun
            Me.Kindof = Kindof
            Me.Value = Value
            Me.Yoil = Yoil
        End Sub
    End Structure
    ''' <summary>
    ''' Pairs a category label (Gubun, taken from the Category array) with a kind name (Kindof).
    ''' CList keeps only the first pair seen for each kind, and it feeds the kind checklist and
    ''' cmbValue.
    ''' </summary>
    Private Structure cmbItem
        Public Gubun As String
        Public Kindof As String
        Public Sub New(Gubun As String, Kindof As String)
            Me.Gubun = Gubun
            Me.Kindof = Kindof
        End Sub
    End Structure
    ''' <summary>
    ''' Set only at the end of Load, so option CheckedChanged events raised while the form
    ''' initialises do not start a query.
    ''' </summary>
    Private LoadChecked As Boolean

    ''' <summary>
    ''' The items checked in the graph's value checklist, taken from the cmkGraphValueCheckList
    ''' event sender. cmkItemClear resets it to Nothing, and the series builders then add no points.
    ''' </summary>
    Private cmkItem As String()

    ''' <summary>
    ''' Header labels of the visible day or month columns, indexed by number minus one. Slots before
    ''' the start number stay Nothing, so a range of days 3 to 5 gives {Nothing, Nothing, "3일",
    ''' "4일", "5일"}.
    ''' </summary>
    Private YListYmd As String()

    ''' <summary>
    ''' Created once in TongGraph1_Load over sprSchedule_Sheet1. Every chart update goes through it.
    ''' </summary>
    Private Graph As SpreadGraphController
    Dim CList As New List(Of cmbItem)
    ''' <summary>
    ''' Per-row totals, used by the total (합계) chart.
    ''' </summary>
    Private PList As New List(Of PtSchedule)
    ''' <summary>
    ''' Per-cell counts with their column label, used by the day or month chart.
    ''' </summary>
    Private YList As New List(Of PtSchedule)

    Private Sub FrmPtScheduleStastics_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Formatting and converting back drops the time of day, so both pickers start at today's
        ' date.
        dtpSymd.Value = CDate(Format(Date.Now, "yyyy-MM-dd"))
        dtpEymd.Value = CDate(Format(Date.Now, "yyyy-MM-dd"))
        sprSchedule.Tag = "-f"
        SpreadSetCursor(Me)
        baseComboSet(cmbCenter, "4", "", True, False, "")
        ' An empty center list disables the combo, and ListLoad then falls back to "00", which
        ' means no center filter.
        If cmbCenter.Items.Count = 0 Then
            cmbCenter.Enabled = False
        Else
            cmbCenter.SelectedIndex = 0
        End If
        ' ListLoad reads only the first character of these items as the filter code, and 0 adds no
        ' filter.
        With cmbWeibgu.Items
            .Add("0 전체")
            .Add("1 입원")
            .Add("2 외래")
        End With
        cmbWeibgu.SelectedIndex = 0
        ' From here on, option changes re-run the query.
        LoadChecked = True
    End Sub
    ''' <summary>
    ''' Brackets ScheduleStastics so the action buttons are off while the grid is rebuilt.
    ''' </summary>
    Private Sub buttonEnabled(ByVal nEnabled As Boolean)
        cmdStart.Enabled = nEnabled
        cmdPrint.Enabled = nEnabled
        cmdExcel.Enabled = nEnabled
        cmdPrinter.Enabled = nEnabled
    End Sub
    ''' <summary>
    ''' Relabels columns 3 to 33 as days 1 to 31 and shows only the days from the start day to the
    ''' end day. For a start day of 10 and an end day of 20, only columns 12 to 22 stay visible.
    ''' </summary>
    Private Sub dayLoad(ByVal Symd As String, ByVal Eymd As String)
        Dim Kachi As Boolean
        ' Called with the year and month of Symd. Its result caps the visible days, so days past
        ' it stay hidden whatever the end day is.
        Dim nDateCnt As Integer = NalsuGaesan2(Microsoft.VisualBasic.Left(Symd, 4), Mid(Symd, 5, 2))
        With sprSchedule.ActiveSheet
            For i As Integer = 1 To 31
                ' Offset by 2 because columns 0 to 2 hold the operator, category and kind labels.
                .ColumnHeader.Cells(0, i + 2).Value = CStr(i) & "일"
                .Columns(i + 2).Width = 50
                Kachi = True
                ' A day stays visible only if it passes all three tests: not before the start day,
                ' not after the end day, and within the count from NalsuGaesan2.
                If i < Val(Mid(Symd, 7, 2)) Then Kachi = False
                If i > Val(Mid(Eymd, 7, 2)) Then Kachi = False
                If i > nDateCnt Then Kachi = False
                If Kachi = True Then
                    ' i only grows, so each ReDim Preserve extends the array and keeps earlier
                    ' labels. The array ends at the last visible day.
                    ReDim Preserve YListYmd(i - 1)
                    YListYmd(i - 1) = CStr(i) & "일"
                End If
                .Columns(i + 2).Visible = Kachi
            Next
        End With
    End Sub
    ''' <summary>
    ''' Validates the user's rights, the date range and the filters, then runs ScheduleStastics. The
    ''' graph checkbox stays disabled unless that run reaches its end.
    ''' </summary>
    Private Sub ListLoad()
        TongChkEnabled(False)
        ' Querying requires the aSelect flag of mUsrR to be "1".
        If Trim(mUsrR.aSelect) <> "1" Then
            Msg(mUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        Dim Symd As String = Format(dtpSymd.Value, "yyyyMMdd")
        Dim Eymd As String = Format(dtpEymd.Value, "yyyyMMdd")
        ' A plain string comparison works here because yyyyMMdd text sorts in date order.
        If Trim(Symd) > Trim(Eymd) Then
            Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' The base combo text is fixed-width, with the code in the first 10 characters and the
        ' name from character 11. A blank code becomes "0000", which means no base filter.
        Dim sBase As String = Trim(Microsoft.VisualBasic.Left(cmbBase.Text, 10))
        Dim sbaseName As String = Trim(Mid(cmbBase.Text, 11))
        If Trim(sBase) = "" Then sBase = "0000"
        ' The operator code starts at character 21; SpreadToPrint reads the first 20 characters as
        ' the operator name.
        Dim sOperator As String = Trim(Mid(cmbOperator.Text, 21))

        Dim nIndex As Integer
        Dim nProcess As Integer
        ' The first two characters of the center text are its code, and "00" means all centers.
        Dim ptCenter As String = Microsoft.VisualBasic.Left(cmbCenter.Text, 2)
        If Trim(ptCenter) = "" Then ptCenter = "00"
        nIndex = 0
        ' nIndex 0 is daily and 1 is monthly. nProcess 3 adds no ps_chk condition, and nType "1"
        ' groups without the operator.
        If optIndex1.Checked = True Then nIndex = 1
        nProcess = 0
        If optProcess1.Checked = True Then
            nProcess = 1
        ElseIf optProcess2.Checked = True Then
            nProcess = 2
        ElseIf optProcess3.Checked = True Then
            nProcess = 3
        End If

        Dim nType As String = "0"
        If optType1.Checked Then
            nType = "1"
        End If

        Dim nWeibgu As String = Microsoft.VisualBasic.Left(cmbWeibgu.Text, 1)
        ' Anything other than "1" or "2" becomes "0", which adds no ps_weibgu filter.
        If Trim(nWeibgu) <> "1" And Trim(nWeibgu) <> "2" Then nWeibgu = "0"


        ' The grid has one column per day of a single month, or per month of a single year. The
        ' range has to fit inside that month or year.
        Select Case nIndex
            Case Is = 0
                If Microsoft.VisualBasic.Left(Symd, 6) <> Microsoft.VisualBasic.Left(Eymd, 6) Then
                    Msg("일자별인경우는 같은달이어야 합니다..!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
            Case Is = 1
                If Microsoft.VisualBasic.Left(Symd, 4) <> Microsoft.VisualBasic.Left(Eymd, 4) Then
                    Msg("월별인경우는 같은년도이어야 합니다..!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
        End Select
        buttonEnabled(False)
        ScheduleStastics(nIndex, nWeibgu, nProcess, Symd, Eymd, sBase, sbaseName, sOperator, nType, ptCenter)
        buttonEnabled(True)
    End Sub

    ''' <summary>
    ''' Same column layout as dayLoad, but keyed by month from characters 5 and 6. Only 12 columns
    ''' can show, so for start month 3 and end month 6, columns 5 to 8 are shown and columns 15 to
    ''' 33 are always hidden.
    ''' </summary>
    Private Sub monthLoad(ByVal Symd As String, ByVal Eymd As String)
        Dim Kachi As Boolean
        Dim nDateCnt As Integer = 12
        With sprSchedule.ActiveSheet

            For i As Integer = 1 To 31
                .ColumnHeader.Cells(0, i + 2).Value = CStr(i) & "월"
                .Columns(i + 2).Width = 100
                Kachi = True
                If i < Val(Mid(Symd, 5, 2)) Then Kachi = False
                If i > Val(Mid(Eymd, 5, 2)) Then Kachi = False
                If i > nDateCnt Then Kachi = False
                If Kachi = True Then
                    ReDim Preserve YListYmd(i - 1)
                    YListYmd(i - 1) = CStr(i) & "월"
                End If
                .Columns(i + 2).Visible = Kachi
            Next
        End With
    End Sub
    Private Sub PrinterSet()

    End Sub
    ''' <summary>
    ''' Builds and runs the grouped count query, then walks the sorted rows. Each change of the
    ''' operator, base and kind key opens a grid row, and each record fills one date cell. It also
    ''' keeps the row total in column 34 and the column sums in nSubHap, and ends with a spanning
    ''' total row.
    ''' </summary>
    Private Sub ScheduleStastics(ByVal nIndex As Integer, ByVal nWeibgu As String, ByVal nProcess As Integer, ByVal Symd As String, ByVal Eymd As String, ByVal sBase As String, ByVal sbaseName As String, ByVal sOperator As String, ByVal nType As String, Optional ByVal ptCenter As String = "00")
        Dim Rs As DataTable = Nothing
        Dim SQL As String = ""
        Dim psOperator As String = ""
        Dim psBase As String = ""
        Dim baseetc As String = ""
        Dim BaseName As String = ""
        Dim etcName As String = ""
        Dim TotalSumi As String = ""

        Dim nCol As Integer
        Dim nSel As String = ""
        Dim sSum As String = ""
        Dim nCnt As Long
        Dim nRow As Integer = -1
        Dim nRowOperator As String = ""
        Dim nBaseRow As String = ""
        ' Indexed by day or month number 1 to 31. Index 0 is never written.
        Dim nSubHap As Long() = New Long(31) {}
        Dim OldBaseview As String = ""
        ' The lists are cleared before querying, so when the query fails or finds nothing, the
        ' graphs have no stale data left.
        SetListClear()
        With sprSchedule.ActiveSheet
            .RowCount = 0
            ' Category mode hides the operator name column.
            If Trim(nType) = "1" Then
                .Columns(0).Visible = False
            Else
                .Columns(0).Visible = True
            End If
        End With
        ' Reset so the ReDim Preserve calls in dayLoad and monthLoad start empty. Without it,
        ' labels from an earlier and wider range would survive.
        YListYmd = Nothing
        Select Case nIndex
            Case Is = 0
                dayLoad(Symd, Eymd)
            Case Is = 1
                monthLoad(Symd, Eymd)
        End Select
        Try
            ' Monthly queries cut ps_ymd to yyyyMM, so Right(ymd, 2) later yields the month
            ' instead of the day. Category mode leaves ps_operator out of the select.
            If Trim(nType) = "1" Then
                If nIndex = 0 Then
                    SQL = " SELECT ps_ymd AS ymd, ps_base, ps_baseetc, ps_opername, ps_basename, ps_etcname, COUNT(*) AS cnt FROM ptschedule "
                Else
                    SQL = " SELECT LEFT(ps_ymd, 6) AS ymd, ps_base, ps_baseetc, ps_opername, ps_basename, ps_etcname, COUNT(*) AS cnt FROM ptschedule "
                End If

            Else
                If nIndex = 0 Then
                    SQL = " SELECT ps_ymd AS ymd, ps_operator, ps_base, ps_baseetc, ps_opername, ps_basename, ps_etcname, COUNT(*) AS cnt FROM ptschedule "
                Else
                    SQL = " SELECT LEFT(ps_ymd, 6) AS ymd, ps_operator, ps_base, ps_baseetc, ps_opername, ps_basename, ps_etcname, COUNT(*) AS cnt FROM ptschedule "
                End If
            End If
            ' ps_ymd is compared as text, which matches date order for yyyyMMdd values.
            SQL = SQL & " WHERE ps_ymd >= '" & Symd & "' "
            SQL = SQL & " AND ps_ymd <= '" & Eymd & "' "
            ' Each optional filter is added only when a specific value was chosen, and the value
            ' passes through MySqlHelper.EscapeString.
            If Trim(nWeibgu) <> "0" Then
                SQL = SQL & " AND ps_weibgu = '" & MySqlHelper.EscapeString(nWeibgu) & "' "
            End If
            If Trim(ptCenter) <> "00" Then
                SQL = SQL & " AND ps_center = '" & MySqlHelper.EscapeString(ptCenter) & "' "
            End If
            If Trim(sBase) <> "0000" Then
                SQL = SQL & " AND ps_base = '" & MySqlHelper.EscapeString(sBase) & "' "
            End If
            If Trim(sOperator) <> "" Then
                SQL = SQL & " AND ps_operator = '" & MySqlHelper.EscapeString(sOperator) & "' "
            End If

            Select Case nProcess
                Case Is = 0
                    ' nProcess 0 drops rows whose ps_chk is '1' or '2'. Under SQL null rules, a
                    ' NULL ps_chk also fails this test.
                    SQL = SQL & " AND NOT(ps_chk = '1' OR ps_chk = '2') "
                Case Is = 1
                    SQL = SQL & " AND ps_chk = '1' "
                Case Is = 2
                    SQL = SQL & " AND ps_chk = '2' "
            End Select
            ' Rows with ps_dc '1' are excluded in every mode.
            SQL = SQL & " AND ps_dc <> '1' "
            ' The grouping keys come first in ORDER BY and the date comes last. The row walk below
            ' depends on this to open a grid row exactly when the key changes, and subYoilValueAdd
            ' depends on dates ascending within each group.
            If Trim(nType) = "1" Then
                Select Case nIndex
                    Case Is = 1
                        SQL = SQL & " GROUP BY LEFT(ps_ymd, 6), ps_base, ps_baseetc "
                        SQL = SQL & " ORDER BY ps_base, ps_baseetc, LEFT(ps_ymd, 6) "
                    Case Else
                        SQL = SQL & " GROUP BY ps_ymd, ps_base, ps_baseetc "
                        SQL = SQL & " ORDER BY ps_base, ps_baseetc, ps_ymd "
                End Select
            Else
                Select Case nIndex
                    Case Is = 1
                        SQL = SQL & " GROUP BY LEFT(ps_ymd, 6), ps_operator, ps_base, ps_baseetc "
                        SQL = SQL & " ORDER BY ps_operator, ps_base, ps_baseetc, LEFT(ps_ymd, 6) "
                    Case Else
                        SQL = SQL & " GROUP BY ps_ymd, ps_operator, ps_base, ps_baseetc "
                        SQL = SQL & " ORDER BY ps_operator, ps_base, ps_baseetc, ps_ymd "
                End Select
            End If
            ' A failed query logs the SQL and returns with the headers set but no rows.
            Rs = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try
        ' With no rows, the method leaves before TongChkEnabled(True), so the graph stays
        ' disabled.
        If Rs.Rows.Count = 0 Then
            Rs = Nothing
            Exit Sub
        End If
        '====================================================================================================
        '  치료스케줄....
        '====================================================================================================

        Dim Category As String()
        ' Category grows with each new ps_basename in row order, and CategoryCnt is its last
        ' index.
        Dim CategoryCnt As Integer = -1
        Dim CSvValue As Single = 0.0


        With sprSchedule.ActiveSheet
            ' Rows arrive sorted by key and then date, so all records for one grid row are
            ' consecutive.
            For Each Rs_Row As DataRow In Rs.Rows
                psOperator = ""
                If Trim(nType) <> "1" Then
                    psOperator = Trim(Rs_Row.Item("ps_operator") & "")
                End If
                psBase = Trim(Rs_Row.Item("ps_base") & "")
                baseetc = Trim(Rs_Row.Item("ps_baseetc") & "")
                '****************************************************************************
                ' 타이틀....선택정렬
                TotalSumi = Trim(psOperator) & Trim(psBase) & Trim(baseetc)

                ' When the key changes, the previous grid row's 합계 value goes into PList before
                ' the name fields are overwritten. sSum still holds the previous record's operator
                ' name, so nothing is pushed for the first record. Category mode stores an empty
                ' Name.
                If .Columns(0).Visible = False Then
                    If UCase(Trim(nSel)) <> UCase(Trim(TotalSumi)) And sSum <> "" Then
                        ' nRow still points at the previous grid row here.
                        CSvValue = If(.Cells(nRow, .Columns("합계").Index).Value = 0, 0, .Cells(nRow, .Columns("합계").Index).Value)
                        PList.Add(New PtSchedule("", etcName, BaseName, CSvValue))
                    End If
                Else
                    If UCase(Trim(nSel)) <> UCase(Trim(TotalSumi)) And sSum <> "" Then
                        CSvValue = If(.Cells(nRow, .Columns("합계").Index).Value = 0, 0, .Cells(nRow, .Columns("합계").Index).Value)
                        PList.Add(New PtSchedule(sSum, etcName, BaseName, CSvValue))
                    End If
                End If
                ' etcName takes ps_basename and BaseName takes ps_etcname. PtSchedule therefore
                ' gets the base name as Gubun and the etc name as Kindof.
                sSum = Trim(Rs_Row.Item("ps_opername") & "")
                etcName = Trim(Rs_Row.Item("ps_basename") & "")
                BaseName = Trim(Rs_Row.Item("ps_etcname") & "")
                '****************************************************************************
                Dim ymd As String = Trim(Rs_Row.Item("Ymd") & "")
                nCnt = CLng(Rs_Row.Item("Cnt"))
                ' A new key opens a grid row. RowCount is raised one row at a time as rows are
                ' needed.
                If UCase(Trim(nSel)) <> UCase(Trim(TotalSumi)) Then
                    nRow += 1

                    .RowCount = nRow + 1
                    ' The operator name is written only on that operator's first row. Resetting
                    ' nBaseRow makes the base label appear again under the new operator.
                    If Trim(nRowOperator) <> Trim(psOperator) Then
                        .Cells(nRow, 0).Value = sSum

                        nRowOperator = Trim(psOperator)
                        nBaseRow = ""
                    End If
                    ' In operator mode, a second base under the same operator leaves the current
                    ' row blank as a spacer and moves down one row. Operator A with bases X and Y
                    ' gives the rows A/X, a blank row, then Y.
                    If Trim(nBaseRow) <> Trim(psBase) Then
                        If Trim(nBaseRow) <> "" And Trim(nType) <> "1" Then
                            nRow += 1
                            .RowCount = nRow + 1
                        End If
                        .Cells(nRow, 1).Value = etcName

                        ' Only the last added name is compared, so the same base name can be added
                        ' again after another name has come between, for example under a second
                        ' operator.
                        If OldBaseview <> etcName Then
                            CategoryCnt += 1
                            ReDim Preserve Category(CategoryCnt)
                            Category(CategoryCnt) = etcName
                            OldBaseview = etcName
                        End If

                        nBaseRow = Trim(psBase)
                    End If
                    ' CList keeps the first category seen for each kind. Later records with the
                    ' same kind under another category add nothing.
                    If TongcmkItemChecked(CList, BaseName) = False Then
                        CList.Add(New cmbItem(Category(CategoryCnt), BaseName))
                    End If
                    .Cells(nRow, 2).Value = BaseName
                    nSel = Trim(TotalSumi)
                End If
                ' The last two characters give the day or the month number. A ymd ending in "07"
                ' goes to column 9.
                nCol = Val(Microsoft.VisualBasic.Right(ymd, 2))
                ' The column's header label is stored as Yoil, and subYoilValueAdd later matches
                ' it against YListYmd.
                Dim vardValue As String = .ColumnHeader.Cells(0, nCol + 2).Value?.ToString()
                YList.Add(New PtSchedule(sSum, etcName, BaseName, nCnt, vardValue))
                ' "#,###" renders zero as an empty string, so zero counts show blank.
                .Cells(nRow, nCol + 2).Value = Format(Val(nCnt), "#,###")
                ' Column 34 accumulates the row total as formatted text. Commas are stripped
                ' before adding, and an empty cell is not numeric, so the first count starts the
                ' total.
                If IsNumeric(Replace(.Cells(nRow, 34).Value, ",", "")) = True Then
                    .Cells(nRow, 34).Value = Format(Val(Replace(.Cells(nRow, 34).Value, ",", "")) + nCnt, "#,###")
                Else
                    .Cells(nRow, 34).Value = Format(Val(nCnt), "#,###")
                End If
                ' The column sum feeds the final total row.
                nSubHap(nCol) += nCnt
            Next
            ' The loop pushes a row total only on a key change, so the last grid row's total is
            ' added here.
            CSvValue = .Cells(nRow, .Columns("합계").Index).Value
            PList.Add(New PtSchedule(sSum, etcName, BaseName, CSvValue))
            nRow += 1
            .RowCount = nRow + 1

            ' The label spans the three name columns.
            .AddSpanCell(nRow, 0, 1, 3)
            .Cells(nRow, 0).HorizontalAlignment = CellHorizontalAlignment.Center
            .Cells(nRow, 0).Value = "합계 ============>"
            ' All 31 indices are summed into column 34. Hidden columns add nothing because their
            ' sums stay 0.
            For i As Integer = 1 To 31
                .Cells(nRow, i + 2).Value = Format(Val(nSubHap(i)), "#,###")
                If IsNumeric(Replace(.Cells(nRow, 34).Value, ",", "")) = True Then
                    .Cells(nRow, 34).Value = Format(Val(Replace(.Cells(nRow, 34).Value, ",", "")) + (nSubHap(i)), "#,###")
                Else
                    .Cells(nRow, 34).Value = Format(Val(nSubHap(i)), "#,###")
                End If
            Next
        End With

        ' The category names fill the graph's category combo before the graph checkbox is enabled.
        CmbMyungItem(Category)
        TongChkEnabled(True)
        Rs = Nothing
    End Sub

    ''' <summary>
    ''' Prints the sheet with a title and a summary line. This requires the aPrint flag of mUsrR to
    ''' be "1", and nothing prints when the sheet has no data.
    ''' </summary>
    Private Sub SpreadToPrint(Optional ByVal prtDialog As Boolean = False)
        Dim headerFont As String
        Dim Footerfont As String
        Dim fontStr As String
        Dim footerStr As String

        Dim strTitle As String
        Dim strDateTime As String
        Dim strPeriod As String
        Dim strBaseEtc As String
        Dim strName As String = ""
        Dim strCenter As String = ""
        If Trim(mUsrR.aPrint) <> "1" Then
            Msg(mUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        With sprSchedule.ActiveSheet
            If .GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then Exit Sub
            strDateTime = Format(Date.Now(), "yyyy-MM-dd")
            strPeriod = Format(dtpSymd.Value, "yyyy년 MM월 dd일") & " ~ " & Format(dtpEymd.Value, "yyyy년 MM월 dd일")
            strTitle = "물리치료스케줄통계"
            ' The first 20 characters of the operator combo hold the name. A blank name prints as
            ' "전체".
            strName = Trim(Microsoft.VisualBasic.Left(cmbOperator.Text, 20))
            If Trim(strName) = "" Then strName = "전체"
            strBaseEtc = Trim(Mid(cmbBase.Text, 11))
            ' The center name is printed only when a center code is selected.
            If Trim(Microsoft.VisualBasic.Left(cmbCenter.Text, 2)) <> "" Then strCenter = Trim(Mid(cmbCenter.Text, 11))

            With .PrintInfo

                .Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape
                .ShowBorder = True
                .ShowGrid = True
                .ShowColor = False
                .ShowShadows = False
                .UseMax = True
                .Margin.Top = 20
                .Margin.Bottom = 20
                .Margin.Left = 10
                .Margin.Right = 10
                Dim smartPrintRules As New SmartPrintRulesCollection()
                ' Smart printing tries scales from 1 down to 0.3 in steps of 0.01 to fit the sheet
                ' one page wide. Pages tall is set high so the height never forces a smaller
                ' scale.
                smartPrintRules.Add(New ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1, 0.3, 0.01))
                .SmartPrintRules = smartPrintRules
                .SmartPrintRules = smartPrintRules
                .SmartPrintPagesWide = 1
                .SmartPrintPagesTall = 1000
                .UseSmartPrint = True
                ' These are Spread header control codes, for example /fn for font name, /fz for
                ' size and /fb for bold. /f1 and /f2 later select these two fonts.
                headerFont = "/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1"
                Footerfont = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2"

                ' /c centres the title, and /n ends the line.
                fontStr = "/c" + headerFont + "/f1" & strTitle & "/n /n "
                ' /l, /c and /r place the date, the filter summary and the page number on one
                ' line, where /p is the page and /pc the page count.
                footerStr = "/l" + Footerfont & "/f2출력일자 : " & strDateTime & "/c기간 : " & strPeriod & "        치료센터 : " & strCenter & "         담당자 : " & strName & "         분류 : " & strBaseEtc & "/rPage: /p///pc/n "

                ' Both strings go into Header, so the summary line prints under the title at the
                ' top of every page.
                .Header = fontStr + footerStr
                .PrintType = FarPoint.Win.Spread.PrintType.All
                .ShowPrintDialog = prtDialog
                sprSchedule.PrintSheet(0)
            End With
        End With

    End Sub

    Private Sub cmbBase_DropDown(sender As Object, e As EventArgs) Handles cmbBase.DropDown
        ' The base list is rebuilt each time it drops down.
        baseComboSet(cmbBase, 0, "", True, False, "")
    End Sub

    Private Sub cmbOperator_DropDown(sender As Object, e As EventArgs) Handles cmbOperator.DropDown
        ' The operator list is rebuilt for the start date and center each time it drops down, so
        ' it follows changes to either.
        Dim ptSymd As String = Format(dtpSymd.Value, "yyyyMMdd")
        Dim ptCenter As String = Microsoft.VisualBasic.Left(cmbCenter.Text, 2)
        If Trim(ptCenter) = "" Then ptCenter = "00"
        OperatorComboSet(cmbOperator, ptSymd, True, ptCenter)
    End Sub

    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click
        SaveExcel("물리치료스케줄통계", sprSchedule, True)
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        SpreadToPrint(False)
    End Sub

    Private Sub cmdPrinter_Click(sender As Object, e As EventArgs) Handles cmdPrinter.Click
        SpreadToPrint(True)
    End Sub

    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        ListLoad()
    End Sub

    ''' <summary>
    ''' Switching between daily and monthly, or between operator and category mode, re-runs the
    ''' query at once after Load has finished.
    ''' </summary>
    Private Sub optIndex_CheckedChanged(sender As Object, e As EventArgs) Handles optIndex1.CheckedChanged, optIndex.CheckedChanged, optType.CheckedChanged, optType1.CheckedChanged
        If LoadChecked = False Then Exit Sub

        ListLoad()

    End Sub

    Private Sub cmbCenter_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCenter.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Linear search by Kindof. Returns True when the kind is already listed. The parameter shadows
    ''' the field of the same name.
    ''' </summary>
    Private Function TongcmkItemChecked(ByVal CList As List(Of cmbItem), ByVal item As String) As Boolean
        If CList.Count = 0 Then Return False
        For Each citem As cmbItem In CList
            If citem.Kindof = item Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub TongGraph1_Load(sender As Object, e As EventArgs) Handles TongGraph1.Load
        ' All graph controls stay hidden and the checkbox disabled until a query completes.
        TongGraph1.SetDesignVisible(TongGraph1, False, False, False, False, False)
        TongChkEnabled(False)
        cmbValueVisible(False)
        ' Graph must exist before any other graph handler runs, because they all draw through it.
        Graph = New SpreadGraphController(sprSchedule_Sheet1)
        SetCmbOptionItemAdd()
    End Sub
    Private Sub TongChkEnabled(ByVal bool As Boolean)
        TongGraph1.chkGraphVisible(bool)
    End Sub
    ''' <summary>
    ''' sender carries the checkbox state. Unchecking hides every graph control and the chart
    ''' header.
    ''' </summary>
    Private Sub TongGraph1_chkGraphChecked(sender As Object, e As EventArgs) Handles TongGraph1.chkGraphChecked
        If CBool(sender) = True Then
            CmbGubunItemAdd()
            TongGraph1.SetCmbGubunTxt("월,일/합계 별 선택")
            TongGraph1.SetDesignVisible(TongGraph1, False, False, False, False, True)
        Else
            TongGraph1.SetDesignVisible(TongGraph1, False, False, False, False, False)
            cmbValueVisible(False)
            Graph.SetSheetHeaderVisible(False)
        End If
    End Sub

    Private Sub TongGraph1_cmbGubunSelect(sender As Object, e As EventArgs) Handles TongGraph1.cmbGubunSelect
        ' sender is the chosen gubun text. Category mode with 합계 skips the category placeholder
        ' that the other branches set.
        If optType1.Checked = True And TongGraph1.GetCmbGubunTxt = "합계" Then
            cmbGubun_optTypeTrueAndHap()
            TongGraphDesignLocation()
            Exit Sub
        ElseIf sender = "합계" Then
            TongGraph1.SetDesignVisible(TongGraph1, False, True, False, False, True)
            cmbValueVisible(False)
            TongGraphDesignLocation()
        Else
            TongGraph1.SetDesignVisible(TongGraph1, False, True, False, False, True)
        End If
        TongGraph1.SetCmbTxt("분류 선택")
    End Sub
    ''' <summary>
    ''' An empty category name loads every kind in CList into the checklist, and cmbValue gets no
    ''' items.
    ''' </summary>
    Private Sub cmbGubun_optTypeTrueAndHap()
        cmkItemClear()
        CmkValueCheckItem("", True, False)
        TongGraph1.SetDesignVisible(TongGraph1, True, False, True, True, True)
        TongGraphDesignLocation()
    End Sub

    Private Sub CmbGubunItemAdd()
        ' The choices follow the daily or monthly radio button.
        If optIndex.Checked = True Then
            TongGraph1.cmbGubunItemAdd(New String() {"일자별", "합계"})
        ElseIf optIndex1.Checked = True Then
            TongGraph1.cmbGubunItemAdd(New String() {"월별", "합계"})
        End If
    End Sub

    Private Sub CmbMyungItem(ByVal Item As String())
        TongGraph1.cmbMyungItemClear()
        TongGraph1.cmbGraphItemsAdd(Item)
    End Sub

    ''' <summary>
    ''' Lists the kinds from CList, either all of them or only those under category cmbMyung. The
    ''' two flags choose whether they go to the checklist, to cmbValue or to both. cmbValue is
    ''' cleared even when it receives nothing.
    ''' </summary>
    Private Sub CmkValueCheckItem(ByVal cmbMyung As String, Optional cmkAdd As Boolean = True, Optional cmbValueAdd As Boolean = True)
        Dim anArray() As Object = Nothing
        ' With no data, nothing is cleared or added.
        If CList.Count() = 0 Then Exit Sub

        If cmbMyung = "" Then
            anArray = (From y As cmbItem In CList Select y.Kindof).ToArray
        Else
            anArray = (From c As cmbItem In CList
                       Where c.Gubun = cmbMyung Select c.Kindof).ToArray
        End If
        cmbValue.Items.Clear()
        cmbValue.Text = "종류"
        For i As Integer = 0 To anArray.Length - 1
            Dim cmbItemS As String = anArray(i)
            If cmkAdd = True Then
                TongGraph1.cmkGraphItemAdd(cmbItemS, {cmbItemS})
            End If
            If cmbValueAdd = True Then
                cmbValue.Items.Add(cmbItemS)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Lists each operator name that has YList entries for category cmbMyung and the kind selected
    ''' in cmbValue. Each distinct name becomes one checklist item.
    ''' </summary>
    Private Sub CmkValueCheckItem(YList As List(Of PtSchedule), ByVal cmbMyung As String, Optional cmkAdd As Boolean = True)
        Dim SvItem As String = cmbValue.Text
        Dim TongValue As Integer = Val(TongGraph1.GetTxt())
        Dim YList1 = (From c As PtSchedule In YList
                      Where c.Gubun = cmbMyung And c.Kindof = SvItem
                      Select New With {
                          .Name = c.Name,
                          .Value = c.Value,
                          .Yoil = c.Yoil
                      }).ToArray

        Dim rslt = (From y In YList1
                    Group By y.Name
                    Into Group
              ).ToArray

        For Each sval In rslt
            TongGraph1.cmkGraphItemAdd(sval.Name, {sval.Name})
        Next

    End Sub

    Private Sub TongGraph1_cmbGraphMyungSelect(sender As Object, e As EventArgs) Handles TongGraph1.cmbGraphMyungSelect
        ' sender is the chosen category text, and the placeholder or empty text is ignored.
        If sender = "분류 선택" Or sender = "" Then Exit Sub
        If TongGraph1.GetCmbGubunTxt = "합계" Then
            cmbValueVisible(False)
            If CList.Count() = 0 Then Exit Sub

            cmkItemClear()
            CmkValueCheckItem(CStr(sender), True, True)

            ' In category mode the total chart draws at once. In operator mode it waits for
            ' checked items.
            If optType1.Checked = True Then
                TongGraph1.SetDesignVisible(TongGraph1, True, True, False, False, True)
                SetHapValue()
            Else
                TongGraph1.SetDesignVisible(TongGraph1, True, True, True, True, True)
            End If
        Else
            If optType1.Checked Then
                cmkItemClear()
                CmkValueCheckItem(CStr(sender), True, True)

                cmbValueVisible(False)
                TongGraph1.SetDesignVisible(TongGraph1, True, True, True, True, True)
                TongGraphDesignLocation()
            Else
                ' The kinds go only to cmbValue here, and the checklist is refilled later from
                ' cmbValue_SelectedIndexChanged. The chart redraws now only if the checklist is
                ' showing and already has checked items.
                CmkValueCheckItem(CStr(sender), False, True)
                cmbValueVisible(True)
                If TongGraph1.GetcmkVisible() = True Then
                    If cmkItem IsNot Nothing Then
                        YoilGraphValue()
                    End If
                End If
            End If
        End If

    End Sub
    Private Sub cmbValueVisible(ByVal bool As Boolean)
        cmbValue.Visible = bool
    End Sub
    ''' <summary>
    ''' TongGraph1's category text names the category, and cmbValue names the kind. cmkItemClear
    ''' resets the checked items first.
    ''' </summary>
    Private Sub cmbValue_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbValue.SelectedIndexChanged
        Dim myName As String = TongGraph1.GetCmbTXT
        cmkItemClear()
        If optType1.Checked = False Then
            CmkValueCheckItem(YList, myName, True)
            TongGraph1.SetDesignVisible(TongGraph1, True, True, True, True, True)
        End If
        If optType1.Checked = True Then TongGraph1.SetDesignVisible(TongGraph1, True, True, False, True, True)
        TongGraphDesignLocation()
        ' Category mode always redraws. Operator mode redraws only when cmkItem holds a selection.
        If cmkItem IsNot Nothing Or optType1.Checked = True Then
            YoilGraphValue()
        End If
    End Sub
    Private Sub SetCmbOptionItemAdd()
        ' These names must match the cases in TongGraph1_cmbOptionSeries, and "bar" is the
        ' starting choice.
        TongGraph1.cmbOptionItemAdd(New String() {"bar", "line", "Clusterbar", "Point", "Area"})
        TongGraph1.SetCmbOptionTxt("bar")
    End Sub

    Private Sub TongGraphDesignLocation()
        ' There are four layouts, chosen by whether the total view is selected and whether
        ' category mode is on. Category mode's total view keeps the current size, and the
        ' operator-mode day or month view, which also shows cmbValue, gets the widest size.
        If TongGraph1.GetCmbGubunTxt = "합계" Then

            If optType1.Checked = True Then
                TongGraph1.SetCmkLocation(3, 29)
                TongGraph1.SetpnlTxt(129, 27)
            Else
                TongGraph1.SetMeSize(400, 60)
                TongGraph1.SetCmkLocation(129, 29)
                TongGraph1.SetpnlTxt(251, 27)
            End If
        Else
            If optType1.Checked = True Then
                TongGraph1.SetMeSize(400, 60)
                TongGraph1.SetpnlTxt(257, 27)
                TongGraph1.SetCmkLocation(129, 29)
            Else
                TongGraph1.SetMeSize(540, 60)
                TongGraph1.SetCmkLocation(257, 29)
                TongGraph1.SetpnlTxt(380, 27)
            End If
        End If
    End Sub

    Private Sub cmkItemClear()
        TongGraph1.cmkValueItemClear()
        ' SetHapValue treats this placeholder text as having nothing selected.
        TongGraph1.SetCmkTxt("값 선택")
        cmkItem = Nothing
    End Sub
    Private Sub YoilGraphValue()
        ' Draws nothing while the gubun combo is visible with its placeholder or empty text, while
        ' the chart-type combo is shown empty, or while no category is chosen.
        If Not ((TongGraph1.GetCmbGubunTxt() = "월,일/합계 별 선택" Or TongGraph1.GetCmbGubunTxt() = "") And TongGraph1.GetCmbGubunVisible() = True) Then
            If TongGraph1.SetCmbOptionVisible() = True And TongGraph1.GetCmbOptionTxt() = "" Then
                Exit Sub
            End If
            If TongGraph1.GetCmbTXT = "분류 선택" Or TongGraph1.GetCmbTXT = "" Then
                Exit Sub
            End If
            SetYoilGraph()
        End If
    End Sub


    Private Sub TongGraph1_cmkGraphValueCheckList(sender As Object, e As EventArgs) Handles TongGraph1.cmkGraphValueCheckList
        ' sender is the array of checked item names.
        cmkItem = sender
        SetValue_CmkGraphandKeyDownValue()
    End Sub

    Private Sub TongGraph1_KeyDownValue(sender As Object) Handles TongGraph1.KeyDownValue
        SetValue_CmkGraphandKeyDownValue()
    End Sub

    Private Sub SetValue_CmkGraphandKeyDownValue()
        ' The category-mode total view has its own path, and every other view goes through
        ' SetValue.
        If optType1.Checked = True And TongGraph1.GetCmbGubunTxt = "합계" Then
            SetHapValue()
        Else
            SetValue()
        End If
    End Sub
    Private Sub TongGraph1_cmbOptionSeries(sender As Object, e As EventArgs) Handles TongGraph1.cmbOptionSeries
        ' sender is the chosen chart type. The chart is rebuilt only when items are checked.
        Select Case sender
            Case Is = "bar"
                Graph.SetSeries(SpreadGraphController.KindOfSeries.Bar)
            Case Is = "line"
                Graph.SetSeries(SpreadGraphController.KindOfSeries.Line)
            Case Is = "Clusterbar"
                Graph.SetSeries(SpreadGraphController.KindOfSeries.ClusterBar)
            Case Is = "Point"
                Graph.SetSeries(SpreadGraphController.KindOfSeries.Point)
            Case Is = "Area"
                Graph.SetSeries(SpreadGraphController.KindOfSeries.Area)
        End Select
        If Not cmkItem Is Nothing Then
            SetValue()
        End If
    End Sub

    Private Sub SetValue()
        ' Dispatches on the gubun text: 합계 draws totals, and any other choice draws per-day or
        ' per-month values.
        If TongGraph1.GetCmbGubunTxt = "합계" Then
            SetHapValue()
        Else
            YoilGraphValue()
        End If
    End Sub
    Private Sub SetHapValue()
        If CList.Count <> 0 Then
            ' Val of an empty text box is 0, which the series builders treat as no limit on the
            ' number of points.
            Dim TongValue As Integer = Val(TongGraph1.GetTxt())
            ' Category mode uses the fixed label "합 계" as the chart's x-axis title.
            Dim nSel As String = If(optType1.Checked = True, "합 계", TongGraph1.GetCmbTXT)
            Dim GetCMKTxt As String = TongGraph1.GetCmkTxt()
            If Not ((TongGraph1.GetCmbGubunTxt() = "월,일/합계 별 선택" Or TongGraph1.GetCmbGubunTxt() = "") And TongGraph1.GetCmbGubunVisible() = True) Then
                ' When the checklist is visible, a category and at least one checked value are
                ' both required.
                If Not ((nSel = "분류 선택" Or nSel = "" Or GetCMKTxt = "값 선택" Or GetCMKTxt = "") And TongGraph1.GetcmkVisible() = True) Then
                    SetSvHapValue(nSel, TongValue)
                End If
            End If
        End If
    End Sub
    Private Sub SetSvHapValue(ByVal GetCmbTXT As String, ByVal GetTxt As Integer)
        Dim Listarr As Object()
        Dim Category As Boolean = False
        Dim kindValue As String = ""
        Dim nSvValue As Single = 0
        ' The last index of cmkItem, which drives the inclusive loops in the series builders.
        Dim ItemCount As Integer = If(cmkItem Is Nothing, 0, cmkItem.Length - 1)

        ' Earlier series are removed before the new ones are added.
        Graph.Clear()
        If optType1.Checked = True Then
            ' Category mode groups the row totals by category.
            Dim savePList = (From p As PtSchedule In PList
                             Group By p.Gubun Into Group).ToArray
            ' GetTxt 0 plots every group, and N plots the first N, clamped. With 5 groups, GetTxt
            ' 3 gives nRow 2 and GetTxt 9 gives nRow 4.
            Dim nRow As Integer = If(GetTxt = 0, savePList.Length - 1, GetTxt - 1)
            If nRow > savePList.Length - 1 Then nRow = savePList.Length - 1
            SetBunryuHap(savePList, kindValue, nSvValue, ItemCount, nRow, Category)
        Else
            ' Operator mode takes the chosen category's rows with the largest totals first, so a
            ' point limit keeps the highest ones.
            Listarr = (From p As PtSchedule In PList
                       Where p.Gubun = GetCmbTXT Order By p.Value Descending Select p.Name, p.Kindof, p.Value).ToArray
            SetDamdangjaHaP(Listarr, GetCmbTXT, ItemCount, GetTxt)
        End If
        Dim YaaName As String = ""
        ' The y-axis title is the radio button's text followed by 합계.
        If optIndex.Checked Then
            YaaName = optIndex.Text & "합계"
        ElseIf optIndex1.Checked Then
            YaaName = optIndex1.Text & "합계"
        End If
        SetGraphChartAdd(GetCmbTXT, YaaName)
    End Sub

    ''' <summary>
    ''' Finds the first group entry whose Kindof equals item and returns its value and kind with
    ''' Category True. If none matches, it returns value 0 and Category False and leaves kindValue
    ''' as it was.
    ''' </summary>
    Private Sub GetBunryuHapValueCheck(ByVal Group As Object, ByVal Item As String, ByRef svValue As String, ByRef kindValue As String, ByRef Category As Boolean)
        For Each GroupArray As Object In Group
            If GroupArray.Kindof = Item Then
                svValue = GroupArray.Value
                kindValue = GroupArray.Kindof
                Category = True
                Exit Sub
            End If
        Next
        svValue = 0
        Category = False
    End Sub

    ''' <summary>
    ''' For each checked kind, adds one point per category group up to index row: the kind's total
    ''' when the group has it, otherwise 0 under that kind. Groups A{x=5} and B{y=2} with x checked
    ''' give (A, 5, x) and (B, 0, x).
    ''' </summary>
    Private Sub SetBunryuHap(ByVal Listarr As Array, ByVal kindValue As String, ByVal svValue As Single, ByVal cmkitemCnt As Integer, ByVal row As Integer, ByVal Category As Boolean)
        For i As Integer = 0 To cmkitemCnt
            Dim CntCount As Integer = -1
            For Each GroupArr As Object In Listarr
                CntCount += 1
                For j As Object = 0 To GroupArr.Group.Length - 1
                    GetBunryuHapValueCheck(GroupArr.Group, cmkItem(i), svValue, kindValue, Category)
                    If Category = True Then
                        Graph.YSeriesAdd(GroupArr.Gubun, svValue, kindValue)
                        Exit For
                    Else
                        ' A group that lacks the kind still gets a zero point, so every series has
                        ' one point per group.
                        If GroupArr.Group(j).Kindof <> cmkItem(i) And Category = False Then
                            kindValue = cmkItem(i)
                            Graph.YSeriesAdd(GroupArr.Gubun, svValue, kindValue)
                            Exit For
                        End If
                    End If
                Next
                ' CntCount is the zero-based group index, so the walk stops after the row-th
                ' group.
                If CntCount = row Then Exit For
            Next
        Next
    End Sub

    ''' <summary>
    ''' Walks the checked kinds in order and adds every operator total for each kind. It stops both
    ''' loops once GetTxt points have been added in total, and GetTxt 0 never matches the count, so
    ''' all points are added.
    ''' </summary>
    Private Sub SetDamdangjaHaP(ByVal Listarr As Array, ByVal GetCmbTXT As String, ByVal cmkitemCnt As Integer, ByVal GetTxt As Integer)
        Dim CategoryCnt As Integer = -1
        For i As Integer = 0 To cmkitemCnt
            For Each GroupArray As Object In Listarr
                If GroupArray.kindof = cmkItem(i) Then
                    CategoryCnt += 1
                    Graph.YSeriesAdd(GroupArray.Name, GroupArray.Value, GroupArray.kindof)
                    If CategoryCnt = GetTxt - 1 And GetTxt > -1 Then Exit For
                End If
            Next
            If CategoryCnt = GetTxt - 1 And GetTxt > -1 Then Exit For
        Next
    End Sub


    Private Sub SetYoilGraph()
        Graph.Clear()
        ' In category mode the gubun text becomes the x-axis title and the chosen category is the
        ' filter. Operator mode uses the category and the kind from cmbValue.
        Dim GetCMbTXT As String = If(optType1.Checked = True, TongGraph1.GetCmbGubunTxt, TongGraph1.GetCmbTXT)
        Dim GetTxt As Integer = Val(TongGraph1.GetTxt())
        Dim GetKindValue As String = If(optType1.Checked = True, TongGraph1.GetCmbTXT, cmbValue.Text)
        YoilValue(GetCMbTXT, GetTxt, GetKindValue)
        SetGraphChartAdd(GetCMbTXT, GetKindValue)
    End Sub

    Private Sub SetGraphChartAdd(ByVal xYpaName As String, ByVal yYpaName As String)
        ' The axis titles are set and the chart is built after the series have been added.
        Graph.YPlotAreaAdd(xYpaName, yYpaName)
        Graph.ChartAdd()
        Graph.SetSheetHeaderVisible(True)
    End Sub

    ''' <summary>
    ''' nRow is the last YListYmd slot to plot: 0 means all slots, otherwise the GetTxt-th filled
    ''' slot clamped to the array. Entries are grouped by kind in by-category mode and by therapist name otherwise.
    ''' </summary>
    Private Sub YoilValue(ByVal GetCmbTXT As String, ByVal GetTxt As Integer, ByVal GetKindTxt As String)
        Dim Listarr As Array = Nothing
        ' nFirst is the start number minus one. A start day of 10 with GetTxt 3 gives nRow 11,
        ' which covers days 10 to 12.
        Dim nFirst As Integer = Array.FindIndex(YListYmd, Function(s) s IsNot Nothing)
        Dim nRow As Integer = If(GetTxt = 0, YListYmd.Length - 1, nFirst + GetTxt - 1)
        If nRow > YListYmd.Length - 1 Then nRow = YListYmd.Length - 1
        ' Category mode filters YList by category and groups it by kind. Operator mode filters by
        ' category and kind and groups by operator name.
        If optType1.Checked = True Then
            Listarr = (From p As PtSchedule In YList
                       Where p.Gubun = GetKindTxt
                       Select New With {.Kindof = p.Kindof, .Value = p.Value, .Yoil = p.Yoil}).ToArray.Cast(Of Object)().
                       GroupBy(Function(Kindof) Kindof.Kindof,
        Function(Kindof, c) New With
        {
            Key .Kindof = Kindof,
            Key .Group = c
        }).ToArray
            For Each item As Object In Listarr
                ' subYoilValueAdd skips any group whose key is not among the checked items.
                subYoilValueAdd(nRow, item.Kindof, item.Group)
            Next
        Else
            Listarr = (From p As PtSchedule In YList
                       Where p.Gubun = GetCmbTXT And p.Kindof = GetKindTxt
                       Select New With {.Name = p.Name, .Value = p.Value, .Yoil = p.Yoil}).ToArray.Cast(Of Object)().
                       GroupBy(Function(Name) Name.Name,
        Function(Name, c) New With
        {
            Key .Name = Name,
            Key .Group = c
        }).ToArray
            For Each item As Object In Listarr
                subYoilValueAdd(nRow, item.Name, item.Group)
            Next
        End If
    End Sub
    ''' <summary>
    ''' Emits one point per filled slot up to CategoryCnt for a checked source, walking Group in step with
    ''' YListYmd. This relies on each group's entries being in ascending date order, as the query's
    ''' ORDER BY gives. Labels {"1일","2일","3일"} with one entry "2일" = 4 give 0, 4, 0.
    ''' </summary>
    Private Sub subYoilValueAdd(ByVal CategoryCnt As Integer, ByVal YoilSource As String, ByVal Group As Object)
        Dim aresult As Integer = 0
        Dim CYoil As String = ""
        Dim CValue As String = ""
        ' With nothing checked, no points are added.
        If cmkItem Is Nothing Then Exit Sub
        For iCount As Integer = 0 To cmkItem.Length - 1
            If YoilSource = cmkItem(iCount) Then
                For j As Integer = 0 To CategoryCnt
                    ' Skips the empty slots before the start day or month.
                    If YListYmd(j) Is Nothing Then Continue For
                    ' Once every entry has been used, the index stays on the last entry. Later
                    ' slots then fail to match it and get 0.
                    If aresult = Group.length Then
                        aresult = Group.length - 1
                    End If
                    ' A matching label uses the entry and moves on to the next one, and any other
                    ' label gets a zero point.
                    If YListYmd(j) = Group(aresult).Yoil Then
                        CYoil = Group(aresult).Yoil
                        CValue = Group(aresult).Value
                        aresult += 1
                    Else
                        CYoil = YListYmd(j)
                        CValue = 0
                    End If
                    Graph.YSeriesAdd(CYoil, CValue, YoilSource)
                Next
                aresult = 0
                Exit For
            End If
        Next
    End Sub

    Private Sub SetListClear()
        ' Called at the start of each query, so the lists only ever hold the latest result.
        CList.Clear()
        PList.Clear()
        YList.Clear()
    End Sub

    Private Sub cmbGubun_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cmbValue.KeyPress
        ' Swallows every key, so cmbValue changes only by picking an item from the list.
        e.Handled = True
    End Sub
End Class
