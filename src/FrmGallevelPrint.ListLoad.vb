' Builds a form that lists patient records of one department for a date range and filters, then
' prints or exports the grid. Load fills the combo boxes, configures the grid for the department
' code in Gd.Gubun and restores the saved layout. If a chart number arrives in Gd.Chart, Load runs
' a query at once. listLoad turns the control values into fixed-width codes and a chart range,
' locks the query and print buttons, and hands everything to GallevelList. The Hanbang flag
' decides which table pair is queried and which business entry SaupQuery preselects. GdPrint and
' saveExcelFile output whatever sprShow currently holds, with titles picked by Gd.Gubun.
Imports cspCalculateStructure
Imports cspChPrint
Imports cspControls
Imports cspModCommon
Imports cspModComRecord
Imports cspModComSpread
Imports cspModels
Imports cspVarSetup
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Partial Public Class FrmGallevelPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Besides its stated meaning, this flag makes listLoad query the hgd/hch tables instead of
    ''' gd/ch. It also makes SaupQuery preselect a business whose kSetup11 is "Y" rather than one
    ''' whose flag is not "Y".
    ''' </summary>
    Friend Hanbang As Boolean = False '--> 한의원 : True / 일반 : False
    Dim FormLoadChk As Boolean = False      '--> Form Loading 변수 초기화 True : 정상, False : 오류
    ''' <summary>
    ''' listLoad reads the aSelect field of this user record and refuses to query unless it is "1".
    ''' </summary>
    Friend tUsrR As New clsVarSetup.userRecord
    Dim GumsaJo As FrmGumsaJo = New FrmGumsaJo()

    ''' <summary>
    ''' Empties the grid so nothing shows until a query fills it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        sprShow.Sheets(0).RowCount = 0
    End Sub

    Private Sub FrmGallevelPrint_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Gd.Ymd must hold eight yyyyMMdd digits, because the date pickers below are filled from
        ' it; when blank it defaults to today.
        If Trim(Gd.Ymd) = "" Then Gd.Ymd = Format(System.DateTime.Now, "yyyyMMdd")

        SpreadSetCursor(Me)
        ComboSet()                  '환자구분 콤보박스 setting
        ComboSet_ExceptSebu()       '세부질병제외 콤보박스 setting
        SaupQuery()                 '진찰의사 콤보박스 setting

        spreadSetting(Gd.Gubun)   '--> 과별 Spread Setting

        ' Runs after spreadSetting, so the stored layout acts on the grid already configured for
        ' this department.
        modCommon.LoadLayout(Me, LAYOUT_KEY)

        '검색된 날자 가져오기
        dtpSymd.Value = Format(Val(Gd.Ymd), "0000-00-00")
        ' Val turns the eight digits into a number, and the "0000-00-00" mask splits them into
        ' yyyy-MM-dd for the picker. Both ends of the range start on the same day.
        dtpEymd.Value = Format(Val(Gd.Ymd), "0000-00-00")

        ' When a chart is passed in, the chart range is narrowed to that single chart, the
        ' inpatient/outpatient combo follows Gd.Weibgu, and the list loads without waiting for the
        ' user.
        If Gd.Chart <> "" Then
            txtStart.Text = Gd.Chart
            txtEnd.Text = Gd.Chart
            chkChart.Checked = True
            If Gd.Weibgu = "1" Then          '--> 입원
                cmbWeibgu.Text = "1. 입 원"
            ElseIf Gd.Weibgu = "2" Then      '--> 외래
                cmbWeibgu.Text = "2. 외 래"
            End If
            listLoad()
        End If

        FormLoadChk = True

    End Sub

    ''' <summary>
    ''' Only department "05" shows this group. For other codes it stays hidden and empty.
    ''' </summary>
    Private Sub ComboSet_ExceptSebu()

        If Gd.Gubun = "05" Then
            gbExceptSebu.Visible = True
        Else
            gbExceptSebu.Visible = False
            Exit Sub
        End If

        ' Reads the kt entries whose code starts with "19" and whose kita is "05".
        Dim kItem As List(Of KtModel) = KtData.GetList("kt_code, kt_myung",
                                                    "AND kt_code LIKE '19%' AND kt_kita = '05'", False)

        If kItem.Count <> 0 Then

            For Each row In kItem
                ' Keeps characters 3 and 4 of the code, so "1907" becomes "07". That pair is both
                ' the item value and the prefix of the shown text "07 name".
                Dim sCode = Mid(row.code, 3, 2)
                ccExceptSebu.Items.Add($"{sCode} {row.myung}", {sCode})

            Next

        End If
    End Sub


    ''' <summary>
    ''' Resets every field of the caller's list record to an empty string or zero. The record is
    ''' passed ByRef, so the caller's copy is the one changed.
    ''' </summary>
    Private Sub jlRecordClear(ByRef jlR As GallevelListRecord)

        jlR.gdAuto = 0
        jlR.Saup = ""
        jlR.Weibgu = ""
        jlR.Chart = ""
        jlR.Yuhyung = ""
        jlR.Jinchal = ""
        jlR.Ymd = ""
        jlR.Gubun = ""
        jlR.sebuGubun = ""
        jlR.Suname = ""
        jlR.bsCode = ""
        jlR.Kwamok = ""
        jlR.kwamokName = ""
        jlR.birthDay = ""
        jlR.Sex = ""
        jlR.Age = ""

    End Sub

    Private Sub jclRecordClear(ByRef jclR As GallevelCodeListRecord)
        ' Assigning Nothing first resets the whole structure to its defaults. The lines below then
        ' set explicit values, with saveChk starting at "0" rather than empty.
        jclR = Nothing
        jclR.chAuto = 0
        jclR.jrAuto = 0
        jclR.jyAuto = 0
        jclR.Chk = ""
        jclR.Dc = ""
        jclR.ysCode = ""
        jclR.ysMyung = ""
        jclR.subCode = ""
        jclR.subMyung = ""
        jclR.Ilto = 0
        jclR.Haesu = 0
        jclR.Chongto = 0
        jclR.Hyang = ""
        jclR.Yongbup = ""
        jclR.yongbupName = ""
        jclR.Sutak = ""
        jclR.saveChk = "0"
        jclR.Values = ""
        jclR.Jungsang = ""
        jclR.abNormal = ""
        jclR.Yoyangkiho = ""
        jclR.yoyangName = ""
        jclR.mCodeGubun = ""
        jclR.acDate = ""
        jclR.opDate = ""
        jclR.reDate = ""
        jclR.opTerm = 0
        jclR.opMin = 0
        jclR.opSec = 0
        jclR.reTerm = 0
        jclR.reMin = 0
        jclR.reSec = 0

    End Sub

    ''' <summary>
    ''' Fills cmbJinchal with one "NN 사업자" entry per distinct doctor business code. If the doctor
    ''' table returns no rows, the combo is disabled and left without a selection.
    ''' </summary>
    Private Sub SaupQuery()

        Dim myTable As DataTable = Nothing
        Dim tQuery As String = ""

        cmbJinchal.Items.Clear()

        Try
            tQuery = " SELECT DISTINCT doctor_saup FROM doctor "
            tQuery = tQuery & " ORDER BY doctor_saup ASC "
            myTable = My_SELECT(myCon, tQuery, WSREC.DBDir)

            If (myTable.Rows.Count = 0) Then
                myTable = Nothing
                cmbJinchal.Enabled = False
                Exit Sub
            End If

            For Each result As DataRow In myTable.Rows
                Dim sSaup As String
                sSaup = Trim(result.Item("doctor_saup") & "")
                cmbJinchal.Items.Add(sSaup & " 사업자")
            Next
            myTable = Nothing

            For i As Integer = 0 To cmbJinchal.Items.Count - 1

                Dim tSaup As String
                ' The first two characters of the item are the business code. Val and CInt make
                ' "01" into index 1 of WKSREC, whose kSetup11 flag is compared with the Hanbang
                ' mode.
                tSaup = Strings.Left(cmbJinchal.Items.Item(i).ToString, 2)
                If Hanbang Then
                    If UCase(WKSREC(CInt(Val(tSaup))).kSetup11) = "Y" Then
                        Me.cmbJinchal.SelectedIndex = i
                        Exit For
                    End If
                Else
                    If UCase(WKSREC(CInt(Val(tSaup))).kSetup11) <> "Y" Then
                        Me.cmbJinchal.SelectedIndex = i
                        Exit For
                    End If
                End If

            Next

            ' If no business matches the mode, the first entry is selected instead.
            If cmbJinchal.SelectedIndex = -1 Then
                cmbJinchal.SelectedIndex = 0
            End If
        Catch ex As Exception
            ErrLog2(ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds cmbJinchal as a doctor list headed by "00 전 체", the all-doctors choice, using only
    ''' doctor records dated today or earlier.
    ''' </summary>
    Private Sub JinchalQuery()

        Dim tQuery As String = ""
        Dim myTable As DataTable = Nothing
        Dim sJinchal As String = ""

        Dim tCode As String
        Dim tName As String

        cmbJinchal.Items.Clear()
        cmbJinchal.Items.Add("00 전 체")

        Try

            tQuery = " SELECT doctor_code, doctor_myung FROM doctor "
            tQuery = tQuery & " WHERE doctor_ymd <= '" & Format(System.DateTime.Now, "yyyyMMdd") & "' "
            ' cmbGallevel positions 0–4 read doctors with kwamok below "80"; later positions read
            ' those above "80".
            If Me.cmbGallevel.SelectedIndex <= 4 Then           '-->  건강증진쪽에선 외래로 할당 2002.04.08
                tQuery = tQuery & " AND doctor_kwamok < '80' "
            Else
                tQuery = tQuery & " AND doctor_kwamok > '80' "
            End If
            ' Sorting by code and then by date descending puts each doctor's latest valid record
            ' first. The loop keeps that first row and skips the repeats that follow with the same
            ' code.
            tQuery = tQuery & " ORDER BY doctor_code ASC, doctor_ymd DESC "
            myTable = My_SELECT(myCon, tQuery, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(tQuery, True)
            Exit Sub
        End Try

        If myTable.Rows.Count > 0 Then
            For Each result As DataRow In myTable.Rows
                tCode = Trim(result.Item("doctor_code") & "")
                tName = Trim(result.Item("doctor_myung") & "")
                If Trim(sJinchal) <> Trim(tCode) Then
                    cmbJinchal.Items.Add(tCode & " " & tName)
                    sJinchal = Trim(tCode)
                End If
            Next
        End If
        myTable = Nothing

        Me.cmbJinchal.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' With prtDialog True, the confirmation question is skipped and the printer dialog is shown.
    ''' Otherwise the user must answer something other than No before anything prints.
    ''' </summary>
    Private Sub GdPrint(Optional prtDialog As Boolean = False)
        Dim sFormat As String

        Dim tyear As String
        Dim tWeibgu As String
        Dim tPeriod As String
        Dim tSutak As String

        Dim tChit As String
        Dim tText As String

        Dim tSubText As String

        Dim tHead As String

        sFormat = ""

        If (prtDialog) OrElse Msg("출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.No Then

            tPeriod = Format(Me.dtpSymd.Value, "yyyy-MM-dd") & " ~ " & Format(Me.dtpEymd.Value, "yyyy-MM-dd")
            ' Mid from position 3 drops the leading code and dot, so "1. 입 원" becomes "입 원" for
            ' the header.
            tWeibgu = Trim(Mid(Me.cmbWeibgu.Text, 3))
            tSutak = Trim(Mid(Me.cmbSutak.Text, 3))
            tyear = Format(System.DateTime.Now, "yyyy-MM-dd")

            ' These strings are Spread print-header codes for font name, size, bold, italic and
            ' underline. In the header below, /c, /l and /r set alignment, /n breaks a line and /p
            ' prints the page number.
            tText = "/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1"
            tSubText = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2"

            ' For departments 03–05, checking chkTat swaps the patient-list title for the TAT
            ' ledger title. Any other code leaves the title empty.
            Select Case Trim(Gd.Gubun)
                Case "01" : sFormat = "【 약 국 환 자 명 부 】"
                Case "02" : sFormat = "【 주 사 실 환 자 명 부 】"
                Case "03"
                    sFormat = "【 검 사 실 환 자 명 부 】"
                    If chkTat.Checked = True Then
                        sFormat = "【 검 사 실 TAT 관 리 대 장 】"
                    End If
                Case "04"
                    sFormat = "【 물리치료실 환 자 명 부 】"
                    If chkTat.Checked = True Then
                        sFormat = "【 물리치료실 TAT 관 리 대 장 】"
                    End If
                Case "05"
                    sFormat = "【 방 사 선 실 환 자 명 부 】"
                    If chkTat.Checked = True Then
                        sFormat = "【 방 사 선 실 TAT 관 리 대 장 】"
                    End If
            End Select

            tChit = "/c" & tText & sFormat & "/n /n "
            tHead = "/l" & tSubText & "출력일자 : " & tyear & "/n /n /c" & "♠ 외래/입원 : " & tWeibgu & "        " &
                "기간 : " & tPeriod & "       " & "원내/위탁 : " & tSutak & "/r" & "#Page : /p/n "

            With sprShow.ActiveSheet

                .PrintInfo.Header = tChit & tHead
                Dim oldFont = sprShow.Font

                ' The grid font is switched to 8.25-point 돋움 only while printing and restored
                ' after PrintSheet.
                sprShow.Font = New Font("돋움", 8.25)

                .PrintInfo.Margin.Left = 10
                .PrintInfo.Margin.Right = 10
                .PrintInfo.Margin.Top = 20
                .PrintInfo.Margin.Bottom = 20

                .PrintInfo.Orientation = PrintOrientation.Portrait
                .PrintInfo.UseMax = True
                .PrintInfo.PrintType = PrintType.All
                .PrintInfo.UseSmartPrint = True

                .PrintInfo.Centering = Centering.Horizontal
                Dim smartPrint As New FarPoint.Win.Spread.SmartPrintRulesCollection()
                ' The scale rule may shrink the sheet from full size down to 30% in 0.01 steps.
                ' Together with one page wide and up to 1000 pages tall, columns are fitted to the
                ' page width while rows flow onto as many pages as needed.
                smartPrint.Add(New FarPoint.Win.Spread.ScaleRule(ResetOption.All, 1, 0.3, 0.01))
                .PrintInfo.SmartPrintRules = smartPrint

                .PrintInfo.SmartPrintRules = smartPrint
                .PrintInfo.SmartPrintPagesWide = 1
                .PrintInfo.SmartPrintPagesTall = 1000

                If prtDialog = True Then
                    .PrintInfo.ShowPrintDialog = True
                End If

                sprShow.PrintSheet(0)
                sprShow.Font = oldFont
            End With

        End If

    End Sub

    ''' <summary>
    ''' Names the exported sheet by department code. A code outside 01–05 passes an empty sheet
    ''' name.
    ''' </summary>
    Private Sub saveExcelFile()
        Dim sheetName As String = ""
        Select Case Trim(Gd.Gubun)
            Case "01" : sheetName = "약국 환자명부"
            Case "02" : sheetName = "주사실 환자명부"
            Case "03" : sheetName = "검사실 환자명부"
            Case "04" : sheetName = "물리치료실 환자명부"
            Case "05" : sheetName = "방사선실 환자명부"
        End Select

        cspModComSpread.SaveExcel(sheetName, sprShow, True)
    End Sub

    Private Sub chkBs_CheckedChanged(sender As Object, e As EventArgs) Handles chkBs.CheckedChanged

        ' Room filtering is allowed only when the inpatient/outpatient code is "1" or "0".
        ' Otherwise the box is unchecked and both room combos are disabled.
        If Strings.Left(cmbWeibgu.Text, 1) = "1" Or Strings.Left(cmbWeibgu.Text, 1) = "0" Then ' 입원만 가능함
            If chkBs.Checked = True Then
                cmbSbs.Enabled = True
                cmbEbs.Enabled = True
            Else
                cmbSbs.Enabled = False
                cmbEbs.Enabled = False
            End If
        Else
            Call Msg("외래인경우 병실별 조회를 선택할 수 없습니다.", MessageBoxButtons.OK, 1, "")
            chkBs.Checked = False
            cmbSbs.Enabled = False
            cmbEbs.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' The chart-range text boxes and their search buttons are usable only while chkChart is
    ''' checked. listLoad ignores them otherwise.
    ''' </summary>
    Private Sub chkChart_CheckedChanged(sender As Object, e As EventArgs) Handles chkChart.CheckedChanged

        If chkChart.Checked = True Then
            txtStart.Enabled = True
            txtEnd.Enabled = True
            cmdStart.Enabled = True
            cmdEnd.Enabled = True
        Else
            txtStart.Enabled = False
            txtEnd.Enabled = False
            cmdStart.Enabled = False
            cmdEnd.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Enter clears the grid so old results are not shown for a changed filter, then moves to the
    ''' next filter. The Enter chain runs cmbJinchal, cmbWeibgu, dtpSymd.
    ''' </summary>
    Private Sub cmbJinchal_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbJinchal.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                sprShow.ActiveSheet.RowCount = 0
                cmbWeibgu.Focus()
        End Select

    End Sub

    Private Sub cmbWeibgu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWeibgu.SelectedIndexChanged

        With sprShow.ActiveSheet

            ' Choosing outpatient ("2") drops the room filter and hides the 병실 grid column. Any
            ' other choice shows the column again.
            If Strings.Left(cmbWeibgu.Text, 1) = "2" Then ' 입원만 가능함
                chkBs.Checked = False
                .Columns("병실").Visible = False
            Else
                .Columns("병실").Visible = True
            End If

        End With
    End Sub

    Private Sub cmbWeibgu_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbWeibgu.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                sprShow.ActiveSheet.RowCount = 0
                dtpSymd.Focus()
        End Select
    End Sub

    Private Sub cmdEnd_Click(sender As Object, e As EventArgs) Handles cmdEnd.Click
        Dim rtnStr As String = ""

        ' Loads clsSeek from cspSeek.dll by reflection and opens its chart search. The first eight
        ' characters of the returned string become the chart number.
        DllReflection("cspSeek.dll", "clsSeek").InjukSearch(WSREC, myCon, "차트", rtnStr)
        txtEnd.Text = Strings.Left(rtnStr, 8)
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub cmdPrinter_Click(sender As Object, e As EventArgs) Handles cmdPrinter.Click
        GdPrint(True)
    End Sub

    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        Dim rtnStr As String = ""

        DllReflection("cspSeek.dll", "clsSeek").InjukSearch(WSREC, myCon, "차트", rtnStr)
        txtStart.Text = Strings.Left(rtnStr, 8)
    End Sub

    Private Sub cmdOk_Click(sender As Object, e As EventArgs) Handles cmdOk.Click
        listLoad()
    End Sub

    ''' <summary>
    ''' Gathers and checks all filters before querying. Every failed check shows a message and
    ''' returns before the grid is filled.
    ''' </summary>
    Private Sub listLoad()
        Dim tJinchal As String = ""
        Dim tSaup As String = ""
        Dim tWeibgu As String = ""
        Dim tSymd As String = ""
        Dim tEymd As String = ""
        Dim tProcess As String = ""
        Dim tSutak As String = ""
        Dim tStart As String = ""
        Dim tEnd As String = ""

        Dim OrderDay As Boolean

        Dim tSbs As String = ""
        Dim tEbs As String = ""
        Dim tBsChk As Boolean

        Dim sTableGd As String = ""
        Dim sTableCh As String = ""

        If Trim(tUsrR.aSelect) <> "1" Then
            Call Msg(tUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        sprShow.ActiveSheet.RowCount = 0

        ' In business mode, the first two characters of cmbJinchal are the business code and the
        ' doctor is "00". In doctor mode it is the reverse.
        If Me.optSaup.Checked = True Then
            tSaup = Strings.Left(Me.cmbJinchal.Text, 2)
            tJinchal = "00"
        Else
            tSaup = "00"
            tJinchal = Strings.Left(Me.cmbJinchal.Text, 2)
        End If

        If Trim(tSaup) = "" Then tSaup = "00"
        If Trim(tJinchal) = "" Then tJinchal = ""

        tSymd = Format(Me.dtpSymd.Value, "yyyyMMdd")
        tEymd = Format(Me.dtpEymd.Value, "yyyyMMdd")

        ' Both dates are yyyyMMdd strings, so comparing them as text gives chronological order.
        If Trim(tSymd) > Trim(tEymd) Then
            Call Msg("시작일자가 종료일자 보다 더 큽니다.!!", MessageBoxButtons.OK, 1, "")
            dtpEymd.Focus()
            Exit Sub
        End If

        tWeibgu = Strings.Left(Me.cmbWeibgu.Text, 1)
        ' Only "1" and "2" pass through. A blank selection or any other leading character becomes
        ' "0", and the same holds for process and sutak below.
        If Trim(tWeibgu) <> "1" And Trim(tWeibgu) <> "2" Then tWeibgu = "0"

        tProcess = Strings.Left(Me.cmbProcess.Text, 1)
        If Trim(tProcess) <> "1" And Trim(tProcess) <> "2" Then tProcess = "0"

        tSutak = Strings.Left(Me.cmbSutak.Text, 1)
        If Trim(tSutak) <> "1" And Trim(tSutak) <> "2" Then tSutak = "0"

        If Me.chkChart.Checked = True Then
            ' Padding to eight digits makes string order match numeric order. For example, "123"
            ' becomes "00000123", and "abc" becomes "00000000" through Val.
            tStart = Format(Val(Trim(Me.txtStart.Text)), "00000000")
            If Trim(Me.txtStart.Text) = "" Then
                Call Msg("시작차트를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                txtStart.Focus()
                Exit Sub
            End If

            tEnd = Format(Val(Trim(Me.txtEnd.Text)), "00000000")
            If Trim(Me.txtEnd.Text) = "" Then
                Call Msg("종료차트를 입력하세요.!!", MessageBoxButtons.OK, 1, "")
                txtStart.Focus()
                Exit Sub
            End If

            If Trim(tStart) > Trim(tEnd) Then
                Call Msg("시작차트가 종료차트보다 더 큽니다.!!", MessageBoxButtons.OK, 1, "")
                txtEnd.Focus()
                Exit Sub
            End If
        Else
            ' Without a chart filter, the full range 00000000–99999999 is sent.
            tStart = "00000000"
            tEnd = "99999999"
        End If

        OrderDay = False
        If chkOrderDay.Checked = True Then
            OrderDay = True
        End If

        tBsChk = False
        If Strings.Left(Me.cmbWeibgu.Text, 1) <> "2" Then '병실별 체크 건강증진쪽에선 아예 제외 2002.04.09
            If chkBs.Checked = True Then
                tBsChk = True
                ' Spaces, "동" and "호" are stripped, so "3동 201호" becomes "3201". The start and end
                ' rooms are then compared as strings; if either is blank, no order check is made.
                tSbs = Replace(Me.cmbSbs.Text, " ", "")
                tSbs = Replace(tSbs, "동", "")
                tSbs = Replace(tSbs, "호", "")

                tEbs = Replace(Me.cmbEbs.Text, " ", "")
                tEbs = Replace(tEbs, "동", "")
                tEbs = Replace(tEbs, "호", "")

                If tSbs <> "" And tEbs <> "" Then
                    If tSbs > tEbs Then
                        Call Msg("시작병실이 종료병실보다 더 큽니다.", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' Buttons stay disabled while GallevelList runs, so a second query or print cannot start
        ' meanwhile.
        cmdOk.Enabled = False
        cmdPrint.Enabled = False
        cmdPrinter.Enabled = False

        If Hanbang Then
            sTableGd = "hgd"
            sTableCh = "hch"
        Else
            sTableGd = "gd"
            sTableCh = "ch"
        End If

        ' Gd.Gubun is passed as the department code, together with the table pair chosen above.
        GallevelList(tSaup, tWeibgu, tJinchal, tSymd, tEymd, tProcess, tSutak, tStart, tEnd, Gd.Gubun, tBsChk, tSbs, tEbs, OrderDay, sTableGd, sTableCh)

        cmdOk.Enabled = True
        cmdPrint.Enabled = True
        cmdPrinter.Enabled = True

        ' A last data row below zero means the query put no data into the grid.
        If sprShow.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) < 0 Then
            Msg("자료가 없습니다.", MessageBoxButtons.OK, 1, "")
        End If

    End Sub

End Class
