' Shows schedule entries from the ptschedule table on a two-sheet spread grid: sheet 0 lays out a
' date range as four-column day blocks, and sheet 1 lays out one day by type columns. ListLoad
' checks read permission and reads the filter combos. It then builds columns (DateSetting or
' etcLoad), builds time-slot rows from labbase (TimeSetting), and queries ptschedule
' (ScheduleLoad0 or ScheduleLoad1), which passes the table to ViewSpread. ViewSpread finds each
' record's column with colSeek or colSeek1 and a free row in its slot with rowSeek, which inserts
' rows when a slot is full, and RowHeaderSpan then merges the headers of rows in the same slot.
' Row Tags hold "start/end" slot times and block-first column Tags hold the date or type key, so
' that setup must run before entries are placed. Printing and Excel export work on whatever the
' grid currently holds.
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports cspModCommon.modCommon
Imports cspModCommon
Imports cspModComSpread

Public Class FrmPtSchedules
    ''' <summary>
    ''' Read and PrintExcel permission checks go through this repository, built in the constructor
    ''' for the current user and the unit named in its second argument.
    ''' </summary>
    Private _authRepository As AuthNewRepository

    ''' <summary>
    ''' The user record given to the constructor; its Bu, ID and Name drive the center and operator
    ''' defaults in Load and the window title.
    ''' </summary>
    Private _mUsrR As cspVarSetup.clsVarSetup.userRecord

    ''' <summary>
    ''' Sets the default range to today through one month ahead and empties both sheets, so nothing
    ''' shows until a search builds columns and rows.
    ''' </summary>
    Sub New(ByVal mUsrR As cspVarSetup.clsVarSetup.userRecord)
        InitializeComponent()
        Call SpreadSetCursor(Me)
        _mUsrR = mUsrR
        Me.dtpSymd.Value = Date.Now
        Me.dtpEymd.Value = Date.Now.AddMonths(1)
        Me.sprSchedule.Sheets(0).RowCount = 0
        Me.sprSchedule.Sheets(1).RowCount = 0
        Me.sprSchedule.Sheets(0).ColumnCount = 0
        Me.sprSchedule.Sheets(1).ColumnCount = 0

        _authRepository = New AuthNewRepository(_mUsrR, "물리치료실")
    End Sub

    ''' <summary>
    ''' Fills the base and center combos. For users whose Bu trims to "04", the operator is preset
    ''' and the center comes from the user's own base value; for other users the first center is
    ''' chosen, or the combo is disabled when it has no items.
    ''' </summary>
    Private Sub FrmPtSchedule_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call mybaseComboSet(cmbBase, 0)
        Call mybaseComboSet(cmbCenter, "4", "", False)
        If Trim(_mUsrR.Bu) = "04" Then
            ' The "Name / ID" form matters: ListLoad takes the operator ID as the part after "/".
            cmbOperator.Text = _mUsrR.Name & " / " & _mUsrR.ID & ""
            ' The center code is the user's lb_etc2 value in base group "3", and its name comes
            ' from group "4"; an empty name falls back to "전체", which the queries treat as no
            ' center filter.
            Dim nCenter = baseValueSeek("3", _mUsrR.ID, "lb_etc2")
            Dim nCenterName = baseNameSeek("4", nCenter)

            If Trim(nCenterName) = "" Then
                cmbCenter.Text = "전체"
            Else
                ' The "code | name" form lets ListLoad recover the code with a '|' split.
                cmbCenter.Text = nCenter & " | " & nCenterName
            End If


        Else
            If cmbCenter.Items.Count = 0 Then
                cmbCenter.Enabled = False
            Else
                cmbCenter.SelectedIndex = 0
            End If
        End If
        Me.Text = "물리치료스케줄현황" & "[" & _mUsrR.ID & "-" & _mUsrR.Name & "]"

    End Sub

    Private Sub cmbBase_Enter(sender As Object, e As EventArgs) Handles cmbBase.Enter
        ' Rebuilt on every focus, so the list reflects current base data rather than what was
        ' loaded with the form.
        Call mybaseComboSet(cmbBase, 0)
    End Sub

    ''' <summary>
    ''' Rebuilds the operator list on every focus for the current start date, so the operators
    ''' offered follow the chosen date.
    ''' </summary>
    Private Sub cmbOperator_Enter(sender As Object, e As EventArgs) Handles cmbOperator.Enter
        Dim sCenter, sTemp, sOperator As String
        sOperator = ""
        sCenter = cmbCenter.Text
        Call GetComboValue(sCenter, sTemp, sOperator, "/")
        Call OpComboSet(cmbOperator, Format(dtpSymd.Value, "yyyyMMdd"), True, sOperator)
    End Sub

    ''' <summary>
    ''' Returns "" for Nothing so callers can concatenate freely; otherwise MySqlHelper.EscapeString
    ''' escapes characters that are special inside MySQL string literals, since every filter here is
    ''' placed between single quotes.
    ''' </summary>
    Private Function SqlEscape(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Prints the active sheet. It returns silently without PrintExcel permission or when the sheet
    ''' has no rows. cmdPrinter passes True to show the print dialog; cmdPrint prints straight away.
    ''' </summary>
    Private Sub SpreadToPrint(Optional ByVal prtDialog As Boolean = False)

        If _authRepository.IsPermission(AuthType.PrintExcel) = False Then Exit Sub

        Dim sTitle, sOKdate, sDate, sHead, sBogen As String
        Dim Base, [Operator] As String
        Dim sCenterName As String = "", sFont As String
        If sprSchedule.ActiveSheet.RowCount = 0 Then
            Exit Sub
        End If

        sOKdate = Format(Date.Now, "yyyy-MM-dd")
        sDate = Format(dtpSymd.Value, "yyyy년 MM월 dd일") & " ~ " & Format(dtpEymd.Value, "yyyy년 MM월 dd일")
        sTitle = "물리치료스케줄현황"
        ' Only the first 20 characters of the operator text are used; blank becomes "전체" for the
        ' header.
        [Operator] = Trim(Microsoft.VisualBasic.Left(cmbOperator.Text, 20))
        If Trim([Operator]) = "" Then [Operator] = "전체"
        ' Mid(..., 11) drops the first ten characters of the combo text, so the header shows only
        ' the part after the fixed-width code prefix; the center name is taken only when the first
        ' two characters are not blank.
        Base = Trim(Microsoft.VisualBasic.Mid(cmbBase.Text, 11))

        If Trim(Microsoft.VisualBasic.Left(cmbCenter.Text, 2)) <> "" Then sCenterName = Trim(Microsoft.VisualBasic.Mid(cmbCenter.Text, 11))

        With sprSchedule.ActiveSheet.PrintInfo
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
            .Centering = Centering.Horizontal
            Dim rules As FarPoint.Win.Spread.SmartPrintRulesCollection = New FarPoint.Win.Spread.SmartPrintRulesCollection()
            ' The ScaleRule starts at full size and shrinks in 1% steps down to 30% until the
            ' sheet fits the one page width set below.
            rules.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.Width, 1F, 0.3F, 0.01F))
            .SmartPrintRules = rules
            .SmartPrintRules = rules
            .SmartPrintPagesWide = 1
            ' With chk1Page checked the whole sheet is squeezed onto one page; otherwise up to
            ' 1000 pages tall are allowed.
            .SmartPrintPagesTall = IIf(Me.chk1Page.Checked = True, 1, 1000)
            .UseSmartPrint = True
            ' In these header codes, /fn, /fz, /fb, /fi, /fu and /fk set name, size, bold, italic,
            ' underline and strikeout, and /fs1 or /fs2 save the font under that number for /f1 or
            ' /f2 to recall. /l, /c and /r start the left, centered and right parts; /p and /pc
            ' give page number and page count; /n breaks the line.
            sFont = "/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1"
            sHead = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2"
            sBogen = "/c" & sFont & "/f1" & sTitle & "/n /n "
            sOKdate = "/l" & sHead & "/f2출력일자 : " & sOKdate & "/c" & "기간 : " & sDate & "    치료센터 : " & sCenterName & "     " & "담당자 : " & [Operator] & "     " & "종류 : " & Base & "/r" & "Page: /p///pc" & "/n "
            .Header = sBogen & sOKdate
            .PrintType = FarPoint.Win.Spread.PrintType.All
            .ShowPrintDialog = prtDialog
            sprSchedule.PrintSheet(sprSchedule.ActiveSheetIndex)

        End With
    End Sub

    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click
        SaveExcel("물리치료스케줄현황", sprSchedule, True)
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Disposing closes the form.
        Me.Dispose()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        SpreadToPrint()
    End Sub

    Private Sub cmdPrinter_Click(sender As Object, e As EventArgs) Handles cmdPrinter.Click
        SpreadToPrint(True)
    End Sub

    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        ListLoad()
    End Sub

    ''' <summary>
    ''' The active sheet picks the layout: sheet 1 shows types for the start date only, and sheet 0
    ''' shows every day from start to end. yyyyMMdd strings sort like dates, so the string
    ''' comparison below catches a reversed range.
    ''' </summary>
    Private Sub ListLoad()
        If _authRepository.IsPermission(AuthType.Read) = False Then Exit Sub

        Dim sYmd1 As String = Format(dtpSymd.Value, "yyyyMMdd")
        Dim sYmd2 As String = Format(dtpEymd.Value, "yyyyMMdd")

        If sYmd1 > sYmd2 Then
            Msg("시작일자가 종료일자보다 큽니다.!!")
            Exit Sub
        End If

        Dim Base As String = ""
        Dim base_name As String = ""
        Dim center_name As String = ""
        Dim operator_name As String = ""
        ' Base gets the code before '|' and base_name the text after it; a blank code means all
        ' bases and is passed as "전체".
        Call GetComboValue(cmbBase.Text, Base, base_name, "|")
        If Trim(Base) = "" Then Base = "전체"

        Dim sCenter As String = cmbCenter.Text
        ' Only the code part of the center is kept for the ps_center filter.
        Call GetComboValue(sCenter, center_name, Nothing, "|")
        If Trim(center_name) = "" Then
            '-- 전체
            center_name = "전체"
        End If

        ' The operator ID is the part after "/"; blank leaves the queries unfiltered by operator.
        Call GetComboValue(cmbOperator.Text, Nothing, operator_name, "/")

        If Trim(center_name) = "" Then
            center_name = "전체"
        End If
        ' Columns are built before TimeSetting because TimeSetting shades disabled slots up to
        ' ColumnCount - 1, and both run before the query so entries have tagged columns and rows
        ' to land in.
        If sprSchedule.ActiveSheetIndex = 1 Then    '종류별 
            Call etcLoad(Base, operator_name)
            ' With no slots defined for the base, the message is shown and the grid keeps only its
            ' columns.
            If TimeSetting(Base, 1) = False Then Msg(base_name & " 실시시간이 등록되지 않았습니다.!!") : Exit Sub
            Call ScheduleLoad1(dtpSymd.Value, Base, operator_name, center_name)
        Else
            DateSetting(dtpSymd.Value, dtpEymd.Value, operator_name)
            If TimeSetting(Base, 0) = False Then Msg(base_name & " 실시시간이 등록되지 않았습니다.!!") : Exit Sub

            Call ScheduleLoad0(dtpSymd.Value, dtpEymd.Value, Base, operator_name, center_name)
        End If
    End Sub

    ''' <summary>
    ''' Reads entries dated between the two days inclusive, leaving out rows whose ps_dc is '1'. The
    ''' sort by day, then start and end time, decides which entry takes the first row of a slot and
    ''' which push extra rows. An empty result leaves the prepared grid without entries.
    ''' </summary>
    Private Sub ScheduleLoad0(sDate As Date, eDate As Date, Base As String, nOperator As String, ptCenter As String)

        Dim sSQL As String = " SELECT * FROM ptschedule "
        sSQL &= " WHERE ps_ymd >= '" & Format(sDate, "yyyyMMdd") & "' "
        sSQL &= " AND ps_ymd <= '" & Format(eDate, "yyyyMMdd") & "' "
        If Trim(ptCenter) <> "전체" Then
            sSQL &= " AND ps_center = '" & SqlEscape(ptCenter) & "' "
        End If

        If Trim(Base) <> "전체" Then
            sSQL &= " AND ps_base = '" & SqlEscape(Base) & "' "
        End If

        If Trim(nOperator) <> "" Then
            sSQL &= " AND ps_operator = '" & SqlEscape(nOperator) & "' "
        End If
        sSQL &= " AND ps_dc <> '1' "
        sSQL &= " ORDER BY ps_ymd ASC, ps_stime ASC, ps_etime ASC, ps_iolauto ASC, ps_dup ASC "

        Dim dt As DataTable = My_SELECT(myCon, sSQL, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        End If
        If dt.Rows.Count > 0 Then
            Call ViewSpread(dt, 0)
        End If
        dt.Dispose()
    End Sub
    ''' <summary>
    ''' Scans the active sheet top to bottom and groups consecutive rows with the same slot Tag.
    ''' Each group longer than one row gets both row-header columns merged. Example: tags 0900/0930,
    ''' 0900/0930, 0930/1000 merge rows 0–1 (span 2), and row 2 stays alone. The last group is
    ''' closed after the loop because no key change follows it.
    ''' </summary>
    Private Sub RowHeaderSpan()
        '-- 행머지
        Dim sTemp1, sTemp2 As String
        Dim sBegin, sColCount, i As Integer
        sTemp2 = ""

        With sprSchedule.ActiveSheet
            For i = 0 To .RowCount - 1
                sTemp1 = Trim(.Rows(i).Tag)
                Dim sStime As String = ""
                Dim sEtime As String = ""
                Call GetComboValue(sTemp1, sStime, sEtime, "/")
                Dim sKey As String = sStime & sEtime
                If sTemp2 <> sKey Then
                    ' sColCount counts rows in the current group, not columns.
                    If sColCount > 1 Then
                        .AddRowHeaderSpanCell(sBegin, 0, sColCount, 1)
                        .AddRowHeaderSpanCell(sBegin, 1, sColCount, 1)
                    End If
                    sBegin = i
                    sColCount = 1
                    sTemp2 = sKey
                Else
                    sColCount = sColCount + 1
                End If
            Next

            If sColCount > 1 Then
                .AddRowHeaderSpanCell(sBegin, 0, sColCount, 1)
                .AddRowHeaderSpanCell(sBegin, 1, sColCount, 1)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Matches a yyyyMMdd date against the Tags on sheet 0; DateSetting tags only the first column
    ''' of each day block, so the result is that block's time column, or -1 when the date has no
    ''' block.
    ''' </summary>
    Private Function colSeek(ByVal tYmd As String) As Integer
        Dim i As Integer
        With sprSchedule.Sheets(0)
            For i = 0 To .ColumnCount - 1
                If tYmd = Trim(.Columns(i).Tag) Then
                    colSeek = i
                    Exit Function
                End If
            Next
        End With
        colSeek = -1
    End Function
    ''' <summary>
    ''' Searches sheet nSheet from sRow for rows whose slot holds tTime (start &lt;= tTime &lt;
    ''' end). Zero-padded four-digit times compare correctly as strings, e.g. "0915" falls in
    ''' 0900/0930. It returns the first such row whose cell in Col is empty. When the slot's last
    ''' row is occupied, it inserts a row after it with the same slot and returns that row; -1 means
    ''' no slot holds the time.
    ''' </summary>
    Private Function rowSeek(ByVal tTime As String, ByVal sRow As Integer, ByVal Col As Integer, Optional ByVal nSheet As Integer = 0) As Integer


        Dim i, yRow As Integer
        Dim sTemp1, sTemp2 As String
        Dim sStime, sEtime As String

        With sprSchedule.Sheets(nSheet)

            yRow = 0

            For i = sRow To .RowCount - 1
                sTemp1 = Trim(.Rows(i).Tag)
                sStime = "" : sEtime = ""
                Call GetComboValue(sTemp1, sStime, sEtime, "/")
                If tTime >= sStime And tTime < sEtime Then
                    If yRow = 0 Then
                        yRow = i
                    End If

                    If Trim(.Cells(i, Col).Value) = "" Then
                        rowSeek = i
                        Exit Function
                    End If

                    ' The last slot of the day is followed by no slot: it gets its new row as well.
                    sTemp2 = If(i = .RowCount - 1, "", Trim(.Rows(i + 1).Tag))
                    Dim sStime2 As String = ""
                    Dim sEtime2 As String = ""
                    Call GetComboValue(sTemp2, sStime2, sEtime2, "/")
                    ' A different start time on the next row means i is the slot's last row.
                    ' Example: rows 3 and 4 of slot 0900/0930 filled at Col, row 5 being
                    ' 0930/1000, so a new 0900/0930 row goes in at 5.
                    If sStime <> sStime2 Then

                        If i + 1 >= .RowCount - 1 Then
                            .RowCount += 1
                        End If
                        .AddRows(i + 1, 1)
                        ' Copying the slot Tag and header values lets later rowSeek calls and
                        ' RowHeaderSpan treat the new row as part of the same slot.
                        .Rows(i + 1).Tag = sStime & "/" & sEtime
                        .RowHeader.Cells(i + 1, 0).Value = sStime
                        .RowHeader.Cells(i + 1, 1).Value = sEtime

                        rowSeek = i + 1
                        Exit Function

                    End If
                End If


            Next
        End With

        rowSeek = -1
        Exit Function
    End Function

    ''' <summary>
    ''' Builds the sheet 0 columns as one four-column block (time, name, type, operator) for each
    ''' day from sDate to eDate inclusive, with the date header spanning the block. Headers of gh
    ''' holidays for site '00' and of Sundays are red, and Saturdays are blue. Example: a three-day
    ''' range gives 12 columns with blocks starting at 0, 4 and 8.
    ''' </summary>
    Private Sub DateSetting(sDate As Date, eDate As Date, Optional nOperator As String = "")
        Dim i As Integer

        Dim sSQL As String = ""
        Dim dt As DataTable
        Dim holidayList As New List(Of String)
        Dim row As DataRow
        Dim hDate As Date
        sSQL = " SELECT gh_ymd FROM gh "
        sSQL &= " WHERE gh_ymd >= '" & Format(sDate, "yyyyMMdd") & "' "
        sSQL &= " AND gh_ymd <= '" & Format(eDate, "yyyyMMdd") & "' "
        sSQL &= " AND gh_saup = '00' "

        dt = My_SELECT(myCon, sSQL, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            For Each row In dt.Rows
                holidayList.Add(Trim("" & row.Item(0) & ""))
            Next
        End If
        dt = Nothing

        ' Reassigning from the short date string drops any time part, so hDate starts on the date
        ' alone.
        sDate = sDate.ToShortDateString
        eDate = eDate.ToShortDateString

        hDate = sDate

        With sprSchedule.Sheets(0)
            While Format(hDate, "yyyyMMdd") <= Format(eDate, "yyyyMMdd")
                ' Weekday counts from Sunday by default, so 1 is Sunday and 7 is Saturday.
                Dim weekValue As Integer = Weekday(hDate)
                ' i is the block index, so the column count grows by four for each day visited.
                .ColumnCount = (i + 1) * 4
                If (Not holidayList.Contains(Format(hDate, "yyyyMMdd"))) AndAlso weekValue <> 1 Then
                    If weekValue = 7 Then  ' 날짜 설정
                        .ColumnHeader.Cells(0, i * 4).ForeColor = Color.Blue
                    End If
                Else
                    .ColumnHeader.Cells(0, i * 4).ForeColor = Color.Red

                End If

                .ColumnHeader.Cells(0, i * 4).Value = Format(hDate, "yyyy-MM-dd (ddd)")
                .AddColumnHeaderSpanCell(0, i * 4, 1, 4)
                Dim sTitle() As String = {"시간", "이름", "종류", "담당자"}
                Dim iWidth() As Integer = {80, 55, 65, 55}

                For j As Integer = 0 To UBound(sTitle)
                    .Columns(i * 4 + j).Width = iWidth(j)
                    .ColumnHeader.Cells(1, i * 4 + j).Value = sTitle(j)

                    If j = 0 Then
                        .Columns(i * 4 + j).HorizontalAlignment = CellHorizontalAlignment.Center

                    ElseIf j >= 1 And j <= 3 Then
                        .Columns(i * 4 + j).HorizontalAlignment = CellHorizontalAlignment.Left

                    End If

                    .Columns(i * 4 + j).Locked = True

                    .Columns(i * 4 + j).VerticalAlignment = CellVerticalAlignment.Top
                    .Columns(i * 4 + j).CellType = New TextCellType() With {.Multiline = True}

                    If j = UBound(sTitle) Then
                        .Columns(i * 4 + j).Border = New ComplexBorder(New ComplexBorderSide(ComplexBorderSideStyle.NoBorder, Color.Blue), New ComplexBorderSide(ComplexBorderSideStyle.NoBorder, Color.Blue), New ComplexBorderSide(ComplexBorderSideStyle.DoubleLine, Color.Blue),
                                                                New ComplexBorderSide(ComplexBorderSideStyle.NoBorder, Color.Blue), New ComplexBorderSide(ComplexBorderSideStyle.NoBorder), False, False)
                        ' When one operator is selected, every row would show the same name, so
                        ' the operator column is shrunk to width 1.
                        If Trim(nOperator) <> "" Then
                            .Columns(i * 4 + j).Width = 1
                        End If


                    End If

                Next
                ' colSeek matches this date Tag on the block's first column to place entries.
                .Columns(i * 4).Tag = Format(hDate, "yyyyMMdd") '사용날짜
                i = i + 1
                hDate = hDate.AddDays(1)

            End While

        End With


    End Sub

    ''' <summary>
    ''' Replaces the sheet's rows with the time slots stored in labbase group '2' for the base,
    ''' using code "0000" when all bases are chosen. The first four characters of lb_subcode are the
    ''' start time and the next four the end, e.g. "09000930" shows 09:00 and 09:30 and is tagged
    ''' "0900/0930". Slots whose lb_enable is "1" are shaded and locked across all current columns.
    ''' False means no slots exist and ListLoad stops.
    ''' </summary>
    Private Function TimeSetting(Base As String, Optional ByVal nSheet As Integer = 0) As Boolean
        Dim i As Integer
        sprSchedule.Sheets(nSheet).RowCount = 0
        Dim sTemp1, sTemp2, sTemp3 As String

        Dim sSQL As String = " SELECT lb_code, lb_subcode, lb_myung, lb_enable FROM labbase "
        sSQL &= " WHERE lb_index = '2' "
        sSQL &= " AND lb_code = '" & IIf(Base = "전체", "0000", SqlEscape(Base)) & "' "
        sSQL &= " ORDER BY lb_code ASC, lb_subcode ASC "

        Dim dt As DataTable = My_SELECT(myCon, sSQL, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing
            TimeSetting = False
            Exit Function
        End If

        Dim sSpd As FarPoint.Win.Spread.SheetView = sprSchedule.Sheets(nSheet)
        sSpd.RowCount = dt.Rows.Count

        For Each row As DataRow In dt.Rows
            sTemp1 = Microsoft.VisualBasic.Left(Trim("" & row("lb_subcode") & ""), 4)
            sTemp2 = Mid(Trim("" & row("lb_subcode") & ""), 5, 4)
            sTemp3 = Trim("" & row("lb_myung") & "")

            ' Val("0900") is 900, which the "00:00" pattern shows as 09:00.
            sSpd.RowHeader.Cells(i, 0).Value = Format(Val(sTemp1), "00:00")
            sSpd.RowHeader.Cells(i, 1).Value = Format(Val(sTemp2), "00:00")
            sSpd.Rows(i).Tag = sTemp1 & "/" & sTemp2

            Dim iEnable = Trim("" & row("lb_enable") & "")
            If Trim(iEnable) = "1" Then
                sSpd.Cells(i, 0, i, sSpd.ColumnCount - 1).BackColor = Color.FromArgb(CType(224, Byte), CType(248, Byte), CType(245, Byte))

                sSpd.Cells(i, 0, i, sSpd.ColumnCount - 1).Locked = True
            End If
            i = i + 1
        Next

        sSpd = Nothing
        dt = Nothing
        Return True

    End Function

    ''' <summary>
    ''' Turns each query row into a PtScheduleRecord with ptScheduleReadFromRs, keeping the query
    ''' order that ViewSpread depends on for row placement.
    ''' </summary>
    Private Function GetPsRList(ByVal dT As DataTable) As List(Of PtScheduleRecord)

        Dim list As New List(Of PtScheduleRecord)
        Dim psr As PtScheduleRecord

        For Each row As DataRow In dT.Rows
            psr = New PtScheduleRecord
            ptScheduleReadFromRs(row, psr)
            list.Add(psr)

        Next

        Return list

    End Function

    ''' <summary>
    ''' Places each record on the active sheet; index 1 means the type layout and 0 the date layout.
    ''' When chkExceptBigup is checked, reservPass picks the class field by Yuhyung ("07" uses jbgu,
    ''' "08" uses sjgu, anything else uses bogu) and rejects classes 1, 3, 5, 6 and 8. Example:
    ''' Yuhyung "08" with sjgu "3" is skipped.
    ''' </summary>
    Private Sub ViewSpread(ByVal dT As DataTable, index As Integer)

        '직원 색깔 정하기
        Dim operatorColorRecord() As OperatorColorRecord = Nothing

        Dim exceptBigup As Boolean = chkExceptBigup.Checked

        Dim psList As List(Of PtScheduleRecord) = GetPsRList(dT)
        Dim reservPass = Function(yuhyung As String, jk As JkModel) As Boolean
                             If Not exceptBigup Then
                                 Return True
                             End If

                             Dim 예약구분 As String
                             Select Case (yuhyung)
                                 Case "07"
                                     예약구분 = jk.jbgu
                                 Case "08"
                                     예약구분 = jk.sjgu
                                 Case Else
                                     예약구분 = jk.bogu
                             End Select

                             Select Case (예약구분)
                                 Case "1", "3", "5", "6", "8"
                                     Return False
                             End Select

                             Return True

                         End Function

        Call operatorColorLoad(operatorColorRecord)

        With sprSchedule.ActiveSheet
            ' The lookup is set up once with the columns to read and the ysCode values of all
            ' records; for each record it is then told whether that record's site has kSetup11 set
            ' to "Y" before fetching the model by code and date.
            Dim jkFind As New JkData.Find()
            jkFind.SetFromQuery("jk_code, jk_ymd, jk_ycode, jk_bogu, jk_jbgu, jk_sjgu")
            jkFind.SetCodeArray(psList.Select(Function(x) x.ysCode).ToArray())
            For Each psr As PtScheduleRecord In psList
                Dim 비급여제외 As Boolean = WKSREC(Val(psr.Saup)).kSetup11 = "Y"
                jkFind.SetData(비급여제외)
                Dim jk As JkModel = jkFind.GetModel(psr.ysCode, psr.Ymd)
                If Not reservPass.Invoke(psr.Yuhyung, jk) Then
                    Continue For
                End If

                Dim sRow As Integer = -1    '시작 row
                Dim sCol As Integer = -1    '시작 col

                If index = 1 Then
                    sCol = colSeek1(psr.Base & psr.baseEtc)
                Else
                    sCol = colSeek(psr.Ymd)
                End If

                ' rowSeek always starts from row 0 of the layout's sheet; a record with no
                ' matching column or slot is left out.
                If sCol <> -1 Then sRow = rowSeek(psr.sTime, 0, sCol, index)

                If sRow = -1 Or sCol = -1 Then Continue For
                ' The operator's stored color code is read with Val and converted as an OLE color.
                Dim ColorCode As String = operatorColorSeek(psr.ptOPERATOR, operatorColorRecord)

                .Cells(sRow, sCol).Value = Format(Val(psr.sTime), "00:00") & "-" & Format(Val(psr.eTime), "00:00")
                .Cells(sRow, sCol).HorizontalAlignment = CellHorizontalAlignment.Center
                .Cells(sRow, sCol).ForeColor = Color.Blue

                ' Type blocks have three columns (time, name, operator) and date blocks have four
                ' (time, name, type, operator). The record's Auto value is put in the Tag of every
                ' cell of the entry.
                If index = 1 Then

                    .Cells(sRow, sCol + 1).Value = psr.Suname
                    .Cells(sRow, sCol + 2).Value = psr.operName
                    .Cells(sRow, sCol, sRow, sCol + 2).BackColor = System.Drawing.ColorTranslator.FromOle(Val(ColorCode))
                    .Cells(sRow, sCol, sRow, sCol + 2).Tag = psr.Auto

                Else
                    .Cells(sRow, sCol + 1).Value = psr.Suname
                    .Cells(sRow, sCol + 2).Value = psr.etcName
                    .Cells(sRow, sCol + 3).Value = psr.operName
                    .Cells(sRow, sCol, sRow, sCol + 3).BackColor = System.Drawing.ColorTranslator.FromOle(Val(ColorCode))
                    .Cells(sRow, sCol, sRow, sCol + 3).Tag = psr.Auto
                End If

                ' Entries whose Weibgu is "2" get a green bold operator cell, in whichever column
                ' the layout puts the operator.
                If Trim(psr.Weibgu) = "2" Then
                    Dim operCol As Integer = If(index = 1, sCol + 2, sCol + 3)
                    .Cells(sRow, operCol, sRow, operCol).ForeColor = Color.Green
                    .Cells(sRow, operCol, sRow, operCol).Font = New Font("돋움", 10, FontStyle.Bold)
                End If

            Next
        End With
        ' Merging runs last, after rowSeek has inserted all extra rows; it works on the active
        ' sheet, the same one filled here.
        Call RowHeaderSpan()

    End Sub

    ''' <summary>
    ''' Reads entries for the start date only, excluding ps_dc '1'. Ordering by ps_baseetc, then by
    ''' times, fixes how entries stack within each slot; an empty result leaves the grid unfilled.
    ''' </summary>
    Private Sub ScheduleLoad1(sDate As Date, Base As String, nOperator As String, ptCenter As String)
        Dim sSQL As String = " SELECT * FROM ptschedule "
        sSQL &= " WHERE ps_ymd = '" & Format(sDate, "yyyyMMdd") & "' "
        If Trim(ptCenter) <> "전체" Then
            sSQL &= " AND ps_center = '" & SqlEscape(ptCenter) & "' "
        End If

        If Trim(Base) <> "전체" Then
            sSQL &= " AND ps_base = '" & SqlEscape(Base) & "' "
        End If

        If Trim(nOperator) <> "" Then
            sSQL &= " AND ps_operator = '" & SqlEscape(nOperator) & "' "
        End If
        sSQL &= " AND ps_dc <> '1' "
        sSQL &= " ORDER BY ps_baseetc ASC, ps_stime ASC, ps_etime ASC, ps_iolauto ASC, ps_dup ASC "

        Dim dt As DataTable = My_SELECT(myCon, sSQL, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            ViewSpread(dt, 1)

        End If
        dt.Dispose()

    End Sub


    ''' <summary>
    ''' Writes time slots as cell values on sheet 1 from row sRow on, with the start time in column
    ''' 0 and the end time in column 1. A slot whose lb_enable is "1" gets one shaded cell from
    ''' column 2 to the last column showing its lb_myung text. Every third column from 1 gets a blue
    ''' double-line border. It returns False when the base has no slots or when an exception is
    ''' logged with its SQL.
    ''' </summary>
    Private Function timeLoad(ByVal Base As String, ByVal sRow As Integer) As Boolean

        Dim i As Integer
        Dim ltime As Long
        Dim sSQL, sTemp1, sTemp2, sTemp3 As String
        Dim sSpd As FarPoint.Win.Spread.SheetView
        Dim dt As DataTable = Nothing

        Dim sStarttime As String = ""

        sSQL = ""

        Dim txt As New TextCellType
        Dim CBox As New ComplexBorder(
                        New ComplexBorderSide(ComplexBorderSideStyle.NoBorder),
                        New ComplexBorderSide(ComplexBorderSideStyle.NoBorder),
                        New ComplexBorderSide(ComplexBorderSideStyle.DoubleLine, Color.Blue),
                        New ComplexBorderSide(ComplexBorderSideStyle.NoBorder),
                                                          New ComplexBorderSide(ComplexBorderSideStyle.NoBorder), False, False)


        i = sRow

        Try
            sSQL = " SELECT lb_code, lb_subcode, lb_myung, lb_enable FROM labbase "
            sSQL &= " WHERE lb_index = '2' "
            sSQL &= " AND lb_code = '" & IIf(Base = "전체", "0000", SqlEscape(Base)) & "' "
            sSQL &= " ORDER BY lb_code ASC, lb_subcode ASC "

            dt = My_SELECT(myCon, sSQL, WSREC.DBDir)

            If dt.Rows.Count = 0 Then
                dt = Nothing
                Return False
            End If

            timeLoad = True
            sSpd = sprSchedule.Sheets(1)
            sSpd.RowCount = dt.Rows.Count + sRow
            sSpd.Cells(3, 2, sSpd.RowCount - 1, sSpd.ColumnCount - 1).CellType = txt
            sSpd.Cells(3, 2, sSpd.RowCount - 1, sSpd.ColumnCount - 1).HorizontalAlignment = CellHorizontalAlignment.Left
            sSpd.Cells(3, 2, sSpd.RowCount - 1, sSpd.ColumnCount - 1).VerticalAlignment = CellVerticalAlignment.Top
            txt.WordWrap = True
            For j As Integer = 1 To sSpd.ColumnCount - 1 Step 3
                sSpd.Cells(0, j, sSpd.RowCount - 1, j).Border = CBox
            Next

            For Each row As DataRow In dt.Rows
                sTemp1 = Microsoft.VisualBasic.Left(Trim("" & row("lb_subcode") & ""), 4)
                sTemp2 = Mid(Trim("" & row("lb_subcode") & ""), 5, 4)
                sTemp3 = Trim("" & row("lb_myung") & "")
                Dim iEnable = Trim("" & row("lb_enable") & "")

                sSpd.Cells(i, 0).Value = Format(Val(sTemp1), "00:00")
                sSpd.Cells(i, 1).Value = Format(Val(sTemp2), "00:00")

                If Trim(iEnable) = "1" Then
                    '-- 사용못하는 시간
                    sSpd.AddSpanCell(i, 2, 1, sSpd.ColumnCount - 2)
                    sSpd.Cells(i, 2).CellType = txt
                    sSpd.Cells(i, 2).HorizontalAlignment = CellHorizontalAlignment.Center
                    sSpd.Cells(i, 2).Value = sTemp3
                    sSpd.Cells(i, 2).BackColor = Color.FromArgb(CType(224, Byte), CType(248, Byte), CType(245, Byte))


                End If

                ' ltime counts slots sharing the same two-digit hour and restarts at 0 when the
                ' hour changes.
                If Trim(sStarttime) <> Microsoft.VisualBasic.Left(sTemp1, 2) Then
                    ltime = 0
                    sStarttime = Microsoft.VisualBasic.Left(sTemp1, 2)
                End If
                ltime += 1

                i = i + 1
            Next

            sSpd = Nothing


        Catch ex As Exception
            Call ErrLog2(sSQL, True)
            Return False

        End Try

        dt = Nothing

    End Function

    ''' <summary>
    ''' Builds the sheet 1 columns from the labbase group '1' types that are not disabled,
    ''' optionally only those under one subcode (the base). Subcodes whose group-0 lb_etc1 value is
    ''' blank or "1" are skipped. Each kept type adds a three-column block (time, name, operator).
    ''' The top header row spans all blocks of one subcode under its name, the second row names the
    ''' type, and the third titles the columns.
    ''' </summary>
    Private Function etcLoad(ByVal inBase As String, Optional ByVal nOperator As String = "") As Boolean

        Dim dt As DataTable = Nothing
        Dim sSQL, sSubCode, sCode, sMyung, sTemp As String
        Dim nCol, nEtime, nSpanCnt As Integer
        Dim sSpd As SheetView
        Dim sBig As String = ""

        sSQL = " SELECT lb_code, lb_myung, lb_subcode FROM labbase "
        sSQL &= " WHERE lb_index = '1' "
        If Trim(inBase) <> "전체" Then
            sSQL &= " AND lb_subcode = '" & SqlEscape(inBase) & "' "
        End If
        sSQL &= " AND lb_enable <> '1' "
        sSQL &= " ORDER BY lb_subcode ASC, lb_code ASC "

        dt = My_SELECT(myCon, sSQL, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            dt = Nothing
            etcLoad = False
            Exit Function
        End If

        sSpd = sprSchedule.Sheets(1)

        For Each row As DataRow In dt.Rows
            sSubCode = Trim("" & row("lb_subcode") & "")
            sCode = Trim("" & row("lb_code") & "")
            sMyung = Trim("" & row("lb_myung") & "")
            sTemp = baseValueSeek("0", sSubCode, "lb_etc1")
            ' Jumping to NEXT_RECORD skips the nCol advance, so skipped types take no columns.
            If Trim(sTemp) = "" Or Trim(sTemp) = "1" Then GoTo NEXT_RECORD

            sSpd.ColumnCount = nCol + 3

            '-- 박스칸 만들기 
            If Trim(sBig) <> Trim(sSubCode) Then
                sSpd.ColumnHeader.Cells(0, nCol).Value = baseNameSeek("0", sSubCode)
                ' nEtime anchors the subcode's top header span at its first block, and nSpanCnt
                ' restarts for the new group.
                nEtime = nCol
                nSpanCnt = 0
                sBig = Trim(sSubCode)
            End If
            sSpd.Columns(nCol).Width = 80
            sSpd.Columns(nCol + 1).Width = 50
            sSpd.Columns(nCol + 2).Width = IIf(nOperator = "", 50, 1)
            nSpanCnt = nSpanCnt + 3

            ' The span is re-added from the same anchor with a count that grows by 3 per type.
            ' Example: two types under one subcode give spans of 3 and then 6 from column 0.
            sSpd.AddColumnHeaderSpanCell(0, nEtime, 1, nSpanCnt)


            sSpd.AddColumnHeaderSpanCell(1, nCol, 1, 3)
            ' colSeek1 matches subcode plus code against a record's Base and baseEtc joined the
            ' same way.
            sSpd.Columns(nCol).Tag = sSubCode & sCode '-- 기구 ~ 종류 tag 설정
            sSpd.ColumnHeader.Cells(1, nCol).Value = Trim(sMyung)
            sSpd.ColumnHeader.Cells(2, nCol).Value = "시간"
            sSpd.ColumnHeader.Cells(2, nCol + 1).Value = "이름"
            sSpd.ColumnHeader.Cells(2, nCol + 2).Value = "담당자"


            sSpd.Columns(nCol + 2).Border = New ComplexBorder(New ComplexBorderSide(ComplexBorderSideStyle.NoBorder, Color.Blue), New ComplexBorderSide(ComplexBorderSideStyle.NoBorder, Color.Blue), New ComplexBorderSide(ComplexBorderSideStyle.DoubleLine, Color.Blue),
                                                New ComplexBorderSide(ComplexBorderSideStyle.NoBorder, Color.Blue), New ComplexBorderSide(ComplexBorderSideStyle.NoBorder), False, False)


            nCol = nCol + 3
NEXT_RECORD:
        Next

        sSpd.ColumnHeader.Cells(0, 0, 2, sSpd.ColumnCount - 1).HorizontalAlignment = CellHorizontalAlignment.Center
        sSpd.ColumnHeader.Cells(0, 0, 2, sSpd.ColumnCount - 1).VerticalAlignment = CellVerticalAlignment.Center

        sSpd = Nothing
        dt = Nothing

        etcLoad = True
    End Function

    ''' <summary>
    ''' Steps by 3 so only the first column of each type block, the one holding the Tag, is
    ''' compared; the comparison ignores case and returns -1 when no block matches.
    ''' </summary>
    Private Function colSeek1(baseEtc As String) As Integer

        Dim i As Integer

        With sprSchedule.Sheets(1)
            For i = 0 To .ColumnCount - 1 Step 3
                If UCase(Trim(.Columns(i).Tag)) = UCase(baseEtc) Then
                    colSeek1 = i
                    Exit Function
                End If
            Next
        End With
        colSeek1 = -1
    End Function

    ''' <summary>
    ''' Sheet 1 shows a single day, so the end date is hidden while it is selected and shown again
    ''' for sheet 0.
    ''' </summary>
    Private Sub sprSchedule_SheetTabClick(sender As Object, e As SheetTabClickEventArgs) Handles sprSchedule.SheetTabClick

        ' 탭 선택에 따라서 출력일자/조회기간(일자) 유무 표시
        Select Case e.SheetTabIndex
            Case 0
                lblEymd.Visible = True
                dtpEymd.Visible = True
            Case 1
                lblEymd.Visible = False
                dtpEymd.Visible = False
        End Select

    End Sub
End Class
