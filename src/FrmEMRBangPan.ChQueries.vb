' Runs the form's screens for reading radiology results: loading the saved layout and start-up
' state, filling the calendar and history spreads, loading report text, and drawing printed report
' pages. ChogiLoad runs during Load; it builds the calendar and clears the day's gd09 treatment
' flags. The query methods read breport and monthly ch tables through My_SELECT and fill the text
' boxes, date pickers and spread sheets. They all read the visit keys in the shared CurrentPatient
' object, so those keys and CurrentPatient.Ymd must be set before the queries run. BangPrint lays
' out one page from the shared view line array, and FormLoad stops ChangeM from reloading the
' patient list while the form is starting.
Imports System.Windows.Forms
Imports System.Drawing
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread
Imports miteNo.FrmEMRPrintset
Imports System.ComponentModel
Imports cspCalculateStructure
Imports System.Data.OleDb
Imports Newtonsoft.Json
Imports cspModels
Imports System.Data.SqlClient
Imports System.Net.Http
Imports cspModCommon
Imports cspModCommon.PrintOutSql
Imports cspModComSpread
Imports cspDrawPrint
Imports CefSharp
Imports CefSharp.WinForms
Imports cspChPrint
Imports MySql.Data.MySqlClient

Partial Public Class FrmEMRBangPan
    Inherits DevComponents.DotNetBar.OfficeForm

    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The layout can only be applied after InitializeComponent, because the controls it sizes
        ' and places do not exist before then.
        LoadLayout(Me, LAYOUT_KEY)
        ' Add any initialization after the InitializeComponent() call.
        If WSREC.UseCommonForm = False Then sprPState.Sheets(0).Rows(1).Visible = False
    End Sub

    ''' <summary>
    ''' Writes a logout log entry for the signed-in user bpUsrR, tagged with the form's title text.
    ''' </summary>
    Private Sub FrmEMRBangPan_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        LoginLogInsert_Out(LogAuto, bpUsrR, "방사선판독실")
    End Sub

    ''' <summary>
    ''' FormLoad is set before ChogiLoad and is never cleared here, so ChangeM skips
    ''' PatientList1.ListLoad until other code sets it to False.
    ''' </summary>
    Private Sub FrmBangPan_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        FormLoad = True
        CalendarSpread.Tag = "-f"
        HistorySpread.Tag = "-f"
        RecordSpread.Tag = "-f"
        SpreadSetCursor(Me)
        BangPanChk = True
        ChogiLoad()
        ' Both buttons are shown only when the matching setup option is on, so their handlers can
        ' assume the feature is enabled.
        btnViewer.Visible = (WSREC.Setup153 = "Y")
        cmdMeditong.Visible = (BaseListR.MediTong.사용)
        FormLoad = True
    End Sub
    ''' <summary>
    ''' Loads every non-cancelled breport row for the current visit and report number BR.Num,
    ''' ordered by bre_dup. The result texts are joined into txtSo, and the first row alone supplies
    ''' the dates and reading time.
    ''' </summary>
    Private Sub AllReportQuery()
        Dim t As DataTable = Nothing
        Dim sql As String = ""
        Dim s_Ymd As String, s_Ymd1 As String, s_Time As String
        txtSo.Text = ""
        Try
            sql = " SELECT bre_result, bre_etc1, bre_etc2, bre_etc3, bre_opdate FROM breport "
            ' Appending "" turns a Nothing key into an empty string before escaping, so a blank
            ' key matches an empty column instead of failing.
            sql = sql & " WHERE bre_saup =  '" & MySqlHelper.EscapeString(CurrentPatient.Saup & "") & "' "
            sql = sql & " AND bre_weibgu = '" & MySqlHelper.EscapeString(CurrentPatient.Weibgu & "") & "' "
            sql = sql & " AND bre_chart = '" & MySqlHelper.EscapeString(CurrentPatient.Chart & "") & "' "
            sql = sql & " AND bre_yuhyung = '" & MySqlHelper.EscapeString(CurrentPatient.Yuhyung & "") & "' "
            sql = sql & " AND bre_jinchal = '" & MySqlHelper.EscapeString(CurrentPatient.Jinchal & "") & "' "
            sql = sql & " AND bre_ymd = '" & MySqlHelper.EscapeString(CurrentPatient.Ymd & "") & "' "
            sql = sql & " AND bre_num = '" & MySqlHelper.EscapeString(BR.Num & "") & "' "
            sql = sql & " AND bre_dc <> '1' "
            sql = sql & " ORDER BY bre_dup ASC "

            t = My_SELECT(myCon, sql, WSREC.DBDir)
        Catch ex As Exception
            ' On a failed query the SQL is logged and the method leaves, so txtSo stays empty (it
            ' was already cleared) and the dates keep their old values.
            ErrLog2(sql, True)
            Exit Sub
        End Try
        If t.Rows.Count > 0 Then
            ' A blank bre_etc1 or bre_etc2 falls back to the visit date. Format(Val(...),
            ' "0000-00-00") puts dashes after the fourth and sixth digits of the eight-digit
            ' value, and that text is then assigned to the picker.
            If Trim(t.Rows(0)("bre_etc1") & "") <> "" Then
                s_Ymd = Trim(t.Rows(0)("bre_etc1") & "")
            Else
                s_Ymd = CurrentPatient.Ymd
            End If
            dtpChYmd.Value = Format(Val(s_Ymd), "0000-00-00")
            If Trim(t.Rows(0)("bre_etc2") & "") <> "" Then
                s_Ymd1 = Trim(t.Rows(0)("bre_etc2") & "")
            Else
                s_Ymd1 = CurrentPatient.Ymd
            End If
            dtpPanYmd.Value = Format(Val(s_Ymd1), "0000-00-00")
            s_Time = Trim(t.Rows(0)("bre_etc3") & "")
            ' When bre_etc3 is blank, the time comes from characters 9 to 12 of bre_opdate; for
            ' example, 1432 there is shown as 14:32.
            If Trim(s_Time) = "" Then
                s_Time = Mid(Trim(t.Rows(0)("bre_opdate") & ""), 9, 4)
            End If
            ' The mask is reset to its blank pattern first, so a report without a time does not
            ' keep the previous patient's time.
            mskPTime.Text = "  :  "
            If s_Time <> "" Then mskPTime.Text = Format(Val(s_Time), "00:00")
            For Each r As DataRow In t.Rows
                ' Each result is prefixed with two line breaks, so txtSo always starts with a
                ' blank gap and reports are separated by one empty line.
                txtSo.Text = txtSo.Text & vbCrLf & vbCrLf & r("bre_result") & ""
            Next
        End If

        t = Nothing
    End Sub
    ''' <summary>
    ''' Fills cmbBang with the doctors of department code 16 who are active on the date in
    ''' dtpTDBDate. A doctor is active when the start date is on or before that date and either
    ''' there is no stop date or the stop date is on or after it. Returns False with a prompt when
    ''' there are none; a failed query returns False without a prompt.
    ''' </summary>
    Private Function BangAdd() As Boolean
        Dim t As DataTable = Nothing
        Dim sql As String = "", s_Ymd As String = ""
        JupYmd(dtpTDBDate, s_Ymd)
        Try
            sql = " SELECT doctor_code, doctor_myung, doctor_jungji FROM doctor "
            sql = sql & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & s_Ymd & "' ) "
            sql = sql & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & s_Ymd & "' AND doctor_jungji >= '" & s_Ymd & "' )) "
            sql = sql & " AND doctor_kwamok = '16' "
            ' Within one doctor code, rows come newest start date first, and each row becomes its
            ' own "code  name" item with the first item selected.
            sql = sql & " ORDER BY doctor_code ASC, doctor_ymd DESC "
            t = My_SELECT(myCon, sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sql, True)
            Return False
        End Try
        If t.Rows.Count > 0 Then
            BangAdd = True
            cmbBang.Items.Clear()
            For Each r As DataRow In t.Rows
                cmbBang.Items.Add(r(0) & "  " & r(1))
            Next
            cmbBang.SelectedIndex = 0
        Else
            BangAdd = False
            Msg("처방전내용등록에서 방사선과를 저장해주세요.!!!", MessageBoxButtons.OK, 1, "")
            Exit Function
        End If
        t = Nothing
    End Function

    ''' <summary>
    ''' Draws one report page. The title and patient header fill y 10 to 26, the text lines of view
    ''' from Si to Ei follow at 2 units each starting at y 26, and a rule at y 131 is followed by
    ''' the hospital and doctor footer.
    ''' </summary>
    Private Sub BangPrint(ByVal Si As Int64, ByVal Ei As Int64, ByVal Page As Integer, ByVal dPrt As clsDrawPrint)
        Dim i As Long, yukok As Boolean, X As Integer = 0
        Dim Chart As String = "", jinchal As String = ""
        ' jinchal receives the department text that is printed after the department label.
        KwamokQuery(CurrentPatient.Jinchal, jinchal, CurrentPatient.Ymd)
        dPrt.Font("돋움", 20, Drawing.FontStyle.Bold Or Drawing.FontStyle.Underline, GraphicsUnit.Point, 1, False)
        dPrt.myCelText("방  사  선  판  독  소  견", 3, 10, 99, 20, "C", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.Font("돋움", 10, Drawing.FontStyle.Bold, GraphicsUnit.Point, 1, False)
        dPrt.myCelText("Page : " & Page, 90, 17, 100, 20, "R", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.myCelText("연 번 호 : " & txtNum1.Text & "-" & txtNum2.Text, 3, 20, 35, 23, "L", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.myCelText("차트번호 : " & txtChartNum.Text, 28, 20, 50, 23, "L", 0, 0, Nothing, -1, False, 0.45F)

        dPrt.myCelText("성    명 : " & txtSuname.Text, 50, 20, 70, 23, "L", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.myCelText("성 별 : " & txtSex.Text, 70, 20, 85, 23, "L", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.myCelText("나 이 : " & txtNai.Text, 82, 20, 100, 23, "L", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.myCelText("진료과목 : " & jinchal, 3, 23, 35, 26, "L", 0, 0, Nothing, -1, False, 0.45F)
        ' ItChk derives Chart from the chart number; a non-empty value is grouped 3/4/2, so
        ' 123456789 prints as 123/4567/89.
        ItChk(txtChartNum.Text, Chart)
        If Chart <> "" Then
            dPrt.myCelText("병동 : " & Format(Val(Chart), "000/0000/00"), 50, 23, 70, 26, "L", 0, 0, Nothing, -1, False, 0.45F)
        Else
            dPrt.myCelText("병동 : ", 50, 23, 70, 26, "L", 0, 0, Nothing, -1, False, 0.45F)
        End If
        dPrt.myCelText("진료일자 : " & Format(Val(CurrentPatient.Ymd), "0000-00-00"), 28, 23, 50, 26, "L", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.myCelText("판독일자 : " & Format(dtpPanYmd.Value, "yyyy-MM-dd"), 70, 23, 90, 26, "L", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.myCelText(mskPTime.Text, 90, 23, 100, 26, "L", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.Pen(Brushes.Black, 1, Drawing.Drawing2D.DashStyle.Solid, Nothing)
        dPrt.myDrawBox(3, 26, 100, 26)
        yukok = False
        X = 26
        ' Each line moves X down by 2, so Si = 0 and Ei = 9 draw ten lines, ending at X = 46. The
        ' loop stops early at the end of view, or at a line reading NEW. in any letter case, which
        ' marks a page break.
        For i = Si To Ei
            If UBound(view) < i Then Exit For
            If UCase(view(i)) = "NEW." Then
                yukok = True
                Si = i
                Exit For
            End If
            dPrt.myCelText(view(i), 3, X, 99, X + 2, "L", 0, 0, Nothing, -1, False, 0.45F)
            X = X + 2
        Next i
        If yukok = False Then Si = Ei
        dPrt.Pen(Brushes.Black, 1, Drawing.Drawing2D.DashStyle.Solid, Nothing)
        dPrt.myDrawBox(3, 131, 100, 131)

        dPrt.myCelText("병 원 명 : " & txtHosName.Text, 3, 132, 30, 135, "L", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.myCelText("전화번호 : " & txtHosPhone.Text, 40, 132, 70, 135, "L", 0, 0, Nothing, -1, False, 0.45F)
        dPrt.myCelText("담당의사 : " & txtDoctorName.Text, 70, 132, 90, 135, "L", 0, 0, Nothing, -1, False, 0.45F)
    End Sub

    ''' <summary>
    ''' Takes the day part (characters 7 and 8) of the selected date and uses it as the key into
    ''' CalendarCells to move the active cell to that day. It then resets every calendar cell's
    ''' background to white.
    ''' </summary>
    Public Sub CalClear()
        Dim s_Ymd As String = "", c As String
        JupYmd(dtpTDBDate, s_Ymd)
        c = Mid(s_Ymd, 7, 2)
        With CalendarSpread.ActiveSheet
            .SetActiveCell(CalendarCells(c).GHRow, CalendarCells(c).GHCol)
            .Cells(0, 0, .RowCount - 1, .ColumnCount - 1).BackColor = Color.White
        End With
    End Sub

    Public Sub callFormUnload()
        ' A zero handle means there is no loading window, so no message is sent; otherwise message
        ' 16 is sent to that handle.
        If LoadingHwnd = 0 Then Exit Sub
        SendMessage(LoadingHwnd, 16, 0, 0)
    End Sub

    ''' <summary>
    ''' Empties the record and history sheets, leaving 200 blank rows each, and reloads the patient
    ''' list for the date text Value unless the form is still loading. It then selects that day in
    ''' the calendar.
    ''' </summary>
    Private Sub ChangeM(ByVal Value As String)
        Dim s_Row As Integer, s_Col As Integer, s_Value As Integer

        With RecordSpread.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 200
        End With

        PatientList1.Clear()

        With HistorySpread.Sheets(0)
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 200
        End With

        If FormLoad = False Then PatientList1.ListLoad(Value, "00", Nothing)

        ' Everything from character 7 on is the day; for example, text ending in 05 gives 5, which
        ' matches the calendar cell showing 5.
        s_Value = Mid(Value, 7)

        With CalendarSpread.ActiveSheet
            For s_Col = 0 To 6
                For s_Row = 0 To 5
                    ' Empty calendar cells compare as 0 and are skipped. The search goes column by
                    ' column over the 7 x 6 grid and stops at the first match.
                    If .Cells(s_Row, s_Col).Value <> 0 Then
                        If Int(.Cells(s_Row, s_Col).Value) = s_Value Then
                            .SetActiveCell(s_Row, s_Col)
                            Exit Sub
                        End If
                    End If
                Next
            Next
        End With

    End Sub

    ''' <summary>
    ''' Fills sheet 1 with every non-cancelled report for the chart across all visits, highest
    ''' bre_num first. With a blank chart the sheet is left untouched, and when no rows are found it
    ''' is left empty.
    ''' </summary>
    Private Sub ChHisQuery()
        Dim sChart As String = txtChartNum.Text
        If sChart <> "" Then
            With HistorySpread.Sheets(1)
                .RowCount = 0

                Dim s_Query As String = ""
                s_Query = $"
SELECT * FROM breport 
WHERE bre_chart = '{MySqlHelper.EscapeString(sChart)}' 
AND bre_dc <> '1' 
ORDER BY bre_num DESC "
                Dim dr As DataTable = My_SELECT(myCon, s_Query, WSREC.DBDir)
                If dr.Rows.Count = 0 Then
                    dr.Dispose()
                    Exit Sub
                End If

                .RowCount = dr.Rows.Count
                Dim row As Integer = -1
                For Each r As DataRow In dr.Rows
                    row += 1
                    .Cells(row, 0).Value = Trim(r("bre_num") & "")
                    .Cells(row, 1).Value = Trim(r("bre_result") & "")
                    .Cells(row, 2).Value = Trim(r("bre_balhangymd") & "")
                    .Cells(row, 3).Value = Trim(r("bre_ymd") & "")
                Next r
                ' Trims the sheet to the last row holding data.
                .RowCount = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                dr.Dispose()
            End With
        End If
    End Sub

    ''' <summary>
    ''' Start-up sequence: sets the title, shows the form menu group, sets today's date, makes sure
    ''' gd09 and doctor exist, builds the calendar and runs Init. It then clears today's treatment
    ''' flags and creates tables.
    ''' </summary>
    Private Sub ChogiLoad()
        If WSREC.PassYn Then Me.Text = "방사선판독실[" & bpUsrR.ID & "-" & bpUsrR.Name & "]"
        If UCase(WSREC.Setup153) = "Y" Or UCase(WSREC.Setup244) = "Y" Then
            grpForm.Visible = True
            FormMenuAdd()
        Else
            grpForm.Visible = False
        End If

        dtpTDBDate.Value = Format(Now(), "yyyy-MM-dd")
        TableExist(myCon, "support", WSREC.DBDir, "gd09", True)
        TableExist(myCon, "support", WSREC.DBDir, "doctor", True)

        Makecal(CalendarSpread, dtpTDBDate, "", CalendarCells)

        Init()

        Timer1.Enabled = True : Timer1.Interval = 10000
        ' Gubun 09 makes the UPDATE target gd09, the same table checked by TableExist above.
        CurrentPatient.Gubun = "09"
        Dim sql As String = "", s_Ymd As String = ""
        JupYmd(dtpTDBDate, s_Ymd)
        ' Today's gd09 rows flagged 1 are set back to 0, skipping cancelled rows. If this fails,
        ' the SQL is logged and TableCreate is skipped.
        Try
            sql = " UPDATE gd" & CurrentPatient.Gubun & " SET "
            sql = sql & " gd_jinryochk = '0' "
            sql = sql & " WHERE gd_gubun = '" & CurrentPatient.Gubun & "' "
            sql = sql & " AND gd_ymd = '" & s_Ymd & "' "
            sql = sql & " AND gd_jinryochk = '1' "
            sql = sql & " AND gd_dc <> '1' "
            My_EXECUTE(myCon, sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sql, True)
            Exit Sub
        End Try
        TableCreate()
    End Sub
    ''' <summary>
    ''' Shows the visit's orders on sheet 0. A blank Ymd takes the selected calendar date and
    ''' becomes CurrentPatient.Ymd, and the order rows are read from the monthly table named ch plus
    ''' the first six characters of Ymd.
    ''' </summary>
    Private Sub ChQuery(ByVal Chart As String, ByVal Ymd As String)
        With HistorySpread.Sheets(0)
            .RowCount = 0
            .RowCount = 20
        End With
        If Ymd = "" Then JupYmd(dtpTDBDate, Ymd)
        CurrentPatient.Ymd = Ymd
        TableChk(Ymd)
        If Chart = "" Then Chart = txtChartNum.Text

        ' If(x, String.Empty) turns Nothing keys into empty strings. Only ch_gubun 05 rows that
        ' are not cancelled are read, in ch_dup1 then ch_dup order.
        Dim chList = ChData.GetList($"ch{Microsoft.VisualBasic.Left(Ymd, 6)}", "*", $"
AND ch_saup = '{MySqlHelper.EscapeString(If(CurrentPatient.Saup, String.Empty))}' 
AND ch_weibgu = '{MySqlHelper.EscapeString(If(CurrentPatient.Weibgu, String.Empty))}'
AND ch_chart = '{MySqlHelper.EscapeString(If(CurrentPatient.Chart, String.Empty))}' 
AND ch_yuhyung = '{MySqlHelper.EscapeString(If(CurrentPatient.Yuhyung, String.Empty))}' 
AND ch_jinchal = '{MySqlHelper.EscapeString(If(CurrentPatient.Jinchal, String.Empty))}'
AND ch_ymd = '{MySqlHelper.EscapeString(If(CurrentPatient.Ymd, String.Empty))}' 
AND ch_gubun = '05' 
AND ch_dc <> '1' 
ORDER BY ch_dup1 ASC, ch_dup ASC")

        ' When no rows are found, the sheet is left with the 20 blank rows set above.
        If chList.Count = 0 Then Exit Sub

        With HistorySpread.Sheets(0)
            Dim i = -1

            For Each ch In chList
                i += 1
                ' The sheet starts at 20 rows and grows by 50 whenever the next item would fall
                ' past the end.
                If i >= .RowCount Then .RowCount += 50
                ' The check column is ticked unless chk is 0 or 2.
                .Cells(i, 0).Value = Not (ch.chk = "0" Or ch.chk = "2")
                .Cells(i, 1).Value = ch.yscode
                .Cells(i, 2).Value = ch.myung
                .Cells(i, 3).Value = ch.chamgo
                .Cells(i, 4).Value = ch.username
                .Cells(i, 5).Value = ch.dup1
                .Cells(i, 6).Value = ch.jyauto
                .Cells(i, 7).Value = ch.submyung
                ' Only M and J get their own colour scheme; every other code is drawn with G.
                Select Case ch.mcodegubun
                    Case "M", "J"
                        ColorFont(i, ch.mcodegubun)
                    Case Else
                        ColorFont(i, "G") '따로 색깔 특정 안함
                End Select

                ' Rows whose savechk is not 1 are shown in grey text on a grey background.
                If ch.savechk <> "1" Then
                    With HistorySpread.Sheets(0)
                        .Cells(i, 0, i, .ColumnCount - 1).ForeColor = Color.FromArgb(64, 64, 64)
                        .Cells(i, 0, i, .ColumnCount - 1).BackColor = Color.FromArgb(192, 192, 192)
                        HistorySpread.Enabled = True
                    End With
                End If
            Next
            ' The sheet is padded to at least 500 rows but is never shrunk.
            If .RowCount < 500 Then .RowCount = 500
        End With
    End Sub

    ''' <summary>
    ''' Loads the single report of the current visit whose bre_jyauto equals jyAuto into txtChReport
    ''' and the two date pickers, using the first row only. jyAuto goes into the SQL unquoted, as a
    ''' number. When nothing matches, the controls keep their previous contents.
    ''' </summary>
    Private Sub ChReportQuery(ByVal jyAuto As Double)
        Dim t As DataTable = Nothing
        Dim sql As String = ""
        Dim s_Ymd As String, s_Ymd1 As String
        Try
            sql = " Select bre_result, bre_etc1, bre_etc2 FROM breport "
            sql = sql & " WHERE bre_saup = '" & MySqlHelper.EscapeString(CurrentPatient.Saup & "") & "' "
            sql = sql & " AND bre_weibgu = '" & MySqlHelper.EscapeString(CurrentPatient.Weibgu & "") & "' "
            sql = sql & " AND bre_chart = '" & MySqlHelper.EscapeString(CurrentPatient.Chart & "") & "' "
            sql = sql & " AND bre_yuhyung = '" & MySqlHelper.EscapeString(CurrentPatient.Yuhyung & "") & "' "
            sql = sql & " AND bre_jinchal = '" & MySqlHelper.EscapeString(CurrentPatient.Jinchal & "") & "' "
            sql = sql & " AND bre_ymd = '" & MySqlHelper.EscapeString(CurrentPatient.Ymd & "") & "' "
            sql = sql & " AND bre_jyauto = " & jyAuto & " "
            sql = sql & " AND bre_dc <> '1' "
            t = My_SELECT(myCon, sql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sql, True)
            Exit Sub
        End Try
        If t.Rows.Count > 0 Then
            txtChReport.Text = t.Rows(0)("bre_result") & ""
            If Trim(t.Rows(0)("bre_etc1") & "") <> "" Then
                s_Ymd = Trim(t.Rows(0)("bre_etc1") & "")
            Else
                s_Ymd = CurrentPatient.Ymd
            End If
            ' The same blank-to-visit-date fallback and dash formatting as in AllReportQuery.
            dtpChYmd.Value = Format(Val(s_Ymd), "0000-00-00")
            If Trim(t.Rows(0)("bre_etc2") & "") <> "" Then
                s_Ymd1 = Trim(t.Rows(0)("bre_etc2") & "")
            Else
                s_Ymd1 = CurrentPatient.Ymd
            End If
            dtpPanYmd.Value = Format(Val(s_Ymd1), "0000-00-00")
        End If
        t = Nothing
    End Sub
    Public Sub CHshow(ByVal GLeft As Int64, ByVal GTop As Int64)
        ' Clears the form, then calls GumsaWJCHQuery with the name, Jumin, Tel and Juso fields of
        ' CurrentPatient and True.
        Clear()
        GumsaWJCHQuery(CurrentPatient.Suname, CurrentPatient.Jumin, CurrentPatient.Tel, CurrentPatient.Juso, True)
    End Sub

End Class
