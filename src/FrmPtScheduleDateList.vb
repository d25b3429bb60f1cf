' Lists physical therapy schedule rows from the ptschedule table for a date range in a Spread
' grid, with filters for ward, clinic, visit type, category and treatment status, and can print
' the grid or save it to Excel. The caller sets bDong and bJinchal, then calls firstSetting to
' fill the default filter values. The Start button runs ListLoad, which reads the filter controls,
' turns each one into a code and passes the codes to scheduleDateList. That method builds the
' query and writes one grid row per record. The combo drop-down handlers reload their lists each
' time they open, and the print and Excel handlers work on whatever the grid currently holds.
Imports System.Drawing.Printing
Imports PrintDialog = System.Windows.Forms.PrintDialog
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win
Imports MySql.Data.MySqlClient
Imports cspModCommon.modCommon
Imports cspModComSpread
Imports cspModComSpread.modComSpread
Imports miteNo.modEMRGallevel

Public Class FrmPtScheduleDateList

    ''' <summary>
    ''' If bDong or bJinchal is non-empty when firstSetting runs, the ward or clinic combo is fixed
    ''' to that value and disabled; otherwise the combo shows "전체".
    ''' </summary>
    Public bDong As String
    Public bJinchal As String
    ''' <summary>
    ''' Clears the grid rows so the form opens with an empty list until Start is pressed.
    ''' </summary>
    Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        modComSpread.SpreadSetCursor(Me)

        sprList.Sheets(0).RowCount = 0

    End Sub

    Private Sub FrmPtScheduleDateList_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' ListLoad turns these buttons off while a query runs, because the DoEvents call in
    ''' scheduleDateList lets clicks through and would otherwise start a second load or a print in
    ''' the middle of filling.
    ''' </summary>
    Private Sub buttonEnabled(nEnabled As Boolean)
        cmdStart.Enabled = nEnabled
        cmdPrint.Enabled = nEnabled
        cmdExcel.Enabled = nEnabled
        cmdPrinter.Enabled = nEnabled
    End Sub

    ''' <summary>
    ''' Sets both dates to today and applies bDong/bJinchal, so those fields must be set before this
    ''' call. The visit-type items are added here, not in the constructor. It returns True on every
    ''' path.
    ''' </summary>
    Public Function firstSetting() As Boolean

        Dim nJinchalName As String = ""

        dtpSymd.Value = Format(Date.Now, "yyyy-MM-dd")
        dtpEymd.Value = Format(Date.Now, "yyyy-MM-dd")

        ' The text starts with the ward code so that ListLoad can read it back with Left(,2). For
        ' example, "03 병동" gives "03".
        If Trim(bDong) <> "" Then
            With cmbDong
                .Text = bDong & " 병동"
                .Enabled = False
            End With

        Else
            cmbDong.Text = "  전체"
        End If

        If Trim(bJinchal) <> "" Then
            ' The clinic name is looked up as of today's date and is left in nJinchalName for the
            ' combo text.
            Call JinchalMyung(myCon, bJinchal, nJinchalName, Format(Date.Now, "yyyyMMdd"))

            With cmbJinchal
                .Text = bJinchal & " " & nJinchalName
                .Enabled = False
            End With

        Else
            cmbJinchal.Text = "  전체"
        End If

        ' ListLoad reads only the leading digit of the chosen item as the visit-type code.
        With cmbWeibgu.Items
            .Add("0 전체")
            .Add("1 입원")
            .Add("2 외래")
        End With
        cmbWeibgu.SelectedIndex = 0

        Return True

    End Function

    ''' <summary>
    ''' Rebuilds the clinic list from doctors valid on the start date. A doctor counts if they have
    ''' no stop date and were registered on or before that date, or if the stop date falls on or
    ''' after it. Only doctor_kwamok values below '80' are kept.
    ''' </summary>
    Private Sub jinchalComboLoad()

        Dim myDt As DataTable = Nothing
        Dim nSql As String = ""
        Dim nDr As DataRow
        Dim nCode As String, nMyung As String, nYmd As String
        Dim nCodeOld As String = ""

        nYmd = Format(dtpSymd.Value, "yyyyMMdd")

        With cmbJinchal
            ' The current text is saved and put back so that clearing the items does not lose what
            ' the user had chosen.
            Dim currentText As String = RTrim(.Text)
            .Items.Clear()
            .Text = currentText
            ' The leading spaces make Left(,2) return blanks, so Val gives 0 and ListLoad treats
            ' the clinic as "00", meaning no clinic filter.
            .Items.Add("   전체")
        End With

        Try
            nSql = " SELECT doctor_code, doctor_myung, doctor_jungji FROM doctor "
            nSql &= " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & nYmd & "' ) "
            nSql &= " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & nYmd & "' AND doctor_jungji >= '" & nYmd & "' )) "
            nSql &= " AND doctor_kwamok < '80' "
            nSql &= " ORDER BY doctor_code ASC, doctor_ymd DESC "
            myDt = My_SELECT(myCon, nSql, WSREC.DBDir)
        Catch ex As Exception
            ' On a query error the SQL is logged and the list keeps only the "전체" entry.
            Call ErrLog2(nSql, True)
            Exit Sub
        End Try

        If myDt.Rows.Count = 0 Then
            myDt = Nothing
            Exit Sub
        End If

        If myDt.Rows.Count > 0 Then
            ' Rows come sorted by code, then doctor_ymd descending, so the first row for each code
            ' is its newest registration. The nCodeOld check adds only that first row per code,
            ' and later rows with the same code are skipped.
            For Each nDr In myDt.Rows
                nCode = Trim(nDr("doctor_code") & "")

                If Trim(nCodeOld) <> Trim(nCode) Then
                    nMyung = Trim(nDr("doctor_myung") & "")
                    cmbJinchal.Items.Add(nCode & " " & nMyung)

                    nCodeOld = Trim(nCode)
                End If
            Next
        End If

        myDt = Nothing

    End Sub

    ''' <summary>
    ''' Checks view permission, then reduces each filter to a code where the no-filter value is a
    ''' sentinel: "0" for visit type, "00" for clinic, "0000" for category, and an empty station
    ''' list for ward.
    ''' </summary>
    Private Sub ListLoad()

        If Trim(mUsrR.aSelect) <> "1" Then
            Call Msg(mUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim nSymd As String, nEymd As String
        Dim nBase As String, nBaseName As String

        nSymd = Format(dtpSymd.Value, "yyyyMMdd")
        nEymd = Format(dtpEymd.Value, "yyyyMMdd")

        ' A plain string comparison works here because both dates are fixed-width yyyyMMdd
        ' strings.
        If Trim(nSymd) > Trim(nEymd) Then
            Call Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The category combo text holds a 10-character code field followed by the name from
        ' character 11. A blank code becomes "0000", which means no category filter.
        nBase = Trim(Strings.Left(cmbBase.Text, 10))
        nBaseName = Trim(Mid(cmbBase.Text, 11))

        If Trim(nBase) = "" Then
            nBase = "0000"
        End If

        Dim nDong As String
        Dim stationSql As String = ""
        Dim Process As Integer
        nDong = Strings.Left(cmbDong.Text, 2)

        ' A ward text such as "  전체" has a Val of 0, so no station list is built and no ward
        ' filter is applied. Any other value is turned by stationSeek into the list used in an IN
        ' clause.
        If Val(nDong) < 1 Then
            nDong = "00"
        Else
            stationSql = stationSeek(nDong)

        End If

        ' Process 0 is used when none of the three options is checked. In scheduleDateList, 0
        ' selects unprocessed rows, 1 treated rows, 2 untreated rows, and 3 adds no status filter.
        Process = 0

        If optProcess1.Checked = True Then
            Process = 1
        ElseIf optProcess2.Checked = True Then
            Process = 2
        ElseIf optProcess3.Checked = True Then
            Process = 3
        End If

        Dim nWeibgu As String
        Dim nJinchal As String

        nWeibgu = Strings.Left(cmbWeibgu.Text, 1)

        If Trim(nWeibgu) <> "1" And Trim(nWeibgu) <> "2" Then
            nWeibgu = "0"
        End If

        nJinchal = Strings.Left(cmbJinchal.Text, 2)
        If Val(nJinchal) < 1 Then
            nJinchal = "00"
        End If

        buttonEnabled(False)

        scheduleDateList(nWeibgu, nJinchal, stationSql, Process, nSymd, nEymd, nBase, nBaseName)

        buttonEnabled(True)

    End Sub

    Private Sub PrinterSet()

    End Sub

    ''' <summary>
    ''' Each filter is added to the WHERE clause only when it differs from its sentinel. Cancelled
    ''' rows (ps_dc = '1') are always excluded. The ORDER BY on date, then chart, is what the
    ''' blank-repeat logic below depends on.
    ''' </summary>
    Private Sub scheduleDateList(sWeibgu As String,
                     sJinchal As String,
                     stationSql As String,
                     sProcess As Integer,
                     Symd As String,
                     Eymd As String,
                     sBase As String,
                     sbaseName As String)

        Dim i As Long
        Dim myDt As DataTable = Nothing
        Dim nSql As String = ""
        Dim nDr As DataRow
        Dim Record As PtScheduleRecord

        Dim nSymd As String = ""
        Dim nChart As String = ""
        Dim nTotal As Long

        Bar.Value = 0
        Bar.Text = ""

        sprList.ActiveSheet.RowCount = 0

        nSql = " SELECT * FROM ptschedule "
        nSql &= " WHERE ( ps_ymd BETWEEN '" & Symd & "' AND '" & Eymd & "' ) "

        If Trim(sWeibgu) <> "0" Then
            nSql &= " AND ps_weibgu = '" & sWeibgu & "' "
        End If

        If Trim(sJinchal) <> "00" Then
            nSql &= " AND ps_jinchal = '" & MySqlHelper.EscapeString(sJinchal) & "' "
        End If

        If Trim(sBase) <> "0000" Then
            nSql &= " AND ps_base = '" & MySqlHelper.EscapeString(sBase) & "' "
        End If

        If Trim(stationSql) <> "" Then
            nSql &= " AND LEFT(ps_bscode, 3) IN ( " & stationSql & " ) "
        End If

        Select Case sProcess
            Case 0 ' 미처리
                nSql &= " AND NOT(ps_chk = '1' OR ps_chk = '2') "
            Case 1 ' 치료
                nSql &= " AND ps_chk = '1' "
            Case 2 ' 미치료
                nSql &= " AND ps_chk = '2' "
        End Select

        nSql &= " AND ps_dc <> '1' "  ' 취소 된것 안나오게

        nSql &= " ORDER BY ps_ymd ASC, ps_chart ASC, ps_weibgu ASC, ps_jinchal ASC, ps_base ASC, ps_baseetc ASC "

        myDt = My_SELECT(myCon, nSql, WSREC.DBDir)

        ' With no matching rows the method returns, leaving the grid empty because RowCount was
        ' already set to 0.
        If myDt.Rows.Count = 0 Then
            myDt = Nothing

            Exit Sub
        End If

        Dim nCnt As Integer = -1
        Dim nJinchalName As String = ""
        With sprList.ActiveSheet

            nTotal = myDt.Rows.Count

            For Each nDr In myDt.Rows
                ' Keeps the form responsive and lets the progress bar repaint during long loads.
                System.Windows.Forms.Application.DoEvents()

                i = i + 1

                Record = New PtScheduleRecord(True)

                Call ptScheduleReadFromRs(nDr, Record)

                nCnt += 1
                ' The grid grows 100 rows at a time ahead of nCnt; the unused rows are trimmed
                ' after the loop.
                If nCnt >= .RowCount Then .RowCount += 100

                ' 날짜
                If chkOverLap.Checked Or Trim(nSymd) <> Trim(Record.Ymd) Then
                    .Cells.Item(nCnt, .Columns("날짜").Index).Value = Format(Val(Record.Ymd), "0000-00-00")
                    nSymd = Trim(Record.Ymd)

                    nChart = ""
                End If

                ' 등록번호
                If chkOverLap.Checked Or Trim(nChart) <> Trim(Record.Chart) Then
                    .Cells.Item(nCnt, .Columns("차트번호").Index).Value = Trim(Record.Chart)
                    .Cells.Item(nCnt, .Columns("수진자명").Index).Value = Trim(Record.Suname)
                    .Cells.Item(nCnt, .Columns("성/나이").Index).Value = Trim(Record.Sex) & "/" & Trim(Record.Age)
                    nChart = Trim(Record.Chart)
                End If

                ' Any Weibgu value other than "2" is shown as inpatient.
                .Cells.Item(nCnt, .Columns("외/입").Index).Value = IIf(Record.Weibgu = "2", "외래", "입원")

                If Record.bsCode <> "" Then
                    ' bsCode is split into 3, 4 and 2 characters. For example, "101123401" becomes
                    ' "101/1234/01".
                    .Cells.Item(nCnt, .Columns("병실").Index).Value = Strings.Left(Record.bsCode, 3) & "/" & Mid(Record.bsCode, 4, 4) & "/" & Mid(Record.bsCode, 8, 2)
                End If

                ' The clinic name is looked up for each row as of that row's own date, so a clinic
                ' renamed within the range shows the name valid on each day.
                Call JinchalMyung(myCon, Record.Jinchal, nJinchalName, Record.Ymd)

                .Cells.Item(nCnt, .Columns("진료실").Index).Value = nJinchalName

                .Cells.Item(nCnt, .Columns("코드").Index).Value = Record.ysCode
                .Cells.Item(nCnt, .Columns("명칭").Index).Value = Record.ysMyung

                Dim nDanga As Double
                nDanga = ModPublic.GetDanga(Record.Saup, Record.Ymd, Record.Chart, Record.Yuhyung, Record.Jinchal, Record.Weibgu, Record.ysCode)
                ' With the "#,###" format a unit price of 0 produces an empty cell rather than
                ' "0".
                .Cells.Item(nCnt, .Columns("단가").Index).Value = Format(nDanga, "#,###")

                .Cells.Item(nCnt, .Columns("분류").Index).Value = Record.baseName
                .Cells.Item(nCnt, .Columns("종류").Index).Value = Record.etcName

                ' Times are stored as digits. For example, "930" gives Val 930, which formats as
                ' "09:30".
                .Cells.Item(nCnt, .Columns("치료시간1").Index).Value = Format(Val(Record.sTime), "00:00")
                .Cells.Item(nCnt, .Columns("치료시간2").Index).Value = Format(Val(Record.eTime), "00:00")

                .Cells.Item(nCnt, .Columns("담당자").Index).Value = Record.operName


                ' Status "1" is shown green as treated, "2" magenta as untreated, and anything
                ' else as unprocessed in the default color.
                Select Case Trim(Record.Chk & "")

                    Case "1"
                        .Cells.Item(nCnt, .Columns("구분").Index).Value = "치료"
                        .Cells.Item(nCnt, .Columns("구분").Index).ForeColor = Color.FromArgb(0, 128, 0)

                    Case "2"
                        .Cells.Item(nCnt, .Columns("구분").Index).Value = "미치료"
                        .Cells.Item(nCnt, .Columns("구분").Index).ForeColor = Color.FromArgb(255, 0, 255)

                    Case Else
                        .Cells.Item(nCnt, .Columns("구분").Index).Value = "미처리"
                End Select

                .Cells.Item(nCnt, .Columns("미치료사유").Index).Value = Trim(Record.Etc2)

                ' i counts from 1, so after 3 of 12 rows the bar shows 25.
                Bar.Value = (i / nTotal) * 100
                Bar.Text = Bar.Value & "%"

            Next

            ' Cuts the row count back to the last filled row, removing the spare rows added in
            ' steps of 100.
            .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1

        End With

        myDt = Nothing

    End Sub

    ''' <summary>
    ''' Needs print permission and returns silently when the grid has no data. prtDialog is False
    ''' for cmdPrint and True for cmdPrinter, which shows the printer dialog.
    ''' </summary>
    Private Sub SpreadToPrint(Optional prtDialog As Boolean = False)

        If Trim(mUsrR.aPrint) <> "1" Then
            Call Msg(mUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If sprList.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then Exit Sub

        Dim cTitle As String, cPeriod As String
        Dim nSDate As String, nBaseName As String
        Dim mainTitle As String, subTitle As String

        nSDate = Format(Date.Now, "yyyy-MM-dd")
        cPeriod = Format(dtpSymd.Value, "yyyy년 MM월 dd일") & " ~ " & Format(dtpEymd.Value, "yyyy년 MM월 dd일")

        Dim sDong As String, sJinchal As String
        Dim nNewLine As String

        cTitle = "일자별 물리치료 스케줄"
        nBaseName = Trim(Mid(cmbBase.Text, 11))
        sDong = Trim(cmbDong.Text)
        sJinchal = Trim(cmbJinchal.Text)

        With sprList.ActiveSheet

            With .PrintInfo

                .Orientation = PrintOrientation.Landscape   ' 방향 가로 출력
                .ShowBorder = True
                .ShowGrid = True
                .ShowColor = False
                .ShowShadows = False
                .UseMax = True

                .Margin.Top = 20
                .Margin.Bottom = 20
                .Margin.Left = 10
                .Margin.Right = 10
                .Centering = Centering.Horizontal

                Dim smartPrintRules As FarPoint.Win.Spread.SmartPrintRulesCollection = New FarPoint.Win.Spread.SmartPrintRulesCollection()
                ' The scale rule tries scales from 1.0 down to 0.3 in steps of 0.01. Combined with
                ' one page wide and up to 1000 pages tall, the sheet shrinks to fit the page width
                ' and runs over as many pages as it needs.
                smartPrintRules.Add(New FarPoint.Win.Spread.ScaleRule(CType(2, FarPoint.Win.Spread.ResetOption), 1.0F, 0.3F, 0.01F))

                .SmartPrintRules = smartPrintRules
                .SmartPrintRules = smartPrintRules
                .SmartPrintPagesWide = 1
                .SmartPrintPagesTall = 1000
                .UseSmartPrint = True

                ' In the header string, /c, /l and /r align the text that follows, /n breaks a
                ' line, and /p and /pc insert the page number and page count. /f1 and /f2 select
                ' the fonts defined by mainTitle and subTitle.
                mainTitle = "/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1"
                subTitle = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2"

                nNewLine = "/c" & mainTitle & "/f1" & cTitle & "/n /n "

                nNewLine = nNewLine & "/l" & subTitle & "/f2출력일자 : " & nSDate & "/c기간 : " & cPeriod & "        병동 : " & sDong & "         진료실 : " & sJinchal & "         분류 : " & nBaseName & "/rPage: /p///pc/n "


                .Header = nNewLine

                .PrintType = PrintType.All                      ' 프린트 타입 전체 출력

                .ShowPrintDialog = prtDialog

            End With

            sprList.PrintSheet(0)

        End With

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Close()
    End Sub

    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click

        ' Saves the current grid contents under the title "일자별물리치료스케줄".
        SaveExcel("일자별물리치료스케줄", sprList, True)

    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click

        Call SpreadToPrint()

    End Sub

    Private Sub cmdPrinter_Click(sender As Object, e As EventArgs) Handles cmdPrinter.Click

        Call SpreadToPrint(True)

    End Sub

    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        Call ListLoad()

    End Sub

    ''' <summary>
    ''' The category list is rebuilt each time the combo opens.
    ''' </summary>
    Private Sub cmbBase_DropDown(sender As Object, e As EventArgs) Handles cmbBase.DropDown
        Call baseComboSet(cmbBase, 0, "", True, False, "")

    End Sub

    Private Sub cmbDong_DropDown(sender As Object, e As EventArgs) Handles cmbDong.DropDown

        Call dongLoad(cmbDong)
    End Sub

    ''' <summary>
    ''' The clinic list depends on the start date, so it is rebuilt on every drop-down to match the
    ''' date currently chosen.
    ''' </summary>
    Private Sub cmbJinchal_DropDown(sender As Object, e As EventArgs) Handles cmbJinchal.DropDown
        Call jinchalComboLoad()
    End Sub
End Class
