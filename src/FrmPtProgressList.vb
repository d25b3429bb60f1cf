' Lists physical therapy progress records for a date range in the sprList grid, and lets the user
' export the grid to Excel or print it. ListLoad checks the view permission and the date order,
' then reads the filters. It passes them to ptProgressList, which builds the WHERE text, fetches
' sorted rows and fills the grid. Repeated date, patient and inpatient/outpatient values are left
' blank. SpreadToPrint needs the print permission and a non-empty grid, and it builds the page
' header from the same filter controls used for the query.
Imports cspModCommon
Imports cspModComSpread

Public Class FrmPtProgressList
    Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        SpreadSetCursor(Me)
        dtpSymd.Value = Now
        dtpEymd.Value = Now

        ' The category combo is filled here and refilled on each Enter, so its list stays current
        ' while the form is open.
        Call MuliBunryuComboSet(cmb분류)
    End Sub

    Dim loadChk As Boolean
    Private Sub FrmPtProgressList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        loadChk = True
    End Sub

    Private Sub cmbOperator_DropDown(sender As Object, e As EventArgs) Handles cmbOperator.DropDown
        ' The operator list is rebuilt on each dropdown from the start date, so changing dtpSymd
        ' can change which operators are offered.
        Call OperatorComboSet(cmbOperator, Format(dtpSymd.Value, "yyyyMMdd"), True, "00")
    End Sub

    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click
        Call SaveExcel("물리치료경과기록리스트", sprList, True)
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Call SpreadToPrint(False)
    End Sub

    Private Sub cmdPrinter_Click(sender As Object, e As EventArgs) Handles cmdPrinter.Click
        Call SpreadToPrint(True)
    End Sub

    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        Call ListLoad()
    End Sub

    Private Sub ListLoad()
        Dim Symd As String = Format(dtpSymd.Value, "yyyyMMdd")
        Dim Eymd As String = Format(dtpEymd.Value, "yyyyMMdd")

        If Not Trim(mUsrR.aSelect) = "1" Then
            Call Msg(mUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf &
                     "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Comparing the strings is enough because both use the fixed-width yyyyMMdd format, e.g.
        ' "20240131" < "20240201".
        If Trim(Symd) > Trim(Eymd) Then
            Call Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The combo text is treated as fixed-width: characters 1-20 hold the name shown in print,
        ' and characters from 21 on hold the code used as the filter; an empty text gives "" and
        ' so no operator filter.
        Dim sOperator As String = Trim(Mid(cmbOperator.Text, 21))
        ' With neither option checked the value stays "", and no inpatient/outpatient condition is
        ' added.
        Dim sWeibgu As String = ""
        If optWeibgu1.Checked Then
            sWeibgu = "1"
        ElseIf optWeibgu2.Checked Then
            sWeibgu = "2"
        End If

        Call ptProgressList(sWeibgu, Symd, Eymd, sOperator)
    End Sub

    Private Function SqlEscape(value As String) As String
        ' Backslashes are doubled and single quotes doubled before values are put inside quoted
        ' SQL literals, e.g. O'Neil becomes O''Neil.
        Return Replace(Replace(value, "\", "\\"), "'", "''")
    End Function

    Private Sub ptProgressList(sWeibgu As String, Symd As String, Eymd As String, sOperator As String)
        Dim sh As FarPoint.Win.Spread.SheetView = sprList.ActiveSheet

        ' The grid is cleared first so an empty result leaves no stale rows.
        sh.RowCount = 0

        Dim sBunryu As String = CStr(csCombo.SelectedValue(cmb분류, 0))
        Dim sChart As String = txtChart.GetChart

        ' The dates need no escaping because they come from Format and hold only digits; rows with
        ' pp_dc = '1' are excluded.
        Dim sWhere As String = String.Format(" " & vbCrLf & "AND pp_ymd >= '{0}' " & vbCrLf & "AND pp_ymd <= '{1}' " & vbCrLf & "AND pp_dc <> '1' ", Symd, Eymd)

        If Not sWeibgu = "" Then
            sWhere += String.Format(" " & vbCrLf & "AND pp_weibgu = '{0}' ", sWeibgu)
        End If

        If Not sOperator = "" Then
            sWhere += String.Format(" " & vbCrLf & "AND pp_operator = '{0}' ", SqlEscape(sOperator))
        End If

        If Not sBunryu = "" Then
            ' The selected category is turned into the list of treatment codes whose pcl_base
            ' matches it.
            Dim list As List(Of PtCodeListModel) = PtCodeListData.GetList("pcl_code", $"AND pcl_base = '{SqlEscape(sBunryu)}'")
            Dim sCodes = list.Select(Function(x) SqlEscape(x.code)).ToArray()

            ' The IN clause is added only when at least one code was found, so a category with no
            ' codes applies no code filter.
            If list.Count > 0 Then sWhere += $"
AND pp_yscode IN ('{Join(sCodes, "','")}')"
        End If

        If Not sChart = "" Then
            sWhere += $"
AND pp_chart = '{SqlEscape(sChart)}'"
        End If

        ' The ORDER BY is appended to the WHERE text; the grouping loop below depends on rows
        ' arriving sorted by date, chart, then type.
        sWhere += "
ORDER BY pp_ymd, pp_chart, pp_weibgu "

        Dim list2 As List(Of PtProgressModel) = PtProgressData.GetList("pp_ymd, pp_chart, pp_suname, pp_sex, pp_age, pp_bscode, pp_weibgu, pp_yscode, pp_ysmyung, pp_progress, pp_opername", sWhere)

        ' With no rows the grid is already empty and the progress bar is never shown.
        If list2.Count = 0 Then Exit Sub

        sh.RowCount = list2.Count

        Dim bar As New CsBarController(ProgressIndicator)
        ' These hold the last written group values; a column is written only when its value
        ' changes, and a new date resets chart and type so the patient is shown again. E.g.
        ' (0101,A,1),(0101,A,1),(0101,B,1),(0102,B,1): row 2 shows only treatment columns, and row
        ' 4 shows date, patient and type again.
        Dim irowYmd As String = ""
        Dim irowChart As String = ""
        Dim irowWeibgu As String = ""
        Dim row As Integer = -1

        bar.Show()

        For Each cttf As PtProgressModel In list2
            Call DoEvents(100)

            row += 1

            If Not irowYmd = cttf.ymd Then
                ' Val turns "20240105" into 20240105, which the mask formats as "2024-01-05".
                CellX(sh, row, "작성일자").Value = Format(Val(cttf.ymd), "0000-00-00")
                irowYmd = cttf.ymd
                irowChart = ""
                irowWeibgu = ""
            End If

            If Not irowChart = cttf.chart Then
                CellX(sh, row, "차트번호").Value = cttf.chart
                CellX(sh, row, "수진자명").Value = cttf.suname
                CellX(sh, row, "성").Value = cttf.sex
                CellX(sh, row, "나이").Value = cttf.age
                ' The room code is split as 3 characters of ward plus up to 4 of room, e.g.
                ' "1010305" gives "101동 0305호".
                CellX(sh, row, "병실").Value = If(cttf.bscode = "", "", Mid(cttf.bscode, 1, 3) & "동 " & Mid(cttf.bscode, 4, 4) & "호")
                irowChart = cttf.chart
                irowWeibgu = ""
            End If

            If Not irowWeibgu = cttf.weibgu Then
                ' Any value other than "1" is shown as outpatient.
                CellX(sh, row, "외/입").Value = If(cttf.weibgu = "1", "입원", "외래")
                irowWeibgu = cttf.weibgu
            End If

            CellX(sh, row, "치료코드").Value = cttf.yscode
            CellX(sh, row, "치료명칭").Value = cttf.ysmyung
            CellX(sh, row, "치료내용").Value = cttf.progress
            CellX(sh, row, "담당자").Value = cttf.opername

            ' The preferred height is raised by 20% for wrapped progress text, e.g. 20 becomes 24.
            sh.SetRowHeight(row, CInt(sh.GetPreferredRowHeight(row) * 1.2))

            bar.Progress(row, list2.Count, Nothing)
        Next

        bar.Hide()

    End Sub

    Private Sub SpreadToPrint(Optional prtDialog As Boolean = False)
        If Not Trim(mUsrR.aPrint) = "1" Then
            Call Msg(mUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf &
                     "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")

            Exit Sub
        End If

        ' Printing stops when no row holds data.
        If sprList.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) = -1 Then Exit Sub

        Dim inDate As String = Format(Now, "yyyy-MM-dd")
        Dim inDate2 As String = Format(dtpSymd.Value, "yyyy년 MM월 dd일") & " ~ " & Format(dtpEymd.Value, "yyyy년 MM월 dd일")
        Dim inTitle As String = "물리치료경과기록리스트"
        Dim inOperator As String = Trim(Microsoft.VisualBasic.Left(cmbOperator.Text, 20))
        ' With no operator selected, the header shows "전체" (all).
        If Trim(inOperator) = "" Then inOperator = "전체"
        Dim sWeibgu As String = "전체"
        If optWeibgu1.Checked Then
            sWeibgu = "입원"
        ElseIf optWeibgu2.Checked Then
            sWeibgu = "외래"
        End If

        With sprList.ActiveSheet.PrintInfo
            .Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape
            ' Border 출력여부
            .ShowBorder = True
            ' Grid 라인 출력여부
            .ShowGrid = True
            ' 색상을 출력여부
            .ShowColor = False
            ' 음영 출력 여부
            .ShowShadows = False

            .UseMax = True

            ' A4용지 기준으로 여백설정
            .Margin.Top = 20
            .Margin.Bottom = 20
            .Margin.Left = 10
            .Margin.Right = 10

            ' 페이지 가운데 출력
            .Centering = FarPoint.Win.Spread.Centering.Horizontal

            Dim rule As New FarPoint.Win.Spread.SmartPrintRulesCollection
            ' 스마트출력(필드 길이조정)
            rule.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1, 0.3, 0.01))

            .SmartPrintRules = rule

            .SmartPrintRules = rule
            ' 스마트출력(한 페이지에 폭에 맞추는 기능)
            .SmartPrintPagesWide = 1
            ' 스마트출력(한 페이지에 높이에 맞추는 기능) 페이지수
            .SmartPrintPagesTall = 1000
            ' 스마트출력 사용여부
            .UseSmartPrint = True

            ' 폰트설정
            Dim FStyle16 As String = "/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1"
            Dim FStyle10 As String = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2"
            ' 페이지 출력에 필요한 문자열 및 폰트설정
            Dim Header1 As String = "/c" & FStyle16 & "/f1" & inTitle & "/n /n "
            ' /l, /c and /r align the header parts left, center and right, and /f1 and /f2 pick
            ' the fonts defined above. In "Page: /p///pc", /p is the page number, /pc is the page
            ' count and "//" prints a slash.
            Dim Header2 As String = "/l" & FStyle10 & "/f2" & "출력일자 : " & inDate & "/c" & "기간 : " & inDate2 & "     외래/입원 : " & sWeibgu & "     담당자 : " & inOperator & "/r" & "Page: /p///pc/n "
            ' 프린트 설정
            .Header = Header1 & Header2
            .PrintType = FarPoint.Win.Spread.PrintType.All
            ' cmdPrinter passes True to show the print dialog; cmdPrint prints directly.
            .ShowPrintDialog = prtDialog
            sprList.PrintSheet(0)
        End With
    End Sub

    Private Sub PrinterSet()

    End Sub

    Private Sub cmb분류_Enter(sender As Object, e As EventArgs) Handles cmb분류.Enter
        Call MuliBunryuComboSet(cmb분류)
    End Sub
End Class
