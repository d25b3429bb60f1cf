Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient
Imports cspVarSetup
Imports FarPoint.Win.Spread
Imports FarPoint.Excel
Imports System.Runtime.InteropServices

Public Class FrmListPrint
    ''' <summary>
    ''' Persists the list-print orientation; it must be created before
    ''' ListPrint_SetRadioButtonChecked runs, because that call reads the saved value through this
    ''' object.
    ''' </summary>
    Private ReadOnly mySet As MySetting
    ''' <summary>
    ''' Stays False until FrmListPrint_Load finishes, so the orientation radio buttons set during
    ''' construction do not write the setting back.
    ''' </summary>
    Dim loadChk As Boolean
    Public Sub New()
        InitializeComponent()
        SpreadSetCursor(Me)
        ' ListPrint_SetRadioButtonChecked checks one radio button, which raises CheckedChanged;
        ' loadChk is still False here, so nothing is saved.
        mySet = New MySetting(Me)
        mySet.ListPrint_SetRadioButtonChecked()
        ' Formatting to a date-only string and parsing it back drops the time of day, so both
        ' pickers start at today's midnight.
        dtpSymd.Value = CDate(Format(Date.Now, "yyyy-MM-dd"))
        dtpEymd.Value = CDate(Format(Date.Now, "yyyy-MM-dd"))
    End Sub
    ''' <summary>
    ''' Read only in FrmListPrint_Load to choose the initial business: True picks the first one
    ''' whose WKSREC kSetup11 is "Y", False the first one whose kSetup11 is not "Y".
    ''' </summary>
    Friend Hanbang As Boolean = False

    ''' <summary>
    ''' Gd.Gubun ("01" to "05") selects the department; it drives column layout, the gd table name,
    ''' the title and the pharmacy steps. tUsrR.aSelect and tUsrR.aPrint must be "1" to search and
    ''' to print.
    ''' </summary>
    Friend Gd As GdStruct, tUsrR As cspVarSetup.clsVarSetup.userRecord = Nothing

    '출력용 레코드
    Private Structure PrintRecord
        Dim Chart As String
        Dim Yuhyung As String
        Dim Jinchal As String
        Dim Suname As String
        Dim Sex As String
        Dim Nai As String
        Dim Ymd As String
        Dim bsCode As String
        Dim Kwamok As String
        ''' <summary>
        ''' Drug lines for one patient on one date; index 0 is a blank placeholder created by ReDim
        ''' .YakList(0), so real lines start at 1 and UBound equals the line count.
        ''' </summary>
        Dim YakList() As miteNo.modEMRGallevel.NeyongPrint
    End Structure

    ''' <summary>
    ''' Sets up the form in this order: department-specific controls, business combo,
    ''' inpatient/outpatient combo, ward lists, then the rech table, and only then sets loadChk.
    ''' </summary>
    Private Sub FrmListPrint_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


        ' The bulk print button, the print-filter combo and the order-day option are shown only
        ' for department "01"; cmbPRN stays empty otherwise, so PrnGu in cmdSearch_Click is "".
        If Gd.Gubun = "01" Then
            cmdAll.Enabled = True
            grpPrn.Visible = True
            With cmbPRN
                .Visible = True
                .Items.Add("0 전  체")
                .Items.Add("1 출  력")
                .Items.Add("2 출력안함")
                .SelectedIndex = 0
            End With
            chkOrderDay.Visible = True
        End If
        ' The Xray NO column is widened only for "05"; other departments collapse it to zero width
        ' and give its 125 units to the name column, so the total width stays the same.
        If Gd.Gubun = "05" Then
            sprCh.ActiveSheet.Columns("Xray NO").Width = 125
        Else
            With sprCh.ActiveSheet
                .Columns("Xray NO").Width = 0
                .Columns("명칭").Width += 125
            End With
        End If


        Dim myTable As DataTable = Nothing
        Dim SQL = ""

        Dim kk As Integer
        Dim Result As String

        cmbSaup.Items.Clear()
        Try
            ' Each distinct doctor_saup becomes one combo item; if there are none, the form
            ' closes, because cmdSearch_Click needs a numeric business code.
            SQL = " SELECT DISTINCT doctor_saup FROM doctor "
            SQL = SQL & " ORDER BY doctor_saup ASC "
            myTable = My_SELECT(myCon, SQL, WSREC.DBDir)
            If myTable.Rows.Count = 0 Then
                Msg("처방전 내용등록에 사업자를 등록하세요.!!", MessageBoxButtons.OK, 1, "")
                myTable = Nothing
                Me.Close()
                Exit Sub
            Else
                For Each myRow As DataRow In myTable.Rows
                    ' The item text starts with the code, and every later reader takes its first
                    ' two characters, e.g. "01  사업자" gives "01".
                    cmbSaup.Items.Add(Trim(myRow("doctor_saup") & "") & "  사업자")
                Next
            End If
            ' Val turns the two-character prefix into the WKSREC index, e.g. "03" becomes 3, and
            ' stops at the first business whose kSetup11 matches Hanbang.
            For kk = 0 To cmbSaup.Items.Count - 1
                Result = Microsoft.VisualBasic.Left(cmbSaup.Items.Item(kk).ToString, 2)
                If Hanbang Then
                    If UCase(WKSREC(Val(Result)).kSetup11) = "Y" Then
                        cmbSaup.SelectedIndex = kk
                        Exit For
                    End If
                Else
                    If UCase(WKSREC(Val(Result)).kSetup11) <> "Y" Then
                        cmbSaup.SelectedIndex = kk
                        Exit For
                    End If
                End If
            Next kk
            ' If no business matches the Hanbang rule, the first item is used.
            If cmbSaup.SelectedIndex = -1 Then cmbSaup.SelectedIndex = 0
        Catch ex As Exception
            ErrLog2(ex.Message, True)
            Exit Sub
        End Try

        myTable = Nothing

        ' With a single business there is nothing to choose, so the label and combo are hidden;
        ' the selection is still read by the search.
        If cmbSaup.Items.Count < 2 Then
            lblSaup.Visible = False
            cmbSaup.Visible = False
        End If

        ' Only the first character of these texts is used ("1" inpatient, "2" outpatient, "3"
        ' all); setting SelectedIndex raises SelectedIndexChanged, which runs WeibguSet.
        With cmbWeibgu

            .Items.Add("1  입    원")
            .Items.Add("2  외    래")
            .Items.Add("3  전    체")
            .SelectedIndex = 0

        End With
        ' Fills both ward combos before any search can read them.
        ByungDongSeek()

        TableExist(myCon, "", WSREC.DBDir, "rech", True)
        ' AlterTable runs after rech has been checked, because it adds columns to that table.
        AlterTable()

        ' From here on, changing the orientation radio buttons saves the setting.
        loadChk = True
    End Sub
    ''' <summary>
    ''' Compares strings, not numbers: "1" falls inside "01".."12" because it sorts between them, so
    ''' the length check below is what rejects it.
    ''' </summary>
    Function MonthChk(Mm As String) As Boolean
        MonthChk = True
        If Mm < "01" Or Mm > "12" Then
            MonthChk = False
            Exit Function
        End If
        If Len(Mm) <> 2 Then
            MonthChk = False
            Exit Function
        End If
    End Function
    ''' <summary>
    ''' Valid only for a two-digit month and a two-digit day from "01" up to that month's last day,
    ''' compared as strings; e.g. DD "29" with a month total of "28" fails.
    ''' </summary>
    Function DayChk(Yy As String, Mm As String, DD As String) As Boolean

        Dim TotDay As String
        DayChk = True
        If MonthChk(Mm) = False Then DayChk = False : Exit Function
        TotDay = nalsuGaesan(Yy, Mm)
        If Len(DD) <> 2 Then
            DayChk = False
            Exit Function
        End If

        ' TotDay is always two digits (28 to 31), so the string comparison orders the same way as
        ' the numbers.
        If DD < "01" Or DD > TotDay Then
            DayChk = False
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Returns the number of days in the month as a string. Example: "2023","02" → 20230201 →
    ''' "2023-02-01" → next month 2023-03-01, minus one day 2023-02-28 → "28".
    ''' </summary>
    Function nalsuGaesan(Cyy As String, Cmm As String) As String
        Dim Cymd As String
        ' Val followed by the "0000-00-00" format inserts the dashes into the eight-digit number
        ' so that CDate can parse it.
        Cymd = CDate(Format(Val(Cyy & Cmm & "01"), "0000-00-00"))
        nalsuGaesan = CStr(DateAndTime.Day(CDate(DateAdd("d", -1, _
                           DateAdd("m", 1, Year(CDate(Cymd)) & "-" & _
                           Month(CDate(Cymd)) & "-1")))))
    End Function

    ''' <summary>
    ''' Enter moves focus through the search fields: start ward → end ward → start date.
    ''' </summary>
    Private Sub cmbEBs_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbEBs.KeyDown
        If e.KeyCode = Keys.Enter Then

            dtpSymd.Focus()

        End If
    End Sub

    Private Sub cmbSBs_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles cmbSBs.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmbEBs.Focus()
        End If
    End Sub

    Private Sub cmbWeibgu_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbWeibgu.SelectedIndexChanged
        WeibguSet()
    End Sub
    ''' <summary>
    ''' The ward range applies only to inpatients ("1"); for outpatients and "all" both ward combos
    ''' are disabled and cmdSearch_Click does not read them for those rows.
    ''' </summary>
    Private Sub WeibguSet()
        If Microsoft.VisualBasic.Left(cmbWeibgu.Text, 1) = "1" Then
            ' Only department "01" uses the chkTe filter and bulk print; other departments hide
            ' chkTe entirely.
            If Gd.Gubun = "01" Then
                chkTe.Enabled = True
                cmdAll.Enabled = True
            Else
                chkTe.Visible = False
                cmdAll.Enabled = False
            End If
            cmbSBs.Enabled = True
            cmbEBs.Enabled = True
        Else
            cmbSBs.Enabled = False
            cmbEBs.Enabled = False
            cmdAll.Enabled = False
            chkTe.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Runs WeibguSet first, so focus skips the ward combo when the current selection disabled it.
    ''' </summary>
    Private Sub cmbWeibgu_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbWeibgu.KeyDown
        If e.KeyCode = Keys.Enter Then
            WeibguSet()
            If cmbSBs.Enabled = True Then
                cmbSBs.Focus()
            Else
                dtpSymd.Focus()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Goes through the same permission check and confirmation as the list print; AllPrint reads
    ''' rech as filled by the last search, not the grid.
    ''' </summary>
    Private Sub cmdAll_Click(sender As System.Object, e As System.EventArgs) Handles cmdAll.Click
        AllPrint(False)
    End Sub

    ''' <summary>
    ''' 일괄출력: one print record per patient and date of the list (table rech) with its drug
    ''' lines, sent to PrintStart. prtDialog False asks first, as SheetPrint does.
    ''' </summary>
    Private Sub AllPrint(Optional prtDialog As Boolean = False)
        Dim myTable As DataTable
        Dim SQL As String = " SELECT * FROM rech ORDER BY rech_ymd ASC, rech_chart ASC, rech_prn ASC, rech_dup ASC, rech_yscode ASC "

        ' Printing needs aPrint = "1" on the logged-in user record.
        If Trim(tUsrR.aPrint) <> "1" Then
            Msg(tUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' With prtDialog False the grid must have data and the user must confirm; with True both
        ' checks are skipped.
        If prtDialog = False Then
            If sprCh.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then
                Msg("출력할자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            If CStr(Msg("출력하시겠습니까?", MessageBoxButtons.OKCancel, 1, "")) = vbCancel Then Exit Sub
        End If

        Try
            myTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        ' Index 0 stays unused in both arrays: PrintStart and PageCount count from 1.
        Dim PrtR(0) As PrintRecord
        ' rech comes back sorted by date, then chart, so all rows of one patient on one date are
        ' next to each other and gather into a single PrintRecord.
        For Each myRow As DataRow In myTable.Rows
            Dim n As Integer = UBound(PrtR)
            ' n = 0 means no record exists yet; otherwise a new record starts when the chart or
            ' the date differs from the last record. Example: (A,0301),(A,0301),(B,0301) gives two
            ' records.
            If n = 0 OrElse PrtR(n).Chart <> Trim(myRow("rech_chart") & "") OrElse PrtR(n).Ymd <> Trim(myRow("rech_ymd") & "") Then
                n += 1
                ReDim Preserve PrtR(n)
                With PrtR(n)
                    .Chart = Trim(myRow("rech_chart") & "")
                    .Yuhyung = Trim(myRow("rech_yuhyung") & "")
                    .Jinchal = Trim(myRow("rech_jinchal") & "")
                    .Ymd = Trim(myRow("rech_ymd") & "")
                    .bsCode = Trim(myRow("rech_bscode") & "")
                    .Suname = Trim(myRow("rech_etc2") & "")
                    .Sex = Trim(myRow("rech_etc3") & "")
                    .Nai = Trim(myRow("rech_etc4") & "")
                    .Kwamok = Trim(myRow("rech_etc5") & "")
                    ' Starts each record's drug list with only the unused index 0, so the first
                    ' drug goes to index 1.
                    ReDim .YakList(0)
                End With
            End If
            ' Appends the current row as the next drug line of record n, growing the array by one
            ' each time.
            Dim k As Integer = UBound(PrtR(n).YakList) + 1
            ReDim Preserve PrtR(n).YakList(k)
            With PrtR(n).YakList(k)
                .Chk = Trim(myRow("rech_prn") & "")
                .Code = Trim(myRow("rech_yscode") & "")
                .Myung = Trim(myRow("rech_myung") & "")
                .Ilto = myRow("rech_ilto") & ""
                .Chongto = myRow("rech_chongto") & ""
                .Haesu = Trim(myRow("rech_etc6") & "")
                .Yongbup = Trim(myRow("rech_yongbup") & "")
                .Ymd = Trim(myRow("rech_ymd") & "")
            End With
        Next
        ' Prints only when at least one record was built; an empty rech sends nothing.
        If UBound(PrtR) > 0 Then PrintStart(PrtR)
    End Sub

    ''' <summary>
    ''' Prints the grid through Spread's own print engine, with a header built from the department,
    ''' the dates, the ward range and the processing filter; prtDialog True shows the printer dialog
    ''' instead of the confirmation.
    ''' </summary>
    Private Sub SheetPrint(Optional prtDialog As Boolean = False) '출력

        Dim SDate As String, EDate As String, SBunho As String, EBunho As String, HDate As String, SheetHead As String
        Dim DeptSTitle As String = ""
        Dim sGubun As String = ""
        Dim sGubuns As String = ""

        If Trim(tUsrR.aPrint) <> "1" Then
            Msg(tUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If prtDialog = False Then
            If sprCh.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then
                Msg("출력할자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
            If CStr(Msg("출력하시겠습니까?", MessageBoxButtons.OKCancel, 1, "")) = vbCancel Then Exit Sub
        End If

        ' The header tag follows whichever processing filter is selected; if no option is checked
        ' it stays "".
        If optOK.Checked Then
            sGubuns = "     * 처 리 자 료"
        ElseIf optNon.Checked Then
            sGubuns = "     * 미 처 리 자 료"
        ElseIf optAll.Checked Then
            sGubuns = "     * 처리+미처리 자료"
        End If

        SDate = Format(dtpSymd.Value, "yyyy/MM/dd")
        EDate = Format(dtpEymd.Value, "yyyy/MM/dd")

        SBunho = cmbSBs.Text
        EBunho = cmbEBs.Text

        ' Only inpatient mode shows the ward range in the header; outpatient and "all" both print
        ' the outpatient tag.
        If Microsoft.VisualBasic.Left(cmbWeibgu.Text, 1) = "1" Then
            DeptSTitle = "      * 병 실 : " & SBunho & " ~ " & EBunho
        Else
            DeptSTitle = "      *외  래"
        End If


        ' Any Gd.Gubun outside "01" to "05" leaves the title blank apart from "리스트".
        If Gd.Gubun = "01" Then
            sGubun = "약  국"
        ElseIf Gd.Gubun = "02" Then
            sGubun = "주  사  실"
        ElseIf Gd.Gubun = "03" Then
            sGubun = "검  사  실"
        ElseIf Gd.Gubun = "04" Then
            sGubun = "물  리  치  료  실"
        ElseIf Gd.Gubun = "05" Then
            sGubun = "방  사  선  실"
        End If

        HDate = Format(DateTime.Now, "yyyyMMdd")


        ' Spread header control codes: /c, /l and /r align, /n breaks the line, /p prints the page
        ' number, and /fn, /fz and /fb set font name, size and bold.
        Dim smFontLine As String = "/l/fz""15"" /n"
        Dim smFontTitle As String = "/fn""돋움""/fz""20""/fb1/fi0/fu0/fk0/fs1"
        Dim smFontSubT As String = "/fn""돋움""/fz""12""/fb1/fi0/fu0/fk0/fs2"
        With sprCh.ActiveSheet.PrintInfo
            .Header = "/c" & smFontTitle & sGubun & "  리  스  트" & "/n /n " & smFontLine & _
                     "/l" & smFontSubT & "출력일자 : " & HDate & "        * 일 자 : " & SDate & "~" & EDate & DeptSTitle & sGubuns & "/r#Page :" & "/p/n " & smFontLine

            ' The orientation comes from the radio buttons at print time, not from the saved
            ' setting.
            .Orientation = mySet.ListPrint_GetOrientation()
            .Margin.Top = 20
            .Margin.Bottom = 20
            .Margin.Left = 10
            .Margin.Right = 10
            .Centering = Centering.Horizontal
            .UseMax = True
            .PrintType = PrintType.All
            .UseSmartPrint = True


            ' The scale rule tries 100% first and steps down by 1% to at least 30% until the sheet
            ' fits the width set below.
            Dim sprg As SmartPrintRulesCollection = New FarPoint.Win.Spread.SmartPrintRulesCollection()
            sprg.Add(New ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1.0F, 0.3F, 0.01F))
            .SmartPrintRules = sprg

            .SmartPrintRules = sprg
            ' One page wide with up to 1000 pages tall: columns are scaled to fit across, and rows
            ' flow onto as many pages as needed.
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000

            If prtDialog = True Then
                .ShowPrintDialog = True
            End If
            .EnhancePreview = True
            ' Preview is off, so PrintSheet sends the job straight to the printer (through the
            ' dialog if it is shown).
            .Preview = False
        End With

        ' Sheet index 0 is the grid that IBCHQuery fills.
        sprCh.PrintSheet(0)
    End Sub

    Private Sub cmdPrint_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrint.Click
        SheetPrint()
    End Sub

    Private Sub cmdPrinter_Click(sender As System.Object, e As System.EventArgs) Handles btnSetting.Click
    End Sub

    ''' <summary>
    ''' Returns focus to the start-date picker when its text cannot be parsed as a date.
    ''' </summary>
    Private Sub dtpSymd_Leave(sender As System.Object, e As System.EventArgs) Handles dtpSymd.Leave
        If dtpSymd.Text <> "" Then
            If IsDate(dtpSymd.Text) = False Then
                Msg("시작일자를 확인해주세요.!!!", MessageBoxButtons.OK, 1, "")
                dtpSymd.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter on the end date jumps to the search button, which ends the keyboard chain.
    ''' </summary>
    Private Sub dtpEymd_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles dtpEymd.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdSearch.Focus()
        End If
    End Sub

    Private Sub dtpEymd_Leave(sender As System.Object, e As System.EventArgs) Handles dtpEymd.Leave
        If dtpEymd.Text <> "" Then
            If IsDate(dtpEymd.Text) = False Then
                Msg("종료일자를 확인해주세요.!!!", MessageBoxButtons.OK, 1, "")
                dtpEymd.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both combos get "전  체" at index 0, followed by each station as "code name"; cmdSearch_Click
    ''' treats that first item as the range 000-999 and otherwise takes the first three characters
    ''' as the code.
    ''' </summary>
    Private Sub ByungDongSeek()
        Dim SQL As String = ""
        Dim myTable As DataTable = Nothing

        cmbSBs.Items.Clear()
        cmbEBs.Items.Clear()

        cmbSBs.Items.Add("전  체")
        cmbEBs.Items.Add("전  체")

        Try
            SQL = " SELECT bsb_station, bsb_stationname FROM bsbase "
            ' Only stations with bsb_index '0' are listed.
            SQL = SQL & " WHERE bsb_index = '0' "
            SQL = SQL & " ORDER BY bsb_station ASC "
            myTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        If myTable.Rows.Count > 0 Then
            For Each myRow As DataRow In myTable.Rows
                cmbSBs.Items.Add(Trim(myRow("bsb_station") & "") & " " & _
                                     Trim(myRow("bsb_stationname") & ""))

                cmbEBs.Items.Add(Trim(myRow("bsb_station") & "") & " " & _
                                     Trim(myRow("bsb_stationname") & ""))
            Next
        End If
        myTable = Nothing

        ' Selects "전  체" in both combos by default, so a new search covers every ward.
        cmbSBs.SelectedIndex = 0
        cmbEBs.SelectedIndex = 0
    End Sub

    Private Sub BsQuery(Chart As String, Ymd As String, ByVal bsCode As String)
        Dim myTable As DataTable = Nothing
        Dim SQL As String = ""

        Try
            SQL = "   SELECT it_bscode FROM it "
            SQL = SQL & " WHERE it_chart = '" & EscText(Chart) & "'  "
            SQL = SQL & " AND it_ibymd <= '" & EscText(Ymd) & "'  "
            SQL = SQL & " AND (it_teymd = '' OR it_teymd >= '" & EscText(Ymd) & "' ) "
            SQL = SQL & " ORDER BY it_ibymd DESC"
            myTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try
        If myTable.Rows.Count > 0 Then
            bsCode = Microsoft.VisualBasic.Left(myTable.Rows(0).Item("it_bscode") & "", 3)
        End If
        myTable = Nothing
    End Sub

    ''' <summary>
    ''' Finds the patient's ward on a given date: the latest bsh entry dated on or before Ymd. It
    ''' returns "" when there is no entry or the query fails.
    ''' </summary>
    Private Function ByungsilSeek(Chart As String, Ymd As String) As String
        Dim myTable As DataTable = Nothing
        Dim SQL As String = ""
        '검색하여 해당 병동을 찾아낸다.(일자에 따라서...)
        Try
            SQL = " SELECT bsh_bscode FROM bsh "
            SQL = SQL & " WHERE bsh_chart = '" & EscText(Chart) & "' "
            SQL = SQL & " AND bsh_ymd <= '" & EscText(Ymd) & "' "
            ' Sorting by date descending puts the most recent applicable move in row 0, which is
            ' the only row read.
            SQL = SQL & " ORDER BY bsh_ymd DESC "
            myTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Return ""
        End Try

        ' An empty result gives "", whose first three characters fall outside any explicit ward
        ' range, so cmdSearch_Click skips that patient when a range is selected.
        If myTable.Rows.Count = 0 Then
            ByungsilSeek = ""
        Else
            ByungsilSeek = Trim(myTable.Rows(0).Item("bsh_bscode") & "")
        End If
        myTable = Nothing

    End Function

    ''' <summary>
    ''' Disposing closes the form; the rech rows stay in place until the next search clears them.
    ''' </summary>
    Private Sub cmdExit_Click(sender As System.Object, e As System.EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Rebuilds rech from the gd table and the monthly ch tables for the selected business, dates
    ''' and wards (plus odr rows for pharmacy inpatients), then IBCHQuery loads rech into the grid.
    ''' </summary>
    Private Sub cmdSearch_Click(sender As System.Object, e As System.EventArgs) Handles cmdSearch.Click

        Dim myTable As DataTable = Nothing
        Dim SQL As String = ""
        Dim myTable2 As DataTable = Nothing
        Dim SQL2 As String = ""

        Dim Saup As String, SYmd As String, EYmd As String, PrnGu As String
        Dim Weibgu As String, OldChartDate As String = "", ChDate As String
        Dim JinchalName As String = ""
        Dim XrayNO As String = ""

        Dim bsCode As String
        Dim Chart As String, Jinchal As String, Yuhyung As String, Gubun As String
        Dim Prn As Long
        Dim Yscode As String, Myung As String, Ilto As Single, Chongto As Long, Haesu As Long, Hcode As String, Yongbup As String, Chamgo As String
        Dim Suname As String, Sex As String, Nai As String

        Dim FocusString As String

        Dim SBs As String, EBs As String
        Dim Ch, Jc As String
        Dim OrderDayCK As Boolean
        Dim sHdong As String
        Dim KeyName As String = ""

        ' Searching needs aSelect = "1" on the user record.
        If Trim(tUsrR.aSelect) <> "1" Then
            Msg(tUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        'rech 삭제
        Try
            ' rech is a scratch table for the current list: it is emptied before each search, so
            ' the grid and AllPrint show only this search's rows.
            SQL = " DELETE FROM rech "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        ' The grid is cleared right away, so if a later validation fails it stays empty.
        sprCh.ActiveSheet.RowCount = 0

        ' The business code is the first two characters of the combo text, e.g. "01  사업자" → "01",
        ' and it later indexes WKSREC.
        Saup = Microsoft.VisualBasic.Left(cmbSaup.Text, 2)
        If Not (IsNumeric(Saup)) Then
            Msg("사업자 입력이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            cmbSaup.Focus()
            Exit Sub
        End If

        Weibgu = Microsoft.VisualBasic.Left(cmbWeibgu.Text, 1)
        ' Anything other than "1" or "2" becomes "3", which removes the gd_weibgu condition from
        ' the query.
        If Trim(Weibgu) <> "1" And Trim(Weibgu) <> "2" Then Weibgu = "3"

        SYmd = Format(dtpSymd.Value, "yyyyMMdd")
        ' Checks the yyyyMMdd string by reformatting it with dashes, as nalsuGaesan does.
        If Not (IsDate(Format(Val(SYmd), "0000-00-00"))) Then
            Msg("시작일자 입력이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            dtpSymd.Focus()
            Exit Sub
        End If
        EYmd = Format(dtpEymd.Value, "yyyyMMdd")
        If Not (IsDate(Format(Val(EYmd), "0000-00-00"))) Then
            Msg("종료일자 입력이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            dtpEymd.Focus()
            Exit Sub
        End If
        ' yyyyMMdd strings sort in date order, so a plain string comparison catches a reversed
        ' range.
        If Trim(SYmd) > Trim(EYmd) Then
            Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            dtpEymd.Focus()
            Exit Sub
        End If

        ' "전  체" in the start combo selects every ward, whatever the end combo shows; an explicit
        ' start with "전  체" as the end runs up to "999".
        If Trim(cmbSBs.Text) = "전  체" Then
            SBs = "000"
            EBs = "999"
        Else
            SBs = Microsoft.VisualBasic.Left(cmbSBs.Text, 3)
            If Trim(cmbEBs.Text) = "전  체" Then
                EBs = "999"
            Else
                EBs = Microsoft.VisualBasic.Left(cmbEBs.Text, 3)
            End If
        End If

        ' "2" excludes the odr rows; "0", "1" and "" (department other than "01") all allow them.
        PrnGu = Microsoft.VisualBasic.Left(cmbPRN.Text, 1)

        OrderDayCK = False
        If chkOrderDay.Checked Then OrderDayCK = True

        ' The business setup picks one of two table families: "hgd"/"hch" when kSetup11 is "Y",
        ' otherwise "gd"/"ch". The gd table name is then the prefix plus Gd.Gubun, e.g. "gd03".
        If WKSREC(CInt(Saup)).kSetup11 = "Y" Then
            KeyName = "hgd"
            sHdong = "hch"
        Else
            KeyName = "gd"
            sHdong = "ch"
        End If

        ' The buttons are disabled while rows are processed, because Application.DoEvents below
        ' lets clicks through; the Finally block turns them back on for every exit.
        cmdSearch.Enabled = False
        cmdPrint.Enabled = False
        cmdAll.Enabled = False
        btnSetting.Enabled = False

        ' The outer Try exists only for its Finally, so every Exit Sub below still re-enables the
        ' buttons.
        Try
        Try

            'Gd 에 해당하는 Item 찾아서 차례로 세팅한다.
            SQL = "  SELECT gd_weibgu, gd_chart, gd_yuhyung, gd_jinchal, gd_ymd, gd_gubun, gd_suname, " & _
                " gd_sex, gd_nai FROM " & KeyName & Gd.Gubun
            ' Saup is checked as numeric above, so it is concatenated without EscText.
            SQL = SQL & " WHERE gd_saup = '" & Saup & "' "
            If Trim(Weibgu) <> "3" Then
                SQL = SQL & " AND gd_weibgu = '" & Weibgu & "'  "
            End If
            SQL = SQL & " AND gd_ymd >= '" & SYmd & "' "
            SQL = SQL & " AND gd_ymd <= '" & EYmd & "' "
            ' With chkTe checked, only gd rows with gd_techk = '1' are kept.
            If chkTe.Checked Then
                SQL = SQL & " AND gd_techk = '1' "
            End If
            ' Rows marked gd_dc = '1' are always excluded.
            SQL = SQL & " AND gd_dc <> '1' "


            ' This order only sets the processing order here; IBCHQuery sorts rech again with the
            ' same name/chart choice.
            If chkSuname.Checked Then
                SQL = SQL & " ORDER BY gd_ymd ASC, gd_suname ASC "
            Else
                SQL = SQL & " ORDER BY gd_ymd ASC, gd_chart ASC, gd_yuhyung ASC, gd_jinchal ASC "
            End If
            myTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        ' No gd rows means nothing is inserted, and the grid stays empty.
        If myTable.Rows.Count = 0 Then
            myTable = Nothing
            cmdSearch.Enabled = True
            cmdPrint.Enabled = True
            cmdAll.Enabled = True
            btnSetting.Enabled = True
            Exit Sub
        End If

        Bar.Value = 0
        If myTable.Rows.Count > 0 Then
            Dim Dopt As Long = 0
            Dim mDPcnt As Long = myTable.Rows.Count
            ' One pass per gd row: resolve the ward, fetch the name and X-ray number, add odr
            ' drugs for pharmacy inpatients, then copy the matching ch detail lines into rech.
            For Each myRow As DataRow In myTable.Rows

                ' Keeps the form and the progress bar responsive during the loop; the buttons
                ' disabled above block re-entry.
                Application.DoEvents()

                Dopt += 1
                '기본사항
                Weibgu = Trim(myRow("gd_weibgu") & "")
                Chart = Trim(myRow("gd_chart") & "")
                Yuhyung = Trim(myRow("gd_yuhyung") & "")
                Jinchal = Trim(myRow("gd_jinchal") & "")
                Gubun = Trim(myRow("gd_gubun") & "")
                OldChartDate = Trim(myRow("gd_ymd") & "")
                Suname = Trim(myRow("gd_suname") & "")
                Sex = Trim(myRow("gd_sex") & "")
                Nai = Trim(myRow("gd_nai") & "")

                If Trim(ChDate) <> Microsoft.VisualBasic.Left(OldChartDate, 6) Then
                    ' The monthly ch table name is the prefix plus the first six characters of the
                    ' date, e.g. "ch" with "20240315" gives "ch202403".
                    Ch = sHdong & Microsoft.VisualBasic.Left(OldChartDate, 6)
                    TableExist(myCon, "support", WSREC.DBDir, Ch, True)
                    ChDate = Trim(OldChartDate)
                End If

                ' Only inpatients get a real ward code; the range filter compares its first three
                ' characters as strings, e.g. "105" lies inside "100".."199".
                If Trim(Weibgu) = "1" Then
                    bsCode = ByungsilSeek(Chart, OldChartDate)
                    If Trim(SBs) <> "000" Then
                        If Not (Microsoft.VisualBasic.Left(bsCode, 3) >= Trim(SBs) And _
                        Microsoft.VisualBasic.Left(bsCode, 3) <= Trim(EBs)) Then
                            GoTo DidNext
                        End If
                    End If
                Else
                    ' Outpatients get a fixed text instead of a ward code and are never filtered
                    ' by ward.
                    bsCode = "외래"
                End If

                ' JinchalName is filled by JinchalMyung and is written into every rech row for
                ' this gd row.
                JinchalMyung(myCon, Jinchal, JinchalName, OldChartDate)
                ' XrayNO is looked up only for "05" rows; other rows keep the value from an
                ' earlier "05" row or the initial "".
                If Trim(Gubun) = "05" Then
                    XrayNO = XrayNOSeek(Chart)
                End If

                '약국
                If Trim(Gd.Gubun) = "01" And Trim(Weibgu) = "1" And Trim(PrnGu) <> "2" Then '약국
                    ' Pharmacy inpatients also get their odr lines of kind 'D' for the same
                    ' business, chart and date, in or_dup order.
                    Try
                        SQL2 = " SELECT * FROM odr "
                        SQL2 = SQL2 & " WHERE or_saup  = '" & EscText(Saup) & "' "
                        SQL2 = SQL2 & " AND or_chart = '" & EscText(Chart) & "' "
                        SQL2 = SQL2 & " AND or_ymd = '" & EscText(OldChartDate) & "' "
                        SQL2 = SQL2 & " AND or_gubun = 'D' "
                        SQL2 = SQL2 & " ORDER BY or_dup ASC "

                        myTable2 = My_SELECT(myCon, SQL2, WSREC.DBDir)
                    Catch ex As Exception
                        ErrLog2(SQL2, True)
                        Exit Sub
                    End Try

                    If myTable2.Rows.Count > 0 Then
                        For Each myRow2 As DataRow In myTable2.Rows
                            Yscode = Trim(myRow2("or_code") & "")
                            Prn = CLng(Trim(CStr(myRow2("or_dup"))))
                            Myung = GetStr(Trim(myRow2("or_myung") & ""), 0)
                            Ilto = CSng(myRow2("or_ilto") & "")
                            Chongto = CLng(myRow2("or_chongto") & "")
                            Haesu = CLng(myRow2("or_haesu") & "")
                            Hcode = Trim(myRow2("or_hcode") & "")
                            Yongbup = GetStr(Trim(myRow2("or_yongbup") & ""), 0)
                            Chamgo = GetStr(Trim(myRow2("or_chamgo") & ""), 0)

                            Try
                                ' REPLACE INTO replaces an existing row that matches on the
                                ' table's primary or unique key instead of failing. The values are
                                ' positional, so their order must match the column order of rech.
                                Jc = " REPLACE INTO rech VALUES ( "
                                Jc = Jc & " '" & EscText(Saup) & "', '" & EscText(Weibgu) & "', '" & EscText(Jinchal) & "', "
                                ' The '1' here, against '0' in the ch insert below at the same
                                ' position, tells the two sources apart; IBCHQuery shows "(P)"
                                ' before the code when rech_prn is "1".
                                Jc = Jc & " '" & EscText(OldChartDate) & "', '" & EscText(Chart) & "', '" & EscText(Yuhyung) & "', '1', "
                                Jc = Jc & " '" & EscText(Yscode) & "', " & Prn & ", '" & EscText(bsCode) & "', "
                                Jc = Jc & " '" & Myung & "', ' ', " & Ilto & ", " & Chongto & ", "
                                Jc = Jc & " '" & EscText(Hcode) & "', '" & Yongbup & "', '" & Chamgo & "', ' ', "
                                Jc = Jc & " '" & EscText(Suname) & "', '" & EscText(Sex) & "', '" & EscText(Nai) & "', '" & EscText(JinchalName) & "', "
                                Jc = Jc & " '" & Haesu & "', ' ', ' ' ) "

                                My_EXECUTE(myCon, Jc, WSREC.DBDir)
                            Catch ex As Exception
                                ErrLog2(Jc, True)
                                Exit Sub
                            End Try
                        Next
                    End If
                    myTable2 = Nothing
                End If

                Try

                    ' Rows of kind "04" join ptlist by ch_auto and date, so the loop below can
                    ' filter them on pl_dc and pl_chk; this branch ignores the order-day and
                    ' processing options in the SQL.
                    If Trim(Gubun) = "04" Then
                        SQL2 = " SELECT ch_gubun, ch_dup, ch_chk, ch_yscode, ch_myung, ch_dup, ch_ilto, ch_haesu, ch_chongto, ch_yongbup, ch_chamgo, ch_orderchongto, pl_chk, pl_dc "
                        SQL2 = SQL2 & " FROM " & Ch & " a LEFT OUTER JOIN ptlist b ON a.ch_auto = b.pl_chauto AND a.ch_ymd = b.pl_ymd "
                        SQL2 = SQL2 & " WHERE a.ch_saup = '" & EscText(Saup) & "' "
                        SQL2 = SQL2 & " AND a.ch_weibgu = '" & EscText(Weibgu) & "' "
                        SQL2 = SQL2 & " AND a.ch_chart = '" & EscText(Chart) & "' "
                        SQL2 = SQL2 & " AND a.ch_yuhyung = '" & EscText(Yuhyung) & "' "
                        SQL2 = SQL2 & " AND a.ch_jinchal ='" & EscText(Jinchal) & "' "
                        SQL2 = SQL2 & " AND a.ch_ymd = '" & EscText(OldChartDate) & "' "
                        SQL2 = SQL2 & " AND a.ch_gubun = '" & EscText(Gubun) & "' "
                        SQL2 = SQL2 & " AND a.ch_dc <> '1'  "

                    Else

                        SQL2 = " SELECT ch_gubun, ch_dup, ch_chk, ch_yscode, ch_myung, ch_dup, ch_ilto, ch_haesu, ch_chongto, ch_yongbup, ch_chamgo, ch_orderchongto "
                        SQL2 = SQL2 & " FROM " & Ch & " "
                        SQL2 = SQL2 & " WHERE ch_saup = '" & EscText(Saup) & "' "
                        SQL2 = SQL2 & " AND ch_weibgu = '" & EscText(Weibgu) & "' "
                        SQL2 = SQL2 & " AND ch_chart = '" & EscText(Chart) & "' "
                        SQL2 = SQL2 & " AND ch_yuhyung = '" & EscText(Yuhyung) & "' "
                        SQL2 = SQL2 & " AND ch_jinchal ='" & EscText(Jinchal) & "' "
                        ' With the order-day option, only lines whose own date equals their order
                        ' day, and that day is this gd date, are taken.
                        If OrderDayCK Then
                            SQL2 = SQL2 & " AND ch_ymd = ch_orderday "
                            SQL2 = SQL2 & " AND ch_orderday = '" & EscText(OldChartDate) & "' "
                        Else
                            SQL2 = SQL2 & " AND ch_ymd = '" & EscText(OldChartDate) & "' "
                        End If
                        ' Kind "01" also pulls in "02" lines from the same ch table.
                        If Trim(Gubun) = "01" Then
                            SQL2 = SQL2 & " AND ( ch_gubun = '01' OR ch_gubun = '02' ) "
                        Else
                            SQL2 = SQL2 & " AND ch_gubun = '" & EscText(Gubun) & "' "
                        End If

                        ' The processing filter: optOK keeps processed lines (ch_chk = '1') and
                        ' optNon keeps the rest; optAll adds no condition.
                        If optOK.Checked Then
                            SQL2 = SQL2 & " AND ch_chk = '1'  "
                        ElseIf optNon.Checked Then
                            If Trim(Gubun) <> "04" Then
                                SQL2 = SQL2 & " AND ch_chk <> '1'  "
                            End If
                        End If

                        SQL2 = SQL2 & " AND ch_dc <> '1'  "
                    End If

                    myTable2 = My_SELECT(myCon, SQL2, WSREC.DBDir)
                Catch ex As Exception
                    ErrLog2(SQL2, True)
                    Exit Sub
                End Try

                If myTable2.Rows.Count > 0 Then

                    For Each myRow2 As DataRow In myTable2.Rows
                        Application.DoEvents()

                        ' For department "04" the ptlist state decides: a line cancelled in ptlist
                        ' is always skipped.
                        If Gd.Gubun = "04" Then
                            If Trim(myRow2("pl_dc") & "") = "1" Then Continue For
                            ' optOK skips a processed line whose pl_chk is set to anything other
                            ' than "1".
                            If optOK.Checked Then
                                If Trim(myRow2("ch_chk") & "") = "1" Then
                                    If Not (Trim(myRow2("pl_chk") & "") = "" Or _
                                            Trim(myRow2("pl_chk") & "") = "1") Then Continue For
                                End If

                            ElseIf optNon.Checked Then
                                ' optNon skips an unprocessed line that ptlist already shows as
                                ' done.
                                If Trim(myRow2("ch_chk") & "") <> "1" Then
                                    If Trim(myRow2("pl_chk") & "") = "1" Then Continue For

                                    FocusString = CStr(True)
                                End If
                            End If
                        End If

                        ' ch_dup is converted without a null check, unlike the quantity columns
                        ' below.
                        Prn = CLng(myRow2("ch_dup"))
                        Yscode = Trim(myRow2("ch_yscode") & "")
                        Myung = GetStr(Trim(myRow2("ch_myung") & ""), 0)

                        ' Quantities default to 1 and are replaced only by numeric column values,
                        ' so an empty column counts as one.
                        Ilto = 1
                        Haesu = 1
                        Chongto = 1

                        If IsNumeric(myRow2("ch_ilto") & "") Then
                            Ilto = CSng(myRow2("ch_ilto") & "")
                        End If
                        If IsNumeric(myRow2("ch_haesu") & "") Then
                            Haesu = CLng(myRow2("ch_haesu") & "")
                        End If
                        If IsNumeric(myRow2("ch_chongto") & "") Then
                            Chongto = CLng(myRow2("ch_chongto") & "")
                        End If

                        ' In order-day mode the total comes from ch_orderchongto instead of
                        ' ch_chongto.
                        If OrderDayCK Then Chongto = CLng(myRow2("ch_orderchongto"))

                        ' For kind "04" the daily quantity becomes what remains or what was done:
                        ' optOK gives Ilto - Haesu (10 and 3 → 7), optNon gives Haesu.
                        If Trim(Gubun) = "04" Then


                            If optOK.Checked Then
                                If Haesu > 0 Then
                                    Ilto = Ilto - Haesu
                                Else
                                    Ilto = Ilto
                                End If

                            ElseIf optNon.Checked Then
                                ' With optNon, Haesu 0 gives Ilto 0, so the test below drops the
                                ' line.
                                Ilto = Haesu
                            End If
                        End If


                        ' ch_chk is stored with the line, so the list keeps each line's processed
                        ' flag.
                        FocusString = Trim(myRow2("ch_chk") & "")
                        Yongbup = GetStr(Trim(myRow2("ch_yongbup") & ""), 0)
                        Chamgo = GetStr(Trim(myRow2("ch_chamgo") & ""), 0)

                        ' ch_gubun "01" maps to code "03" and "02" to "04".
                        If Trim(myRow2("ch_gubun") & "") = "01" Then
                            Hcode = "03"
                        ElseIf Trim(myRow2("ch_gubun") & "") = "02" Then
                            Hcode = "04"
                        End If

                        ' Lines with a daily quantity of zero or less never reach rech, e.g. Ilto
                        ' 3 minus Haesu 3 = 0.
                        If Ilto > 0 Then
                            '처에 맞게 Rech 재 조정한다.
                            Try
                                ' Same positional layout as the odr insert, but it writes '0' in
                                ' place of '1' and also stores the X-ray number and the processed
                                ' flag.
                                Jc = " REPLACE INTO rech VALUES ( "
                                Jc = Jc & " '" & EscText(Saup) & "', '" & EscText(Weibgu) & "', '" & EscText(Jinchal) & "', "
                                Jc = Jc & " '" & EscText(OldChartDate) & "', '" & EscText(Chart) & "', '" & EscText(Yuhyung) & "', '0',  "
                                Jc = Jc & " '" & EscText(Yscode) & "', " & Prn & ", '" & EscText(bsCode) & "', "
                                Jc = Jc & " '" & Myung & "', '" & EscText(FocusString) & "', " & Ilto & ", "
                                Jc = Jc & " " & Chongto & ", '" & EscText(Hcode) & "', '" & Yongbup & "', "
                                Jc = Jc & " '" & Chamgo & "', '" & EscText(XrayNO) & "', '" & EscText(Suname) & "', "
                                Jc = Jc & " '" & EscText(Sex) & "', '" & EscText(Nai) & "', '" & EscText(JinchalName) & "', "
                                Jc = Jc & " '" & Haesu & "', ' ', ' ' )"
                                My_EXECUTE(myCon, Jc, WSREC.DBDir)
                            Catch ex As Exception
                                ErrLog2(Jc, True)
                                Exit Sub
                            End Try
                        End If
                    Next
                End If
                myTable2 = Nothing

DidNext:
                ' Also reached through DidNext for gd rows skipped by the ward filter, so the bar
                ' still ends at 100; e.g. row 3 of 12 → 25.
                Bar.Value = CInt(Dopt / mDPcnt * 100)
            Next
        End If

        myTable = Nothing
        ' The grid is rebuilt only from rech, after every gd row has been processed.
        IBCHQuery()

        Finally
        cmdSearch.Enabled = True
        cmdPrint.Enabled = True
        cmdAll.Enabled = True
        btnSetting.Enabled = True
        End Try

    End Sub
    ''' <summary>
    ''' Loads rech into the grid, one row per rech row. Date, ward and patient columns are filled
    ''' only when they change from the previous row, so repeats appear as blank cells.
    ''' </summary>
    Private Sub IBCHQuery()
        Dim SQL As String = ""
        Dim myTable As DataTable = Nothing
        Dim Nai As String, Suname As String
        Dim Sex As String

        Dim OldChartDate As String = ""
        Dim ChartNo As String = ""
        Dim bsCode As String = "", OldBscode As String = ""
        Dim Yscode As String = ""
        Dim JinchalPath As String
        Dim OldDay As String = ""
        Dim OldChart As String = ""

        Try
            SQL = " SELECT * FROM rech "
            ' Groups by date, then inpatient/outpatient, then the first three characters of the
            ' ward, then name or chart, so the "only when changed" blanking below stays
            ' consistent.
            If chkSuname.Checked Then
                SQL = SQL & " ORDER BY rech_ymd ASC, rech_weibgu ASC, LEFT(rech_bscode, 3) ASC, rech_etc2 ASC, rech_prn ASC, rech_dup ASC, rech_Yscode ASC "
            Else
                SQL = SQL & " ORDER BY rech_ymd ASC, rech_weibgu ASC, LEFT(rech_bscode, 3) ASC, rech_chart ASC, rech_prn ASC, rech_dup ASC, rech_Yscode ASC "
            End If

            myTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        Bar.Value = 0
        With sprCh.ActiveSheet
            If myTable.Rows.Count > 0 Then
                Dim Dopt As Long = 0
                Dim dCount As Integer
                Dim mDPcnt2 As Long = myTable.Rows.Count
                ' The row count is set once from the number of rech rows; dCount (starting at 0)
                ' then fills rows in order.
                .RowCount = CInt(mDPcnt2)

                For Each myRow As DataRow In myTable.Rows
                    Application.DoEvents()

                    Dopt = Dopt + 1
                    OldChartDate = Trim(myRow("rech_ymd") & "")
                    bsCode = Microsoft.VisualBasic.Left(myRow("rech_bscode") & "", 3)

                    ChartNo = myRow("rech_chart") & ""
                    JinchalPath = Trim(myRow("rech_etc1") & "")
                    Suname = Trim(myRow("rech_etc2") & "")
                    Sex = Trim(myRow("rech_etc3") & "")
                    Nai = Trim(myRow("rech_etc4") & "")

                    '날짜
                    If OldDay <> OldChartDate Then
                        ' The yyyyMMdd date is shown with dots, e.g. "20240315" → "2024.03.15".
                        .Cells(dCount, .Columns("일자").Index).Value = Microsoft.VisualBasic.Left(OldChartDate, 4) & "." & Mid(OldChartDate, 5, 2) & "." & Mid(OldChartDate, 7, 2)
                        OldDay = OldChartDate
                        ' The ward is shown again whenever it changes, whether or not the date
                        ' changed; the previous ward carries over across dates.
                        If OldBscode <> bsCode Then
                            OldBscode = bsCode
                            .Cells(dCount, .Columns("병동").Index).Value = bsCode

                        End If
                    Else
                        If OldBscode <> bsCode Then
                            OldBscode = bsCode
                            .Cells(dCount, .Columns("병동").Index).Value = bsCode
                        End If
                    End If

                    '차트번호 환자명
                    If OldChart <> ChartNo Then
                        ' Patient columns appear only on the first line of each chart; the Xray NO
                        ' column shows the stored X-ray number.
                        .Cells(dCount, .Columns("차트번호").Index).Value = ChartNo
                        .Cells(dCount, .Columns("수진자명").Index).Value = Suname
                        .Cells(dCount, .Columns("성").Index).Value = Sex
                        .Cells(dCount, .Columns("나이").Index).Value = Nai
                        .Cells(dCount, .Columns("Xray NO").Index).Value = JinchalPath
                        OldChart = ChartNo
                    End If

                    Yscode = myRow("rech_yscode") & ""
                    ' "(P)" before the code marks the rows inserted from odr.
                    If myRow("rech_prn") & "" = "1" Then
                        .Cells(dCount, .Columns("코드").Index).Value = "(P)" & Yscode
                    Else
                        .Cells(dCount, .Columns("코드").Index).Value = Yscode
                    End If

                    .Cells(dCount, .Columns("명칭").Index).Value = Trim(myRow("rech_myung") & "")
                    .Cells(dCount, .Columns("전달사항").Index).Value = Trim(myRow("rech_chamgo") & "")
                    .Cells(dCount, .Columns("일투").Index).Value = myRow("rech_ilto") & ""
                    .Cells(dCount, .Columns("총투").Index).Value = myRow("rech_chongto") & ""
                    ' The full date goes in every row, unlike the grouped date column above.
                    .Cells(dCount, .Columns("Ymd").Index).Value = OldChartDate
                    dCount = dCount + 1

                    Bar.Value = CInt(Dopt / mDPcnt2 * 100)
                Next
            Else
                ' The grid keeps the zero rows set at the start of cmdSearch_Click.
                Msg("데이타가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
            End If
        End With
        myTable = Nothing
    End Sub
    ''' <summary>
    ''' Adds rech_etc4 to rech_etc8 to rech; all five are added in one statement, which runs on
    ''' every load.
    ''' </summary>
    Private Sub AlterTable()
        ' If the columns already exist, the ALTER fails and the error is ignored, so the form
        ' still opens.
        On Error Resume Next
        Dim SQL As String = " ALTER TABLE rech "
        SQL = SQL & " ADD rech_etc4 VARCHAR(255) DEFAULT ' ', "
        SQL = SQL & " ADD rech_etc5 VARCHAR(255) DEFAULT ' ', "
        SQL = SQL & " ADD rech_etc6 VARCHAR(255) DEFAULT ' ', "
        SQL = SQL & " ADD rech_etc7 VARCHAR(255) DEFAULT ' ', "
        SQL = SQL & " ADD rech_etc8 VARCHAR(255) DEFAULT ' ' "

        My_EXECUTE(myCon, SQL, WSREC.DBDir)
        On Error GoTo 0
    End Sub
    ''' <summary>
    ''' Nothing becomes "", and any other value is escaped with MySqlHelper.EscapeString before
    ''' being placed between single quotes.
    ''' </summary>
    Private Shared Function EscText(value As String) As String
        If value Is Nothing Then Return ""
        Return MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Returns the patient's X-ray number from xr when WSREC.Setup21 is "M" (case-insensitive),
    ''' otherwise from wj. It returns "" when there is no row or the query fails.
    ''' </summary>
    Private Function XrayNOSeek(Chart) As String
        Dim myTable As DataTable = Nothing
        Dim SQL As String = ""

        Try
            If UCase(WSREC.Setup21) = "M" Then
                SQL = " SELECT xr_num AS xrayno FROM xr "
                SQL = SQL & " WHERE xr_chart = '" & EscText(CStr(Chart)) & "' "
            Else
                SQL = " SELECT wj_xray AS xrayno FROM wj "
                SQL = SQL & " WHERE wj_chart = '" & EscText(CStr(Chart)) & "' "
            End If
            myTable = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Return ""
        End Try

        ' Only the first returned row is used; the alias xrayno is read back as "XrayNO".
        If myTable.Rows.Count = 0 Then
            XrayNOSeek = ""
        Else
            XrayNOSeek = Trim(myTable.Rows(0).Item("XrayNO") & "")
        End If
        myTable = Nothing
    End Function

    ''' <summary>
    ''' Sends each PrintRecord to a direct-print layout: it switches the default printer, prints
    ''' each patient Ptx times, then switches back.
    ''' </summary>
    Private Sub PrintStart(PrtR() As PrintRecord)

        Dim i As Long, j As Long
        Dim Ptx As Integer
        Dim FileNo As Integer
        Dim Line As Long
        Dim Page As Long
        ' The current default printer name, captured first so that it can be restored at the end.
        Dim memo As String = (New System.Drawing.Printing.PrinterSettings()).PrinterName

        ' The copy count is the first character of Setup109, when that character is a digit;
        ' otherwise 1.
        If IsNumeric(Microsoft.VisualBasic.Left(WSREC.Setup109, 1)) Then
            Ptx = CInt(Microsoft.VisualBasic.Left(WSREC.Setup109, 1))
        Else
            Ptx = 1
        End If

        Dim DPrint As Object
        ' The third character of YakukPrt selects the layout, and everything from the fifth
        ' character on is the target printer name.
        Dim pbChk As String = Mid(WSREC.YakukPrt, 3, 1)
        Dim preMyPrint As String = Mid(WSREC.YakukPrt, 5)
        DPrint = CreateObject("prjDftPrinter.clsDftPrinter")
        ' If no target printer is configured, the current default is used.
        If Trim(preMyPrint) = "" Then preMyPrint = Trim(memo)

        ' Lines per page: 12 for layouts "1", "3" and "4", 15 for "2". For any other pbChk, Line
        ' stays 0, Page stays 0 and nothing is printed.
        Select Case Trim(pbChk)                  'DirectPrint
            Case "1", "3", "4"
                Line = 12
            Case "2"
                Line = 15
        End Select

        ' Late-bound COM object created by ProgID; its SetPrinterAsDefault is called here and
        ' again with memo at the end.
        DPrint.SetPrinterAsDefault(preMyPrint)
        FileNo = FreeFile()
        ' Starts at 1 because AllPrint leaves PrtR(0) empty.
        For i = 1 To UBound(PrtR)
            ' Page is recomputed per patient; a record with no drug lines gives 0 and is skipped.
            If Line > 0 Then Page = PageCount(PrtR(i).YakList, Line)
            If Page > 0 Then
                ' Each patient is printed in full Ptx times before the next patient.
                For j = 1 To Ptx
                    Select Case Trim(pbChk)
                        Case "1"
                            DPrint1(PrtR(i), FileNo, Page, Line)
                        Case "2"
                            DPrint2(PrtR(i), FileNo, Page, Line)
                        Case "3", "A"
                            DPrint3(PrtR(i), FileNo, Page, Line)
                        Case "4"
                            DPrint4(PrtR(i), FileNo, Page, Line)
                    End Select
                Next
            End If
        Next

        ' Restores the default printer captured at the start.
        DPrint.SetPrinterAsDefault(memo)

    End Sub

    ''' <summary>
    ''' Number of pages for the drug lines at MaxLine per page, rounded up. Lines start at index 1,
    ''' so UBound is the count: 25 lines at 12 → 2 full pages plus a remainder → 3; 24 → 2; none →
    ''' 0.
    ''' </summary>
    Private Function PageCount(YakList() As modEMRGallevel.NeyongPrint, MaxLine As Long) As Long
        Dim yIdx As Long
        Dim result As Long

        '약수를 구한다.
        yIdx = UBound(YakList)
        ' Integer division gives the full pages; the Mod test adds one page for a partial
        ' remainder.
        result = yIdx \ MaxLine
        If (yIdx Mod MaxLine) > 0 Then result = result + 1
        PageCount = result

    End Function

    ''' <summary>
    ''' Prints MaxPage pages of one patient; page i starts at drug index (i-1)*MaxLine + 1, e.g.
    ''' page 2 at 12 lines starts at 13.
    ''' </summary>
    Private Sub DPrint1(PrtR As PrintRecord, FileNo As Integer, MaxPage As Long, MaxLine As Long)

        Dim i As Long, SLine As Long
        For i = 1 To MaxPage
            SLine = ((i - 1) * MaxLine) + 1
            DirectPrint(PrtR, SLine, i, FileNo, MaxLine)
        Next
    End Sub
    Private Sub DPrint2(PrtR As PrintRecord, FileNo As Integer, MaxPage As Long, MaxLine As Long)

        Dim i As Long, SLine As Long
        For i = 1 To MaxPage
            SLine = ((i - 1) * MaxLine) + 1
            DirectPrint2(PrtR, SLine, i, FileNo, MaxLine)
        Next
    End Sub
    ''' <summary>
    ''' Uses the same page routine as DPrint1; PrintStart sends layouts "3" and "A" here.
    ''' </summary>
    Private Sub DPrint3(PrtR As PrintRecord, FileNo As Integer, MaxPage As Long, MaxLine As Long)

        Dim i As Long, SLine As Long

        For i = 1 To MaxPage
            SLine = ((i - 1) * MaxLine) + 1
            DirectPrint(PrtR, SLine, i, FileNo, MaxLine)
        Next

    End Sub
    Private Sub DPrint4(PrtR As PrintRecord, FileNo As Integer, MaxPage As Long, MaxLine As Long)

        Dim i As Long, SLine As Long
        For i = 1 To MaxPage
            SLine = ((i - 1) * MaxLine) + 1
            DirectPrint4(PrtR, SLine, i, FileNo, MaxLine)
        Next
    End Sub
    ''' <summary>
    ''' SLine is the first YakList index of page cPage, as computed by the DPrint routines.
    ''' </summary>
    Private Sub DirectPrint(PrtR As PrintRecord, SLine As Long, _
                       cPage As Long, FileNo As Integer, MaxLine As Long)

        Dim i As Long, eLine As Long
        Dim printmemo As String
        Dim ln As Long

        Dim tr As Integer

        ' With SLine 13 and MaxLine 12, the line loop covers indexes 13 to 25.
        eLine = SLine + MaxLine
        printmemo = Format(System.DateTime.Now, "HH:mm")

        For ln = SLine To eLine
            i = ln
            If i > UBound(PrtR.YakList) Then
            End If
        Next

        For tr = 1 To 4

        Next
    End Sub
    Private Sub DirectPrint2(PrtR As PrintRecord, SLine As Long, _
                       cPage As Long, FileNo As Integer, MaxLine As Long)

        Dim i As Long, eLine As Long
        Dim ln As Long

        Dim tr As Integer

        For tr = 1 To 4

        Next

        eLine = SLine + MaxLine
        For ln = SLine To eLine
            i = ln
            If i > UBound(PrtR.YakList) Then
            End If
        Next


        For tr = 1 To 5

        Next

    End Sub
    Private Sub DirectPrint4(PrtR As PrintRecord, SLine As Long, _
                       cPage As Long, FileNo As Integer, MaxLine As Long)

        Dim i As Long, eLine As Long
        Dim printmemo As String
        Dim ln As Long

        Dim tr As Integer

        eLine = SLine + MaxLine
        printmemo = Format(System.DateTime.Now, "HH:mm")


        For ln = SLine To eLine
            i = ln
            If i > UBound(PrtR.YakList) Then
            End If
        Next

        For tr = 1 To 2

        Next
    End Sub

    ''' <summary>
    ''' Both orientation radio buttons share this handler; the setting is saved only after the form
    ''' has loaded.
    ''' </summary>
    Private Sub optSet_ListPrintV_CheckedChanged(sender As System.Object, e As System.EventArgs) _
        Handles optSet_ListPrintV.CheckedChanged, optSet_ListPrintH.CheckedChanged

        If loadChk Then
            mySet.ListPrint_OrientationSave()
        End If
    End Sub

    ''' <summary>
    ''' Connects the two orientation radio buttons to the ListPrint_Orientation application setting,
    ''' reading it at construction and writing it on each change after load.
    ''' </summary>
    Private Class MySetting
        Private ReadOnly parentForm As FrmListPrint
        ''' <summary>
        ''' The Integer setting holds a Spread PrintOrientation value.
        ''' </summary>
        Private ReadOnly mySet As New My.MySettings
        Private ReadOnly Property OptLandscape As RadioButton '가로
            Get
                Return parentForm.optSet_ListPrintH
            End Get
        End Property
        Private ReadOnly Property OptPortrait As RadioButton '세로
            Get
                Return parentForm.optSet_ListPrintV
            End Get
        End Property
        Public Sub New(parentForm As FrmListPrint)
            Me.parentForm = parentForm
        End Sub
        ''' <summary>
        ''' A saved Portrait checks the portrait button; any other stored value selects landscape.
        ''' </summary>
        Public Sub ListPrint_SetRadioButtonChecked()
            'RadioButton 설정
            If mySet.ListPrint_Orientation = FarPoint.Win.Spread.PrintOrientation.Portrait Then
                Me.OptPortrait.Checked = True  '세로
            Else
                Me.OptLandscape.Checked = True  '가로
            End If
        End Sub
        ''' <summary>
        ''' Stores the orientation currently checked on the form and saves the settings immediately.
        ''' </summary>
        Public Sub ListPrint_OrientationSave()
            mySet.ListPrint_Orientation = CInt(ListPrint_GetOrientation())
            mySet.Save()
        End Sub
        ''' <summary>
        ''' Portrait only when its button is checked; otherwise, including when neither is checked,
        ''' landscape.
        ''' </summary>
        Public Function ListPrint_GetOrientation() As FarPoint.Win.Spread.PrintOrientation
            If Me.OptPortrait.Checked Then
                Return FarPoint.Win.Spread.PrintOrientation.Portrait
            Else
                Return FarPoint.Win.Spread.PrintOrientation.Landscape
            End If
        End Function
    End Class

End Class
