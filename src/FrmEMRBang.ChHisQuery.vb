Imports cspModCommon

Partial Public Class FrmEMRBang
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Fills sheet 2 of sprHis with the chart's gd05 notes, newest first, one row per note. The row
    ''' count is reset before the chart is checked, so an empty chart number leaves the sheet empty.
    ''' </summary>
    Private Sub ChamgoQuery()
        Dim DT As DataTable = Nothing
        Dim SqlErr As String = ""
        Dim SS2 As FarPoint.Win.Spread.SheetView
        Dim AI As Integer
        Dim Chart As String

        SS2 = sprHis.Sheets(2)
        SS2.RowCount = 0

        Chart = txtChartNum.Text
        If Chart <> "" Then
            SqlErr = " SELECT gd_ymd, gd_chamgo, gd_cusername FROM gd05"
            SqlErr &= " WHERE gd_chart = '" & Replace(Chart, "'", "''") & "' "
            SqlErr &= " AND gd_gubun = '05' AND gd_chamgo <> '' "
            SqlErr &= " AND gd_dc <> '1' "
            SqlErr &= " ORDER BY gd_ymd DESC "
            ' Only rows with gd_gubun '05' and a non-empty gd_chamgo are returned, and rows with
            ' gd_dc '1' are skipped.
            DT = My_SELECT(myCon, SqlErr, WSREC.DBDir)
            If DT.Rows.Count > 0 Then
                SS2.RowCount = DT.Rows.Count
                For Each r As DataRow In DT.Rows
                    ' AI is never assigned before the loop, so it starts at 0 and walks the rows
                    ' in query order.
                    SS2.Cells(AI, 0).Value = ""
                    If Trim(r.Item(0) & "") <> "" Then
                        ' The yyyymmdd string is turned into a number and dashed, so a value of
                        ' 12345678 shows as 1234-56-78. A blank value leaves the cell empty.
                        SS2.Cells(AI, 0).Value = Format(Val(r.Item(0) & ""), "0000-00-00")
                    End If
                    SS2.Cells(AI, 1).Value = Trim(r.Item(1) & "")
                    SS2.Cells(AI, 2).Value = Trim(r.Item(2) & "")
                    ' The row grows to fit the note text in its cell.
                    SS2.SetRowHeight(AI, SS2.GetPreferredRowHeight(AI))
                    AI = AI + 1
                Next
            End If
            SS2 = Nothing
            DT = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Resets the grid sizes, reloads the patient list when the form is already loaded, and selects
    ''' the matching day on the calendar. An empty Value uses the date from dtpTDBDate.
    ''' </summary>
    Private Sub ChangeM(ByVal Value As String)

        Dim StrDate As String = ""
        Dim i, j As Integer
        Dim SS2 As FarPoint.Win.Spread.SheetView
        Dim Jaere As Integer

        sprSk.ActiveSheet.RowCount = 200


        PatientList1.Clear()
        sprHis.Sheets(0).RowCount = 200

        If Value = "" Then
            JupYmd(dtpTDBDate, StrDate)
        Else
            StrDate = Value
        End If
        If Not FormLoad Then
            ListLoad(StrDate)
        End If

        ' Mid from position 7 keeps the characters after yyyymm, so for an eight-character date
        ' this is the day, for example "15" gives 15.
        Jaere = CType(Mid(StrDate, 7), Integer)
        ' The calendar is searched column by column, across 7 columns and 6 rows. Zero cells are
        ' skipped, and the first cell whose value equals the day becomes active.
        With sprCal.ActiveSheet
            For i = 0 To 6
                For j = 0 To 5
                    If (.Cells(j, i).Value <> 0) Then
                        If (Int(.Cells(j, i).Value) = Jaere) Then
                            .SetActiveCell(j, i)
                            Exit Sub
                        End If
                    End If
                Next
            Next
        End With

        SS2 = Nothing
    End Sub
    ''' <summary>
    ''' Sets the active row's check cell on sheet 0, but only when column 0 is a checkbox column.
    ''' "0" unchecks it, and any other value checks it.
    ''' </summary>
    Private Sub Check1(Chk As String)
        Dim SS2 = sprHis.Sheets(0)

        If "CheckBoxCellType" = SS2.Columns(0).CellType.ToString Then
            If Chk = "0" Then
                SS2.Cells(SS2.ActiveRowIndex, 0).Value = False
            Else : SS2.Cells(SS2.ActiveRowIndex, 0).Value = True
            End If
        End If
        SS2 = Nothing
    End Sub

    ''' <summary>
    ''' Lists every detail order for each gd05 visit of the chart on sheet 1. It queries the monthly
    ''' ch table named from each visit's yyyymm, newest visit first.
    ''' </summary>
    Private Sub ChHisQuery()
        Dim iRow As Integer
        Dim DT As DataTable = Nothing
        Dim N As Integer
        Dim StrTitle As String = ""
        Dim GumDate As String
        Dim Chart As String
        Dim Sqlerr As String = ""
        Dim DT2 As DataTable = Nothing
        Dim GumMymd As String
        Dim McodeGubun As String

        JupYmd(dtpTDBDate, StrTitle)
        Chart = txtChartNum.Text
        If Chart = "" Then
            Exit Sub
        End If

        Try
            Sqlerr = " SELECT gd_ymd, gd_cusername FROM gd05 "
            Sqlerr &= " WHERE gd_chk  <> '0' "
            Sqlerr &= " AND gd_chart = '" & Replace(Chart, "'", "''") & "' "
            Sqlerr &= " AND gd_dc <> '1' "
            ' Adds whatever extra condition cls열람.MakeQuery returns for gd_ymd to the WHERE
            ' clause.
            Sqlerr &= cls열람.MakeQuery("gd_ymd", bUsrR, Chart, ChartData.Weibgu)
            Sqlerr &= " ORDER BY gd_ymd DESC "

            DT = My_SELECT(myCon, Sqlerr, WSREC.DBDir)
        Catch ex As Exception
            Call ErrLog2(Sqlerr, True)
            Exit Sub
        End Try

        ' With no visits, sheet 1 is left as it was.
        If DT.Rows.Count = 0 Then
            DT = Nothing
            Exit Sub
        End If

        With sprHis.Sheets(1)
            If .RowCount > 0 Then
                ' Old rows are removed before the count is reset. This only happens when the sheet
                ' already has rows.
                .RemoveRows(0, .RowCount)
                .RowCount = 1000
            End If
            iRow = 0

            For Each r As DataRow In DT.Rows
                ' The first six characters pick the monthly table, for example yyyymm from a
                ' yyyymmdd value.
                GumDate = Mid(r("gd_ymd") & "", 1, 6)
                GumMymd = Trim(r("gd_ymd") & "") '검사일자

                '내역 가져오기
                Try
                    Sqlerr = " SELECT * FROM ch" & GumDate & " "
                    Sqlerr &= " WHERE ch_ymd = '" & GumMymd & "' AND ch_chart = '" & Replace(Chart, "'", "''") & "' "
                    Sqlerr &= " AND ch_gubun = '05' "
                    Sqlerr &= " AND ch_dc <> '1' "
                    Sqlerr &= cls열람.MakeQuery("ch_ymd", gUsrR, ChartData.Chart, ChartData.Weibgu)
                    Sqlerr &= " ORDER BY ch_dup1 ASC, ch_dup ASC"
                    DT2 = My_SELECT(myCon, Sqlerr, WSREC.DBDir)
                Catch ex As Exception
                    Call ErrLog2(Sqlerr, True)
                    ' A failed detail query logs the SQL and stops. Rows already written for newer
                    ' visits stay on the sheet.
                    Exit Sub
                End Try

                If DT2.Rows.Count > 0 Then
                    ' StrTitle is reset to "1" for each visit, so the first detail row always
                    ' differs from it. Only that row gets the visit and exam dates, and later rows
                    ' with the same ch_ymd leave columns 0 and 1 blank.
                    StrTitle = 1
                    For Each r2 As DataRow In DT2.Rows
                        If StrTitle <> r2("ch_ymd") & "" Then
                            If Not String.IsNullOrEmpty(r2("ch_ymd") & "") Then
                                '일자
                                .Cells(iRow, 0).Value = ""
                                If r2("ch_ymd") & "" <> "" Then
                                    .Cells(iRow, 0).Value = Format(Val(r2("ch_ymd") & ""), "0000-00-00")
                                End If
                            End If

                            If Not String.IsNullOrEmpty(r2("ch_gumymd") & "") Then
                                If r2("ch_gumymd") & "" <> "" Then
                                    .Cells(iRow, 1).Value = ""
                                    '검사일자
                                    If r2("ch_gumymd") & "" <> "" Then
                                        .Cells(iRow, 1).Value = Format(Val(r2("ch_gumymd") & ""), "0000-00-00")
                                    End If
                                End If
                            End If
                        End If
                        StrTitle = r2("ch_ymd") & ""

                        '진료과
                        If Not String.IsNullOrEmpty(r2("ch_yscode") & "") Then
                            .Cells(iRow, 2).Value = r2("ch_yscode") & ""
                        End If

                        '용법
                        If Not String.IsNullOrEmpty(r2("ch_yongbup") & "") Then
                            .Cells(iRow, 3).Value = r2("ch_yongbup") & ""
                        End If
                        '명칭
                        If Not String.IsNullOrEmpty(r2("ch_myung") & "") Then
                            .Cells(iRow, 4).Value = r2("ch_myung") & ""
                        End If

                        If ChartData.Gubun = "01" Then
                            '부위
                            If Not String.IsNullOrEmpty(r2("ch_subcode") & "") Then
                                .Cells(iRow, 5).Value = r2("ch_subcode") & ""
                            End If
                        End If

                        '일투
                        If Not String.IsNullOrEmpty(r2("ch_ilto") & "") Then
                            .Cells(iRow, 6).Value = r2("ch_ilto") & ""
                        End If

                        '횟수
                        If Not String.IsNullOrEmpty(r2("ch_haesu") & "") Then
                            .Cells(iRow, 7).Value = r2("ch_haesu") & ""
                        End If
                        '총투
                        If Not String.IsNullOrEmpty(r2("ch_chongto") & "") Then
                            .Cells(iRow, 8).Value = Trim(r2("ch_chongto") & "")
                        End If
                        '참고
                        If Not String.IsNullOrEmpty(r2("ch_chamgo") & "") Then
                            .Cells(iRow, 9).Value = Trim(r2("ch_chamgo") & "")
                        End If
                        '담당간호사
                        If Not String.IsNullOrEmpty(r2("ch_username") & "") Then
                            .Cells(iRow, 10).Value = Trim(r2("ch_username") & "")
                        End If
                        '상담실
                        If Not String.IsNullOrEmpty(r("gd_cusername") & "") Then
                            ' The counsellor comes from the outer gd05 row, so every detail row of
                            ' a visit repeats it.
                            .Cells(iRow, 11).Value = Trim(r("gd_cusername") & "")
                        End If
                        '원외처방구분
                        If Not String.IsNullOrEmpty(r2("ch_mcodegubun") & "") Then
                            ' ColorFont1 runs only when ch_mcodegubun is non-empty. Rows without a
                            ' value keep the sheet's default colours.
                            McodeGubun = r2("ch_mcodegubun") & ""
                            If UCase(McodeGubun) = "M" Then '의치대
                                Call ColorFont1(iRow, "M")
                            ElseIf UCase(McodeGubun) = "J" Then '한수치
                                Call ColorFont1(iRow, "J")
                            Else
                                Call ColorFont1(iRow, "G")
                            End If
                        End If
                        iRow = iRow + 1
                    Next
                    DT2 = Nothing
                End If
            Next
        End With
        DT = Nothing

    End Sub

    ''' <summary>
    ''' Sets up the form: user rights, title, calendar, beep choices, timer and check box. It then
    ''' resets today's gd05 rows from '1' to '0', creates tables and loads the sebu data.
    ''' </summary>
    Private Sub ChogiLoad()

        ' A user with an ID keeps Next and Save only when Bu is 05 or 09, or when Jinchal is empty
        ' or 99. With an empty ID the buttons are left unchanged.
        Dim UsrSebuOK As Boolean
        '사용자 권한
        If Trim(bUsrR.ID) <> "" Then
            '입력 사용자에 따른 권한설정
            If (Trim(bUsrR.Bu) = "05") Or (Trim(bUsrR.Bu) = "09") Then
                UsrSebuOK = True
            ElseIf (Trim(bUsrR.Jinchal) = "" Or Trim(bUsrR.Jinchal) = "99") Then
                UsrSebuOK = True
            Else
                UsrSebuOK = False
            End If
            If UsrSebuOK = False Then
                cmdNext.Enabled = False
                cmdSave.Enabled = False
            End If
        End If
        '방사선 세부 베이스 구함
        baseSebu = baseSebuSeek()

        If WSREC.PassYn = True Then
            Me.Text = "방사선[" & bUsrR.ID & "-" & bUsrR.Name & "]"
        End If

        WeibguSettingLoad()

        ' stiForm is shown when either setup value is "Y".
        stiForm.Visible = UCase(WSREC.Setup153) = "Y" Or UCase(WSREC.Setup244) = "Y"

        ' The date is set to today before the calendar and JupYmd read it.
        dtpTDBDate.Value = Format(DateTime.Now, "yyyy-MM-dd")

        Call Makecal_Dic(sprCal.Sheets(0), dtpTDBDate.Value) '달력

        Call Init()

        With cmbBeep.Items
            .Add(" 해당없음")
            .Add("0 추가시마다")
            .Add("1 명대기시")
            .Add("2 명대기시")
            .Add("3 명대기시")
            .Add("4 명대기시")
            .Add("5 명이상 대기시")
            .Add("7 추가(입원)시메세지")
            .Add("8 추가(외래)시메세지")
            .Add("9 추가(전체)시메세지")
            cmbBeep.SelectedIndex = 0
        End With

        ' The timer ticks every 15000 ms, that is every 15 seconds.
        Timer1.Enabled = True
        Timer1.Interval = 15000

        ' Gubun must be "05" before the UPDATE, because it builds both the table name gd05 and the
        ' gd_gubun filter.
        ChartData.Gubun = "05"

        ' Setup20 "2" shows the box unchecked, "1" shows it checked, and any other value hides it.
        If WSREC.Setup20 = "2" Then
            chkPan.Visible = True
            chkPan.Checked = False
        ElseIf WSREC.Setup20 = "1" Then
            chkPan.Visible = True
            chkPan.Checked = True
        Else : chkPan.Visible = False
        End If

        cmdJupsu.Visible = WSREC.SanjaeYn

        Dim SqlErr As String = ""
        Dim Ymd As String = ""

        JupYmd(dtpTDBDate, Ymd)

        ' Every gd_jinryochk '1' row for today's date is set back to '0', except rows with gd_dc
        ' '1'.
        Try
            SqlErr = " UPDATE gd" + ChartData.Gubun + " SET "
            SqlErr &= " gd_jinryochk = '0' "
            SqlErr &= " WHERE gd_gubun = '" + ChartData.Gubun + "' "
            SqlErr &= " AND gd_ymd = '" + Ymd + "' "
            SqlErr &= " AND gd_jinryochk = '1' " '의사입력중인 모든 목록 취소(예약대기로 변경)
            SqlErr &= " AND gd_dc <> '1' "
            My_EXECUTE(myCon, SqlErr, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SqlErr, True)
            ' If the update fails, TableCreate_Bang and sebuLoad do not run.
            Exit Sub
        End Try

        Call TableCreate_Bang()

        Call sebuLoad()

    End Sub
    ''' <summary>
    ''' Returns characters 3 and 4 of the lowest kt_code that starts with "19" and has kt_kita '05'.
    ''' For example, "19AB" gives "AB". It returns "" when no row matches or the query fails, and a
    ''' failure logs the message.
    ''' </summary>
    Friend Shared Function baseSebuSeek() As String
        Dim DT As DataTable = Nothing
        Dim SqlErr As String = ""

        Try
            SqlErr = " SELECT MID(kt_code, 3, 2) AS sebugubun FROM kt "
            SqlErr &= " WHERE LEFT(kt_code, 2) = '19' "
            SqlErr &= " AND kt_kita = '05' "
            SqlErr &= " ORDER BY kt_code ASC "

            DT = My_SELECT(myCon, SqlErr, WSREC.DBDir)
            If DT.Rows.Count = 0 Then Return ""

            Return Trim(DT.Rows(0).Item("SebuGubun") & "")
        Catch ex As Exception
            ErrLog2(ex.Message, True)
            Return ""
        End Try
    End Function
End Class
