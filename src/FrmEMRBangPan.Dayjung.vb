Imports System.Drawing.Drawing2D
Imports cspDrawPrint
Imports cspModCommon

Partial Public Class FrmEMRBangPan
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "변수 선언"

#End Region

#Region "화면 Clear"
    ''' <summary>
    ''' Resets the form for a new patient and rebuilds the calendar and grids.
    ''' CurrentPatient.Jinchal is not cleared here, so the HosJungbo call below still picks the
    ''' doctor for the previous patient's room.
    ''' </summary>
    Private Sub Clear()

        ' MaxYearNo is called once for each text box. The first box gets its first six characters
        ' and the second gets characters seven to ten.
        txtNum1.Text = Strings.Left(MaxYearNo(), 6)
        txtNum2.Text = Mid(MaxYearNo(), 7, 4)
        lblJumin.Text = ""
        txtChartNum.Text = ""
        txtJuso.Text = ""
        txtSuname.Text = ""
        txtNai.Text = ""
        txtSex.Text = ""
        txtTel.Text = ""
        txtXray.Text = ""

        RemarksTextBox.Text = ""
        txtDayjung.Text = ""
        txtJujung.Text = ""

        txtSo.Text = ""


        mskPTime.Text = Format(Now, "HH:mm")

        panReport.Visible = False
        ActionButton.Enabled = False


        ' The combo is emptied before HosJungbo runs. HosJungbo resets the three date pickers to
        ' today, sets copies to 1, and fills the doctor and hospital fields.
        InsuranceCombo.Items.Clear()
        HosJungbo()

        InwonCount()

        ' CalClear runs before Makecal rebuilds the month for dtpTDBDate. CheckCalendarEntries
        ' later relies on CalendarCells mapping a two-digit day to its row and column.
        CalClear()
        Call Makecal(CalendarSpread, dtpTDBDate, "", CalendarCells)

        ' Existing rows are removed rather than only resized, so no data from the previous patient
        ' survives. The grid is then given 200 blank rows.
        With RecordSpread.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 200
            .SetActiveCell(0, 0)
        End With

        For iRow As Integer = 0 To 1
            With HistorySpread.Sheets(iRow)
                If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            End With
        Next

        ' The first history sheet gets 200 rows and the second gets 500.
        HistorySpread.Sheets(0).RowCount = 200
        HistorySpread.Sheets(1).RowCount = 500

        ' "09" matches the gd_gubun and ch_gubun filters that the calendar and delete queries in
        ' this class use.
        CurrentPatient.Gubun = "09"


    End Sub
#End Region

#Region "글자 색상 변경"
    ''' <summary>
    ''' Any case of "m" gives dark red text on a light orange background. Any other value gives
    ''' black text but leaves the background unchanged, so a row coloured earlier keeps its orange
    ''' background.
    ''' </summary>
    Private Sub ColorFont(Rowcnt As Integer, FColor As String)
        Dim Fcor As Color

        If UCase(FColor) = "M" Then Fcor = Color.FromArgb(192, 0, 0) Else Fcor = Color.Black

        With HistorySpread.Sheets(0)

            .Cells(Rowcnt, 0, Rowcnt, .ColumnCount - 1).ForeColor = Fcor
            If Fcor = Color.FromArgb(192, 0, 0) Then
                .Cells(Rowcnt, 0, Rowcnt, .ColumnCount - 1).BackColor = Color.FromArgb(255, 224, 192)
            End If

        End With
    End Sub
#End Region

#Region "컴퓨터 확인 및 버젼 확인"
    ''' <summary>
    ''' Bu and seBu are joined into one computer_bigo key. For example, Bu "06" and seBu "03" look
    ''' up "0603". Only the first matching row's name is returned. A query error or no match both
    ''' return "", which callers treat as no receiver.
    ''' </summary>
    Public Function ComputerSeek(Bu As String, seBu As String) As String
        Dim Query As String = ""
        Dim dt As DataTable

        Try

            Query = " SELECT computer_name FROM computer "
            Query = Query & " WHERE computer_bigo = '" & Bu & seBu & "' "

            dt = My_SELECT(myCon, Query, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(Query, True)

            Return ""
        End Try

        If dt.Rows.Count = 0 Then Return ""

        Return Trim(dt.Rows(0).Item("computer_name") & "")

    End Function
#End Region

#Region "컴퓨터 초음파 소견 조회"
    ''' <summary>
    ''' Loads the note text for the current patient and date into txtDayjung, one line per row.
    ''' </summary>
    Private Sub Dayjung()
        Dim Query As String = ""
        Dim dt As DataTable
        Dim dayjung1 As String = ""
        Dim Msg As String
        Dim TblJY As String
        Dim TblJC As String
        Dim Dr As DataRow

        dayjung1 = ""

        ' With no chart number the method exits before clearing txtDayjung, so earlier text stays.
        If Trim(txtChartNum.Text) = "" Then Exit Sub
        txtDayjung.Text = ""

        Try
            ' A Setup60 of "J" reads jy_myung from the jy table. Any other value reads jc_chamgo
            ' from the jc table. Both are aliased to jcchamgo so the joining loop works for
            ' either.
            If Trim(WSREC.Setup60) = "J" Then

                ' The table name is the site code, ".jy", and the first six characters of
                ' CurrentPatient.Ymd, so each month has its own table.
                TblJY = WSREC.JinryoDir & CurrentPatient.Saup & ".jy" & Strings.Left(CurrentPatient.Ymd, 6)

                Query = " SELECT jy_myung AS jcchamgo FROM " & TblJY & " "
                Query = Query & " WHERE jy_saup = '" & CurrentPatient.Saup & "' "
                Query = Query & " AND jy_weibgu = '" & CurrentPatient.Weibgu & "' "
                Query = Query & " AND jy_chart = '" & CurrentPatient.Chart & "' "
                Query = Query & " AND jy_yuhyung = '" & CurrentPatient.Yuhyung & "' "

                ' The room filter is added only when the site's kSetup10 is "M" or its kSetup28 is
                ' "Y". Otherwise rows from every room that day are joined.
                If UCase(Trim(WKSREC(CurrentPatient.Saup).kSetup10)) = "M" Or UCase(Trim(WKSREC(CurrentPatient.Saup).kSetup28)) = "Y" Then

                    Query = Query & " And jy_jinchal = '" & CurrentPatient.Jinchal & "' "

                End If

                Query = Query & " AND jy_ymd = '" & CurrentPatient.Ymd & "' "
                Query = Query & " AND jy_yscode = '' AND jy_myung <> '' "

                Query = Query & " AND jy_dc <> '1'"

                ' Ordering by jy_dup keeps the lines in the sequence they were stored.
                Query = Query & " ORDER BY jy_dup ASC "


            Else


                TblJC = WSREC.JinryoDir & CurrentPatient.Saup & ".jc" & Strings.Left(CurrentPatient.Ymd, 6)

                Query = " SELECT jc_chamgo AS jcchamgo FROM " & TblJC & " "

                Query = Query & " WHERE jc_saup = '" & CurrentPatient.Saup & "' "
                Query = Query & " AND jc_weibgu = '" & CurrentPatient.Weibgu & "' "
                Query = Query & " AND jc_chart = '" & CurrentPatient.Chart & "' "
                Query = Query & " AND jc_yuhyung = '" & CurrentPatient.Yuhyung & "' "

                If UCase(Trim(WKSREC(CurrentPatient.Saup).kSetup10)) = "M" Or UCase(Trim(WKSREC(CurrentPatient.Saup).kSetup28)) = "Y" Then

                    Query = Query & " And jc_jinchal = '" & CurrentPatient.Jinchal & "' "

                End If

                Query = Query & " AND jc_ymd = '" & CurrentPatient.Ymd & "' "
                Query = Query & " AND jc_chgubun = '3' "

                Query = Query & " ORDER BY jc_dup ASC "

            End If

            dt = My_SELECT(myCon, Query, WSREC.DBDir)

        Catch ex As Exception
            Call ErrLog2(Query, True)

            Exit Sub

        End Try

        ' With no rows, txtDayjung stays blank because it was cleared above.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If


        Msg = ""

        dayjung1 = ""

        For Each Dr In dt.Rows

            ' Leading blank rows are skipped because dayjung1 is still empty. A blank row later on
            ' adds an empty line. For example, rows "A", "", "B" give "A", an empty line, then
            ' "B".
            If Trim(dayjung1) = "" Then dayjung1 = Trim(Dr.Item("jcchamgo") & "") Else dayjung1 = dayjung1 & Chr(13) & Chr(10) & Trim(Dr.Item("jcchamgo") & "")

        Next

        dt = Nothing

        txtDayjung.Text = dayjung1


    End Sub
#End Region

#Region "접수 환자의 달력색"

    ''' <summary>
    ''' Colours the calendar days that have gd09 entries for this chart in the month of Ymd. It
    ''' returns False when there is no chart, the query fails, or the month has no rows.
    ''' </summary>
    Private Function CheckCalendarEntries(Ymd As String) As Boolean
        Dim dt As DataTable
        Dim Dr As DataRow
        Dim Query As String = "", Query1 As String = ""

        Dim Ddtemp As String = ""
        Dim Gubun As String = "", NaeWon As String = ""
        Dim Chart As String = SqlText(txtChartNum.Text)

        If Chart = "" Then Return False

        Try

            Query = " SELECT gd_ymd, gd_chk FROM gd09 WHERE gd_chart = '" & Chart & "' "
            Query = Query & " AND gd_gubun = '09' "
            Query = Query & " AND LEFT(gd_ymd, 6) = '" & Strings.Left(Ymd, 6) & "' "
            Query = Query & " AND gd_dc <> '1' "
            Query = Query & " ORDER BY gd_ymd ASC "

            dt = My_SELECT(myCon, Query, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(Query, True)

            Return False
        End Try

        ' Colours are reset only after a successful query. On the early returns above, the
        ' previous patient's colours remain.
        CalClear()

        CheckCalendarEntries = True
        With CalendarSpread.ActiveSheet
            If dt.Rows.Count > 0 Then
                For Each Dr In dt.Rows
                    If Not String.IsNullOrEmpty(Dr.Item("gd_ymd") & "") Then
                        ' The last two characters of gd_ymd, the day, pick the cell through
                        ' CalendarCells. A gd_chk of "1" paints light green and anything else
                        ' paints grey.
                        Gubun = Strings.Right(Dr.Item("gd_ymd") & "", 2)
                        If (Dr.Item("gd_chk") & "") = "1" Then
                            .Cells(CalendarCells(Gubun).GHRow, CalendarCells(Gubun).GHCol).BackColor = Color.FromArgb(192, 255, 192)
                        Else
                            .Cells(CalendarCells(Gubun).GHRow, CalendarCells(Gubun).GHCol).BackColor = Color.FromArgb(192, 192, 192)
                        End If
                        CheckCalendarEntries = True
                    End If
                Next
            Else
                CheckCalendarEntries = False
            End If

            dt = Nothing
            ' The selected day, characters seven and eight of Ymd, is painted pink over any green
            ' or grey. This happens even with no rows, but only if the cell's text equals that day
            ' number.
            Gubun = Mid(Ymd, 7, 2)

            If (Val(.GetText(CalendarCells(Gubun).GHRow, CalendarCells(Gubun).GHCol))) = Val(Gubun) Then .Cells(CalendarCells(Gubun).GHRow, CalendarCells(Gubun).GHCol).BackColor = Color.FromArgb(255, 192, 255)

        End With

    End Function
#End Region

#Region "접수 삭제 "
    ''' <summary>
    ''' Deletes the selected date's record from the monthly ch table, then the matching gd09 row.
    ''' Both use the chart, insurance type and room on screen.
    ''' </summary>
    Private Sub DeleteQuery()
        Dim Query As String = ""
        Dim Query1 As String = ""
        Dim Ymd As String = ""
        Dim Chart As String = SqlText(txtChartNum.Text)
        ' The insurance type is the combo's first two characters. For example, "05  급 여" gives
        ' "05".
        Dim Yuhyung As String = Strings.Left(InsuranceCombo.Text, 2)

        ' In this dialog, a result of 2 is Cancel.
        If CInt(Msg("삭제하시겠습니까?", MessageBoxButtons.OKCancel, 1, "")) = 2 Then Exit Sub

        ' The room is set before the blank check. Blank text becomes Val("") = 0, so "00" is
        ' stored in CurrentPatient.Jinchal even though the method then exits.
        CurrentPatient.Jinchal = Format(Val(Strings.Left(cmbJinchal.Text, 2)), "00")
        If Trim(Strings.Left(cmbJinchal.Text, 2)) = "" Then Call Msg("진료실을 확인하세요.!!!", MessageBoxButtons.OK, 1, "") : cmbJinchal.Focus() : Exit Sub
        JupYmd(dtpTDBDate, Ymd)

        Try

            ' The ch table is chosen by the first six characters of the date that JupYmd read from
            ' dtpTDBDate.
            Query = " DELETE FROM ch" & Strings.Left(Ymd, 6) & " "
            Query = Query & " WHERE ch_ymd = '" & Ymd & "' "
            Query = Query & " AND ch_saup = '" & CurrentPatient.Saup & "' "
            Query = Query & " AND ch_chart = '" & Chart & "'    "
            Query = Query & " AND ch_yuhyung = '" & Yuhyung & "' "
            Query = Query & " AND ch_gubun = '09' "
            Query = Query & " AND ch_jinchal = '" & CurrentPatient.Jinchal & "' "

            My_EXECUTE(myCon, Query, WSREC.DBDir)

        Catch ex As Exception
            Call ErrLog2(Query, True)
            ' A failed ch delete stops before gd09 is touched. A gd09 failure still leaves the ch
            ' row already deleted.
            Exit Sub

        End Try



        Try

            Query1 = " DELETE FROM gd09"
            Query1 = Query1 & " WHERE gd_saup = '" & CurrentPatient.Saup & "' "
            Query1 = Query1 & " AND gd_chart = '" & Chart & "' "
            Query1 = Query1 & " AND gd_yuhyung = '" & Yuhyung & "' "
            Query1 = Query1 & " AND gd_jinchal = '" & CurrentPatient.Jinchal & "' "
            Query1 = Query1 & " AND gd_gubun = '09' "
            Query1 = Query1 & " AND gd_ymd = '" & Ymd & "' "

            My_EXECUTE(myCon, Query1, WSREC.DBDir)

        Catch ex As Exception
            Call ErrLog2(Query1, True)
            Exit Sub

        End Try

        ' Init runs only after both deletes succeed.
        Init()

    End Sub
#End Region

#Region "외부 프린트 대화상자 일때"
    ''' <summary>
    ''' Prints page pCnt, counted from 1, holding 35 lines of view each. Lines start at 45 and step
    ''' by 3, so a full page ends at 45 + 34 × 3 = 147.
    ''' </summary>
    Private Sub DPrint(pCnt As Integer, dPrt As clsDrawPrint)

        Dim Kwamok As String = ""
        Dim i As Integer
        Dim xTmp As Long
        Dim Lins As Long

        ' Kwamok starts blank and is printed after KwamokQuery is called with it and the first two
        ' characters of cmbJinchal.
        Call KwamokQuery(Strings.Left(cmbJinchal.Text, 2), Kwamok, BR.BalhangYmd)
        dPrt.Font("돋움", 10, FontStyle.Regular, GraphicsUnit.Point, 1, False)
        dPrt.myCelText("# Page : " & pCnt, 85, 16, 100, 17, "L", 0, 0, Nothing, -1, False, 0.45F)

        dPrt.Font("돋움", 13, FontStyle.Bold, GraphicsUnit.Point, 1, False)
        dPrt.myCelText(GetStr(So.Suname, 12), 15, 22, 35, 23, "L", 0, 0, Nothing, -1, False, 0.45F) '성명
        dPrt.Font("돋움", 11, FontStyle.Regular, GraphicsUnit.Point, 1, False)
        dPrt.myCelText(So.Nai, 48, 22, 75, 23, "L", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.myCelText(So.Sex, 79, 22, 100, 23, "L", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.myCelText(So.Chart & "-" & So.Yuhyung, 15, 27, 35, 28, "L", 0, 0, Nothing, -1, False, 0.45F)

        dPrt.myCelText(Kwamok, 48, 27, 70, 28, "L", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.myCelText(BR.BalhangYmd, 79, 27, 100, 28, "L", 0, 0, Nothing, -1, False, 0.45F)

        Lins = 45

        For i = 1 To 35
            ' Page 2 starts at 35 × (2 − 1) + 1 − 1 = 35. The loop stops early at the upper bound
            ' of view.
            xTmp = 35 * (pCnt - 1) + i - 1
            If xTmp > UBound(view) Then Exit For
            dPrt.myCelText(GetStr(view(xTmp), Len(view(xTmp)) + 1), 3, Lins, 100, Lins + 3, "L", 0, 0, Nothing, -1, False, 0.45F)
            Lins = Lins + 3
        Next

    End Sub
#End Region

#Region "Draw Page()"
    ''' <summary>
    ''' Draws the fixed frame and labels of the report. DrawPrint writes its values into the cells
    ''' laid out here, such as the number at 16–97 across and 28–32 down, and the reading lines
    ''' between 40 and 112.
    ''' </summary>
    Private Sub DrawPage(dPrt As clsDrawPrint)

        Dim Title As String
        Title = "방  사  선  소  견  서"

        dPrt.Font("돋움", 20, FontStyle.Bold + FontStyle.Underline, GraphicsUnit.Point, 1, False)
        dPrt.myCelText(Title, 3, 13, 97, 20, "C", 0, 0, Nothing, -1, False, 0.45F)

        dPrt.Pen(Brushes.Black, 1, DashStyle.Solid, Nothing)
        ' When myDrawBox gets equal y values it draws a horizontal line, and equal x values a
        ' vertical one. Here it draws a box, and at 373 it rules the line under the stamp caption.
        dPrt.myDrawBox(82, 13, 97, 27)

        dPrt.Font("돋움", 9, FontStyle.Regular, GraphicsUnit.Point, 1, False)
        dPrt.myCelText("원부대조필 인", 82, 13, 97, 15, "C", 0, 0, Nothing, -1, False, 0.45F)

        dPrt.Pen(Brushes.Black, 1, DashStyle.Solid, Nothing)
        dPrt.myDrawBox(82, 15, 97, 15)


        '시작 좌표 Setting
        _boxLeft = 3 : _boxRight = 97 : _boxTop = 28 : _boxBottom = 143

        '시작좌표 지정
        _currentX = _boxLeft : _currentY = _boxTop

        dPrt.Pen(Brushes.Black, 1, DashStyle.Solid, Nothing)
        dPrt.myDrawBox(_boxLeft, _boxTop, _boxRight, _boxBottom)


        dPrt.Font("돋움", 10, FontStyle.Bold, GraphicsUnit.Point, 1, False)
        dPrt.myCelText("연  번  호", 3, 28, 16, 32, "C", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.Pen(Brushes.Black, 1, DashStyle.Solid, Nothing)
        ' This vertical line at x = 16 separates the label column from the values, down to the
        ' bottom of the reading area at 112.
        dPrt.myDrawBox(16, 28, 16, 112)
        ' The chart number heading and its dividers appear only when PandokPrt starts with "5".
        ' This matches the condition under which DrawPrint fills that cell.
        If Strings.Left(WSREC.PandokPrt, 1) = "5" Then
            dPrt.myCelText("차트번호", 30, 28, 45, 32, "C", 0, 0, Nothing, -1, False, 0.45F)
            dPrt.Pen(Brushes.Black, 1, DashStyle.Solid, Nothing)
            dPrt.myDrawBox(30, 28, 30, 32)
            dPrt.myDrawBox(45, 28, 45, 32)
        End If

        dPrt.Pen(Brushes.Black, 1, DashStyle.Solid, Nothing)
        dPrt.myDrawBox(3, 32, 97, 32)

        dPrt.myCelText("환자의성명", 3, 32, 16, 36, "C", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.Pen(Brushes.Black, 1, DashStyle.Solid, Nothing)
        dPrt.myDrawBox(30, 32, 30, 36)

        dPrt.myCelText("주민등록번호", 30, 32, 45, 36, "C", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.Pen(Brushes.Black, 1, DashStyle.Solid, Nothing)
        dPrt.myDrawBox(45, 32, 45, 36)

        dPrt.Pen(Brushes.Black, 1, DashStyle.Solid, Nothing)
        dPrt.myDrawBox(68, 32, 68, 36)

        dPrt.myCelText("나  이", 68, 32, 76, 36, "C", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.Pen(Brushes.Black, 1, DashStyle.Solid, Nothing)
        dPrt.myDrawBox(76, 32, 76, 36)
        dPrt.Pen(Brushes.Black, 1, DashStyle.Solid, Nothing)
        dPrt.myDrawBox(84, 32, 84, 36)

        dPrt.myCelText("성  별", 84, 32, 91, 36, "C", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.Pen(Brushes.Black, 1, DashStyle.Solid, Nothing)
        dPrt.myDrawBox(91, 32, 91, 36)

        dPrt.Pen(Brushes.Black, 1, DashStyle.Solid, Nothing)
        dPrt.myDrawBox(3, 36, 97, 36)

        dPrt.myCelText("환자의주소", 3, 36, 16, 40, "C", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.Pen(Brushes.Black, 1, DashStyle.Solid, Nothing)
        dPrt.myDrawBox(16, 36, 16, 40)


        dPrt.Pen(Brushes.Black, 1, DashStyle.Solid, Nothing)
        dPrt.myDrawBox(3, 40, 97, 40)

        ' The reading label area spans 40 to 112, which holds DrawPrint's 23 lines from 41 to 110.
        dPrt.myCelText("의        사", 3, 40, 16, 86, "C", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.myCelText("소        견", 3, 86, 16, 112, "C", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.Pen(Brushes.Black, 1, DashStyle.Solid, Nothing)
        dPrt.myDrawBox(3, 112, 97, 112)

        dPrt.Font("돋움", 12, FontStyle.Bold, GraphicsUnit.Point, 1, False)
        dPrt.myCelText("위와 같이 소견함.", 12, 112, 97, 116, "L", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.Font("돋움", 10, FontStyle.Bold, GraphicsUnit.Point, 1, False)
        dPrt.myCelText("촬   영   일 : ", 12, 116, 29, 120, "L", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.myCelText("판   독   일 :", 53, 116, 68, 120, "L", 0, 0, Nothing, -1, False, 0.45F)

        dPrt.myCelText("발   행   일 : ", 12, 120, 40, 124, "L", 0, 0, Nothing, -1, False, 0.45F)

        dPrt.myCelText("의 료  기 관 : ", 12, 124, 29, 128, "L", 0, 0, Nothing, -1, False, 0.45F)

        dPrt.myCelText("주소 및 명칭 :", 12, 128, 29, 132, "L", 0, 0, Nothing, -1, False, 0.45F)

        dPrt.myCelText("전        화 :", 12, 132, 29, 136, "L", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.myCelText("F   A   X :", 53, 132, 68, 136, "L", 0, 0, Nothing, -1, False, 0.45F)


        dPrt.myCelText("면 허  번 호 :", 12, 136, 29, 140, "L", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.Pen(Brushes.Black, 1, DashStyle.Solid, Nothing)
        ' Each signature line under the licence number and the doctor's name is drawn as a
        ' horizontal box edge at y = 140.
        dPrt.myDrawBox(13, 140, 40, 140)

        dPrt.myCelText("의사 성명 : ", 53, 136, 68, 140, "L", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.Pen(Brushes.Black, 1, DashStyle.Solid, Nothing)
        dPrt.myDrawBox(54, 140, 74, 140)

    End Sub
#End Region

End Class
