' Event handlers and helpers for a form that queries MySQL tables and shows the results in
' FarPoint Spread sheets. Checkbox and option-button handlers call DataSearch, which builds a
' condition record and routes it through onDataDisplay to one of four sheets, with TotalDisplay
' appending grouped totals on some views. Most handlers act only once the form-level FormLoadChk
' flag is set, or only when the sender has focus, so changes made during loading or by other
' handlers start no extra queries. OrderDaysChogtoSum and lastDateSeek together sum a value across
' monthly tables covering an order date and an optional extension period. CodeSelect and
' YsDataLoad fill CodeGrid from rows of sprYs chosen by a category prefix.
Imports cspModCommon
Imports MySql.Data.MySqlClient

Partial Public Class GallevelForm
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Sums ch_ilto for one order day, chart and code across the monthly tables "ch" + yyyymm, from
    ''' the month of Ymd through the month of the date lastDateSeek returns. On an exception the
    ''' error is logged and the function returns whatever had been added before the failure.
    ''' </summary>
    Private Function OrderDaysChogtoSum(ByVal Weibgu As String, ByVal Ymd As String, ByVal Chart As String, ByVal Yscode As String) As Double
        Dim SQL As String
        Dim dt As DataTable = Nothing
        Dim Syyyymm As String
        Dim TempTbl As String
        Dim readData As DataRow
        Dim Lastm As String
        Dim lastDate As String
        Dim ForSum As Double

        Try

            ' Starting at 0 means a run where no table exists or no row matches returns 0.
            OrderDaysChogtoSum = 0
            Syyyymm = Microsoft.VisualBasic.Left(Ymd, 6)
            lastDate = lastDateSeek(Weibgu, Ymd)
            Lastm = Microsoft.VisualBasic.Left(lastDate, 6)
            ' The month strings convert implicitly to Double so the loop steps numerically; e.g.
            ' Ymd 20241228 with an end date of 20250104 walks 202412, then 202413, which the next
            ' line turns into 202501.
            For ForSum = Syyyymm To Lastm
                ' Mid on the Double works on its text form, so "202413" gives "13", which is
                ' rewritten as year + 1 followed by "01"; only this overflow is rewritten.
                If Mid(ForSum, 5) = "13" Then
                    ForSum = CDbl(CDbl(Microsoft.VisualBasic.Left(ForSum, 4)) + 1) & "01"
                End If
                TempTbl = "ch" & ForSum
                ' A missing table ends the scan, so later months are not read even if their tables
                ' exist.
                If TableExist(myCon, "support", WSREC.DBDir, TempTbl, False) = False Then Exit For

                SQL = " SELECT IFNULL(SUM(ch_ilto),0) as ilto FROM " & TempTbl
                SQL = SQL & " WHERE ch_gubun = '01' "
                SQL = SQL & " AND ch_weibgu = '" & MySqlHelper.EscapeString(Weibgu & "") & "' "
                SQL = SQL & " AND ch_chart = '" & MySqlHelper.EscapeString(Chart & "") & "' "
                SQL = SQL & " AND ch_yscode = '" & MySqlHelper.EscapeString(Yscode & "") & "' "
                ' Every month's table is filtered by the same original order day, so rows in later
                ' months count only when they carry that order day.
                SQL = SQL & " AND ch_orderday = '" & MySqlHelper.EscapeString(Ymd & "") & "' "
                ' Rows with ch_etc3 '0' are dropped only under this combination of grid ward type
                ' "1" and the two setup flags.
                If Trim(Grid.Weibgu) = "1" And UCase(WSREC.Setup206) = "Y" And Trim(WSREC.Setup177) = "P" Then SQL = SQL & " AND ch_etc3 <> '0' "
                SQL = SQL & " AND ch_dc <> '1' "
                SQL = SQL & " AND ch_etc6 <> '1' "
                ' Grouping can yield several rows per table, one per chart, date, code and ch_etc6
                ' value, so the loop below adds all of them.
                SQL = SQL & " GROUP BY ch_chart, ch_ymd, ch_yscode, ch_etc6 "
                SQL = SQL & " ORDER BY ch_ymd "

                dt = My_SELECT(myCon, SQL, WSREC.DBDir)

                If dt.Rows.Count > 0 Then
                    For Each readData In dt.Rows
                        ' IFNULL in the query keeps a null sum from reaching here as DBNull; the
                        ' trimmed string converts implicitly to Double for the addition.
                        OrderDaysChogtoSum = OrderDaysChogtoSum + Trim(readData("ilto"))
                    Next
                End If
                dt = Nothing
            Next

            Exit Function

        Catch ex As Exception
            dt = Nothing
            ErrLog2(ex.ToString, True)
        End Try
    End Function

    ''' <summary>
    ''' Returns, as yyyyMMdd, the last date of the period to scan from Ymd. For ward type "2",
    ''' Setup117 "Y" or WeekChurbang not "Y", Ymd comes back unchanged; if the date arithmetic
    ''' throws, "" is returned.
    ''' </summary>
    Public Function lastDateSeek(ByVal Weibgu As String, ByVal Ymd As String) As String
        Dim rtn As String = ""
        Dim LenCnt As Long
        Dim Qlf As String

        Try

            If Trim(Weibgu) = "2" Or UCase(WSREC.Setup117) = "Y" Or UCase(WSREC.WeekChurbang) <> "Y" Then
                rtn = Ymd
                Return rtn
            End If

            Qlf = "d" '-- d로 하면 방일 계산해 준다. m으로 하면 월

            ' Setup103 gives the number of days to add; values over 31 are capped at 31,
            ' non-numeric values fall back to 7, and nothing bounds it from below.
            If IsNumeric(WSREC.Setup103) Then
                LenCnt = WSREC.Setup103
                If LenCnt > 31 Then LenCnt = 31
            Else
                LenCnt = 7
            End If

            ' Val turns Ymd into a number that the mask "0000-00-00" makes parseable; e.g.
            ' 20240130 becomes "2024-01-30", and adding 7 days gives 20240206, with DateAdd
            ' crossing the month end.
            rtn = Format(DateAdd(Qlf, LenCnt, Format(Val(Ymd), "0000-00-00")), "yyyyMMdd")
            Return rtn

        Catch ex As Exception
            ErrLog2(ex.ToString, True)
            Return ""
        End Try
    End Function

    Private Sub cmbSaup_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmbSaup.SelectedIndexChanged

        If FormLoadChk = True Then
            SaupSeek()
            Call ComboSet(cmbGubun)
        End If

    End Sub

    ''' <summary>
    ''' The first two characters of the selected site entry are its code; it keys both JinchalLoad
    ''' for today's date and the WKSREC setting that decides UseYangBang, which hCodeMyungSeek reads
    ''' later.
    ''' </summary>
    Private Sub SaupSeek()
        Dim Saup As String

        Saup = Microsoft.VisualBasic.Left(cmbSaup.Text, 2)

        Call JinchalLoad(Microsoft.VisualBasic.Format(Date.Now, "yyyyMMdd"), cmbJinchal, Saup)

        If WKSREC(Saup).kSetup11 = "Y" Then
            UseYangBang = False
        Else
            UseYangBang = True
        End If
    End Sub

    ''' <summary>
    ''' Appends grouped totals from TblName below the rows already on the result sheet. List and
    ''' statistics views write to sheet 0, columns 10 to 13; daily detail writes to sheet 1, columns
    ''' 4 to 7; in any other view SheetView stays Nothing.
    ''' </summary>
    Private Sub TotalDisplay(ByVal joR As JogunRecord)
        Dim SheetView As FarPoint.Win.Spread.SheetView = Nothing
        Dim rechR As New rechRecord
        Dim SQL As String
        Dim dt As DataTable = Nothing

        Dim ColDC As Long
        Dim ColYs As Long
        Dim ColMyung As Long
        Dim ColSomo As Long
        Dim Row As Long
        Dim readData As DataRow

        If chkList.Checked = True Or chkTong.Checked = True Then
            SheetView = sprList.Sheets(0)
            ColDC = 10
            ColYs = 11
            ColMyung = 12
            ColSomo = 13
        ElseIf optGan0.Checked = True Then
            SheetView = sprList.Sheets(1)
            ColDC = 4
            ColYs = 5
            ColMyung = 6
            ColSomo = 7
        End If

        Try

            ' Grouping by rech_etc1 and the DC flag writes one row per code per DC state; somo is
            ' the sum of ilto times chongto.
            SQL = " SELECT rech_yscode, rech_etc1, rech_myung, SUM(rech_ilto * rech_chongto) AS somo, rech_dc FROM " & TblName
            SQL = SQL & " WHERE rech_saup = '" & MySqlHelper.EscapeString(joR.Saup & "") & "' "
            ' The ward filter applies only for types "1" and "2"; any other value includes every
            ' ward.
            If joR.Weibgu = "1" Or joR.Weibgu = "2" Then SQL = SQL & " AND rech_weibgu = '" & joR.Weibgu & "' "
            If chkDC.Checked = False Then SQL = SQL & " AND rech_dc <> '1' "
            SQL = SQL & " GROUP BY rech_etc1, rech_dc  "
            SQL = SQL & " ORDER BY rech_etc1, rech_dc  "
            dt = My_SELECT(myCon, SQL, "test")
            If dt.Rows.Count > 0 Then
                With SheetView
                    For Each readData In dt.Rows
                        ' DoEvents(50) returning False is treated as a cancel: CancelEvent runs
                        ' and no further rows are written, while rows already appended stay.
                        If DoEvents(50) = False Then
                            Call CancelEvent()
                            dt = Nothing
                            Exit Sub
                        End If

                        rechR.YsCode = Trim(readData("rech_yscode") & "")
                        rechR.Etc1 = Trim(readData("rech_etc1") & "")
                        rechR.Myung = Trim(readData("rech_myung") & "")
                        rechR.Somo = readData("somo")
                        rechR.DC = Trim(readData("rech_dc") & "")
                        ' Only the flag value "1" is shown, as "DC"; any other value shows blank.
                        If rechR.DC = "1" Then
                            rechR.DC = "DC"
                        Else
                            rechR.DC = ""
                        End If

                        If HyangCheck(rechR.YsCode, "") = True Then
                            ' Each row goes one below the last row holding data and RowCount grows
                            ' to include it, so totals stack under whatever the display routine
                            ' wrote.
                            Row = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                            .RowCount = Row + 1
                            .Cells(Row, ColDC).Value = rechR.DC
                            .Cells(Row, ColYs).Value = rechR.Etc1
                            .Cells(Row, ColMyung).Value = rechR.Myung
                            .Cells(Row, ColSomo).Value = rechR.Somo
                            SumColor(SheetView, Row)
                        End If
                    Next
                End With
            End If
            dt = Nothing

        Catch ex As Exception
            dt = Nothing
            ErrLog2(ex.ToString, True)

        End Try

        SheetView = Nothing
    End Sub

    ''' <summary>
    ''' Returns a label for hCode "03", "34" or "04", with a PRN prefix when PRN is "1"; returns ""
    ''' for other codes or whenever UseYangBang is False.
    ''' </summary>
    Private Function hCodeMyungSeek(ByVal PRN As String, ByVal hCode As String) As String

        hCodeMyungSeek = ""
        If UseYangBang = True Then
            If Trim(PRN) = "1" Then
                Select Case Trim(hCode)
                    Case "03" : hCodeMyungSeek = "PRN(Med)"
                    Case "34" : hCodeMyungSeek = "PRN(Fluid)"
                    Case "04" : hCodeMyungSeek = "PRN(Injec)"
                End Select
            Else
                Select Case Trim(hCode)
                    Case "03" : hCodeMyungSeek = "Med"
                    Case "34" : hCodeMyungSeek = "Fluid"
                    Case "04" : hCodeMyungSeek = "Injection"
                End Select
            End If
        End If
    End Function

    Private Sub 줄삭제_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 줄삭제.Click
        With CodeGrid.Sheets(0)
            If .RowCount <> 0 Then
                ' A blank row is appended after the removal so the sheet keeps the same row count.
                .RemoveRows(.ActiveRowIndex, 1)
                .AddRows(.RowCount, 1)
            End If
        End With
    End Sub

    Private Sub 모두삭제_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 모두삭제.Click
        With CodeGrid.Sheets(0)
            ' Clears the whole range without removing rows, so the row count stays as it was.
            .ClearRange(0, 0, .RowCount, .ColumnCount, False)
        End With
    End Sub

    Private Sub spr_CellClick(ByVal sender As Object, ByVal e As FarPoint.Win.Spread.CellClickEventArgs) Handles CodeGrid.CellClick
        ' A right click on a cell first moves the active cell there, so the menu's row delete acts
        ' on the clicked row; any other click detaches the menu.
        If e.Button = MouseButtons.Right And e.ColumnHeader = False Then
            With CodeGrid.Sheets(0)
                If .RowCount <> 0 Then
                    .SetActiveCell(e.Row, e.Column)
                    ContextMenuBar1.SetContextMenuEx(CodeGrid, btnSpr)
                End If
            End With
        Else
            ContextMenuBar1.SetContextMenuEx(CodeGrid, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' The Delete key pressed in the grid removes the active row.
    ''' </summary>
    Private Sub spr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CodeGrid.KeyDown
        If e.KeyCode = Keys.Delete Then 줄삭제_Click(Nothing, Nothing)
    End Sub

    Private Sub CodeSelect()
        Dim SheetView As FarPoint.Win.Spread.SheetView = CodeGrid.Sheets(0)

        SheetView.ClearRange(0, 0, SheetView.RowCount, SheetView.ColumnCount, False)

        ' The first character of the condition combo picks the category filter passed to
        ' YsDataLoad; "0" loads nothing and leaves the grid empty.
        Select Case Microsoft.VisualBasic.Left(cmbJogun.Text, 1)
            Case "0" '-- 수정금지,삭제금지
            Case "1" : Call YsDataLoad("03")
            Case "2" : Call YsDataLoad("04")
            Case "3" : Call YsDataLoad("0430")
            Case "4" : Call YsDataLoad("0400")
        End Select

        SheetView.SetActiveCell(0, 0)
        CodeGrid.SetViewportTopRow(0, 0)
        CodeGrid.Focus()

        SheetView = Nothing
    End Sub

    ''' <summary>
    ''' Scans sprYs sheet 0 and hands each matching row to sprDataADD, testing column 2: "03"
    ''' matches a "03" prefix; "04" matches a "04" prefix whose third and fourth characters are not
    ''' 30, 31 or 32; "0430" matches a "04" prefix with exactly those; "0400" matches every "04"
    ''' prefix, the union of the two.
    ''' </summary>
    Private Sub YsDataLoad(ByVal Hmcode As String)
        Dim SheetView As FarPoint.Win.Spread.SheetView = sprYs.Sheets(0)
        Dim Row As Long
        Dim Code As String
        Dim YsMyung As String
        Dim Myung As String

        pBar.Visible = True
        pBar.Value = 0

        With SheetView
            For Row = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If DoEvents(50) = False Then
                    Call CancelEvent()
                    Exit Sub
                End If
                Code = ""
                Myung = ""
                YsMyung = Trim(.Cells(Row, 2).Value)
                If Hmcode = "04" Then
                    If Mid(YsMyung, 3, 2) <> "30" And Mid(YsMyung, 3, 2) <> "31" And Mid(YsMyung, 3, 2) <> "32" Then
                        If Microsoft.VisualBasic.Left(YsMyung, 2) = Hmcode Then
                            Code = .Cells(Row, 0).Value : Myung = .Cells(Row, 1).Value
                        End If
                    End If
                ElseIf Hmcode = "0430" Then
                    If Mid(YsMyung, 3, 2) = "30" Or Mid(YsMyung, 3, 2) = "31" Or Mid(YsMyung, 3, 2) = "32" Then
                        If Microsoft.VisualBasic.Left(YsMyung, 2) = Microsoft.VisualBasic.Left(Hmcode, 2) Then
                            Code = .Cells(Row, 0).Value : Myung = .Cells(Row, 1).Value
                        End If
                    End If
                ElseIf Hmcode = "0400" Then
                    If Microsoft.VisualBasic.Left(YsMyung, 2) = Microsoft.VisualBasic.Left(Hmcode, 2) Then
                        Code = .Cells(Row, 0).Value : Myung = .Cells(Row, 1).Value
                    End If
                ElseIf Hmcode = "03" Then
                    If Microsoft.VisualBasic.Left(YsMyung, 2) = Hmcode Then
                        Code = .Cells(Row, 0).Value : Myung = .Cells(Row, 1).Value
                    End If
                End If
                ' A matching row is added only if its column 0 is non-empty, since Code stays ""
                ' otherwise.
                If Code <> "" Then
                    '코드를 찾았으면
                    sprDataADD(Row, False)
                End If
                ' Progress is the share of rows done; e.g. row 49 of a sheet whose last data row
                ' is 199 gives Int(4900 / 200) = 24.
                pBar.Value = Int(Row * 100 / (.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1))
            Next
        End With

        pBar.Value = 0
        pBar.Visible = False

    End Sub

    Private Sub cmbJogun_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbJogun.Leave
        GubunAuto(cmbJogun, "")
    End Sub

    Private Sub cmbJogun_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbJogun.SelectedIndexChanged
        If FormLoadChk = True Then
            Call CodeSelect()
        End If
    End Sub

    Private Sub txtCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            Dim GetStr As String = NumFormat(txtCode.Text)
            txtCode.Text = GetStr
            Call YsRead("코드", GetStr)
            Exit Sub
        End If
    End Sub

    Private Sub txtMyung_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMyung.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call YsRead("명칭", Trim(txtMyung.Text))
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Shared by both search boxes; the late-bound sender hides whichever box lost focus.
    ''' </summary>
    Private Sub txtCode_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMyung.Leave, txtCode.Leave
        sender.Visible = False
    End Sub

    Private Sub optGan0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optGan2.CheckedChanged, optGan1.CheckedChanged, optGan0.CheckedChanged
        ' The event fires for both the button being cleared and the one being set; returning on
        ' the cleared one makes DataAdd run once per switch.
        If sender.Checked = False Then Exit Sub
        If FormLoadChk = True Then
            If optGan0.Checked = True Then
                ' The DC checkbox is usable only in daily detail, and switching to that view
                ' resets it to unchecked.
                chkDC.Enabled = True : chkDC.Checked = False
            Else
                chkDC.Enabled = False
            End If
            DataAdd()
            Exit Sub
        End If
    End Sub

    Private Sub cmbGubun_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGubun.Leave
        Call GubunAuto(cmbGubun, "")
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmbWeibGu_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WardTypeCombo.SelectedIndexChanged
        If FormLoadChk = True Then
            Call WeibguSet()
        End If
    End Sub

    Private Sub WeibguSet()
        ' Ward type "2" has no ward range, so both range combos are emptied and disabled.
        If Microsoft.VisualBasic.Left(WardTypeCombo.Text, 1) = "2" Then
            StartWardCombo.Text = "" : EndWardCombo.Text = ""
            StartWardCombo.Enabled = False : EndWardCombo.Enabled = False
        Else
            StartWardCombo.Enabled = True
            EndWardCombo.Enabled = True
        End If
    End Sub

    Private Sub SprVisible(ByVal Idx As Integer)
        sprList.ActiveSheetIndex = Idx
    End Sub

    ''' <summary>
    ''' Makes the matching sprList sheet active, then routes the conditions: list gives sheet 0 with
    ''' totals; daily detail gives sheet 1 with totals, or sheet 0 without totals when statistics is
    ''' ticked; by-day gives sheet 2; monthly summary gives sheet 3.
    ''' </summary>
    Private Sub onDataDisplay(ByVal joR As JogunRecord)
        If chkList.Visible = True And chkList.Checked = True Then   '명세서
            Call SprVisible(0) : Call DataDisplay1(joR) : Call TotalDisplay(joR)

        ElseIf optGan0.Checked = True Then   '일자별상세
            ' In a single-line If every colon-separated statement is conditional, so Exit Sub runs
            ' only when chkTong is ticked, and then no totals are added.
            If chkTong.Checked = True Then Call SprVisible(0) : Call DataDisplay2(joR) : Exit Sub

            Call SprVisible(1) : Call DataDisplay(joR) : Call TotalDisplay(joR)

        ElseIf optGan1.Checked = True Then   '날짜별
            Call SprVisible(2) : Call DataDisplayDay(joR)
        ElseIf optGan2.Checked = True Then   '월요약
            Call SprVisible(3) : Call DataDisplayMonth(joR)
        End If
    End Sub

    Private Sub DataSearch(ByVal Gubun As String)
        Dim joR As New JogunRecord

        ' Index 2 disables only the four buttons while the query runs; re-enabling with the
        ' default index 0 also enables the checkboxes but leaves the option buttons alone.
        Call EnabledSetting(False, 2)
        Call JogunSearch(joR, True)
        Call onDataDisplay(joR)
        Call EnabledSetting(True)

    End Sub

    Private Sub chkDC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDC.CheckedChanged
        ' Only a change made by the user, with the box focused, searches; programmatic sets such
        ' as those in optGan0_CheckedChanged and chkJoje_CheckedChanged return here without
        ' querying.
        If sender.Focused = False Then Exit Sub
        If chkDC.Enabled = False Then Exit Sub
        Call DataSearch("0")
    End Sub

    Private Sub EnabledSetting(ByVal TF As Boolean, Optional ByVal GubunIndex As Integer = 0)
        ''GubunIndex =0 =1 -Control. 전부제어,  ''1 = cmdSearch 이벤트에서 콜.
        ''GubunIndex =2 =3 -이벤트에서 콜. Control. 비제어
        cmdSearch.Enabled = TF : cmdPrint.Enabled = TF
        cmdPrinter.Enabled = TF : cmdExcel.Enabled = TF
        ' Index 0 and 1 also switch the checkboxes, the option buttons follow only for 1, and 2 or
        ' 3 touch the buttons alone.
        If GubunIndex = 0 Or GubunIndex = 1 Then
            chkJinchal.Enabled = TF : chkList.Enabled = TF
            chkDC.Enabled = TF
            chkOrderDay.Enabled = TF : chkJoje.Enabled = TF

            ' The string "1" is converted for comparison with the integer, so this is the same as
            ' GubunIndex = 1.
            If GubunIndex = "1" Then
                '조회할때 버튼위치 바뀐다... 조회할때는 비제어
                optProcess0.Enabled = TF : optProcess1.Enabled = TF : optProcess2.Enabled = TF
                optGan0.Enabled = TF : optGan1.Enabled = TF : optGan2.Enabled = TF
            End If

            chkTong.Enabled = TF
        End If
    End Sub

    Private Sub chkJinchal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkJinchal.CheckedChanged
        If sender.Focused = False Then Exit Sub
        ' chkJinchal and chkJoje exclude each other; unchecking chkJoje here skips its handler's
        ' work because that box is not focused.
        If chkJinchal.Checked = True Then
            chkJoje.Checked = False
        End If
        DataAdd()
    End Sub

    Private Sub chkOrderDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOrderDay.CheckedChanged
        If sender.Focused = False Then Exit Sub
        If chkOrderDay.Checked = True Then chkJoje.Checked = False
    End Sub

    Private Sub chkTong_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTong.CheckedChanged
        If sender.Focused = False Then Exit Sub
        ' Unchecking chkList from here starts no second search, since its handler returns when not
        ' focused.
        If chkTong.Checked = True Then chkList.Checked = False
        ' A search runs when statistics is switched on, or when it is switched off while list is
        ' also off, falling back to the plain view.
        If chkTong.Checked = True Or (chkList.Checked = False And chkTong.Checked = False) Then
            Call DataSearch("2")
        End If
    End Sub

    Private Sub chkList_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkList.CheckedChanged
        If sender.Focused = False Then Exit Sub
        If chkList.Checked = True Then chkTong.Checked = False
        Call DataSearch("1")
    End Sub

    Private Sub chkJoje_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkJoje.CheckedChanged
        If sender.Focused = False Then Exit Sub
        ' Joje mode hides and clears the DC checkbox; clearing chkJinchal and chkOrderDay keeps
        ' the three modes exclusive.
        chkDC.Visible = Not chkJoje.Checked : chkDC.Checked = False
        If chkJoje.Checked = True Then
            chkJinchal.Checked = False : chkOrderDay.Checked = False
            Call JojeAdd()
        Else
            ' Leaving joje mode re-enables the controls, the option buttons included, via index 1.
            Call EnabledSetting(True, 1)
        End If
    End Sub

End Class
