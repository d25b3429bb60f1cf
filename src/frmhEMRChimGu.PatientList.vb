' Builds the day's acupuncture-room patient list, opens a chosen patient, switches between single
' and batch order entry, and announces newly flagged orders. ListLoad queries hgd04 joined to the
' monthly hch table and splits the result into a waiting sheet and a completed sheet through
' sprSetListEnv. Each sheet row keeps its gdRecord in the Tag of column 0. ListDblClickEvent and
' btnBatch_Click copy the selected records into the shared ListGdData, which DataLoad and the
' Batch setter then read. Batch has no stored value: it is read from which PageSlider page is
' showing, and setting it moves sprHOrder between pnlOrder and pnlBatch.
Imports cspModCommon.modCommon
Imports cspModCommon.CodeUtility
Imports cspModCommon.cls열람
Imports miteNo.modEMRGallevel
Imports cspCalculateStructure.FortuneDay
Imports System.Net.Http
Imports cspRefInterface
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports DevComponents.DotNetBar
Imports GrapeCity.Spreadsheet
Imports VB = Microsoft.VisualBasic
Imports cspModComRecord.modComRecord
Imports MySql.Data.MySqlClient

Partial Public Class frmhEMRChimGu
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Announces each of the day's hgd04 rows whose gd_etc10 is '0' or '1', then sets that row's
    ''' gd_etc10 to '2' so it is not picked up again. It returns False both when the query throws
    ''' and when nothing matches, so a caller cannot tell the two apart.
    ''' </summary>
    Public Function entryListRead(beepIndex As String, tUsrR As cspVarSetup.clsVarSetup.userRecord) As Boolean
        Dim strSql As String = ""
        strSql = ""
        Dim src4 As String
        Dim iAuto As Integer
        Dim iChart As String
        Dim sName As String
        Dim iWeibgu As String
        Dim mString As String
        Dim iBun As String
        mString = ""
        Dim iYmd As String = Format(dtiYmd.Value, "yyyyMMdd")
        strSql = " SELECT gd_auto, gd_chart, gd_suname, gd_weibgu, gd_etc10 FROM hgd04 "
        strSql = strSql & " WHERE gd_ymd = '" & iYmd & "' "

        ' beepIndex "7" limits the rows to gd_weibgu '1' and "8" limits them to '2'. Any other
        ' value adds no inpatient/outpatient filter.
        Select Case VB.Trim(beepIndex)
            Case "7"
                strSql = strSql & " AND gd_weibgu = '1' "
            Case "8"
                strSql = strSql & " AND gd_weibgu = '2' "
        End Select

        strSql = strSql & " AND gd_dc IN ('', '0') "

        strSql = strSql & " AND gd_chk IN ('0', '1', '2') "
        strSql = strSql & " AND gd_jupchk = '1' "

        ' Rows are narrowed to the user's own gd_sebugubun only when Setup183 is not "Y", the
        ' user's Bu is "05" and the user's Jinchal is not "99". If any of these fails, the user
        ' sees every matching row.
        If UCase(WSREC.Setup183) <> "Y" And VB.Trim(tUsrR.Bu) = "05" And VB.Trim(tUsrR.Jinchal) <> "99" Then
            strSql = strSql & " AND gd_sebugubun = '" & MySqlHelper.EscapeString(tUsrR.Jinchal & "") & "' "
        End If

        strSql = strSql & " AND gd_etc10 IN ( '0', '1' ) "
        strSql = strSql & " ORDER BY gd_time "
        Dim SELECT_dr As DataTable
        Try
            SELECT_dr = My_SELECT(myCon, strSql, WSREC.DBDir)
        Catch ex As Exception
            ' The failed SQL is logged and the function stops before it marks any row.
            ErrLog2(strSql, True)
            SELECT_dr = Nothing
            Return False
        End Try

        If SELECT_dr.Rows.Count = 0 Then
            SELECT_dr = Nothing
            Return False
        End If


        For Each row4 As DataRow In SELECT_dr.Rows

            iAuto = CInt(row4.Item("gd_auto"))
            iChart = VB.Trim(row4.Item("gd_chart") & "")
            sName = VB.Trim(row4.Item("gd_suname") & "")
            ' Only gd_weibgu '1' gets the inpatient label (입원). Any other value, including an
            ' empty one, is shown as outpatient (외래).
            iWeibgu = IIf(VB.Trim(row4.Item("gd_weibgu") & "") = "1", "입원", "외래")
            src4 = "한방침구실 오더"


            iBun = VB.Trim(row4.Item("gd_etc10") & "")
            ' gd_etc10 '1' adds the word 추가된 to the message to mark the order as added; '0' gives
            ' the plain message.
            If iBun = "1" Then
                ' Format on the numeric date places the eight digits into the literal pattern,
                ' giving year, month and day followed by 년, 월 and 일.
                mString = sName & "(" & iChart & ")님의 " & Format(Val(iYmd), "0000년 00월 00일") & " 추가된 [" & iWeibgu & "] " & src4 & "가 있습니다.!!"
            Else
                mString = sName & "(" & iChart & ")님의 " & Format(Val(iYmd), "0000년 00월 00일") & "[" & iWeibgu & "] " & src4 & "가 있습니다.!!"
            End If
            Call Msg(mString, MessageBoxButtons.OK, 1, "")

            SELECT_dr = Nothing
            strSql = " UPDATE hgd04 SET "
            strSql = strSql & " gd_etc10 = '2' "
            ' Each row is marked '2' right after its own message call, matched by both gd_auto and
            ' gd_ymd.
            strSql = strSql & " WHERE gd_auto = '" & iAuto & "' "
            strSql = strSql & " AND gd_ymd = '" & iYmd & "' "
            My_EXECUTE(myCon, strSql, WSREC.DBDir)

        Next
        Return True
    End Function

    ''' <summary>
    ''' btnIb and btnWe act as a radio pair: the clicked button is checked and the other is
    ''' unchecked. The selection is cleared and the form is returned to single mode on tab 0 before
    ''' the list is rebuilt. The rebuild happens last because ListLoad reads btnWe.Checked to choose
    ''' between inpatient and outpatient rows.
    ''' </summary>
    Private Sub btnWeIb_Click(sender As Object, e As EventArgs) Handles btnIb.Click, btnWe.Click
        sender.Checked = True

        ListGdData.Clear()
        Init()
        ' Setting Batch to False calls Init again, puts sprHOrder back into pnlOrder and shows the
        ' first page.
        Batch = False
        sTabOrder.SelectedTabIndex = 0

        ' sender is late-bound, so its Name is compared with each button's Name.
        Select Case sender.Name
            Case btnWe.Name
                btnIb.Checked = False

            Case btnIb.Name
                btnWe.Checked = False
        End Select

        '진료창구성
        SetVisibleControls()

        ListLoad()
    End Sub

    Private Sub sprList_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellDoubleClick
        ListDblClickEvent()
    End Sub

    ''' <summary>
    ''' Enter opens the active row the same way a double-click does.
    ''' </summary>
    Private Sub sprList_KeyDown(sender As Object, e As KeyEventArgs) Handles sprList.KeyDown
        If e.KeyCode = Keys.Enter Then
            ListDblClickEvent()
        End If
    End Sub
    ''' <summary>
    ''' Opens the patient in the active list row: it checks the view right, takes the row's
    ''' gdRecord, checks reading permission, loads the detail panels, and then opens the EMR viewer
    ''' and the popup for that record.
    ''' </summary>
    Private Sub ListDblClickEvent(Optional OrderListSet As Boolean = False)
        If VB.Trim(CurrentUser.aSelect) <> "1" Then
            Call Msg(CurrentUser.Name & "님은 '조회'권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        With sprList.ActiveSheet
            ' GetLastNonEmptyRow returns a negative value when the sheet has no data, so an empty
            ' list does nothing.
            If Not .GetLastNonEmptyRow(NonEmptyItemFlag.Data) >= 0 Then Return
            ListGdData.Clear()
            If TypeOf .Cells(.ActiveRowIndex, 0).Tag Is gdRecord Then
                ListGdData.Add(CType(.Cells(.ActiveRowIndex, 0).Tag, gdRecord))
            End If

            ' A row whose Tag holds no gdRecord leaves ListGdData empty, and the method stops
            ' here.
            If ListGdData.Count = 0 Then Return

            ' When the reading check fails, the selection is dropped and the form is reset.
            If Not CanReading(CurrentUser, GdData.Chart, GdData.Weibgu, GdData.Ymd) Then
                ListGdData.Clear()
                Init() : Return
            End If

            ' Batch must be False first, because DataLoad returns without loading anything while
            ' Batch is True.
            Batch = False
            DataLoad()

            If ListGdData.Count > 0 Then
                Dim gdR As gdRecord = ListGdData.FirstOrDefault
                Call EMRViewerLoad(CurrentUser, gdR.Chart, Nothing, True, Nothing, gdR.Ymd, Nothing, gdR.Weibgu)
                Call PopUp_WjBunryu(gdR.Chart, gdR.Ymd)
            End If

        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the list for Ymd, or for dtiYmd when Ymd is empty. It saves the active cell and the
    ''' top visible row first and restores both after the refill, so the user keeps their place.
    ''' </summary>
    Public Sub ListLoad(Optional ByVal Ymd As String = "")

        Dim strSql As String
        Dim adoListRe As DataTable
        Dim WardStations = modEMRYakGuk.SetWardStation_Dictionary()
        Dim oDbAdapt As New System.Data.OleDb.OleDbDataAdapter
        Dim iRow As Integer = sprList.ActiveSheet.ActiveRowIndex
        Dim iCol As Integer = sprList.ActiveSheet.ActiveColumnIndex
        Dim ChartNumbers As New List(Of String)
        Dim iSRow As Integer = sprList.GetViewportTopRow(0)
        With sprList.ActiveSheet
            For i As Integer = 0 To .RowCount - 1
                If .Cells(i, 0).Value = True Then
                    If TypeOf .Cells(i, 0).Tag Is gdRecord Then
                        ChartNumbers.Add(CType(.Cells(i, 0).Tag, gdRecord).Chart)
                    End If
                End If
            Next

        End With


        ' Setting RowCount to 0 drops every old row. Setting it back to 500 pre-allocates blank
        ' rows, and sprSetListEnv adds more in steps of 100 when needed.
        modEMRChimGu.sprCHClear(New Object() {sprList})
        sprList.ActiveSheet.RowCount = 0
        sprList.ActiveSheet.RowCount = 500
        If Ymd = "" Then
            Ymd = Format(dtiYmd.Value, "yyyyMMdd")
        End If

        ' Rows are grouped by chart and insurance type. GROUP_CONCAT joins the distinct doctor
        ' codes in time order. MIN of gd_okchk and ch_chk gives the lowest status in the group, so
        ' one '0' row makes the whole group count as waiting.
        strSql = " SELECT GROUP_CONCAT(DISTINCT(gd_jinchal) ORDER BY gd_time) AS gdjinchal, " _
               & " gd_chart, gd_suname, gd_yuhyung, gd_sex, gd_nai, gd_time, gd_jinchal, " _
               & " gd_bscode, gd_weibgu, gd_gubun, gd_sebugubun, gd_ymd, gd_chamgo, gd_auto, " _
               & " gd_saup, gd_jrauto, gd_username, gd_dc, gd_time, gd_chk, MIN(gd_okchk) gd_okchk, " _
               & " gd_snchk, gd_erchk, gd_spchk, gd_techk, gd_juptime, gd_joje, MIN(ch_chk) ch_chk , GROUP_CONCAT(DISTINCT(ch_orderday)) AS Orderday "
        strSql &= " FROM hgd04 "
        ' The order table is chosen from the first six characters of Ymd (hch plus year and
        ' month), so only orders stored in that month's table can appear.
        strSql &= " INNER JOIN hch" & Mid(Ymd, 1, 6)
        strSql &= " ON gd_auto = ch_gdauto "
        strSql &= " LEFT JOIN hys "
        strSql &= " ON ch_yscode = ys_code "
        strSql &= " WHERE gd_gubun = '04' "

        strSql &= " AND gd_ymd = '" & Ymd & "' "
        ' btnWe checked selects gd_weibgu '2'; otherwise '1' is used.
        strSql &= " AND gd_weibgu = '" & IIf(btnWe.Checked, "2", "1") & "' " '입원 - 외래 모드를 구분

        strSql &= " AND gd_saup IN ('01', '02', '03', '04') "
        ' When Setup206 is "Y" and Setup177 is "P", inpatient rows with gd_etc1 '0' are excluded.
        If UCase(WSREC.Setup206) = "Y" And VB.Trim(WSREC.Setup177) = "P" Then
            strSql &= " AND NOT ( gd_weibgu = '1' AND gd_etc1 = '0' ) "
        End If

        ' On tab 2, only ch_dc '1' rows are kept. Together with the next filter, that means only
        ' rows with ch_joje '1' remain.
        If sTabOrder.SelectedTabIndex = 2 Then
            strSql &= " AND ch_dc = '1'  "
        End If

        strSql &= " AND gd_dc <> '1' "
        strSql &= " AND (ch_dc <> '1' OR (ch_dc = '1' AND ch_joje = '1')) " '퇴원오더 조제는 다음환자에서 대기리스트 출력.

        If cmbJin.SelectedValue <> "" Then
            strSql &= " AND gd_jinchal = '" & MySqlHelper.EscapeString(CStr(cmbJin.SelectedValue) & "") & "' "
        End If

        If cmbBD.SelectedValue <> "" Then
            ' For the ward filter, the patient's latest bsh row dated on or before gd_ymd is used.
            ' The first three characters of its bed code must be one of the wards that bsbase
            ' lists under index '2' for the chosen station.
            strSql &= " AND (SELECT LEFT(bsh_bscode, 3) FROM bsh WHERE bsh_chart = gd_chart AND bsh_ymd <= gd_ymd ORDER BY bsh_ymd DESC LIMIT 1) IN (SELECT bsb_ward FROM bsbase WHERE bsb_index = '2' AND bsb_station = '" & MySqlHelper.EscapeString(CStr(cmbBD.SelectedValue) & "") & "') "
        End If

        If chkOrderDay.Checked Then
            strSql &= " AND ch_orderday = '" & Ymd & "' "
        End If

        strSql &= " GROUP BY gd_chart , gd_yuhyung "
        ' ORDER BY NULL turns off MySQL's sorting of the GROUP BY result. The order is set
        ' afterwards by DataTable.Select using sortStr.
        strSql &= " ORDER BY NULL "

        adoListRe = My_SELECT(myCon, strSql, WSREC.DBDir)

        With sprList.ActiveSheet
            ' SetSpr runs for both sheets so that both tab names show their counts, but only the
            ' active sheet is filled with rows.
            Dim SetSpr = New Action(Of DataRow(), Integer, String)(AddressOf sprSetListEnv)
            ' Outpatients are sorted by time. Inpatients are sorted by gd_spchk, then gd_techk,
            ' then bed code, then reception time.
            Dim sortStr = IIf(btnWe.Checked, "gd_time", "gd_spchk, gd_techk, gd_bscode, gd_juptime")
            If sTabOrder.SelectedTabIndex = 2 Then
                Dim rows = adoListRe.Select(" ch_chk = '0' ", sortStr)
                SetSpr(rows, 0, "대기")
                rows = adoListRe.Select(" ch_chk = '1' ", sortStr)
                SetSpr(rows, 1, "완료")
            Else
                ' A group whose gd_okchk is '1' matches both filters and appears on both sheets.
                ' '0' appears only as waiting, and '2' appears only as completed.
                Dim rows = adoListRe.Select(" gd_okchk = '0' OR gd_okchk = '1' ", sortStr)
                SetSpr(rows, 0, "대기")
                rows = adoListRe.Select(" gd_okchk = '1' OR gd_okchk = '2' ", sortStr)
                SetSpr(rows, 1, "완료")
            End If
            With sprList.ActiveSheet
                Try
                    ' Setting the old cell can fail when the refilled sheet is shorter, so the
                    ' error is ignored.
                    .SetActiveCell(iRow, iCol)
                Catch
                End Try
            End With
            adoListRe = Nothing
        End With

        sprList.SetViewportTopRow(0, iSRow)
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' ListLoad's filler of one list sheet (0 대기, 1 완료): the sheet name gets the row count, and
    ''' the rows go into the sheet when it is the active one, each with its gdRecord in the Tag of
    ''' column 0.
    ''' </summary>
    Private Sub sprSetListEnv(dR As DataRow(), SheetIndex As Integer, DaegiGubun As String)
        ' For example, three rows with "대기" name the sheet "대기(3)". With no rows the name is plain
        ' "대기", so an emptied tab loses its old count.
        sprList.Sheets(SheetIndex).SheetName = IIf(dR.Length = 0, DaegiGubun, DaegiGubun & "(" & dR.Length & ")")
        If sprList.ActiveSheetIndex <> SheetIndex Then Exit Sub
        Dim WardStations = modEMRYakGuk.SetWardStation_Dictionary()
        With sprList.ActiveSheet
            ' When dR is empty, UBound gives -1 and the loop body never runs.
            For row As Integer = 0 To UBound(dR)
                Dim gdR As New gdRecord
                gdR.Auto = dR(row).Item("gd_auto")
                gdR.Ymd = VB.Trim(dR(row).Item("gd_ymd") & "")
                gdR.Saup = VB.Trim(dR(row).Item("gd_saup") & "")
                gdR.Chart = VB.Trim(dR(row).Item("gd_chart") & "")
                gdR.Suname = VB.Trim(dR(row).Item("gd_suname") & "")
                gdR.Yuhyung = VB.Trim(dR(row).Item("gd_yuhyung") & "")
                gdR.Sex = VB.Trim(dR(row).Item("gd_sex") & "")
                gdR.Nai = VB.Trim(dR(row).Item("gd_nai") & "")
                gdR.Time = VB.Trim(dR(row).Item("gd_time") & "")
                ' Jinchal holds the joined gdjinchal value rather than gd_jinchal, so it can
                ' contain several comma-separated doctor codes.
                gdR.Jinchal = VB.Trim(dR(row).Item("gdjinchal") & "")
                gdR.bsCode = VB.Trim(dR(row).Item("gd_bscode") & "")
                gdR.Weibgu = VB.Trim(dR(row).Item("gd_weibgu") & "")
                gdR.Gubun = VB.Trim(dR(row).Item("gd_gubun") & "")
                gdR.sebuGubun = VB.Trim(dR(row).Item("gd_sebugubun") & "")
                gdR.Chamgo = VB.Trim(dR(row).Item("gd_chamgo") & "")
                gdR.jrAuto = dR(row).Item("gd_jrauto")
                gdR.okChk = VB.Trim(dR(row).Item("gd_okchk") & "")
                gdR.Orderday = VB.Trim(dR(row).Item("Orderday") & "")

                ' The sheet grows by 100 rows whenever the row index reaches the current RowCount,
                ' so lists longer than 500 rows still fit.
                If .RowCount <= row Then .RowCount += 100
                .Cells(row, 0).Tag = gdR
                .Cells(row, 1).Value = gdR.Suname
                .Cells(row, 2).Value = gdR.Yuhyung
                .Cells(row, 3).Value = gdR.Sex
                .Cells(row, 4).Value = gdR.Nai
                .Cells(row, 5).Value = gdR.Jinchal
                .Cells(row, 6).Value = IIf(VB.Trim(dR(row).Item("gd_snchk") & "") = "1", "수납", "미수납")
                .Cells(row, 7).Value = modEMRYakGuk.WardStationSeek(gdR.bsCode, WardStations)
                If VB.Trim(dR(row).Item("gd_erchk") & "") = "1" Then .Cells(row, 8).Value = "ER 환자"
                .Cells(row, 9).Value = gdR.Time
                .Cells(row, 10).Value = gdR.Ymd
                .Cells(row, 11).Value = gdR.Gubun & gdR.sebuGubun
                .Cells(row, 12).Value = gdR.Chamgo
                .Cells(row, 13).Value = VB.Trim(dR(row).Item("gd_username") & "")
                .Cells(row, 14).Value = gdR.Auto
                .Cells(row, 15).Value = gdR.Saup
                .Cells(row, 16).Value = gdR.jrAuto
                .Cells(row, 17).Value = gdR.Orderday
                .Cells(row, 18).Value = gdR.Chart
                ' Colours follow a fixed priority. gd_spchk '1' turns columns 0 to 7 orange;
                ' otherwise gd_techk '1' turns them pink; otherwise okChk '1' only makes the text
                ' in columns 0 to 5 blue.
                If VB.Trim(dR(row).Item("gd_spchk") & "") = "1" Then
                    .Cells(row, 0, row, 7).BackColor = Color.FromArgb(255, 128, 0)
                ElseIf VB.Trim(dR(row).Item("gd_techk") & "") = "1" Then
                    .Cells(row, 0, row, 7).BackColor = Color.FromArgb(255, 192, 192)
                ElseIf gdR.okChk = "1" Then
                    .Cells(row, 0, row, 5).ForeColor = Color.Blue
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Fills the detail panels for the first record in ListGdData. It does nothing while Batch is
    ''' True, when nothing is selected, or when the user lacks the view right.
    ''' </summary>
    Private Sub DataLoad()
        If VB.Trim(CurrentUser.aSelect) <> "1" Then
            Call Msg(CurrentUser.Name & "님은 `조회`권한이 없습니다.!!" _
                     & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        If ListGdData.Count = 0 OrElse Batch = True Then Return

        Dim gdR As gdRecord = ListGdData(0)

        ' ToShortDateString followed by CDate removes the time of day. dtiEymd is then set to the
        ' same day, so single mode always covers one day.
        Dim iYmd = CDate(dtiYmd.Value.ToShortDateString)
        dtiEymd.Value = iYmd
        ' The record's date is replaced with the picker's date before any of the loaders below use
        ' it.
        gdR.Ymd = Format(dtiYmd.Value, "yyyyMMdd")

        ' ChartInfoDisplay fills Chamgo, Jumin and birthDay on gdR by reference, so every later
        ' call here gets those values.
        ChartInfoDisplay(gdR)

        ' The patient status sheet is filled only in inpatient mode.
        If btnIb.Checked Then '입원중 환자 상태창 출력
            modEMRGallevel.It_PatientStatus(sprPState.Sheets(0), gdR.Chart, gdR.Ymd)
        End If

        Call modEMRGallevel.Jujung(gdR.Chart, txtJujung, txtWardMemo, True, True)

        Call Dayjung(gdR)


        Call DDChk(gdR.Chart, iYmd)

        BtnPastMemo1.Init("hgd04", gdR.Chart, gdR.Ymd, txtMemo, Nothing)

        UpdateJinryoChk_0(Format(iYmd, "yyyyMMdd"))
        UpdateJinryoChk_1(gdR)

        SkQuery(sprSk, gdR, Format(iYmd, "yyyyMMdd"), True)

        chQuery()

        CheckedClaim(New List(Of Control) From {btnSave, btnNext}, CurrentUser, gdR.Ymd, gdR.Chart, gdR.Saup, gdR.Weibgu)

    End Sub
    ''' <summary>
    ''' Reads the patient master row from wj and shows contact, birth date, doctor and insurance
    ''' type. It also writes Chamgo, Jumin and birthDay back to the caller's record. If the chart is
    ''' not in wj, those fields and the shown texts become empty.
    ''' </summary>
    Private Sub ChartInfoDisplay(ByRef gdR As gdRecord)
        Dim iTel As String
        Dim iHpTel As String = ""
        Dim iJuso As String
        Dim iAllRtf As String
        Dim cSql As String

        cSql = " SELECT wj_bunji, wj_tel, wj_hptel, wj_chamgo, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_juso, wj_enctype, wj_birthday, wj_rtf" _
             & " FROM wj " _
             & "  WHERE wj_chart = '" & MySqlHelper.EscapeString(gdR.Chart & "") & "' "

        Dim dt As DataTable
        dt = My_SELECT(myCon, cSql, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            iTel = VB.Trim(dt.Rows(0).Item("wj_tel") & "")
            iHpTel = VB.Trim(dt.Rows(0).Item("wj_hptel") & "")
            iJuso = VB.Trim(dt.Rows(0).Item("wj_juso") & "")
            gdR.Chamgo = VB.Trim(dt.Rows(0).Item("wj_chamgo") & "")
            ' The jumin column is selected through the Decryptsql expression and then passed to
            ' DecryptValue together with the stored wj_enctype.
            gdR.Jumin = DecryptValue(VB.Trim(dt.Rows(0).Item("wj_jumin") & ""), VB.Trim(dt.Rows(0).Item("wj_enctype") & ""))
            gdR.birthDay = VB.Trim(dt.Rows(0).Item("wj_birthday") & "")
            iAllRtf = VB.Trim(dt.Rows(0).Item("wj_rtf") & "")
        Else
            iTel = ""
            iJuso = ""
            gdR.Chamgo = ""
            gdR.Jumin = ""
            gdR.birthDay = ""
            iAllRtf = ""
        End If

        txtChartNum.Text = gdR.Chart
        txtSuname.Text = gdR.Suname
        txtTel.Text = iTel
        txtHpTel.Text = iHpTel
        txtJuso.Text = iJuso
        ' A birth date is shown only when it has exactly 8 characters. Format places the digits
        ' into "0000-00-00"; any other length leaves the label blank.
        lblJumin.Text = IIf(Len(gdR.birthDay) = 8, "( " & Format(Val(gdR.birthDay), "0000-00-00") & " )", "")
        txtSex.Text = gdR.Sex
        txtNai.Text = gdR.Nai
        ltxtBsCode.Text = GetBsCodeStr(gdR.bsCode)
        cmbJinchal.Text = gdR.Jinchal & " " & doctorNameSeek(gdR.Jinchal, Format(dtiYmd.Value, "yyyyMMdd"))

        Call TkiSetting(txtTki, gdR.Chamgo, iAllRtf) '타켓값 표시

        ' Only insurance codes 4 to 9 are mapped. Any other value leaves cmbYuhyung showing
        ' whatever text it already had.
        Select Case Val(gdR.Yuhyung)
            Case 4 : cmbYuhyung.Text = "04  보 험"
            Case 5 : cmbYuhyung.Text = "05  급 여"
            Case 6 : cmbYuhyung.Text = "06  일 반"
            Case 7 : cmbYuhyung.Text = "07  자 보"
            Case 8 : cmbYuhyung.Text = "08  산 재"
            Case 9 : cmbYuhyung.Text = "09  100%"
        End Select
        dt = Nothing
    End Sub
    ''' <summary>
    ''' The getter returns True whenever any page other than PageSliderPage1 is selected. The setter
    ''' always calls Init first, then lays out the batch page or the single page.
    ''' </summary>
    Private Property Batch As Boolean
        Get
            Return IIf(PageSlider1.SelectedPage Is PageSliderPage1, False, True)
        End Get
        Set(value As Boolean)
            Init()
            If value Then
                ' In outpatient batch mode the end date is locked to the start date.
                If btnWe.Checked Then
                    dtiEymd.Value = dtiYmd.Value
                    dtiEymd.Enabled = False
                Else
                    dtiEymd.Enabled = True
                    If UCase(WSREC.Setup117) = "Y" Then
                        dtiEymd.Value = dtiYmd.Value
                    Else
                        With New My.MySettings
                            ' In inpatient batch mode without Setup117, a Jusa_BatchCnt from 2 to
                            ' 31 moves the end date that many days ahead. For example, 7 puts it
                            ' seven days after dtiYmd. A value of 1 or 0, or one above 31, keeps
                            ' the same day.
                            If .Jusa_BatchCnt > 1 And .Jusa_BatchCnt <= 31 Then
                                dtiEymd.Value = dtiYmd.Value.AddDays(.Jusa_BatchCnt)
                            Else
                                dtiEymd.Value = dtiYmd.Value
                            End If
                        End With
                    End If
                End If

                sprHOrder.Sheets(1).Visible = False
                btnNext.Visible = False
                ' Adding sprHOrder to pnlBatch takes it out of pnlOrder, because a WinForms
                ' control can have only one parent. The else branch moves it back.
                pnlBatch.Controls.Add(sprHOrder)

                PageSlider1.PagePadding = New DevComponents.DotNetBar.Padding(4)
                PageSlider1.SelectedPage = PageSliderPage2
            Else

                sprHOrder.Sheets(1).Visible = True
                btnNext.Visible = True
                pnlOrder.Controls.Add(sprHOrder)

                PageSlider1.PagePadding = New DevComponents.DotNetBar.Padding(4)
                PageSlider1.SelectedPage = PageSliderPage1
            End If
        End Set
    End Property

    Private Sub btnBatch_Click(sender As Object, e As EventArgs) Handles btnBatch.Click
        ListGdData.Clear()

        With sprList.ActiveSheet
            Dim iLastR = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            ' Every row up to the last non-empty one whose column 0 checkbox is True adds its
            ' gdRecord to ListGdData.
            For i As Integer = 0 To iLastR

                If .Cells(i, 0).Value = True Then
                    If TypeOf .Cells(i, 0).Tag Is gdRecord Then
                        ListGdData.Add(CType(.Cells(i, 0).Tag, gdRecord))
                    End If
                End If
            Next
        End With

        ' Batch mode is never entered with an empty selection.
        If ListGdData.Count = 0 Then
            Call Msg("환자를 선택해 주세요.", MessageBoxButtons.OK, 1, "")
            Return
        End If

        Batch = True
    End Sub
    ''' <summary>
    ''' Works out the order period for one record from the hch table of DateYmd's month. sDate is
    ''' the earliest order day, and eDate is the latest order day plus ch_orderchongto minus one.
    ''' For example, an order day with ch_orderchongto 3 ends two days later.
    ''' </summary>
    Private Sub Get_AllOrderDay(gdR As gdRecord, DateYmd As Date,
                                ByRef sDate As Date, ByRef eDate As Date, ByRef MaxOrderday As String)
        Dim cSql As String

        cSql = " SELECT IFNULL(MIN(STR_TO_DATE(ch_orderday, '%Y%m%d')), '') AS sdate, "
        cSql &= " IFNULL(MAX(DATE_ADD(STR_TO_DATE(ch_orderday, '%Y%m%d'),INTERVAL ch_orderchongto-1 DAY)), '') AS edate, "
        cSql &= " MAX(ch_orderday) AS orderday "
        cSql = cSql & " FROM hch" & Format(DateYmd, "yyyyMM")
        cSql = cSql & " WHERE ch_saup = '" & MySqlHelper.EscapeString(gdR.Saup & "") & "' "
        cSql = cSql & " AND ch_weibgu = '" & MySqlHelper.EscapeString(gdR.Weibgu & "") & "' "
        cSql = cSql & " AND ch_chart = '" & MySqlHelper.EscapeString(gdR.Chart & "") & "' "
        cSql = cSql & " AND ch_yuhyung = '" & MySqlHelper.EscapeString(gdR.Yuhyung & "") & "' "
        cSql = cSql & " AND ch_ymd = '" & Format(DateYmd, "yyyyMMdd") & "' "
        cSql = cSql & " AND ch_gubun = '04' "
        cSql = cSql & " AND ch_sebugubun = '" & MySqlHelper.EscapeString(gdR.sebuGubun & "") & "' "
        ' Inpatients under Setup206 "Y" and Setup177 "P" exclude ch_etc3 '2' orders, the same
        ' setting pair that ListLoad uses.
        If VB.Trim(gdR.Weibgu) = "1" And UCase(WSREC.Setup206) = "Y" And VB.Trim(WSREC.Setup177) = "P" Then
            cSql = cSql & " AND ch_etc3 <> '2'"
        End If

        Dim dt As DataTable

        Try
            dt = My_SELECT(myCon, cSql, WSREC.DBDir)
        Catch ex As Exception
            ' On a query error, the message is shown and none of the ByRef outputs are assigned.
            Msg(ex.Message, MessageBoxButtons.OK, 1, "")
            Return
        End Try

        If dt.Rows.Count > 0 Then
            ' IFNULL turns an empty result into '', and both dates then fall back to DateYmd.
            sDate = IIf(dt.Rows(0)(0) = "", DateYmd, dt.Rows(0)(0))
            eDate = IIf(dt.Rows(0)(1) = "", DateYmd, dt.Rows(0)(1))
            MaxOrderday = VB.Trim(dt.Rows(0)(2) & "")
        Else
            sDate = DateYmd
            eDate = DateYmd
        End If
        dt = Nothing
    End Sub
End Class
