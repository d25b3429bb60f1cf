Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.BaseSheet
Imports cspModCommon
Imports cspModCommon.clsSpread.Calculator
Imports DevComponents.DotNetBar
Imports Newtonsoft.Json.Linq
Imports Newtonsoft.Json
Imports cspControls.ImagesToPDF

Partial Public Class FrmEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

#Region "---- Query ----"

    ''' <summary>
    ''' 임시진료 환자정보 Query
    ''' </summary>
    Public Sub GumsaWJCHQuery(Suname As String, Jumin As String, Tel As String, Juso As String, Optional ByVal Display As Boolean = False)
        ' Loads the opened patient's header fields, contact details, notes and side sheets into
        ' the form, then marks the calendar for the visit date.
        Dim DT As DataTable = Nothing
        Dim SQL As String = ""
        Dim rtfPath As String
        Dim Ynotes As String

        Dim BaseIbymd As String = ""
        Dim BaseChamgo As String = ""

        ' The Tel and Juso arguments are cleared here, so the text boxes only get what the wj
        ' query below reads; a patient with no wj row shows empty phone and address.
        Tel = ""
        Juso = ""

        If CurrentRecord.Chart = "" Then Exit Sub

        ' Only inpatients (Weibgu "1") are checked for admission. The check warns but does not
        ' stop the load.
        If CurrentRecord.Weibgu = "1" Then
            ' When IbChk returns False after finding a discharge, BaseIbymd holds that discharge
            ' date. If IbChk failed on its query, BaseIbymd stays empty and Val gives 0, so the
            ' message shows an all-zero date.
            If IbChk(BaseIbymd) = False Then
                Msg(Format(Val(BaseIbymd), "0000년 00월 00일") + "에 이미 퇴원했거나 입퇴원 미등록 환자입니다.!!!", MessageBoxButtons.OK, 1, "")
            End If

            CodeUtility.getBshData(CurrentRecord.Chart, CurrentRecord.Ymd, "bsh_jinchal", "")
        End If

        cmbJinchal.Text = GetJinchalText(CurrentRecord.Jinchal, CurrentRecord.Ymd)

        JuJinchalSet(CurrentRecord.Chart, CurrentRecord.Ymd)

        txtMemo.Text = CurrentRecord.Chamgo
        txtChartNum.Text = CurrentRecord.Chart
        txtJuso.Text = Juso

        If CurrentRecord.Sex = "F" Then
            txtSex.Text = "여"
        ElseIf CurrentRecord.Sex = "M" Then
            txtSex.Text = "남"
        End If

        ' Codes "01" and "04" both display as "04" insurance. Any other code leaves the combo text
        ' as it was.
        Select Case CurrentRecord.Yuhyung
            Case "01", "04"
                cmbYuhyung.Text = "04  보 험"
            Case "05"
                cmbYuhyung.Text = "05  급 여"
            Case "06"
                cmbYuhyung.Text = "06  일 반"
            Case "07"
                cmbYuhyung.Text = "07  자 보"
            Case "08"
                cmbYuhyung.Text = "08  산 재"
            Case "09"
                cmbYuhyung.Text = "09  100%"
        End Select

        txtSuname.Text = Suname

        ' An age is shown only for a 13-character Jumin. The first three characters of NaiGaesan's
        ' result go through Val, so any non-digit tail is dropped.
        If Len(Jumin) = 13 Then
            Ynotes = Val(Strings.Left(NaiGaesan(CurrentRecord.Ymd, Jumin), 3))
            txtNai.Text = Ynotes
        End If

        ' Ynotes is reused: after holding the age, it now carries the mobile number from wj_hptel.
        rtfPath = ""
        Ynotes = ""


        SQL = " SELECT wj_tel, wj_hptel, wj_post, wj_birthday, wj_bunji, wj_chamgo, wj_juso, wj_rtf FROM wj "
        SQL = SQL & " WHERE wj_chart = '" & CurrentRecord.Chart & "' "
        DT = My_SELECT(myCon, SQL, WSREC.DBDir)
        ' Only the first wj row for the chart is used. The phone, post code and birthday are also
        ' written back into CurrentRecord for other methods.
        If DT.Rows.Count > 0 Then
            CurrentRecord.Tel = Trim("" & DT.Rows(0)("wj_tel"))
            CurrentRecord.Post = Trim("" & DT.Rows(0)("wj_post"))
            CurrentRecord.birthDay = Trim("" & DT.Rows(0)("wj_birthday"))
            Tel = Trim(CurrentRecord.Tel)
            Ynotes = Trim("" & DT.Rows(0)("wj_hptel"))

            BaseChamgo = Trim("" & DT.Rows(0)("wj_chamgo"))

            Juso = Trim("" & DT.Rows(0)("wj_juso"))
            rtfPath = Trim("" & DT.Rows(0)("wj_rtf"))
        End If
        DT = Nothing

        ' Jumin and the address read from wj are kept in CurrentRecord even when no wj row was
        ' found, in which case Juso is empty.
        CurrentRecord.Jumin = Jumin
        CurrentRecord.Juso = Juso

        Me.txtTel.Text = Tel
        Me.txtHpTel.Text = Ynotes
        Me.txtJuso.Text = Juso

        TkiSetting(txtTki, BaseChamgo, rtfPath)

        '주증상
        Jujung(CurrentRecord.Chart, txtJujung, txtWardMemo, False, True)

        Dayjung()

        '성조기록
        SkQuery(sprSk, CurrentRecord, CurrentRecord.Ymd, False)

        ' The history sheets are filled in this order: detail rows through Chquery, then the notes
        ' sheet through ChamgoQuery.
        Chquery(CurrentRecord.Chart, CurrentRecord.Ymd)

        ChamgoQuery()

        ' Calendar marking runs only when Ymd formats to a valid date. For example, "20240105"
        ' becomes "2024-01-05" and passes, while an empty Ymd gives "0000-00-00" and is skipped.
        If IsDate(Format(Val(CurrentRecord.Ymd), "0000-00-00")) = True Then

            MarkCalendarDates(Format(Val(CurrentRecord.Ymd), "0000-00-00"))

        End If

    End Sub

    ''' <summary>
    ''' 입원환자 판단
    ''' </summary>
    Public Function IbChk(ByRef Teymd As String) As Boolean
        ' Returns True when the patient counts as admitted on CurrentRecord.Ymd, and False when
        ' the latest admission already ended or a query failed.
        Dim DT1 As DataTable = Nothing
        Dim DT As DataTable = Nothing
        Dim SQL As String = ""
        Dim BaseIbymd As String
        Try
            ' DESC ordering makes row 0 the most recent admission on or before the visit date.
            SQL = " SELECT it_ibymd FROM it "
            SQL = SQL & " WHERE it_chart = '" & CurrentRecord.Chart & "' "
            SQL = SQL & " AND it_ibymd <= '" & CurrentRecord.Ymd & "' "
            SQL = SQL & " ORDER BY it_ibymd DESC "
            DT = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Return False
        End Try
        If DT.Rows.Count > 0 Then
            BaseIbymd = "" & DT.Rows(0)(0)
            Try

                SQL = " SELECT it_teymd FROM it "
                SQL = SQL & " WHERE  it_chart = '" & CurrentRecord.Chart & "' "
                SQL = SQL & " AND it_ibymd = '" & BaseIbymd & "' "
                ' The text comparison works because dates are fixed-width yyyymmdd strings.
                ' Example: admitted 20240101, discharged 20240110, Ymd 20240115 gives a row, so
                ' the result is False and Teymd is "20240110".
                SQL = SQL & " AND it_teymd <> '' AND it_teymd < '" & CurrentRecord.Ymd & "' "

                DT1 = My_SELECT(myCon, SQL, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(SQL, True)
                Return False
            End Try
            If DT1.Rows.Count > 0 Then
                IbChk = False
                Teymd = Trim("" & DT1.Rows(0)(0))

            Else
                IbChk = True
            End If
            DT1 = Nothing
        Else
            ' A chart with no admission record at all also returns True.
            IbChk = True
        End If
        DT = Nothing
    End Function

#End Region

#Region "---- Spread ----"

    ''' <summary>
    ''' Resets the form to an empty patient and reloads the lists for the picker date. It re-enables
    ''' Save and Next, which ChogiLoad may disable again afterwards.
    ''' </summary>
    Private Sub Init()
        GdInit()
        cmdSave.Enabled = True
        cmdNext.Enabled = True
        lblJumin.Text = ""
        txtChartNum.Text = ""
        txtSuname.Text = ""
        txtNai.Text = ""
        txtSex.Text = ""
        txtTel.Text = ""
        txtHpTel.Text = ""
        txtJuso.Text = ""
        txtMemo.Text = ""
        txtTki.Text = ""
        txtJujung.Text = ""
        txtDayJung.Text = ""
        txtWardMemo.Text = ""
        ltxtBsCode.Text = ""
        cmbJinchal.Text = ""
        cmbJuJinchal.Text = ""
        BtnPastMemo1.Clear()

        InfoSet(sprPState.Sheets(0), "환자정보") = ""
        InfoSet(sprPState.Sheets(0), "낙상") = ""
        InfoSet(sprPState.Sheets(0), "욕창") = ""
        InfoSet(sprPState.Sheets(0), "통증") = ""
        InfoSet(sprPState.Sheets(0), "MMSE") = ""
        InfoSet(sprPState.Sheets(0), "GDS") = ""
        InfoSet(sprPState.Sheets(0), "CDR") = ""

        cmbYuhyung.Items.Clear()
        ' The daily and monthly head counts are recomputed for the picker date and the Jakup
        ' sub-section.
        InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "gd04", dtpTDBDate.Value, Jakup)

        Makecal_Dic(sprCal.Sheets(0), dtpTDBDate.Value)


        With sprSk.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            .RowCount = 200
            .SetActiveCell(0, 0)
        End With


        ' All three history sheets are emptied first and then given fixed working sizes: 200 rows
        ' for sheet 0, 1000 for sheet 1 and 500 for sheet 2.
        For ii As Integer = 0 To 2
            With sprHis.Sheets(ii)
                If .RowCount > 0 Then
                    .RemoveRows(0, .RowCount)
                End If
                .SetActiveCell(0, 0)
            End With
        Next

        sprHis.Sheets(0).RowCount = 200
        sprHis.Sheets(1).RowCount = 1000
        sprHis.Sheets(2).RowCount = 500

        sprHis.ActiveSheetIndex = 0
        tabPT.SelectedTabIndex = 0


        For ii As Integer = 0 To 2
            With sprMulri.Sheets(ii)
                If .RowCount > 0 Then
                    .RemoveRows(0, .RowCount)
                End If
                .RowCount = 500
                .SetActiveCell(0, 0)
            End With
        Next

        ' An empty Value makes ListLoad take its date from dtpTDBDate.
        ListLoad(sprMulri.ActiveSheetIndex, "")

        Dim SQL As String = ""
        ' Gubun is forced to "04" before the update, so the table name built below is gd04.
        CurrentRecord.Gubun = "04"
        Try
            SQL = " UPDATE gd" & CurrentRecord.Gubun & " SET "
            SQL = SQL & " gd_jinryochk = '0' "
            SQL = SQL & " WHERE gd_gubun = '" & CurrentRecord.Gubun & "' "
            If Jakup <> "" Then
                SQL = SQL & " AND gd_sebugubun = '" & Jakup & "' "
            End If
            ' This uses CurrentRecord.Ymd and not the picker date, so the flags cleared belong to
            ' whatever date the record holds.
            SQL = SQL & " AND gd_ymd = '" & CurrentRecord.Ymd & "'  "
            SQL = SQL & " AND gd_jinryochk = '1'  "
            SQL = SQL & " AND gd_dc <> '1' "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        Dim JinYn As String
        JinYn = clientSetupRead("0002", "126")
    End Sub

#End Region

    ''' <summary>
    ''' Looks up the coverage period of the given Yuhyung that covers Ymd. On success it returns
    ''' True and fills the admission date and the period start and end; otherwise all three stay
    ''' empty.
    ''' </summary>
    Public Function Itread(ByVal Chart As String, ByVal Yuhyung As String, ByVal Ymd As String, ByRef Ibymd As String, ByRef Chungymd As String, ByRef Teymd As String) As Boolean
        Dim SQL As String = ""
        Dim DT As DataTable = Nothing

        Ibymd = ""
        Chungymd = ""
        Teymd = ""

        Try
            SQL = " SELECT it.*, ich.* FROM it, ich "
            SQL = SQL & " WHERE it_chart = ch_chart "
            SQL = SQL & " AND it_ibymd = ch_ibymd "
            SQL = SQL & " AND it_chart = '" & Chart & "' "
            SQL = SQL & " AND it_ibymd <= '" & Ymd & "' "
            SQL = SQL & " AND ch_yuhyung = '" & Yuhyung & "'  "
            ' A row matches either when ch_gubun is "0" with a start on or before Ymd (no end
            ' check), or when Ymd falls inside its start-to-end range. Rows with ch_jabo "2" are
            ' excluded.
            SQL = SQL & " AND ((ch_gubun = '0' AND ch_startymd <= '" & Ymd & "' ) "
            SQL = SQL & " OR (ch_startymd <= '" & Ymd & "' "
            SQL = SQL & " AND ch_endymd >= '" & Ymd & "' ))  "
            SQL = SQL & " AND ch_jabo <> '2' "
            ' The newest start date comes first, and only row 0 is read below.
            SQL = SQL & " ORDER BY ch_startymd DESC "
            DT = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Itread = False
            Exit Function
        End Try
        If DT.Rows.Count = 0 Then
            Itread = False
            DT = Nothing
            Exit Function
        End If

        Itread = True
        With DT.Rows(0)
            Ibymd = Trim("" & .Item("it_ibymd"))
            Chungymd = Trim("" & .Item("ch_startymd"))
            Teymd = Trim("" & .Item("ch_endymd"))
        End With
        DT = Nothing
    End Function


    ''' <summary>
    ''' Fills the doctor combo with doctors active on the picker date, one entry per code.
    ''' </summary>
    Private Sub JinchalLoad()
        Dim SQL As String = ""
        Dim DT As DataTable = Nothing
        Dim Code As String
        Dim Names As String
        Dim Gubun As String = ""
        Dim BaseYmd As String = ""
        Dim oldcode As String = ""

        '종료진찰일 이전의 값만 불러 온다

        JupYmd(dtpTDBDate, BaseYmd)

        cmbJinchal.Items.Clear()
        Try
            SQL = " SELECT doctor_code, doctor_myung, doctor_jungji FROM doctor "
            ' A doctor with no stop date counts from doctor_ymd onward. One with a stop date
            ' counts only while the picker date lies between doctor_ymd and the stop date.
            SQL = SQL & " WHERE (( doctor_jungji = '' AND doctor_ymd <= '" & BaseYmd & "' ) "
            SQL = SQL & " OR ( doctor_jungji <> '' AND doctor_ymd <= '" & BaseYmd & "' AND doctor_jungji >= '" & BaseYmd & "' ))"
            ' Sorting by code and then doctor_ymd DESC puts each code's newest row first. The
            ' oldcode check then skips that code's older rows, and this works only because equal
            ' codes are adjacent.
            SQL = SQL & " ORDER BY doctor_code ASC, doctor_ymd DESC "
            DT = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try


        If DT.Rows.Count > 0 Then
            For Each DR As DataRow In DT.Rows
                Code = Trim("" & DR("doctor_code"))
                If Trim(oldcode) <> Trim(Code) Then
                    Names = Trim("" & DR("doctor_myung"))
                    Gubun = Trim("" & DR("doctor_jungji"))

                    With cmbJinchal
                        ' The first entry added becomes the displayed text only if the combo was
                        ' empty; an existing selection is kept.
                        If Trim(.Text) = "" Then
                            .Text = Code + " " + Names
                        End If
                        .Items.Add(Code + " " + Names)
                    End With
                    oldcode = Trim(Code)
                End If
            Next
        End If

        DT = Nothing

        ' With fewer than two doctors there is nothing to choose, so the combo is disabled.
        ' Nothing here enables it again.
        If cmbJinchal.Items.Count < 2 Then
            cmbJinchal.Enabled = False
        End If

    End Sub

#Region " JinryoChk "

    ''' <summary>
    ''' Clears the in-treatment flag of every non-deleted PT order on the picker date, limited to
    ''' the current sub-section when one is set.
    ''' </summary>
    Private Sub JinryoChk0()
        Dim SQL As String = ""
        Try
            SQL = " UPDATE gd04 SET "
            SQL = SQL & " gd_jinryochk = '0' "
            SQL = SQL & " WHERE gd_gubun = '04'   "
            If CurrentRecord.SebuGubun <> "" Then
                SQL = SQL & " AND gd_sebugubun = '" & CurrentRecord.SebuGubun & "' "
            End If
            SQL = SQL & " AND gd_ymd = '" & Format(dtpTDBDate.Value, "yyyyMMdd") & "'  "
            SQL = SQL & " AND gd_jinryochk = '1'  "
            SQL = SQL & " AND gd_dc <> '1' "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the in-treatment flag for the current chart on the picker date. A blank chart returns
    ''' without touching anything.
    ''' </summary>
    Private Sub JinryoChk1()
        Dim SQL As String = ""
        If Trim(CurrentRecord.Chart) = "" Then Exit Sub
        Try
            SQL = " UPDATE gd04 SET "
            SQL = SQL & " gd_jinryochk='1' "
            SQL = SQL & " WHERE gd_chart = '" & CurrentRecord.Chart & "' "
            SQL = SQL & " AND gd_gubun = '04' "
            If CurrentRecord.SebuGubun <> "" Then
                SQL = SQL & " AND gd_sebugubun = '" & CurrentRecord.SebuGubun & "' "
            End If
            SQL = SQL & " AND gd_ymd =  '" & Format(dtpTDBDate.Value, "yyyyMMdd") & "'  "
            SQL = SQL & " AND gd_dc <> '1' "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
        End Try
    End Sub

    ''' <summary>
    ''' The order matters: clearing everything first and then flagging the current chart leaves at
    ''' most this patient's orders marked for that date and sub-section.
    ''' </summary>
    Private Sub JinryoChkQuery()
        JinryoChk0()
        JinryoChk1()
    End Sub

#End Region

#Region "---- Function ----"

    Public Sub ListLoad(ByVal nSheet As Integer, Optional ByVal Value As String = "")
        Dim spr As FarPoint.Win.Spread.SheetView = sprMulri.Sheets(nSheet)
        ' The Remember object is keyed on the gdAuto column; FixRows(True) here and FixRows(False)
        ' at the end bracket the reload.
        Dim A As New cspModCommon.clsSpread.Remember(spr, spr.Columns("gdAuto").Index, True)
        A.FixRows(True)
        Dim sqlWhere As String = ""

        Dim SQL As String = ""
        Dim BaseYmd As String = ""
        Dim TabIndexes As Integer
        Dim nLastRowt As Integer
        Dim sqlWherePlus As String = ""

        If Value = "" Then
            JupYmd(dtpTDBDate, BaseYmd)
        Else
            BaseYmd = Value
        End If

        TabIndexes = TabMulri.SelectedTabIndex

        ' For inpatients, the bscode column is the bsh_bscode of the latest bsh row dated on or
        ' before the visit; outpatients get an empty string.
        SQL = " SELECT *
                ,CASE WHEN gd_weibgu = '1' THEN
                   (SELECT bsh_bscode FROM bsh WHERE bsh_chart = gd_chart AND bsh_ymd <= gd_ymd AND bsh_ibymd <= gd_ymd ORDER BY bsh_ymd DESC LIMIT 1)
                 ELSE '' END bscode
                FROM gd04 "
        sqlWhere = sqlWhere & " WHERE  gd_jupchk = '1' AND gd_ymd = '" & BaseYmd & "'  "
        If Jakup <> "" Then
            sqlWhere = sqlWhere & " AND gd_sebugubun = '" & Jakup & "' "
        End If

        ' Tab 0 lists outpatients (Weibgu "2") and tab 1 inpatients ("1"). Any other tab adds no
        ' Weibgu filter.
        If TabIndexes = 0 Then
            sqlWhere = sqlWhere & " AND gd_weibgu = '2' "
        ElseIf TabIndexes = 1 Then
            sqlWhere = sqlWhere & " AND gd_weibgu = '1' "
        End If

        ' When settings 206 and 177 are "Y" and "P", the inpatient tab hides rows with gd_etc1
        ' "0".
        If TabIndexes = 1 AndAlso (UCase(WSREC.Setup206) = "Y" And Trim(WSREC.Setup177) = "P") Then
            sqlWhere = sqlWhere & " AND NOT ( gd_weibgu = '1' AND gd_etc1 = '0' ) "

        End If


        sqlWhere = sqlWhere & " AND gd_dc <> '1' "
        ' The WHERE clause is captured before the per-sheet status filter, so MuliGallevelCount
        ' counts across all statuses.
        sqlWherePlus = SQL + sqlWhere

        ' Each sheet is a status group. When setting 167 is "Y", gd_okchk narrows sheets 0 to 2 as
        ' well. Sheet 1 gets no status filter when setting 167 is not "Y".
        Select Case nSheet
            Case 0

                If WSREC.Setup167 <> "Y" Then
                    sqlWhere = sqlWhere & "AND (gd_chk = '0'  or gd_chk ='2' or gd_chk = '5' )"

                Else
                    sqlWhere = sqlWhere & "AND (gd_chk = '0'  or gd_chk ='5' )"
                    sqlWhere = sqlWhere & " AND (gd_okchk ='0' or gd_okchk = '1' )"
                End If


            Case 1
                If WSREC.Setup167 = "Y" Then
                    sqlWhere = sqlWhere & "AND (gd_chk = '2' )"
                    sqlWhere = sqlWhere & " AND (gd_okchk ='0' or gd_okchk = '1' )"

                End If

            Case 2
                If WSREC.Setup167 <> "Y" Then
                    sqlWhere = sqlWhere & "AND ( gd_chk ='1'  or gd_chk ='5' )"
                Else
                    sqlWhere = sqlWhere & "AND (gd_chk = '1'  or gd_chk ='5' )"
                    sqlWhere = sqlWhere & " AND (gd_okchk ='1' or gd_okchk = '2' )"
                End If


        End Select

        SQL = SQL & sqlWhere
        SQL = SQL & " ORDER BY gd_etc3, gd_time "

        GallevelDaegi(SQL, nSheet, BaseYmd, "")

        '전체카운터
        GallevelCount(sqlWhere, sprMulri, nSheet, TabIndexes, "04", False)

        MuliGallevelCount(sqlWherePlus)

        ' GetLastNonEmptyRow returns a 0-based index on the active sheet, which may differ from
        ' nSheet, and -1 when that sheet is empty.
        nLastRowt = sprMulri.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

        ' BEEPCNT 0 never beeps. With BEEPCNT 3, a last data row at index 3 (four rows) beeps,
        ' while index 2 does not.
        If BEEPCNT > 0 And BEEPCNT <= nLastRowt Then
            Beep()
        End If
        A.FixRows(False)
    End Sub
#End Region


End Class
