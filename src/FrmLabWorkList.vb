' Shows lab work items from the blwait table for a date range as a grouped spreadsheet, and prints
' that sheet. On load the form sets both date pickers to today and fills the room combo
' (JinchalLoad) and the lab combo (ComboSet). The Start button, or the room-grouping checkbox,
' calls ListStart. ListStart checks the dates and reads the combos, then passes them to DataAdd,
' which builds the SQL, runs it and fills sprWorkList. Printing reads the sheet as it is and the
' current pickers, so a printout shows the last query with the period now in the pickers.
' LUsrR.aSelect and LUsrR.aPrint must be "1" to query and to print.
Imports FarPoint.Win.Spread.CellType
Imports System.Drawing.Printing
Imports FarPoint.Win.Spread.Model
Imports System.Runtime.InteropServices
Imports FarPoint.Win.Spread
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread

Public Class FrmLabWorkList
    Private Sub FrmLabWorkList_Disposed(sender As Object, e As EventArgs) Handles MyBase.Disposed

    End Sub

    Private Sub FrmLabWorkList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SpreadSetCursor(Me)
        dtpSymd.Value = Format(Date.Now, "yyyy-MM-dd")
        dtpEymd.Value = Format(Date.Now, "yyyy-MM-dd")

        ' The room list depends on the end date, so it is loaded only after dtpEymd has been set.
        JinchalLoad(Format(dtpEymd.Value, "yyyyMMdd"), cmbJinchal, "")

        Me.Text = "일자별 Work List【 " & LUsrR.ID & "-" & LUsrR.Name & " 】"

        ComboSet()

    End Sub

    ''' <summary>
    ''' Each lab entry is the code padded to 10 characters, a space, then the name, and ListStart
    ''' reads the text at fixed positions in that layout.
    ''' </summary>
    Private Sub ComboSet()

        Dim SQL As String = ""
        Dim dt As DataTable = Nothing

        Dim sCode As String

        cmbLabs.Items.Clear()

        ' "00" is the sentinel for all labs, which DataAdd recognises and ListStart also produces.
        sCode = "00"
        cmbLabs.Items.Add(LSet(sCode, 10) & " 전  체")

        Try

            SQL = " SELECT lb_code, lb_myung FROM labbase "
            SQL = SQL & " WHERE lb_index = 'A' "
            SQL = SQL & " ORDER BY lb_code ASC "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        If dt.Rows.Count > 0 Then

            For Each dr As DataRow In dt.Rows

                sCode = Trim(dr("lb_code") & "")

                ' Rows with a blank code are dropped, so they cannot collide with the all entry.
                If Trim(sCode) <> "" Then
                    cmbLabs.Items.Add(LSet(sCode, 10) & " " & Trim(dr("lb_myung") & ""))
                End If

            Next

        End If

        dt = Nothing
        cmbLabs.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' The literal "00" for SJinchal or sLabs turns that filter off. The default empty sLabs is not
    ''' "00", so it adds LIKE '%%', which matches any non-null bw_midcode.
    ''' </summary>
    Private Sub DataAdd(ByVal Symd As String, ByVal Eymd As String, ByVal SJinchal As String, ByVal JinCheck As Boolean, Optional sLabs As String = "")

        Dim dt As DataTable = Nothing
        Dim SQL As String = ""

        Dim i As Integer

        Dim bw_ymd As String
        Dim bw_key As String
        Dim bw_vcode As String
        Dim bw_chart As String
        Dim bw_ibgb As String
        Dim bw_jinchal As String
        Dim bw_jinchalMyung As String
        Dim bw_jindate As String
        Dim bw_barno As String
        Dim bw_sampletype As String
        Dim bw_labs As String
        Dim bw_midcode As String
        Dim bw_suname As String
        Dim bw_sex As String
        Dim bw_nai As String

        Dim iLoop As Integer

        Dim Key_Reg() As String

        Dim H_bw_ymd As String = ""

        Dim H_bw_ibgb As String = ""
        Dim H_bw_jinchal As String = ""
        Dim H_bw_chart As String = ""
        Dim H_bw_vcode As String = ""

        ' The grid is cleared first, so an empty result leaves an empty sheet.
        sprWorkList.ActiveSheet.RowCount = 0

        SQL = " SELECT * "
        ' The MID offsets assume bw_key is eight comma-separated fields of fixed widths. The first
        ' field is 2 characters, then inpatient flag at 4, chart at 6–13, type at 15–16, room at
        ' 18–19 and visit date at 21–28. For inpatient keys the subquery takes the latest bsh row
        ' for that chart whose bsh_ymd and bsh_ibymd are on or before the visit date.
        SQL = SQL & ", CASE WHEN MID(bw_key,4,1) = '1' THEN (SELECT bsh_bscode FROM bsh WHERE bsh_chart = MID(bw_key,6,8) AND bsh_ymd <= MID(bw_key,21,8) AND bsh_ibymd <= MID(bw_key,21,8) ORDER BY bsh_ymd DESC LIMIT 1) ELSE '' END bscode"
        SQL = SQL & " FROM blwait "

        ' Backslashes are doubled before quotes are doubled, so an input ending in a backslash
        ' cannot consume the closing quote of the literal.
        SQL = SQL & " WHERE bw_ymd >= '" & Replace(Replace(Symd, "\", "\\"), "'", "''") & "' "
        SQL = SQL & " AND bw_ymd <= '" & Replace(Replace(Eymd, "\", "\\"), "'", "''") & "' "

        If Trim(SJinchal) <> "00" Then

            ' Positions 18–19 of the key are the same field as Key_Reg(4).
            SQL = SQL & " AND MID(bw_key, 18, 2) = '" & Replace(Replace(SJinchal, "\", "\\"), "'", "''") & "' "

        End If

        If Trim(sLabs) <> "00" Then

            SQL = SQL & " AND bw_midcode LIKE '%" & Replace(Replace(sLabs, "\", "\\"), "'", "''") & "%' "

        End If

        ' With grouping on, room sorts before chart, so each room's rows are together and its name
        ' appears once per group. Without it, rows sort by chart and the room name reappears
        ' whenever it changes.
        If Trim(JinCheck) Then

            SQL = SQL & " ORDER BY bw_ymd ASC, MID(bw_key, 4, 1) ASC, MID(bw_key, 18, 2) ASC, "
            SQL = SQL & " MID(bw_key, 6, 8) ASC, MID(bw_key, 15, 2) ASC, bw_barno ASC "

        Else

            SQL = SQL & " ORDER BY bw_ymd ASC, MID(bw_key, 4, 1) ASC, "
            SQL = SQL & " MID(bw_key, 6, 8) ASC, MID(bw_key, 15, 2) ASC, bw_barno ASC "

        End If


        dt = My_SELECT(myCon, SQL, WSREC.DBDir)


        If dt.Rows.Count = 0 Then
            dt.Dispose()
            Exit Sub
        End If

        With sprWorkList.ActiveSheet

            iLoop = dt.Rows.Count
            .RowCount = iLoop + 1
            i = -1

            For Each dr As DataRow In dt.Rows

                bw_ymd = Trim(dr("bw_ymd") & "")

                bw_key = Trim(dr("bw_key") & "")
                Key_Reg = Split(bw_key, ",")
                ' A key is used only if it is non-blank and splits into exactly eight fields
                ' (UBound 7). Otherwise the row is skipped.
                If Not (Trim(bw_key) = "" Or Not (UBound(Key_Reg) = 7)) Then

                    bw_ibgb = Trim(Key_Reg(1))
                    bw_chart = Trim(Key_Reg(2))
                    bw_vcode = Trim(Key_Reg(3))
                    bw_jinchal = Trim(Key_Reg(4))
                    bw_jindate = Trim(Key_Reg(5))

                    bw_suname = Trim(dr("bw_suname") & "")
                    bw_sex = Trim(dr("bw_sex") & "")
                    bw_nai = Trim(dr("bw_nai") & "")

                    bw_barno = Trim(dr("bw_barno") & "")
                    bw_sampletype = Trim(dr("bw_sampletype") & "")
                    bw_labs = Trim(dr("bw_labs") & "")
                    bw_midcode = Trim(dr("bw_midcode") & "")

                    Dim bw_bscode As String = Trim(dr("bscode") & "")

                    i = i + 1

                    ' Each level writes its cell only when its value changes, and it clears every
                    ' holder below it so those levels are written again. For example, two rows
                    ' with the same date, type, room, chart and vcode put only the sample columns
                    ' on the second row.
                    If Not (Trim(H_bw_ymd) = Trim(bw_ymd)) Then
                        .Cells(i, .Columns("일자").Index).Value = vbFormat(bw_ymd, "0000-00-00")
                        H_bw_ymd = Trim(bw_ymd)
                        H_bw_ibgb = ""
                        H_bw_jinchal = ""
                        H_bw_chart = ""
                        H_bw_vcode = ""
                    End If

                    If Not (Trim(H_bw_ibgb) = Trim(bw_ibgb)) Then

                        If (Trim(bw_ibgb) = "1") Then
                            .Cells(i, .Columns("외/입").Index).Value = "입원"
                        Else
                            .Cells(i, .Columns("외/입").Index).Value = "외래"
                        End If

                        H_bw_ibgb = Trim(bw_ibgb)
                        H_bw_jinchal = ""
                        H_bw_chart = ""
                        H_bw_vcode = ""
                    End If

                    If Not (Trim(H_bw_jinchal) = Trim(bw_jinchal)) Then

                        ' The room name is looked up with the visit date from the key, not with
                        ' bw_ymd.
                        bw_jinchalMyung = jinchalMyungSeek(bw_jinchal, bw_jindate, "")
                        .Cells(i, .Columns("진료실").Index).Value = Trim(bw_jinchalMyung)

                        H_bw_jinchal = Trim(bw_jinchal)
                        H_bw_chart = ""
                        H_bw_vcode = ""
                    End If

                    If Not (Trim(H_bw_chart) = Trim(bw_chart)) Then
                        .Cells(i, .Columns("차트번호").Index).Value = Trim(bw_chart)
                        H_bw_chart = Trim(bw_chart)
                        H_bw_vcode = ""
                    End If


                    ' Patient name, sex, age and bed appear once per chart/type group, on its
                    ' first row.
                    If Not (Trim(H_bw_vcode) = Trim(bw_vcode)) Then

                        .Cells(i, .Columns("유형").Index).Value = CodeMyungSeek("유형", bw_vcode, False, "", False)
                        .Cells(i, .Columns("수진자명").Index).Value = Trim(bw_suname)
                        .Cells(i, .Columns("성").Index).Value = Trim(bw_sex)
                        .Cells(i, .Columns("나이").Index).Value = Val(bw_nai)

                        ' A bed code is split 3/4/2, so "ABC1234XY" shows as "ABC/1234/XY". An
                        ' outpatient's bscode is empty, so the cell stays blank.
                        .Cells(i, .Columns("병실").Index).Value = If(bw_bscode = "", "", Strings.Left(bw_bscode, 3) & "/" & Mid(bw_bscode, 4, 4) & "/" & Mid(bw_bscode, 8, 2))

                        H_bw_vcode = Trim(bw_vcode)

                    End If

                    .Cells(i, .Columns("Sample NO").Index).Value = Trim(bw_barno)
                    .Cells(i, .Columns("검체").Index).Value = bw_sampletype
                    .Cells(i, .Columns("검사종류").Index).Value = bw_labs
                    .Cells(i, .Columns("검사분류").Index).Value = bw_midcode


                End If


            Next

            .RowCount = i + 1

        End With

        dt.Dispose()

    End Sub

    Private Sub ListStart()
        Dim Symd As String
        Dim Eymd As String
        Dim SJinchal As String
        Dim JinCheck As Boolean
        Dim DLabs As String

        Symd = Format(dtpSymd.Value, "yyyyMMdd")
        Eymd = Format(dtpEymd.Value, "yyyyMMdd")

        ' The yyyyMMdd text is reshaped to 0000-00-00 so that IsDate can check it.
        If Not IsDate(vbFormat(Symd, "0000-00-00")) Then
            Msg("시작일자 형식이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            dtpSymd.Focus()
            Exit Sub
        End If

        If Not IsDate(vbFormat(Eymd, "0000-00-00")) Then
            Msg("종료일자 형식이 잘 못되었습니다.!!", MessageBoxButtons.OK, 1, "")
            dtpEymd.Focus()
            Exit Sub
        End If

        ' Comparing the strings is enough here because yyyyMMdd sorts in date order.
        If Trim(Symd) > Trim(Eymd) Then
            Msg("시작일자가 종료일자보다 더 큽니다.!!", MessageBoxButtons.OK, 1, "")
            dtpEymd.Focus()
            Exit Sub
        End If

        ' The first two characters of the room combo text are taken as the room code, which
        ' DataAdd compares with key positions 18–19.
        SJinchal = Strings.Left(cmbJinchal.Text, 2)

        If chkJinchal.Checked = True Then
            JinCheck = True
        Else
            JinCheck = False
        End If

        ' Position 12 is the first character after the 10-character code and its separator, so
        ' DLabs is the first four characters of the name text. The all entry yields "전  체", which
        ' is mapped to "00".
        DLabs = Trim(Mid(cmbLabs.Text, 12, 4))

        If Trim(DLabs) = "" Or Trim(DLabs) = "전  체" Then
            DLabs = "00"
        End If

        DataAdd(Symd, Eymd, SJinchal, JinCheck, DLabs)

    End Sub

    Private Sub spreadPrint(Optional ByVal prtDialog As Boolean = False)

        Dim Cs As String
        Dim Ce As String

        Dim PrtDate As String
        Dim PrtTerm As String
        Dim PrtJinchal As String
        Dim PrtTitle As String

        If Trim(LUsrR.aPrint) <> "1" Then
            Msg(LUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Printing happens only if the sheet holds at least one data cell.
        If sprWorkList.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) <> -1 Then

            PrtDate = Format(Date.Now, "yyyy-MM-dd")
            PrtTerm = Format(dtpSymd.Value, "yyyy-MM-dd") & " ~ " & Format(dtpEymd.Value, "yyyy-MM-dd")
            PrtJinchal = Trim(cmbJinchal.Text)

            PrtTitle = "일자별 Work List"

            With sprWorkList.ActiveSheet.PrintInfo

                .Orientation = PrintOrientation.Landscape
                .ShowBorder = True
                .ShowGrid = True
                .ShowColor = False
                .ShowShadows = False
                .UseMax = True

                ' FarPoint header codes put a centred, bold, underlined title first, then two
                ' blank lines. The next line has the print date on the left, the period and room
                ' in the centre, and "Page: n/total" on the right ("//" is a literal slash).
                Cs = "/c/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1" & PrtTitle & "/n /n "
                Ce = "/l/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2" & _
                     " 출력일자 : " & PrtDate & _
                     "/c/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2" & _
                     " 기간 : " & PrtTerm & _
                     "                             진료실 : " & PrtJinchal & _
                     "/r/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2 Page: /p///pc/n "

                .Header = Cs & Ce

                Dim rules As New SmartPrintRulesCollection
                ' The scale may shrink from 1.0 down to 0.3 in 0.01 steps until the sheet fits the
                ' width set below.
                rules.Add(New ScaleRule(ResetOption.All, 1.0F, 0.3F, 0.01F))

                .SmartPrintRules = rules
                .SmartPrintRules = rules

                ' The sheet is forced to one page wide, and up to 1000 pages may run down, so only
                ' the width is constrained.
                .SmartPrintPagesWide = 1
                .SmartPrintPagesTall = 1000
                .UseSmartPrint = True

                .PrintType = PrintType.All
                .Centering = Centering.Horizontal

                ' cmdPrint sends the sheet straight to the printer, and cmdPrinter first shows the
                ' print dialog.
                .ShowPrintDialog = prtDialog

                sprWorkList.PrintSheet(0)

            End With
        End If

    End Sub

    ''' <summary>
    ''' Toggling room grouping reruns the query at once with the current filters when the user has viewing permission.
    ''' </summary>
    Private Sub chkJinchal_CheckedChanged(sender As Object, e As EventArgs) Handles chkJinchal.CheckedChanged

        ' Without permission the checkbox change is ignored silently, unlike cmdStart, which shows
        ' a message.
        If Trim(LUsrR.aSelect) <> "1" Then
            Exit Sub
        End If

        ListStart()

    End Sub

    Private Sub cmbLabs_KeyDown(sender As Object, e As KeyEventArgs) Handles cmbLabs.KeyDown
        ' Enter and Down move focus to the next control, and Up moves back with Shift+Tab.
        Select Case e.KeyCode
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Up
                SendKeys.Send("+{TAB}")
            Case Keys.Down
                SendKeys.Send("{TAB}")
        End Select
    End Sub

    Private Sub cmbLabs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLabs.SelectedIndexChanged

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()

    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        spreadPrint(False)
    End Sub

    Private Sub cmdPrinter_Click(sender As Object, e As EventArgs) Handles cmdPrinter.Click
        spreadPrint(True)
    End Sub

    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click

        If Trim(LUsrR.aSelect) <> "1" Then
            Msg(LUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The buttons stay disabled while the query runs on the UI thread, so no second query or
        ' print can start from them meanwhile.
        cmdStart.Enabled = False
        cmdPrint.Enabled = False
        cmdPrinter.Enabled = False

        ListStart()

        cmdStart.Enabled = True
        cmdPrint.Enabled = True
        cmdPrinter.Enabled = True

    End Sub

    Private Sub dtpEymd_ValueChanged(sender As Object, e As EventArgs) Handles dtpEymd.ValueChanged

        ' Changing the end date reloads the room list for that date, in the same way as on load.
        JinchalLoad(Format(dtpEymd.Value, "yyyyMMdd"), cmbJinchal, "")

    End Sub
End Class
