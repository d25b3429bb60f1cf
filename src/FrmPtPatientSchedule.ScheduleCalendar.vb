' Shows one patient's schedule for a chosen month as a six-week calendar on a spread sheet, and
' lets the user print it or export it to Excel. patientScheduleLoad fills the header fields and
' the month picker, then calls ListLoad. ListLoad checks view permission, has patientScheduleRead
' group the month's rows by date into a dictionary, and hands that dictionary to CalMaking to lay
' out the grid. The Chart value set by patientScheduleLoad is the shared state the query filters
' on. FormLoadChk, set when the form loads, lets later month changes reload the list.
Option Explicit On
Imports cspCalculateStructure.StructureList
Imports cspCalculateStructure.modHaniDrug
Imports cspChPrint.ChartPrint
Imports System.Runtime.InteropServices
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports cspCalculateStructure.modHanihospital
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread

Partial Public Class FrmPtPatientSchedule
    Inherits DevComponents.DotNetBar.OfficeForm

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Call SpreadSetCursor(Me)
    End Sub

    ''' <summary>
    ''' One schedule entry as shown in a day cell: times as stored text, a colour flag in Chk, and
    ''' jyAuto, whose positive value turns the entry blue.
    ''' </summary>
    Private Structure patientListRecord
        Dim jyAuto As Double
        Dim Chk As String
        Dim sTime As String
        Dim eTime As String
        Dim etcName As String
        Dim operName As String
    End Structure

    Private Structure patientRecord
        Dim Ymd As String
        Dim plR() As patientListRecord
    End Structure

    Private Sub FrmPtPatientSchedule_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormLoadChk = True
    End Sub

    ''' <summary>
    ''' Chart is assigned before dtpYm changes because changing the month can fire
    ''' dtpYm_ValueChanged, and that reload must already query the new chart. Returns the result of
    ''' ListLoad.
    ''' </summary>
    Public Function patientScheduleLoad(tChart As String, Suname As String, Sex As String, Age As String, bsCode As String, Jinchal As String, Ymd As String) As Boolean
        Dim DoctorName As String = ""
        Chart = tChart
        If Ymd = "" Then
            ' An empty Ymd means the current month. Otherwise the first six characters are read as
            ' yyyyMM, so "20240315" becomes 202403 and is formatted as "2024-03".
            dtpYm.Value = Format(Now, "yyyy-MM")
        Else
            dtpYm.Value = Format(Val(Strings.Left(Ymd, 6)), "0000-00")
        End If
        txtChart.Text = Chart
        txtSuname.Text = Suname
        txtSex.Text = Sex & "/" & Age

        txtBsCode.Text = ""
        If bsCode <> "" Then
            ' The value is zero-padded to nine digits and grouped, so "1020301" shows as
            ' "001/0203/01".
            txtBsCode.Text = Format(Val(bsCode), "000/0000/00")
        End If
        ' DoctorName starts empty and is shown as whatever JinchalMyung leaves in it.
        Call JinchalMyung(myCon, Jinchal, DoctorName, Ymd)
        txtDoctorName.Text = DoctorName
        If ListLoad() = False Then
            patientScheduleLoad = False
        Else
            patientScheduleLoad = True
        End If
    End Function

    Private Function ListLoad() As Boolean
        ' Without view permission nothing is read and the grid keeps its previous contents.
        If Trim(mUsrR.aSelect) <> "1" Then
            Msg(mUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            ListLoad = False
            Return False
        End If

        'Spread 갱신 이벤트 발생............
        Dim DicData As Dictionary(Of String, patientListRecord()) = New Dictionary(Of String, patientListRecord())
        ' The return value is not checked. A month with no rows leaves the dictionary empty, so
        ' CalMaking still draws an empty calendar.
        patientScheduleRead(dtpYm.Value, DicData)
        CalMaking(dtpYm.Value, DicData)

        ListLoad = True
    End Function

    ''' <summary>
    ''' Builds DicData keyed by ps_ymd (yyyyMMdd), each value holding that day's entries in query
    ''' order. Cancelled rows (ps_dc = '1') are excluded. Because of the ORDER BY, all rows of one
    ''' date arrive together, so each run of equal dates becomes one array.
    ''' </summary>
    Private Function patientScheduleRead(ymDate As Date, ByRef DicData As Dictionary(Of String, patientListRecord())) As Boolean

        Dim rs As DataTable = Nothing
        Dim SQL As String = ""
        Dim pS As PtScheduleRecord
        Dim Count As Integer
        Dim pRec() As patientListRecord = Nothing
        pS = New PtScheduleRecord

        Try
            SQL = " SELECT * FROM ptschedule "
            ' Backslashes and single quotes in the chart are doubled before being embedded in the
            ' literal.
            SQL = SQL & " WHERE ps_chart = '" & Replace(Replace(Chart, "\", "\\"), "'", "''") & "' "
            SQL = SQL & " AND ps_ymd LIKE '" & Format(ymDate, "yyyyMM") & "%' "
            SQL = SQL & " AND ps_dc <> '1' "
            SQL = SQL & " ORDER BY ps_ymd ASC, ps_stime ASC, ps_etime ASC, ps_base ASC, ps_baseetc ASC, ps_iolauto ASC, ps_dup ASC "
            rs = My_SELECT(myCon, SQL, WSREC.DBDir)
            If rs.Rows.Count = 0 Then
                rs = Nothing
                Return False
            End If

            Dim DtCount As Integer = rs.Rows.Count - 1
            Dim rowNext As DataRow
            For i As Integer = 0 To DtCount
                Call ptScheduleReadFromRs(rs.Rows(i), pS)
                ' ReDim without Preserve creates a fresh array when a new date starts. The array
                ' already stored in the dictionary for the previous date is therefore left intact.
                If Count = 0 Then
                    ReDim pRec(Count)
                Else
                    ReDim Preserve pRec(Count)
                End If
                pRec(Count).jyAuto = pS.jyAuto
                pRec(Count).Chk = Trim(pS.Chk)
                pRec(Count).sTime = Trim(pS.sTime)
                pRec(Count).eTime = Trim(pS.eTime)
                pRec(Count).etcName = Trim(pS.etcName)
                pRec(Count).operName = Trim(pS.operName)
                Count += 1
                ' The next row is read ahead to detect where a date's run ends. The last row
                ' always closes its run.
                If i = DtCount Then
                    DicData.Add(pS.Ymd, pRec)

                Else
                    rowNext = rs.Rows(i + 1)
                    Dim pSnext As PtScheduleRecord
                    pSnext = New PtScheduleRecord
                    Call ptScheduleReadFromRs(rowNext, pSnext)

                    If pS.Ymd <> pSnext.Ymd Then
                        DicData.Add(pS.Ymd, pRec)
                        Count = 0
                    End If
                End If
            Next

        Catch ex As Exception
            ErrLog2(ex.Message, True)
            Return False
        End Try

        rs = Nothing
        Return True
    End Function

    'Spread에 Data로딩시키기 소스...
    Private Sub CalMaking(ymDate As Date, DicData As Dictionary(Of String, patientListRecord()))
        Dim SQL As String
        Dim rs As DataTable
        Dim CalTitleDate As Date
        Dim sWeek As Integer
        Dim sDay As Integer
        Dim sRowCount As Integer
        Dim sAddCount As Integer
        Dim arrHoRangeDate As List(Of Integer) = New List(Of Integer)
        Dim sHo, j, i As Integer
        With sprSchedule.Sheets(0)
            ' Clears contents from row 1 down, keeping row 0. Rows inserted by the previous load
            ' are then removed.
            .ClearRange(1, 0, .RowCount - 1, .ColumnCount, True)

            sHo = .RowCount
            Do
                ' Rows tagged "추가" were inserted for overflow entries. Removing them restores the
                ' base 42-row layout before redrawing.
                If Trim(CStr(.Rows(i).Tag)) = "추가" Then
                    .RemoveRows(i, 1)
                    sHo -= 1
                Else
                    i += 1
                End If
            Loop Until i = sHo

            ' Takes the day-of-month (characters 7–8 of gh_ymd) of each holiday row for this month
            ' with gh_saup '00'. These days are drawn in red.
            SQL = " SELECT MID(gh_ymd, 7, 2) AS dd FROM gh "
            SQL = SQL & " WHERE gh_ymd LIKE '" & Format(ymDate, "yyyyMM") & "%' "
            SQL = SQL & " AND gh_saup = '00' "
            rs = My_SELECT(myCon, SQL, WSREC.DBDir)

            If rs.Rows.Count > 0 Then
                For Each rdr As DataRow In rs.Rows
                    arrHoRangeDate.Add(CInt(Val(rdr(0))))
                Next
            End If

            rs = Nothing
            CalTitleDate = CDate(Format(ymDate, "yyyy-MM-01"))
            ' Moves back to the Sunday on or before the 1st. A month starting on Wednesday has
            ' Weekday 4, so the grid begins three days earlier.
            CalTitleDate = CalTitleDate.AddDays(-Weekday(CalTitleDate, FirstDayOfWeek.Sunday) + 1) '첫 날을 구함.......


            For sDay = 0 To 5
                sRowCount = sDay * 7 + sAddCount + 1

                ' Columns 0, 4, …, 24 are Sunday through Saturday. Sunday and holidays show red,
                ' Saturday blue, and days of adjacent months grey.
                For sWeek = 0 To 27 Step 4
                    .Cells(sRowCount, sWeek).Value = CalTitleDate.Day
                    .Cells(sRowCount, sWeek).Tag = CalTitleDate


                    If ymDate.Month = CalTitleDate.Month Then
                        '해당달 출력......
                        .Cells(sRowCount, sWeek).Font = New Font("돋움", 10, FontStyle.Bold)

                        If arrHoRangeDate.Contains(CalTitleDate.Day) OrElse sWeek = 0 Then
                            .Cells(sRowCount, sWeek).ForeColor = Color.Red
                        ElseIf sWeek = 24 Then
                            .Cells(sRowCount, sWeek).ForeColor = Color.Blue
                        Else
                            .Cells(sRowCount, sWeek).ForeColor = Color.Black
                        End If
                    Else
                        .Cells(sRowCount, sWeek).ForeColor = Color.FromArgb(128, 128, 128)
                    End If

                    Dim objScheduleRec() As patientListRecord = Nothing
                    If Not DicData Is Nothing Then
                        If DicData.TryGetValue(Format(CalTitleDate, "yyyyMMdd"), objScheduleRec) = True Then
                            For k As Integer = 0 To UBound(objScheduleRec)
                                ' Entries 0–6 fit in the band. Entry 7 onward needs row
                                ' sRowCount+k. If an earlier day in the same week already inserted
                                ' that row, it is reused. Otherwise a row is inserted, tagged and
                                ' bordered.
                                If k > 6 Then
                                    If .RowCount > sRowCount + k AndAlso .Rows(sRowCount + k).Tag = "추가" Then
                                    Else
                                        sAddCount += 1
                                        .AddRows(sRowCount + k, 1)
                                        .Rows(sRowCount + k).Tag = "추가"
                                        For j = 3 To 23 Step 4
                                            Call BorderSet(sprSchedule.Sheets(0), sRowCount + k, j, sRowCount + k, j, Nothing, False, False, True, False)
                                        Next
                                    End If
                                End If
                                ' Stored times such as "0930" pass through Val to 930, which the
                                ' "00:00" format shows as "09:30".
                                .Cells(sRowCount + k, sWeek + 1).Value = Format(Val(objScheduleRec(k).sTime), "00:00") & "~" & Format(Val(objScheduleRec(k).eTime), "00:00")
                                .Cells(sRowCount + k, sWeek + 2).Value = objScheduleRec(k).etcName
                                .Cells(sRowCount + k, sWeek + 3).Value = objScheduleRec(k).operName

                                ' Entries with a positive jyAuto show blue. A Chk of "1" or "2"
                                ' then overrides the time cell to black or red.
                                .Cells(sRowCount + k, sWeek + 1, sRowCount + k, sWeek + 3).ForeColor = IIf(objScheduleRec(k).jyAuto > 0, Color.Blue, Color.Black)
                                Select Case objScheduleRec(k).Chk
                                    Case "1"
                                        .Cells(sRowCount + k, sWeek + 1).ForeColor = Color.Black
                                    Case "2"
                                        .Cells(sRowCount + k, sWeek + 1).ForeColor = Color.Red
                                End Select
                            Next
                        End If
                    End If
                    CalTitleDate = CalTitleDate.AddDays(1)
                Next
            Next
        End With
    End Sub

    ''' <summary>
    ''' Prints only when the sheet has data and the user has print permission. Passing True shows
    ''' the print dialog first.
    ''' </summary>
    Private Sub SpreadToPrint(Optional prtDialog As Boolean = False)
        If Trim(mUsrR.aPrint) <> "1" Then
            Msg(mUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If sprSchedule.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) <> -1 Then
            Dim Fid As String = Format(Date.Now, "yyyy-MM-dd")
            Dim Yymm As String = Format(dtpYm.Value, "yyyy년 MM월")
            Dim title As String = "환자별스케줄현황"
            Dim Chrt As String = Trim(txtChart.Text)
            Dim sname As String = Trim(txtSuname.Text)
            Dim SEX As String = Trim(txtSex.Text)
            Dim bsCD As String = Trim(txtBsCode.Text)
            Dim objPrint As PrintInfo = sprSchedule.ActiveSheet.PrintInfo
            objPrint.Orientation = PrintOrientation.Landscape
            objPrint.ShowBorder = False
            objPrint.ShowGrid = False
            objPrint.ShowColor = True
            objPrint.ShowShadows = False

            objPrint.UseMax = True
            Dim rules As New SmartPrintRulesCollection()
            ' The scale rule shrinks output from 1 down to 0.3 in 0.01 steps so the calendar fits
            ' one page wide. Up to 1000 pages may run tall.
            rules.Add(New ScaleRule(ResetOption.All, 1, 0.3F, 0.01F))
            objPrint.SmartPrintRules = rules

            objPrint.SmartPrintRules = rules
            objPrint.SmartPrintPagesWide = 1
            objPrint.SmartPrintPagesTall = 1000
            objPrint.UseSmartPrint = True

            Dim xFONT As String = "/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1"
            Dim yFONT As String = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2"

            ' In the header codes, /l, /c and /r align text left, centre and right, /n breaks a
            ' line, and /p and /pc give the page number and count. The patient details are
            ' appended to the header, so they print at the top of each page.
            Dim strHeader As String = "/c" & xFONT & "/f1" & title + "/n /n "
            Dim strFooter As String = "/l" & yFONT & "/f2출력일자 : " & Fid + "/c해당월 : " & Yymm + "        차트번호 : " + Chrt + "         수진자명 : " + sname + "         성/나이 : " + SEX + "         병실 : " + Format(bsCD, "000/0000/00") + "/rPage: /p///pc/n "
            objPrint.Header = strHeader + strFooter
            objPrint.PrintType = PrintType.All
            If prtDialog Then
                objPrint.ShowPrintDialog = True
            End If
            sprSchedule.PrintSheet(0)
            objPrint = Nothing
        End If
    End Sub

    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click
        Call SaveExcel("환자별스케줄현황", sprSchedule, True)
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Call SpreadToPrint()
    End Sub

    Private Sub cmdPrinter_Click(sender As Object, e As EventArgs) Handles cmdPrinter.Click
        Call SpreadToPrint(True)
    End Sub

    Private Sub dtpYm_ValueChanged(sender As Object, e As EventArgs) Handles dtpYm.ValueChanged
        ' Month changes made before the form has loaded do not query. After load, every change
        ' reloads the grid.
        If FormLoadChk Then
            ListLoad()
        End If
    End Sub

End Class
