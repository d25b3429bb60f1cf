''' <summary>
''' Lists instruction-order records whose date span overlaps a chosen period, shows them in a spread
''' grid, and lets the user register a sick date on a selected row. cmdStart runs ListLoad, which
''' checks the view permission and validates the inputs, then passes them to sickDateList, which
''' builds the query and fills the grid. The filters are inpatient or outpatient, whether io_etc1
''' holds a date, and the public field when it is set. The popup menu's mnuSickDate reads the active
''' row's name, date and io_auto columns, writes io_etc1 back, and updates only that cell. Printing
''' and Excel export work from the grid as it is currently filled.
''' </summary>
Public Class FrmPtSickDateList
    ''' <summary>
    ''' Public and read only in sickDateList; when non-blank it is passed to stationSeek, and a
    ''' non-blank result limits rows by the first three characters of io_bscode.
    ''' </summary>
    Public bDong As String

    Private Sub FrmPtSickDateList_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub FrmPtSickDateList_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Formatting to a date string and converting back drops the time part, so both pickers
        ' start at today's midnight and the default range is a single day.
        dtpSymd.Value = CDate(Format(DateTime.Now, "yyyy-MM-dd"))
        dtpEymd.Value = CDate(Format(DateTime.Now, "yyyy-MM-dd"))

        sprList.Tag = "-f"
        sprList.Tag = "-f"

        cspModComSpread.modComSpread.SpreadSetCursor(Me)

        ' The popup menu supplies mnuSickDate, which always acts on the grid's active row.
        MenuBar.SetContextMenuEx(sprList, mnuPopup)

        With cmbWeibgu.Items
            .Add("1 입원")
            .Add("2 외래")
        End With
        ' Index 0 is the inpatient entry, so the first search uses the query joined with the it
        ' table.
        cmbWeibgu.SelectedIndex = 0
    End Sub

    Private Sub ListLoad()

        ' Only a flag equal to "1" allows the search; any other value, including blank, shows the
        ' message and stops.
        If Trim(mUsrR.aSelect) <> "1" Then
            cspModCommon.modCommon.Msg(mUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbNewLine & vbNewLine _
                        & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        Dim nSymd As String
        Dim nEymd As String

        nSymd = Format(dtpSymd.Value, "yyyyMMdd")
        nEymd = Format(dtpEymd.Value, "yyyyMMdd")

        ' Both dates are fixed-width yyyyMMdd strings, so a string comparison orders them like
        ' dates, e.g. "20240301" > "20240229" correctly rejects that range.
        If Trim(nSymd) > Trim(nEymd) Then
            cspModCommon.modCommon.Msg("시작일자가 종료일자보다 큽니다.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        ' "0" adds no io_etc1 condition, "1" keeps rows whose io_etc1 is filled, "2" keeps rows
        ' where it is empty.
        Dim nProcess As String = "0"
        If optProcess1.Checked = True Then nProcess = "1"
        If optProcess2.Checked = True Then nProcess = "2"

        Dim nTerm As String = "0"

        Dim nWeibgu As String

        nWeibgu = Strings.Left(cmbWeibgu.Text, 1)
        ' Any first character other than "2", including a blank combo, falls back to "1", the
        ' inpatient query.
        If Trim(nWeibgu) <> "2" Then nWeibgu = "1"

        Call sickDateList(nWeibgu, nSymd, nEymd, nProcess, nTerm)

    End Sub

    ''' <summary>
    ''' Clears the grid before querying, so a failed or empty query leaves the grid empty rather
    ''' than showing old rows.
    ''' </summary>
    Private Sub sickDateList(ByVal nWeibgu As String, ByVal Symd As String, ByVal Eymd As String, _
                                ByVal nProcess As String, ByVal nTerm As String)

        Dim Rs As DataTable = Nothing

        Dim SQL As String = ""


        Dim mInstrOrder As modEMRGallevel.InstrOrderRecord
        Dim Row As Integer

        With sprList.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 0
        End With

        Try
            ' Keeps orders whose io_ymd..io_lymd span overlaps Symd..Eymd; e.g. for
            ' 20240301–20240310 an order running 20240225–20240302 passes. Inpatients must also be
            ' admitted by Eymd and have a blank it_teymd or one on or after Symd.
            If Trim(nWeibgu) = "1" Then
                SQL = " SELECT * FROM instrorder, it "
                SQL = SQL & " WHERE io_chart = it_chart "
                SQL = SQL & " AND io_weibgu = '" & nWeibgu & "' "
                SQL = SQL & " AND io_ymd <= '" & Eymd & "' "
                SQL = SQL & " AND io_lymd >= '" & Symd & "' "
                SQL = SQL & " AND it_ibymd <= '" & Eymd & "' "
                SQL = SQL & " AND ( it_teymd = '' OR ( it_teymd <> '' AND it_teymd >= '" & Symd & "' )) "
            Else
                SQL = " SELECT * FROM instrorder "
                SQL = SQL & " WHERE io_weibgu = '" & nWeibgu & "' "
                SQL = SQL & " AND io_ymd <= '" & Eymd & "' "
                SQL = SQL & " AND io_lymd >= '" & Symd & "' "
            End If

            Select Case Trim(nProcess)
                Case "1"
                    SQL = SQL & " AND io_etc1 <> '' "
                Case "2"
                    SQL = SQL & " AND io_etc1 = '' "
            End Select

            ' Rows whose io_dc is '1' are never listed.
            SQL = SQL & " AND io_dc <> '1' "

            ' The ward the form was opened for keeps only its rooms, as in PtPatientStastics.
            Dim stationSql As String = ""
            If Trim(bDong) <> "" Then stationSql = stationSeek(bDong)
            If Trim(stationSql) <> "" Then
                SQL = SQL & " AND LEFT(io_bscode, 3) IN ( " & stationSql & " ) "
            End If

            ' io_auto is the key shown in column 11 and later used by mnuSickDate to update the
            ' row.
            SQL = SQL & " ORDER BY io_auto ASC "

            Rs = cspModCommon.modCommon.My_SELECT(cspModCommon.modCommon.myCon, SQL, cspModCommon.modCommon.WSREC.DBDir)
        Catch ex As Exception
            ' On any failure the SQL is logged and the grid stays empty.
            cspModCommon.modCommon.ErrLog2(SQL, True)
            Return
        End Try

        If Rs.Rows.Count = 0 Then
            Rs = Nothing
            Return
        End If

        Row = -1
        With sprList.ActiveSheet

            For Each Rw As DataRow In Rs.Rows

                ' Each row is reread by io_auto into mInstrOrder. The it_ columns exist only in
                ' the joined inpatient query, so they are copied in only when Weibgu is "1".
                Call modEMRMulri.InstrOrderReadFromAuto(CDbl(Rw.Item("io_auto")), mInstrOrder, "")

                If Trim(mInstrOrder.Weibgu) = "1" Then
                    mInstrOrder.Ibymd = Trim(Rw.Item("it_ibymd") & "")
                    mInstrOrder.Teymd = Trim(Rw.Item("it_teymd") & "")
                    mInstrOrder.itGubun = Trim(Rw.Item("it_gubun") & "")
                End If

                Row = Row + 1
                ' The sheet grows one row per record, so its row count always equals the number of
                ' rows filled.
                .RowCount = Row + 1
                .Cells(Row, 0).Value = mInstrOrder.Chart
                .Cells(Row, 1).Value = mInstrOrder.Suname
                .Cells(Row, 2).Value = mInstrOrder.Sex
                .Cells(Row, 3).Value = mInstrOrder.Age

                .Cells(Row, 4).Value = ""
                If Not mInstrOrder.bsCode = "" Then
                    ' Splits the code 3/4/2; e.g. "301123401" shows as "301/1234/01".
                    .Cells(Row, 4).Value = Strings.Left(mInstrOrder.bsCode, 3) & "/" & Mid(mInstrOrder.bsCode, 4, 4) & "/" & Mid(mInstrOrder.bsCode, 8, 2)
                End If

                .Cells(Row, 5).Value = ""
                If Not mInstrOrder.Etc1 = "" Then
                    'xxxx-yy-zz
                    .Cells(Row, 5).Value = Format(Val(mInstrOrder.Etc1), "0000-00-00")
                End If

                .Cells(Row, 6).Value = ""
                If Not mInstrOrder.Ibymd = "" Then
                    'xxxx-yy-zz
                    .Cells(Row, 6).Value = Format(Val(mInstrOrder.Ibymd), "0000-00-00")
                End If

                .Cells(Row, 7).Value = ""
                If Not mInstrOrder.Ymd = "" Then
                    'xxxx-yy-zz
                    .Cells(Row, 7).Value = Format(Val(mInstrOrder.Ymd), "0000-00-00")
                End If

                .Cells(Row, 8).Value = ""
                If Not mInstrOrder.Lymd = "" Then
                    'xxxx-yy-zz
                    .Cells(Row, 8).Value = Format(Val(mInstrOrder.Lymd), "0000-00-00")
                End If

                .Cells(Row, 9).Value = mInstrOrder.Orders

                .Cells(Row, 10).Value = mInstrOrder.Progress

                ' This hidden-key column is what mnuSickDate checks; a non-numeric or zero value
                ' stops the edit.
                .Cells(Row, 11).Value = mInstrOrder.Auto

                ' Fits each row's height to its content, such as long order text.
                .SetRowHeight(Row, CInt(.GetPreferredRowHeight(Row)))


            Next
        End With

        Rs = Nothing

    End Sub


    ''' <summary>
    ''' prtDialog True (cmdPrinter) shows the printer dialog; False (cmdPrint) prints directly.
    ''' </summary>
    Private Sub SpreadToPrint(Optional ByVal prtDialog As Boolean = False)

        If Trim(mUsrR.aPrint) <> "1" Then
            cspModCommon.modCommon.Msg(mUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbNewLine & vbNewLine _
                                       & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If


        Dim RowEnd As Integer = sprList.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
        ' -1 means no cell holds data, so nothing is printed.
        If RowEnd = -1 Then Return

        Dim pDateTime As String
        Dim pTerm As String
        Dim pTitle As String
        Dim pProcess As String

        pDateTime = Format(Date.Now, "yyyy-MM-dd")
        pTerm = Format(dtpSymd.Value, "yyyy년 MM월 dd일") & " ~ " & Format(dtpEymd.Value, "yyyy년 MM월 dd일")
        pTitle = "발 병 일 자 리 스 트"
        pProcess = "전체"
        If optProcess1.Checked = True Then pProcess = "등록"
        If optProcess2.Checked = True Then pProcess = "미등록"

        With sprList.ActiveSheet.PrintInfo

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
            .Centering = FarPoint.Win.Spread.Centering.Horizontal

            Dim rules As New FarPoint.Win.Spread.SmartPrintRulesCollection()
            ' Smart print may shrink the sheet from 100% down to 30% in 1% steps so it fits one
            ' page wide. The 1000-page height leaves the page count driven by the rows.
            rules.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1.0F, 0.3F, 0.01F))
            .SmartPrintRules = rules
            .SmartPrintRules = rules

            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000

            .UseSmartPrint = True

            '각 머리말, 꼬리말에 대한 폰트 정보를 포함시킴
            Dim header As String = "/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1" '폰트 정보
            Dim footer As String = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2" '폰트 정보

            ' In the spread header codes, /c, /l and /r align text, /f1 and /f2 pick the fonts
            ' defined above, /p and /pc give the page number and count, and /n breaks the line.
            Dim hdFont As String = "/c" & header & "/f1" & pTitle & "/n " & "/n " '가운데 
            Dim ftlFont As String = "/l" & footer & "/f2출력일자 : " & pDateTime & "/c기간 : " & pTerm & "            발병일자등록여부 : " & pProcess & "/rPage: /p///pc/n " '왼쪽에 "출력일자", 중간에 "출력기간", 오른쪽에 페이지정보
            .Header = hdFont & ftlFont

            .PrintType = FarPoint.Win.Spread.PrintType.All
            .ShowPrintDialog = prtDialog
            sprList.PrintSheet(0)

        End With


    End Sub


    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click
        Call cspModComSpread.modComSpread.SaveExcel("발병일자리스트", sprList, True)
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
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

    Private Sub mnuSickDate_Click(sender As Object, e As EventArgs) Handles mnuSickDate.Click
        Dim Row As Long
        Dim Auto As Double
        Dim sickDate As String
        Dim suName As String

        Dim sql As String = ""

        With sprList.ActiveSheet

            ' With no data rows, column 11 reads as non-numeric, Auto stays 0 and the handler
            ' returns.
            Row = .ActiveRowIndex
            suName = Trim(.GetText(CInt(Row), 1))
            sickDate = Replace(.GetText(CInt(Row), 5), "-", "")


            Auto = 0
            If IsNumeric(.GetText(CInt(Row), 11)) Then Auto = CDbl(.GetText(CInt(Row), 11))
            If Auto = 0 Then Return

        End With

        ' A blank or invalid stored date seeds the input box with today's date instead.
        If Not IsDate(Format(Val(sickDate), "0000-00-00")) Then
            sickDate = Format(DateTime.Now, "yyyy-MM-dd")
        End If

        sickDate = InputBox(suName & "님의 발병일자를 입력하세요.!!" & vbNewLine _
                            & vbNewLine & " 날짜형식(yyyy-mm-dd)으로 등록하세요." _
                            & vbNewLine & vbNewLine & "   Ex) 2012-03-01", "발병일자등록", sickDate)

        ' Dashes are removed so io_etc1 is stored as yyyyMMdd. A cancelled input box returns "",
        ' which masks to "0000-00-00", fails IsDate and shows the error message.
        sickDate = Replace(sickDate, "-", "")

        If Not IsDate(Format(Val(sickDate), "0000-00-00")) Then
            cspModCommon.modCommon.Msg("발병일자를 정확히 입력하세요.!!", MessageBoxButtons.OK, 1, "")
            Return
        End If

        Try

            sql = " UPDATE instrorder SET "
            ' Backslashes and single quotes are doubled so the value stays inside the string
            ' literal of this MySQL-style statement.
            sql = sql & " io_etc1 = '" & Replace(Replace(sickDate, "\", "\\"), "'", "''") & "', "
            sql = sql & " io_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
            sql = sql & " io_upuser = '" & mUsrR.ID & "', "
            ' The update time and user are set, and io_upcert is cleared.
            sql = sql & " io_upcert = '' "
            sql = sql & " WHERE io_auto = " & CStr(Auto) & " "
            cspModCommon.modCommon.My_EXECUTE(cspModCommon.modCommon.myCon, sql, cspModCommon.modCommon.WSREC.DBDir)

        Catch ex As Exception
            cspModCommon.modCommon.ErrLog2(sql, True)
            Return
        End Try

        With sprList.ActiveSheet

            ' Only this cell is refreshed, with no requery, so the row stays visible even if the
            ' "2" filter would now exclude it.
            .Cells(CInt(Row), 5).Value = ""
            If Not sickDate = "" Then
                'xxxx-yy-zz
                .Cells(CInt(Row), 5).Value = Format(Val(sickDate), "0000-00-00")
            End If

        End With


    End Sub
End Class
