' Builds and fills the grids of this form: ListLoad picks the months to read, loads records
' through a YakgukRepository and shows them on the active sheet of sprList; chQuery turns each
' record into SQL and loads the results into sprOrder; SkQuery fills sprSk from monthly js tables.
' ListLoad first gets month dates from GetChDatesAtListLoad, which may call DateListFromIndateView
' to scan the monthly ch tables. It then splits the records into waiting and completed lists with
' GetGdRsTuple. It keeps the user's active cell and scroll position across the reload. The timer
' yTimer is stopped while this runs and started again afterwards.
Imports DevExpress.Utils
Imports System.Data.OleDb
Imports cspControls
Imports FarPoint.Win.Spread
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModCommon.clsSpread
Imports cspLogs.Logger
Imports cspModCommon.PStatusData
Imports cspChPrint
Imports System.Text
Imports cspModComRecord
Imports cspCalculateStructure
Imports cspVarSetup
Imports cspModCommon.DateUtils
Imports Newtonsoft.Json
Imports System.Runtime.Caching
Imports cspModels
Imports cspRefInterface
Imports MySql.Data.MySqlClient
Partial Public Class DrugListForm
  Inherits DevExpress.XtraEditors.XtraForm

  ''' <summary>
  ''' Holds the combined UNION ALL text from the last chQuery run that produced any SQL; a run with
  ''' no SQL leaves the previous value in place.
  ''' </summary>
  Private chStr As String

  Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
  Friend WithEvents sTabOrder As DevComponents.DotNetBar.SuperTabStrip
  Friend WithEvents stabiOrder As DevComponents.DotNetBar.SuperTabItem
  Friend WithEvents stabiDC As DevComponents.DotNetBar.SuperTabItem
  Friend WithEvents chkOrderDay As DevComponents.DotNetBar.CheckBoxItem
  Friend WithEvents optHyang As System.Windows.Forms.RadioButton
  Friend WithEvents optAll As System.Windows.Forms.RadioButton
  Friend WithEvents optNormal As System.Windows.Forms.RadioButton
  Friend WithEvents optMa As System.Windows.Forms.RadioButton
  Friend WithEvents chkAfter As DevComponents.DotNetBar.CheckBoxItem


  Private Sub chQuery()
    Dim da As New OleDbDataAdapter
    Dim dt As DataTable
    Dim sql As String

    Dim chkN As Integer = Array.IndexOf({optAll.Checked, optNormal.Checked, optHyang.Checked, optMa.Checked}, True)

    ' With no records, the loop below runs once (LoopCycle 0) on a fresh record; with three
    ' records it runs for indexes 0 to 2.
    Dim noListData As Boolean = IIf(ListGdData.Count = 0, True, False)
    Dim LoopCycle As Integer = IIf(noListData, 0, ListGdData.Count - 1)

    Dim isOrderDayLinkCheck As Boolean = chkDCOrderDay.Checked And Not Batch
    Dim isAfter As Boolean = chkAfter.Checked AndAlso Not Batch

    If Batch Then
      Bar_Show(Me, pnlBar, "조회 중입니다.")
    End If

    Dim sWhere As String = ""
    Dim chOrderByDtFr As DateTime = DateInput.Value
    ' When the after option is on, the end date becomes ThreeMonthsEndDate instead of the picker's
    ' end date.
    Dim chOrderByDtTo As DateTime = If(isAfter, ThreeMonthsEndDate, dtiEymd.Value)
    Dim chOrderByDtFr2, chOrderByDtTo2 As DateTime
    Dim sb As New StringBuilder
    For i As Integer = 0 To LoopCycle
      Dim gd As New modComRecord.gdRecord

      If noListData Then
        ' The fresh record gets only Weibgu: "2" when btnWe is checked, otherwise "1".
        gd.Weibgu = IIf(btnWe.Checked, "2", "1")
      Else
        gd = ListGdData(i)
      End If

      If gd.IndateView Then
        gd.ListInDate = New List(Of String)
        ' Ymd is a comma-separated list of yyyyMMdd values, so string Min and Max order them
        ' correctly. For example "20240105,20231230" gives a range of 2023-12-30 to 2024-01-05,
        ' and Format turns 20231230 into "2023-12-30" before it becomes a date.
        gd.ListInDate.AddRange(Split(gd.Ymd, ","))

        chOrderByDtFr = Format(Val(gd.ListInDate.Min), "0000-00-00")
        chOrderByDtTo = Format(Val(gd.ListInDate.Max), "0000-00-00")
      Else
        ' AndAlso binds tighter than Or, so the DC-tab branch applies even when isAfter is set;
        ' only the order-tab branch is blocked by it.
        If Not isAfter AndAlso (sTabOrder.SelectedTab.Name = stabiOrder.Name) Or (isOrderDayLinkCheck And sTabOrder.SelectedTab.Name = stabiDC.Name) Then
          Dim isOrderList As Boolean = sTabOrder.SelectedTab.Text = "OrderList"
          ' The values of chOrderByDtFr2, chOrderByDtTo2 and sWhere used below come from this
          ' call.
          Get_AllOrderDay(gd, chOrderByDtFr, chOrderByDtFr2, chOrderByDtTo2, sWhere, noListData)
          ' Outside batch on the OrderList tab, when no order-day filter came back, the picker
          ' date as yyyyMMdd is used as the filter.
          If Not Batch AndAlso isOrderList AndAlso sWhere = "" Then
            sWhere = $"{DateInput.Value:yyyyMMdd}"
          End If
          ' Outside batch the computed end date is always used; in batch it is used only when
          ' chkOrderDay is checked on the OrderList tab.
          If Not Batch Or (chkOrderDay.Checked And isOrderList) Then
            chOrderByDtTo = chOrderByDtTo2
          End If
          If isOrderDayLinkCheck And sTabOrder.SelectedTab.Name = stabiDC.Name Then
            chOrderByDtFr = chOrderByDtFr2
          End If
        End If
      End If


      sql = chQuerySql(gd, chOrderByDtFr, chOrderByDtTo, sWhere, noListData)

      ' Stays True until some record has produced SQL, so only the first record with SQL makes
      ' chDisplay start the sheet fresh.
      Dim firstDisplay As Boolean = (sb.Length = 0)
      ' The separator goes only between non-empty pieces, so records that give no SQL leave no
      ' stray UNION ALL.
      If sb.Length > 0 AndAlso sql <> "" Then sb.AppendLine(" UNION ALL ")
      If sql <> "" Then sb.AppendLine(sql)

      If Batch AndAlso Not noListData Then
        Bar_Loading(pnlBar, "데이터 조회중...")
      End If

      ' Carries the user and this pass's from/to dates as yyyyMMdd strings into chDisplay.
      Dim pState As New Complete(modEMRGallevel.yUsrR, chOrderByDtFr.ToString("yyyyMMdd"), chOrderByDtTo.ToString("yyyyMMdd"))

      ' Each record's query runs on its own, grouped by month and ch_auto. Only the first pass
      ' that has SQL hands chDisplay True, and later passes add to sprOrder.
      If sql <> "" Then
        sql = " SELECT * FROM ( " & sql & " ) tbl GROUP BY LEFT(ch_ymd, 6), ch_auto "
        dt = My_SELECT(modCommon.myCon, sql, modCommon.WSREC.DBDir)
        modEMRYakGuk.chDisplay(Me.sprOrder, 0, dt, Me.Batch, firstDisplay,, , "01",
                    True, pState, OrderdayGroup)
      End If

    Next i

    If Batch Then Bar_Hide(pnlBar)

    If sb.ToString <> "" Then
      Me.chStr = sb.ToString
      ' In batch with optNotOK selected, every row whose column-1 cell is not locked gets ticked.
      If Me.Batch AndAlso Me.optNotOK.Checked Then
        With Me.sprOrder.Sheets(0)
          If .RowCount <> 0 Then
            For i As Integer = 0 To .RowCount - 1
              '2019-02-28 배치중 스프레드 수정가능 신경안써도 됨
              If Not .Cells(i, 1).Locked Then
                .Cells(i, 1).Value = True
              End If
            Next
          End If
        End With
      End If
    End If
  End Sub

  Private Sub SkQuery(gdR As modComRecord.gdRecord, Ymd As String)
    Dim sql As String
    Dim skfromymd As String
    Dim skfromymd2 As String
    Dim skfromymd3 As String
    Dim skToymd As String
    Dim skToymd2 As String
    Dim StDate, EndDate, tmpDate As Date
    Dim skTbl As String
    Dim skCols As String

    skfromymd2 = "" : skfromymd3 = "" : skToymd2 = ""

    Dim rowIndex As Integer

    ' A blank chart leaves sprSk as it was; it is not even cleared.
    If Trim(gdR.Chart) <> "" Then

      Me.sprSk.Sheets(0).RowCount = 0

      ' For Weibgu "1" the range comes from ItRead. A Setup42 value starting with Y picks
      ' skfromymd3, any other value picks skfromymd2, and an empty result falls back to the
      ' record's Ymd.
      If Trim(gdR.Weibgu) = "1" Then
        ItRead(gdR.Chart, gdR.Ymd, skfromymd2, skfromymd3, skToymd2, "1")
        Select Case UCase(Strings.Left(Trim(WSREC.Setup42), 1))
          Case "Y" : skfromymd = IIf(skfromymd3 = "", gdR.Ymd, skfromymd3)
          Case Else : skfromymd = IIf(skfromymd2 = "", gdR.Ymd, skfromymd2)
        End Select
        skToymd = IIf(skToymd2 = "", gdR.Ymd, skToymd2)
      Else
        ' Other kinds cover the whole month of Ymd; day 31 is written for every month and cut back
        ' below.
        skfromymd = Strings.Left(gdR.Ymd, 6) & "01"
        skToymd = Strings.Left(gdR.Ymd, 6) & "31"
      End If

      ' Pulls a day past month end back to the last day, e.g. 20240231 becomes 20240229, so the
      ' date conversion below succeeds.
      skfromymd = IIf(Mid(skfromymd, 7, 2) > DateTime.DaysInMonth(Mid(skfromymd, 1, 4), Mid(skfromymd, 5, 2)), Mid(skfromymd, 1, 6) & DateTime.DaysInMonth(Mid(skfromymd, 1, 4), Mid(skfromymd, 5, 2)), skfromymd)
      skToymd = IIf(Mid(skToymd, 7, 2) > DateTime.DaysInMonth(Mid(skToymd, 1, 4), Mid(skToymd, 5, 2)), Mid(skToymd, 1, 6) & DateTime.DaysInMonth(Mid(skToymd, 1, 4), Mid(skToymd, 5, 2)), skToymd)

      StDate = Format(Val(skfromymd), "0000-00-00")
      EndDate = Format(Val(skToymd), "0000-00-00")
      tmpDate = StDate

      sql = ""

      skTbl = ""

      ' Only months whose js table exists in this schema are queried; missing months are skipped,
      ' not treated as errors.
      Dim duplicateCheckerTable = SetTableList(WSREC.JinryoDir & gdR.Saup, "js")
      Do Until Format(tmpDate, "yyyyMM") > Format(EndDate, "yyyyMM")
        skTbl = "js" & Format(tmpDate, "yyyyMM")

        If duplicateCheckerTable.Contains(skTbl, StringComparer.CurrentCultureIgnoreCase) Then

          If sql <> "" Then sql = sql & vbCrLf & " UNION ALL " & vbCrLf

          ' The first month starts at the start day, the last month ends at the end day, and
          ' middle months run 01 to 31. For example, 2024-01-20 to 2024-03-05 gives js202401 days
          ' 20–31, js202402 days 01–31 and js202403 days 01–05.
          skfromymd = IIf(Format(tmpDate, "yyyyMM") = Format(StDate, "yyyyMM"), Format(StDate, "dd"), "01")
          skToymd = IIf(Format(tmpDate, "yyyyMM") = Format(EndDate, "yyyyMM"), Format(EndDate, "dd"), "31")
          skCols = " SELECT js_skcode, js_part, js_kwamok, js_ymd, js_result, js_sanghae, js_specialcode, js_username, js_jinchal, js_dup, "
          ' skkormyung is the name from the latest sk row dated on or before Ymd, or '' when none
          ' exists; it is column 10 of the result.
          skCols &= " IFNULL((SELECT sk_kormyung FROM sk WHERE sk_code = js_skcode AND sk_ymd <= '" & MySqlHelper.EscapeString(If(Ymd, "")) & "' ORDER BY sk_ymd DESC LIMIT 1), '') AS skkormyung "
          skCols &= " FROM " & WSREC.JinryoDir & gdR.Saup & "." & skTbl & " "
          sql = sql & skCols
          sql = sql & " WHERE js_jrauto >= 0 "
          sql = sql & " AND js_saup = '" & MySqlHelper.EscapeString(If(gdR.Saup, "")) & "' "
          sql = sql & " AND js_weibgu = '" & MySqlHelper.EscapeString(If(gdR.Weibgu, "")) & "' "
          sql = sql & " AND js_chart = '" & MySqlHelper.EscapeString(If(gdR.Chart, "")) & "' "
          sql = sql & " AND js_yuhyung = '" & MySqlHelper.EscapeString(If(gdR.Yuhyung, "")) & "' "
          sql = sql & " AND js_dd >= '" & skfromymd & "' "
          sql = sql & " AND js_dd <= '" & skToymd & "' "
        End If
        tmpDate = tmpDate.AddMonths(1)

      Loop

      If Trim(sql) <> "" Then
        Dim dt As DataTable = My_SELECT(modCommon.myCon, sql, modCommon.WSREC.DBDir)
        Dim rows() As DataRow
        ' Newest js_ymd first; rows with the same date are ordered by js_jinchal, then js_dup.
        rows = dt.Select("", " js_ymd DESC, js_jinchal ASC, js_dup ASC ")

        If rows.Length > 0 Then
          With Me.sprSk.Sheets(0)
            .RowCount = rows.Length
            For i As Integer = 0 To UBound(rows)
              .Cells(rowIndex, 0).Value = Trim(rows(i).Item(0) & "")
              ' An empty name from the subquery shows as "미등록".
              .Cells(rowIndex, 1).Value = IIf(rows(i).Item(10) = "", "미등록", rows(i).Item(10))
              .Cells(rowIndex, 2).Value = Trim(rows(i).Item(1) & "")
              .Cells(rowIndex, 3).Value = Trim(rows(i).Item(2) & "")
              .Cells(rowIndex, 4).Value = Format(Val(rows(i).Item(3)), "0000-00-00")
              .Cells(rowIndex, 5).Value = Trim(rows(i).Item(4) & "")
              .Cells(rowIndex, 6).Value = Trim(rows(i).Item(5) & "")
              .Cells(rowIndex, 7).Value = Trim(rows(i).Item(6) & "")
              .Cells(rowIndex, 8).Value = Trim(rows(i).Item(7) & "")
              rowIndex += 1
            Next i
          End With
        End If
      End If
    End If

  End Sub

  Private Sub YakGukTitle()
    Text = "약국[" & yUsrR.ID & "-" & yUsrR.Name & "]"
  End Sub

  Private Sub TextClear(ParamArray MyCtrls() As Object)
    For Each c In MyCtrls
      c.Text = ""
    Next
  End Sub

  ''' <summary>
  ''' Checks the monthly ch tables from six months before now to six months after. For each table
  ''' that exists it calls TableCreate and collects dates from the repository. The HashSet drops
  ''' duplicate dates across tables, and the returned list is not sorted.
  ''' </summary>
  Public Function DateListFromIndateView(ByVal ChkLoading As Boolean, ByVal repository As YakgukRepository) As List(Of DateTime)
    Dim result = New HashSet(Of DateTime)
    Dim coreValue As DateTime = Now.AddMonths(-6)
    Dim endValue As DateTime = Now.AddMonths(6)
    ' Progress is the count of found tables over 13; for example, the 4th table shows
    ' Int(4/13*100) = 30%.
    Dim tableCount As Integer = 13

    Dim xsql = New System.Text.StringBuilder()
    If ChkLoading Then Bar_Show(Me, pnlBar, "")

    Dim dtmonths = cspModCommon.DateUtils.LoopMonthRange(coreValue, endValue)

    Dim cc = 0
    For Each iDate In dtmonths
      Dim tablename As String = $"ch{iDate:yyyyMM}"
      If TableExists(modCommon.WSREC.DBDir, tablename) Then
        cc += 1
        If ChkLoading Then
          Bar_Loading(pnlBar, Format(iDate, "yyyy년 MM월 데이터 조회 중입니다.") & " (" & Int(cc / tableCount * 100) & "%)")
        End If

        TableCreate(myCon, "support", WSREC.DBDir, tablename)

        Dim temp = repository.GetChDates(tablename)
        temp.ForEach(Sub(x) result.Add(x))
      End If
    Next iDate

    If ChkLoading Then Bar_Hide(pnlBar)

    Return result.ToList()
  End Function

  ''' <summary>
  ''' Returns one date per month, starting at ymd and keeping its day, unless the search mode uses
  ''' dates from the ch tables. For example, 20240115 with the three-month option gives 01-15,
  ''' 02-15, 03-15 and 04-15; without the option it gives only 01-15. An empty list from
  ''' DateListFromIndateView is returned as it is, with no fallback.
  ''' </summary>
  Private Function GetChDatesAtListLoad(ymd As String, chkLoading As Boolean, ByVal repository As YakgukRepository)
    Dim chDates As List(Of DateTime) = Nothing

    Dim limitDate As DateTime
    If Me.SearchQuery = YakgukSearchQuery.작성일기준 Then
      chDates = DateListFromIndateView(chkLoading, repository)
    Else
      If 조회기간3개월 Then limitDate = ymd.getDate.AddMonths(3)
    End If

    If chDates Is Nothing Then
      chDates = New List(Of Date)
      Dim chDate As DateTime = ymd.getDate
      ' An unset limitDate still equals the default date, so the loop stops after the starting
      ' month.
      If limitDate = Nothing Then limitDate = chDate

      Do
        chDates.Add(chDate)
        chDate = chDate.AddMonths(1)
      Loop While chDate.ToString("yyyyMM") <= limitDate.ToString("yyyyMM")
    End If

    Return chDates
  End Function

  Public Sub ListLoad(Optional Ymd As String = "", Optional ChkLoading As Boolean = False)

    Dim remember = New Remember(sprList.ActiveSheet, 1)
    remember.FixRows(True)

    If yTimer IsNot Nothing Then yTimer.Stop()

    ' Active row, active column and top visible row are saved now and restored after the sheet is
    ' refilled.
    Dim rememberIndex = (sprList.ActiveSheet.ActiveRowIndex,
                         sprList.ActiveSheet.ActiveColumnIndex,
                         sprList.GetViewportTopRow(0))

    Dim wardStations = SetWardStation_Dictionary()

    ' Checked charts are read before sprClear so DisplayList can tick those rows again.
    Dim chartList = GetCheckedCharts()

    sprClear(New Object() {sprList}, False)

    If Ymd = "" Then
      Ymd = Format(DateInput.Value, "yyyyMMdd")
    End If

    Dim repository = New YakgukRepository(Me, Ymd)
    Dim chDates As List(Of DateTime) = GetChDatesAtListLoad(Ymd, ChkLoading, repository)

    Dim allGdData = repository.GetGdRecords(chDates)
    ' Completion status is updated only when orders are grouped by day or more than one month was
    ' read.
    If OrderdayGroup OrElse chDates.Count > 1 Then
      repository.UpdateRecordsCompleted(allGdData)
    End If

    Dim gdDataTuple = GetGdRsTuple(allGdData)

    ' Sheet 0 shows the waiting list; any other active sheet shows the completed list.
    Dim currentList = If(sprList.ActiveSheetIndex = 0, gdDataTuple.Item1, gdDataTuple.Item2)

    With sprList.ActiveSheet
      .RowCount = 0

      .RowCount = currentList.Count

      For index As Integer = 0 To currentList.Count - 1
        DisplayList(index, currentList(index), chartList, wardStations)
      Next

    End With

    Dim updateSheetName = Sub(sheetIndex As Integer, sheetName As String, count As Integer)
                            ' Appends the count in parentheses, e.g. "대기(5)", and no suffix when
                            ' the count is zero.
                            sprList.Sheets(sheetIndex).SheetName = sheetName & If(count = 0, "", String.Format("({0})", count))
                          End Sub

    updateSheetName(0, "대기", gdDataTuple.Item1.Count)
    updateSheetName(1, "완료", gdDataTuple.Item2.Count)

    sprList.ActiveSheet.SetActiveCell(rememberIndex.Item1, rememberIndex.Item2)
    sprList.SetViewportTopRow(0, rememberIndex.Item3)

    remember.FixRows(False)

    ' Lets pending UI messages run so the grid repaints before the timer starts again.
    Application.DoEvents()

    If yTimer IsNot Nothing Then
      yTimer.Start()
    End If

  End Sub

  ''' <summary>
  ''' Collects the Chart of each row whose column-0 cell is True and whose tag is a gdRecord; the
  ''' same chart can appear more than once.
  ''' </summary>
  Private Function GetCheckedCharts() As List(Of String)
    GetCheckedCharts = New List(Of String)
    With sprList.ActiveSheet
      For i As Integer = 0 To .RowCount - 1
        If .Cells(i, 0).Value = True Then
          If TypeOf .Cells(i, 0).Tag Is modComRecord.gdRecord Then
            GetCheckedCharts.Add(CType(.Cells(i, 0).Tag, modComRecord.gdRecord).Chart)
          End If
        End If
      Next
    End With
  End Function

  Private Function GetGdRsTuple(gdRs As List(Of modComRecord.gdRecord)) As (List(Of modComRecord.gdRecord), List(Of modComRecord.gdRecord))
    Dim PreList As List(Of modComRecord.gdRecord)
    Dim Completed As List(Of modComRecord.gdRecord)

    ' On the DC/감량 tab records split on chChk "0" or "1". Otherwise okChk "1" puts a record in
    ' both lists, and values other than "0", "1" and "2" leave it out of both.
    If TabPageText = "DC/감량" Then
      PreList = gdRs.FindAll(Function(x) x.chChk = "0")
      Completed = gdRs.FindAll(Function(x) x.chChk = "1")
    Else
      PreList = gdRs.FindAll(Function(x) x.okChk = "0" OrElse x.okChk = "1")
      Completed = gdRs.FindAll(Function(x) x.okChk = "1" OrElse x.okChk = "2")
    End If

    Return (PreList, Completed)
  End Function


End Class
