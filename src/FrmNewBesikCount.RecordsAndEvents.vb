' Korean names and codes are left as they appear in the code. The file holds the record
' structures, printing, Excel export, work-table creation, type-code lookup and UI event handlers
' of a partial form. The shared state is the patient text box, the type check boxes, the ward
' spread and the list/count spreads. List data comes back through the controller interface:
' SetController stores the controller and ViewList writes its rows into the active sheet of
' sprList. Printing and Excel export both check eUsrR.aPrint first. Several event handlers call
' ListLoad only after FormLoadChk is set.
Imports System.Data.OleDb
Imports miteNo.영양실.Controller
Imports cspModCommon
Imports cspModComSpread
Imports DevComponents.DotNetBar
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports Newtonsoft.Json
Imports System.Data.SqlClient
Imports System.Drawing.Printing

Partial Public Class FrmNewBesikCount
    Inherits OfficeForm
    Implements IBesikCount

    ''' <summary>
    ''' One patient on one day, with type, room and demographics, plus an fcR array of per-slot
    ''' entries that stays Nothing until it is dimensioned.
    ''' </summary>
    Private Structure foodListRecord
        Public Saup As String
        Public Chart As String
        Public Ymd As String
        Public Yuhyung As String
        Public YuhyungName As String
        Public Suname As String
        Public bsCode As String
        Public bsCodeName As String
        Public Sex As String
        Public Age As String
        Public fcR() As foodCodeRecord
    End Structure
    Private Structure foodCodeRecord
        Public Chk As String
        Public Gubun As String
        Public bName As String
        Public bGubun As String
        Public bbName As String
    End Structure

    Private Structure foodCountRecord
        Public Ymd As String
        Public gcR() As gubunCountRecord
    End Structure
    ''' <summary>
    ''' Completed and not-completed tallies for one slot, counted both by servings and by persons.
    ''' Nothing in this file fills the totals, so the code that fills the counts must set them.
    ''' </summary>
    Private Structure gubunCountRecord
        Public countEnd As Integer '-----> 완료
        Public countNotEnd As Integer '-----> 미완료
        Public countTotal As Integer
        Public personEnd As Integer
        Public personNotEnd As Integer
        Public personTotal As Integer
    End Structure

    ''' <summary>
    ''' Its fields match the columns created in tmpTableCreate one for one and in the same order,
    ''' from fs_saup through fs_ycheck.
    ''' </summary>
    Private Structure FoodSumRecord
        Public Saup As String
        Public Chart As String
        Public Ymd As String
        Public BLD As String
        Public Gubun As String
        Public bName As String
        Public Chk As String
        Public Yuhyung As String
        Public YuhyungName As String
        Public Suname As String
        Public bsCode As String
        Public bsCodeName As String
        Public Sex As String
        Public Age As String
        Public lGubun As String
        Public lGubunName As String
        Public boho As String
        Public yCheck As String
    End Structure

    ''' <summary>
    ''' An end and not-end count pair for each of the b, l, d and k slots, plus a t pair.
    ''' </summary>
    Private Structure foodCount
        Public bEnd As Integer
        Public bNotEnd As Integer
        Public lEnd As Integer
        Public lNotEnd As Integer
        Public dEnd As Integer
        Public dNotEnd As Integer
        Public kEnd As Integer
        Public kNotEnd As Integer
        Public tEnd As Integer
        Public tNotEnd As Integer
    End Structure

    ''' <summary>
    ''' A class rather than a structure, so its constructor can give Ymd an empty string instead of
    ''' Nothing. gcR(2) declares three elements, indices 0 to 2.
    ''' </summary>
    Public Class foodChiryoRecord
        Public Ymd As String
        Public gcR(2) As ChiryoGCRecord
        Public Sub New()
            For i As Integer = 0 To 2
                gcR(i) = New ChiryoGCRecord
            Next
            Ymd = ""
        End Sub

    End Class

    Public Structure ChiryoGCRecord
        Public countEnd As Integer '-----> 완료
        Public countNotEnd As Integer '-----> 미완료
        Public countTotal As Integer
    End Structure

    ''' <summary>
    ''' Nothing is turned into "" before escaping, so the result is never Nothing. Callers still add
    ''' the surrounding single quotes themselves.
    ''' </summary>
    Private Shared Function EscapeSqlText(ByVal value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Prints the spread of the current tab with a built header. With prtDialog False it asks for
    ''' confirmation and prints directly; with True it shows the printer dialog and skips the
    ''' empty-sheet and confirmation checks.
    ''' </summary>
    Private Sub spreadToPrint(Optional ByVal prtDialog As Boolean = False)
        Dim PDate As String = Format(dtpPDate.Value, "yyyy년 MM월 dd일")
        Dim SYmd As String = Format(dtpSymd.Value, "yyyy년 MM월 dd일")
        Dim EYmd As String = Format(dtpEymd.Value, "yyyy년 MM월 dd일")
        Dim fSheetName As String = IIf(tabFood.SelectedTabIndex = 0, "배식리스트", "배식집계")
        Dim stQStr As String
        Dim ChartData As String
        Dim BunData As String
        Dim hp As PrintInfo
        Dim i As Integer
        Dim j As Integer
        Dim sp As FarPoint.Win.Spread.FpSpread
        Dim pInfo As PrintInfo

        ChartData = "전 체"

        If Trim(eUsrR.aPrint) <> "1" Then
            Msg(eUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Ward cells are read column by column and must hold exactly "code | name". A cell "A | B"
        ' adds "B", and any cell that does not split into two parts is skipped.
        If chkBD.Checked = True Then
            BunData = "전 체"
        Else
            Dim wardList As New List(Of String)
            Dim rWard As String
            Dim splitAr() As String
            With sprWard.Sheets(0)
                For j = 0 To .ColumnCount - 1
                    For i = 0 To .RowCount - 1
                        rWard = Trim(.Cells(i, j).Value)
                        splitAr = Split(rWard, " | ")
                        If (splitAr.Length = 2) Then
                            wardList.Add(splitAr(1))
                        End If
                    Next
                Next
            End With
            BunData = String.Join(", ", wardList.ToArray)
        End If

        '배식유형
        Dim viewYuhyungs As New List(Of String)()
        Dim yuhyungs() As DevComponents.DotNetBar.Controls.CheckBoxX =
            {chkYuhyung0, chkYuhyung1, chkYuhyung2, chkYuhyung3, chkYuhyung4, chkYuhyung5}
        For i = 0 To UBound(yuhyungs)
            If yuhyungs(i).Checked = True Then viewYuhyungs.Add(yuhyungs(i).Text)
        Next
        ' With no type checked, the header shows all types.
        If viewYuhyungs.Count = 0 Then viewYuhyungs.Add("전 체")

        If Trim(txtChart.Text) <> "" Then
            ' Val reads only the leading digits, so "123 (name)" becomes "00000123". Non-numeric
            ' text gives "00000000".
            ChartData = Format(Val(txtChart.Text), "00000000")
        End If

        ' A FarPoint print-header string. /c, /l and /r align the text, /n breaks the line, /p
        ' inserts the page number, and /fn, /fz and the other /f codes set the font.
        stQStr = "/c/fn""돋움""/fz""20""/fb0/fu0/fs1/f1" & fSheetName & _
                    "/l/fz""15"" /n" & _
                    "/l/fz""15"" /n" & _
                    "/l/fn""돋움""/fz""11""/fb0/fu0/fs1/f1" & _
                    "출력일자  " & PDate & _
                    "        *배식기간 : " & SYmd & " ~ " & EYmd & _
                    "       *병 동 : " & BunData & "/fn" & _
                    "/l/fz""15"" /n" & _
                    "/l/fn""돋움""/fz""11""/fb0/fu0/fs1/f1" & _
                    "*수진자 :   " & ChartData & _
                    "        *유형 :   " & String.Join("_", viewYuhyungs.ToArray) & _
                    "/fn" & _
                    "/r/fn""돋움""/fz""11""/fb0/fu0/fs1/f1#Page :/p" & _
                    "/n/l/fz""10"" /n"

        hp = New PrintInfo
        With hp
            .Margin.Left = 10
            .Margin.Right = 10
            .Header = stQStr
            .Centering = Centering.Horizontal
            .UseMax = True
            .PrintType = PrintType.All


            .UseSmartPrint = True
            Dim rules As New SmartPrintRulesCollection()
            ' Landscape, then scale down from 100% to at most 60% in 1% steps to fit one page
            ' wide. Up to 1000 pages tall are allowed, so long lists flow onto more pages.
            rules.Add(New LandscapeRule(ResetOption.None))
            rules.Add(New ScaleRule(ResetOption.All, 1.0F, 0.6F, 0.01F)) '최소 60% 사이즈 까지 줄여서 출력( 넘어가면 다음장에 출력 )
            .SmartPrintRules = rules
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000

        End With


        ' Tab 0 prints the list and tab 1 the count. Any other index leaves sp Nothing, so nothing
        ' is printed.
        sp = Nothing
        Select Case tabFood.SelectedTabIndex
            Case 0 : sp = sprList
            Case 1 : sp = sprListCount
        End Select

        If sp IsNot Nothing Then
            pInfo = sp.ActiveSheet.PrintInfo

            If prtDialog = False Then
                If sp.ActiveSheet.RowCount <= 0 Then
                    Msg("출력할자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                ElseIf Msg("출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                    Exit Sub
                End If
            End If

            ' The new PrintInfo replaces the sheet's own, and the printer button path turns its
            ' dialog on.
            hp.ShowPrintDialog = prtDialog
            sp.ActiveSheet.PrintInfo = hp
            sp.PrintSheet(sp.ActiveSheetIndex)

            '-- 다이아로그 되돌리기
            If prtDialog = True Then
                pInfo.ShowPrintDialog = True
            End If

            Application.DoEvents()

            pInfo = Nothing

        End If

    End Sub

    ''' <summary>
    ''' The first call fixes _summaryTableName, even to an empty string when tTbl is omitted, and
    ''' later calls ignore tTbl. The DROP runs under On Error Resume Next so a failure there does
    ''' not stop creation. Backticks in the name are doubled to keep the identifier quoted.
    ''' </summary>
    Sub tmpTableCreate(Optional ByVal tTbl As String = "")
        Dim SQL As String
        If _summaryTableName = "" Then
            _summaryTableName = tTbl
        End If
        On Error Resume Next
        SQL = " DROP TABLE IF EXISTS `" & Replace(_summaryTableName, "`", "``") & "` "
        My_EXECUTE(myCon, SQL, "test")
        On Error GoTo 0

        SQL = " CREATE TABLE `" & Replace(_summaryTableName, "`", "``") & "` ( "
        SQL += " fs_saup VARCHAR(2) NOT NULL, "
        SQL += " fs_chart VARCHAR(8) NOT NULL, "
        SQL += " fs_ymd VARCHAR(8) NOT NULL, "
        SQL += " fs_bld VARCHAR(1) NOT NULL DEFAULT '0', "
        SQL += " fs_gubun VARCHAR(20) NOT NULL DEFAULT '0', "
        SQL += " fs_name VARCHAR(255) DEFAULT ' ', "
        SQL += " fs_chk VARCHAR(1) DEFAULT '0', "
        SQL += " fs_yuhyung VARCHAR(2) NOT NULL, "
        SQL += " fs_yuhyungname VARCHAR(50) DEFAULT '', "
        SQL += " fs_suname VARCHAR(50) DEFAULT '', "
        SQL += " fs_bscode VARCHAR(9) DEFAULT '', "
        SQL += " fs_bscodename VARCHAR(50) DEFAULT '', "
        SQL += " fs_sex VARCHAR(1) DEFAULT '', "
        SQL += " fs_age VARCHAR(3) DEFAULT '', "
        SQL += " fs_lgubun VARCHAR(2) NOT NULL DEFAULT '', "
        SQL += " fs_lgubunname VARCHAR(255) NOT NULL DEFAULT '', "
        SQL += " fs_boho VARCHAR(1) NOT NULL DEFAULT '0', "
        SQL += " fs_ycheck VARCHAR(1) NOT NULL DEFAULT '0', "
        ' The five-column key allows one row per site, chart, date, bld and gubun, so a repeated
        ' insert of the same key fails.
        SQL += " PRIMARY KEY ( fs_saup, fs_chart, fs_ymd, fs_bld, fs_gubun )) "
        ' A MariaDB Aria table with Transactional=0.
        SQL += " ENGINE=Aria, Row_Format=Page, Transactional=0 "
        My_EXECUTE(myCon, SQL, "test")

    End Sub

    ''' <summary>
    ''' Disabling also unchecks every type box, while enabling leaves the check states as they were.
    ''' </summary>
    Private Sub YuhyungCheck(ByVal bool As Boolean)
        Dim yuhyungs() As DevComponents.DotNetBar.Controls.CheckBoxX =
            {chkYuhyung0, chkYuhyung1, chkYuhyung2, chkYuhyung3, chkYuhyung4, chkYuhyung5}

        For Each cb As DevComponents.DotNetBar.Controls.CheckBoxX In yuhyungs
            cb.Enabled = bool

            If bool = False Then cb.Checked = bool
        Next

    End Sub

    ''' <summary>
    ''' Finds the admission row covering Ymd: admitted and started on or before Ymd, with an empty
    ''' end date or one on or after it. The dates are compared as strings, so they must share one
    ''' fixed-width format.
    ''' </summary>
    Private Function yuhyungSeek(ByVal Chart As String, ByVal Ymd As String, ByRef YuhyungName As String) As String
        Dim tmpYuhyung As String
        Dim dt As DataTable = Nothing
        Dim sSql As String = ""

        Try
            sSql = " SELECT ch_yuhyung FROM ich "
            sSql += " WHERE ch_chart = '" & EscapeSqlText(Chart) & "' "
            sSql += " AND ch_ibymd <= '" & EscapeSqlText(Ymd) & "' "
            sSql += " AND ch_startymd <= '" & EscapeSqlText(Ymd) & "' "
            sSql += " AND ( ch_endymd = '' OR ch_endymd >= '" & EscapeSqlText(Ymd) & "' ) "
            sSql += " AND ch_jabo < '1' "

            dt = My_SELECT(myCon, sSql, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(sSql, True)
            ' On a query error this returns before YuhyungName is cleared, so the caller's value
            ' is left untouched.
            Return ""
        End Try

        If dt.Rows.Count = 0 Then
            tmpYuhyung = ""
        Else
            ' Only the first matching row is used when several admissions overlap.
            tmpYuhyung = Trim(dt.Rows(0).Item("ch_yuhyung") & "")
        End If

        dt = Nothing

        YuhyungName = ""

        ' Codes 04 through 09 get a display name, and any other code, including empty, leaves
        ' YuhyungName empty.
        Select Case Trim(tmpYuhyung)
            Case "04" : YuhyungName = "건강보험"
            Case "05" : YuhyungName = "의료급여"
            Case "06" : YuhyungName = "일반"
            Case "07" : YuhyungName = "자보"
            Case "08" : YuhyungName = "산재"
            Case "09" : YuhyungName = "보험100%"

            Case Else

        End Select

        Return tmpYuhyung

    End Function

    ''' <summary>
    ''' Builds a WHERE fragment from the checked boxes in order 0 to 5. For example, boxes 1 and 3
    ''' give " fs_yuhyung IN ('05','07')". When none is checked, hStr keeps its old value and the
    ''' result is False.
    ''' </summary>
    Private Function YuhyungSelectCheck(ByRef hStr As String) As Boolean
        Dim visits As New List(Of String)()

        If chkYuhyung0.Checked = True Then visits.Add("04")
        If chkYuhyung1.Checked = True Then visits.Add("05")
        If chkYuhyung2.Checked = True Then visits.Add("06")
        If chkYuhyung3.Checked = True Then visits.Add("07")
        If chkYuhyung4.Checked = True Then visits.Add("08")
        If chkYuhyung5.Checked = True Then visits.Add("09")

        If visits.Count > 0 Then
            hStr = $" fs_yuhyung IN ('{String.Join("','", visits.ToArray)}')"
        End If

        Return (visits.Count > 0)

    End Function

    Private Sub chkAll_CheckedChanged(sender As Object, e As EventArgs) Handles chkAll.CheckedChanged
        ' Checking "all" disables and clears the individual type boxes.
        YuhyungCheck(IIf(chkAll.Checked, False, True))
    End Sub

    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click
        ' Export needs the same print permission as printing.
        If Trim(eUsrR.aPrint) <> "1" Then
            Msg(eUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If (tabFood.SelectedTabIndex = 0) Then
            SaveExcel("배식리스트저장", sprList, True)
            Exit Sub
        End If
        SaveExcel("배식집계저장", sprListCount, True)
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        spreadToPrint()
    End Sub

    Private Sub cmdPrinter_Click(sender As Object, e As EventArgs) Handles cmdPrinter.Click
        spreadToPrint(True)
    End Sub

    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        ListLoad()
    End Sub

    ''' <summary>
    ''' FormLoadChk keeps sheet switches made during form load from starting a query.
    ''' </summary>
    Private Sub sprList_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprList.ActiveSheetChanged
        If FormLoadChk = True Then
            ListLoad()
        End If
    End Sub

    Private Sub sprListCount_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprListCount.ActiveSheetChanged
        If FormLoadChk = True Then
            ListLoad()
        End If
    End Sub

    Private Sub txtChart_ButtonCustomClick(sender As Object, e As EventArgs) Handles txtChart.ButtonCustomClick
        txtChart.Text = ""
    End Sub

    ''' <summary>
    ''' Loads the search class by reflection and calls it late bound. The text box is set only when
    ''' the first 8 characters of Value are not blank, and the name is read from character 11
    ''' onward.
    ''' </summary>
    Private Sub InjukSearchShow(Optional ByVal Value As String = "")
        Dim sChart As String
        Dim sSuname As String

        Dim ssClass As Object = DllReflection("cspSeek.dll", "clsSeek")
        ssClass.InjukSearch(WSREC, myCon, "통합", Value)

        sChart = Mid(Value, 1, 8)
        If (Trim(sChart) <> "") Then
            sSuname = Mid(Value, 11)
            txtChart.Text = sChart & " (" & sSuname & ")"
        End If
    End Sub

    Private Sub txtChart_ButtonCustom2Click(sender As Object, e As EventArgs) Handles txtChart.ButtonCustom2Click
        InjukSearchShow()
    End Sub

    Private Sub txtChart_KeyDown(sender As Object, e As KeyEventArgs) Handles txtChart.KeyDown
        ' Enter with a numeric entry is padded to 8 digits and matched on chart number; other text
        ' is matched on name. One hit fills the box, no hit opens an empty search, and several
        ' hits open the search with the typed text.
        If e.KeyCode <> Keys.Enter Then Exit Sub

        Dim dt As DataTable
        Dim sSQL As String
        Dim Chart As String = Trim(Microsoft.VisualBasic.Left(txtChart.Text, 8))

        sSQL = " SELECT wj_chart, wj_suname FROM wj"
        If IsNumeric(Chart) Then
            Chart = Format(Val(Chart), "00000000")
            sSQL += " WHERE wj_chart = '" & Chart & "' "
        Else
            sSQL += " WHERE wj_suname = '" & EscapeSqlText(Chart) & "' "
        End If

        dt = My_SELECT(myCon, sSQL, WSREC.DBDir)

        Select Case dt.Rows.Count
            Case 0
                InjukSearchShow()

            Case 1
                txtChart.Text = Trim(dt.Rows(0).Item("wj_chart")) & " (" & Trim(dt.Rows(0).Item("wj_suname")) & ")"


            Case Else
                InjukSearchShow(Chart)
        End Select
    End Sub

    Private Sub tabFood_SelectedTabChanged(sender As Object, e As SuperTabStripSelectedTabChangedEventArgs) Handles tabFood.SelectedTabChanged
        If FormLoadChk = True Then
            ' The type panel is shown only while the tab titled "집계" is selected.
            pnlYuhyung.Visible = (tabFood.SelectedTab.Text = "집계")
        End If

    End Sub
    Public Sub SetController(cont As BesikCountController) Implements IBesikCount.SetController
        _cont = cont
    End Sub

    ''' <summary>
    ''' Blanks repeated leading values against the previous row, given in sv1, sv2 and sv3. Each
    ''' level blanks only if the level above was blank, and the originals are saved for the next
    ''' row. Example: previous ("A","B","C") and current ("A","B","D") give "", "" and "D".
    ''' </summary>
    Private Sub ViewList_SetTextOverap(ByRef sv1 As String, ByRef v1 As String, ByRef sv2 As String, ByRef v2 As String, ByRef sv3 As String, ByRef v3 As String)
        Dim tmpV1 As String = v1
        Dim tmpV2 As String = v2
        Dim tmpV3 As String = v3
        If sv1 = v1 Then
            v1 = ""
        End If
        If (v1 = "") AndAlso (sv2 = v2) Then
            v2 = ""
        End If
        If (v2 = "") AndAlso (sv3 = v3) Then
            v3 = ""
        End If
        sv1 = tmpV1
        sv2 = tmpV2
        sv3 = tmpV3
    End Sub

    ''' <summary>
    ''' Clears the sheet, then sets one row per item; an empty list leaves the sheet empty. r starts
    ''' at 0 because Nothing for an Integer is 0.
    ''' </summary>
    Public Sub ViewList(list As List(Of BesikListModel), sort As ViewSort) Implements IBesikCount.ViewList
        Dim sp As SheetView = sprList.ActiveSheet
        sp.RowCount = 0 '--> 그리기전 리스트 초기화

        Dim r As Integer = Nothing

        sp.RowCount = list.Count
        If list.Count = 0 Then
            Return
        End If

        Dim barCtl As New CsBarController(Bar)
        Dim gubuns As String() = {"b", "l", "d", "k"}
        barCtl.Show()

        ' With duplicate display off, repeated values are blanked by sort order. overLaps keeps
        ' one fixed slot per column: 0 is the date, 1 the room and 2 the chart, so the columns
        ' keep their memory when the order changes.
        Dim overLapOn As Boolean = chk중복표시.Checked
        Dim overLaps As String() = {Nothing, Nothing, Nothing}

        For Each item As BesikListModel In list
            ' The first 3 characters are the 동 and the next 4 the 호, so "1010305" shows as "101동
            ' 0305호".
            Dim bsCodeName As String = If(item.bscode = "", "", String.Format("{0}동 {1}호", Microsoft.VisualBasic.Left(item.bscode, 3), Mid(item.bscode, 4, 4)))

            If overLapOn = False Then
                Select Case sort
                    Case ViewSort.chart
                        ViewList_SetTextOverap(overLaps(2), item.chart, overLaps(1), bsCodeName, overLaps(0), item.ymd)
                    Case ViewSort.bscode
                        ViewList_SetTextOverap(overLaps(1), bsCodeName, overLaps(0), item.ymd, overLaps(2), item.chart)
                    Case Else
                        ViewList_SetTextOverap(overLaps(0), item.ymd, overLaps(1), bsCodeName, overLaps(2), item.chart)
                End Select
            End If

            CellX(sp, r, "일자").Value = sFormat(item.ymd, "0000-00-00")
            CellX(sp, r, "병실").Value = bsCodeName
            CellX(sp, r, "차트번호").Value = item.chart
            ' item.chart may already have been blanked above, so the patient name appears only on
            ' rows where the chart is shown.
            If item.chart <> "" Then
                CellX(sp, r, "수진자명").Value = item.suname
            End If

            ' Column names are built from the slot letter, such as "C_b" or "식이_l". A mark is
            ' written only for chk "1", so other rows keep whatever the cell already holds.
            For Each g As String In gubuns

                If item.chk(g) = "1" Then
                    With CellX(sp, r, $"C_{g}")
                        .Value = "◎"
                        .ForeColor = Color.Red
                        .Font = New Font("돋움", 10, FontStyle.Bold)
                    End With
                End If
                CellX(sp, r, $"식이_{g}").Value = item.name(g)
                CellX(sp, r, $"보호자_{g}").Value = item.bname(g)
                ' Only the "일자별" sheet has the calorie, memo and total columns. The total adds Val
                ' of each slot's calorie, so 500, 600, "" and "x" sum to 1100.
                If (sp.SheetName = "일자별") Then
                    CellX(sp, r, $"칼로리_{g}").Value = item.calory(g)
                    CellX(sp, r, $"참고사항_{g}").Value = item.memo(g)
                    Dim totalCalory As Double
                    With sp
                        Dim calory As Double = Val(item.calory(g))
                        totalCalory = Val(.Cells(r, .Columns("총칼로리").Index).Value) + calory
                        .Cells(r, .Columns("총칼로리").Index).Value = totalCalory
                    End With
                End If
            Next
            ' A total of 0 is shown as an empty cell.
            If (sp.SheetName = "일자별") AndAlso (sp.Cells(r, sp.Columns("총칼로리").Index).Value = 0) Then
                sp.Cells(r, sp.Columns("총칼로리").Index).Value = ""
            End If
            r += 1
            barCtl.Progress(r, list.Count, Nothing)
        Next
        barCtl.Hide()
    End Sub

    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        ' Saves the form's layout under LAYOUT_KEY, and the reset button clears it.
        SaveLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        ClearLayout(Me, LAYOUT_KEY)
    End Sub
End Class
