' Fills and drives the patient list grid and the patient detail panel of the drug list form.
' DisplayList writes one gdRecord into a grid row and stores that record in the row's first cell
' Tag. Enter or a double-click on the grid goes through ListDblClickEvent, which reads that Tag
' back into ListGdData and calls DataLoad. DataLoad then loads the chart details, the day's
' symptom notes, memos and orders for the first record. Every SQL value goes through SqlText
' before it is concatenated into the query text.
Imports System.ComponentModel
Imports System.Text
Imports cspCalculateStructure
Imports cspChPrint
Imports cspControls
Imports cspControls.ImageUtil
Imports cspHerbs
Imports cspModCommon
Imports cspModCommon.CheckUtil
Imports cspModCommon.ConvertUtil
Imports cspModComRecord
Imports cspModComSpread
Imports cspModels.FileStorages
Imports cspVarSetup.Nabu
Imports FarPoint.Win.Spread
Imports Newtonsoft.Json
Partial Public Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IYakukConditions

    ''' <summary>
    ''' Its Tag receives the gdRecord being shown whenever ChartInfoDisplay runs.
    ''' </summary>
    Friend WithEvents txtChartNum As cspControls.txtChartH
    Friend WithEvents BtnPastMemo1 As BtnPastMemo
    Friend WithEvents ltxtBsCode As cspControls.LabeldTextBox
    ''' <summary>
    ''' btnSave and btnNext are handed to CheckedClaim at the end of DataLoad together with the
    ''' loaded record's keys.
    ''' </summary>
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNext As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' Column 0's Tag carries the whole record, which ListDblClickEvent reads back. Column 1's Tag
    ''' carries a "Chart|Yuhyung|Jinchal" text key. A row is ticked when its chart number is in
    ''' checkedCharts.
    ''' </summary>
    Private Sub DisplayList(row As Integer, gdR As gdRecord, checkedCharts As List(Of String),
                            dictWard As Dictionary(Of String, String))
        Dim sheet As SheetView = sprList.ActiveSheet
        CellX(sheet, row, 0).Tag = gdR
        CellX(sheet, row, 1).Tag = $"{gdR.Chart}|{gdR.Yuhyung}|{gdR.Jinchal}"
        If checkedCharts.Contains(gdR.Chart) Then CellX(sheet, row, "C").Value = True
        CellX(sheet, row, "수진자").Value = gdR.Suname
        CellX(sheet, row, "유형").Value = gdR.Yuhyung
        CellX(sheet, row, "성").Value = gdR.Sex
        CellX(sheet, row, "나이").Value = gdR.Nai
        CellX(sheet, row, "진").Value = gdR.Jinchal
        ' With btnAll on, the column shows "입원" for Weibgu "1" and "외래" otherwise. With btnAll
        ' off, only Weibgu "2" rows get the paid or unpaid text, in red when snChk is not "1".
        ' Weibgu "1" rows leave the column blank.
        If btnAll.Checked Then
            CellX(sheet, row, "수납여부").Value = If(gdR.Weibgu = "1", "입원", "외래")
        ElseIf gdR.Weibgu = "2" Then
            CellX(sheet, row, "수납여부").Value = If(gdR.snChk = "1", "수납", "미수납")
            If gdR.snChk <> "1" Then CellX(sheet, row, "수납여부").ForeColor = Color.Red
        End If
        CellX(sheet, row, "병실").Value = WardStationSeek(gdR.bsCode, dictWard)
        If gdR.erChk = "1" Then
            CellX(sheet, row, "비고").Value = "ER 환자"
            ' 256 \ 4 * 3 is 192, so the colour is (192, 0, 192). It is set on column index 8
            ' rather than by header name.
            CellX(sheet, row, 8).ForeColor = Color.FromArgb(256 \ 4 * 3, 0, 256 \ 4 * 3)
        End If

        CellX(sheet, row, "시간").Value = gdR.Time
        CellX(sheet, row, "처방일자").Value = gdR.Ymd
        CellX(sheet, row, "구분").Value = gdR.Gubun & gdR.sebuGubun
        CellX(sheet, row, "내원사유").Value = gdR.Chamgo
        CellX(sheet, row, "UserName").Value = gdR.Username
        CellX(sheet, row, "gdAuto").Value = gdR.Auto
        CellX(sheet, row, "사업").Value = gdR.Saup
        CellX(sheet, row, "jrAuto").Value = gdR.jrAuto
        CellX(sheet, row, "OrderDay").Value = GetOrderDaysFormatText(gdR.Orderday)

        CellX(sheet, row, "차트번호").Value = gdR.Chart

        ' Later assignments overwrite earlier ones on the "C" to "병실" range. If both Ib and Te are
        ' set, the Te colour stays. A spChk orange or teChk colour further down overrides either
        ' of them.
        If gdR.Weibgu = "1" Then
            If gdR.Ib Or gdR.Te Then
                If gdR.Ib Then CellX(sheet, row, "C", row, "병실").BackColor = ClickColor.IbwonPatient
                If gdR.Te Then CellX(sheet, row, "C", row, "병실").BackColor = ClickColor.TewonPatient
            End If
        End If

        If gdR.spChk = "1" Then
            CellX(sheet, row, "C", row, "병실").BackColor = Color.FromArgb(255, 128, 0)
        ElseIf gdR.teChk = "1" Then
            CellX(sheet, row, "C", row, "병실").BackColor = ClickColor.TewonYak
        End If

        If gdR.okChk = "1" Then CellX(sheet, row, "C", row, "진").ForeColor = Color.Blue

        Select Case gdR.chJGubun
            Case "op"
                CellX(sheet, row, "C", row, "차트번호").BackColor = ClickColor.SusulOrder
            Case "di"
                CellX(sheet, row, "C", row, "차트번호").BackColor = ClickColor.ToosukOrder
        End Select

        ' This runs last, so for qualifying rows it replaces whatever colour column "C" already
        ' had.
        If gdR.Weibgu = "1" AndAlso WSREC.IsPickupSend AndAlso gdR.NotPickupedCount > 0 Then
            CellX(sheet, row, "C").BackColor = notPickupedColor
        End If
    End Sub

    ''' <summary>
    ''' Looks at the most recent non-cancelled it row whose it_ibymd is on or before Ymd. It returns
    ''' False when there is none. ibIdx becomes 1 when Ymd equals that admission date. TeIdx becomes
    ''' 1 when Ymd equals it_teymd and 2 when Ymd compares greater as text. It stays 0 when it_teymd
    ''' is empty or later.
    ''' </summary>
    Private Function ibTeCheck(Chart As String, Ymd As String, ByRef ibIdx As Integer, ByRef TeIdx As Integer) As Boolean
        ibIdx = 0
        TeIdx = 0
        Dim strSQL As String = " SELECT it_ibymd, it_teymd FROM it "
        strSQL += " WHERE it_chart = '" & SqlText(Chart) & "' "
        strSQL += " AND it_ibymd <= '" & SqlText(Ymd) & "' "
        strSQL += " AND it_dc <> '1' "
        strSQL += " ORDER BY it_ibymd DESC "
        Dim PlDt As DataTable = My_SELECT(myCon, strSQL, WSREC.DBDir)
        If PlDt.Rows.Count > 0 Then
            Dim IbYmd As String = Trim("" & PlDt.Rows(0)("it_ibymd"))
            Dim TeYmd As String = Trim("" & PlDt.Rows(0)("it_teymd"))

            If Ymd = IbYmd Then ibIdx = 1
            If TeYmd <> "" Then
                Select Case Ymd
                    Case TeYmd : TeIdx = 1
                    Case Is > TeYmd : TeIdx = 2
                End Select
            End If

        Else
            PlDt = Nothing
            Return False
        End If
        PlDt = Nothing
        Return True
    End Function

    ''' <summary>
    ''' An empty ListGdData or a set Batch flag makes this do nothing. Only the first record is
    ''' loaded.
    ''' </summary>
    Private Sub DataLoad(Optional ymd As String = "")

        If Not Trim(yUsrR.aSelect) = "1" Then
            Msg(yUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If ListGdData.Count = 0 Then Exit Sub
        If Batch Then Exit Sub
        ' 문서는 첫번째 항목기준으로 로딩
        Dim gdR As gdRecord = ListGdData.Item(0)

        ' The ymd override only reaches the CanReading check, because gdR.Ymd is replaced with
        ' DateInput's date a few lines below.
        If ymd <> "" Then gdR.Ymd = ymd ' ymd 가 있을 경우 해당 값으로 조회.

        If (Not cls열람.CanReading(yUsrR, gdR.Chart, gdR.Weibgu, gdR.Ymd)) Then
            ' 오른쪽 상단에 전일 예약 환자 파악중 FSpr 고장 이슈 해결하기 위해서 초기화
            ListGdData.Clear()
            Init()
            Return
        End If
        ' The date goes through its short date string, which drops the time part before it is
        ' copied into dtiEymd and used for the calendar, past memo and order queries.
        Dim selectedDate As Date = DateInput.Value.ToShortDateString
        dtiEymd.Value = selectedDate
        gdR.Ymd = Format(DateInput.Value, "yyyyMMdd")

        ChartInfoDisplay(gdR)

        If Not btnWe.Checked Then
            It_PatientStatus(sprPState.Sheets(0), gdR.Chart, gdR.Ymd)
        End If

        Jujung(gdR.Chart, txtJujung, txtWardMemo, False, True)
        Dayjung(gdR)
        CheckCalendarDays(gdR.Chart, selectedDate)

        BtnPastMemo1.Init("gd01", gdR.Chart, gdR.Ymd, txtMemo, Nothing)
        ' The order matters: every flagged gd01 row for the day is cleared first, then only the
        ' current patient's row is flagged. Swapping the two calls would leave nobody flagged.
        UpdateJinryoChk_0(Format(selectedDate, "yyyyMMdd"))
        UpdateJinryoChk_1(gdR)

        ' 처방 데이터 불러오기
        modEMRGallevel.SkQuery(sprSk, gdR, Format(selectedDate, "yyyyMMdd"), False)

        chQuery()

        CheckedClaim(New List(Of Control) From {btnSave, btnNext}, yUsrR, gdR.Ymd, gdR.Chart, gdR.Saup, gdR.Weibgu)
    End Sub

    ''' <summary>
    ''' Because gdR is ByRef, the Chamgo, Jumin and birthDay values filled here are written back to
    ''' the caller's variable. When the chart has no wj row, these fields are set to empty text.
    ''' </summary>
    Private Sub ChartInfoDisplay(ByRef gdR As gdRecord)
        Dim cSql As String
        Dim HpTel As String = ""
        Dim Tel As String
        Dim Juso As String
        Dim rtfString As String
        '차트정보 Display

        cSql = " SELECT wj_bunji, wj_tel, wj_hptel, wj_chamgo, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_juso, wj_enctype, wj_birthday, wj_rtf"
        cSql = cSql & " FROM wj  "
        cSql = cSql & " WHERE wj_chart = '" & SqlText(gdR.Chart) & "' "
        Dim PlDt As DataTable = My_SELECT(myCon, cSql, WSREC.DBDir)

        If PlDt.Rows.Count > 0 Then
            Tel = Trim("" & PlDt.Rows(0)("wj_tel"))
            HpTel = Trim("" & PlDt.Rows(0)("wj_hptel"))
            Juso = Trim("" & PlDt.Rows(0)("wj_juso"))
            gdR.Chamgo = Trim("" & PlDt.Rows(0)("wj_chamgo"))
            gdR.Jumin = DecryptValue(Trim("" & PlDt.Rows(0)("wj_jumin")), Trim("" & PlDt.Rows(0)("wj_enctype")))
            gdR.birthDay = Trim("" & PlDt.Rows(0)("wj_birthday"))
            rtfString = Trim("" & PlDt.Rows(0)("wj_rtf"))
        Else
            Tel = ""
            Juso = ""
            gdR.Chamgo = ""
            gdR.Jumin = ""
            gdR.birthDay = ""
            rtfString = ""
        End If
        ' Every value is copied out above, so the table can be disposed before the controls are
        ' filled.
        PlDt.Dispose()

        txtChartNum.Tag = gdR
        txtChartNum.Text = gdR.Chart
        txtSuname.Text = gdR.Suname
        txtTel.Text = Tel
        txtHpTel.Text = HpTel
        txtJuso.Text = Juso

        ' An eight-character birthDay such as "19800101" goes through Val and the "0000-00-00"
        ' format to show "( 1980-01-01 )". Any other length leaves the label empty.
        lblJumin.Text = IIf(Len(gdR.birthDay) = 8, "( " & Format(Val(gdR.birthDay), "0000-00-00") & " )", "")

        txtSex.Text = gdR.Sex
        txtNai.Text = gdR.Nai

        cmbJinchal.Text = gdR.Jinchal & " " & doctorNameSeek(gdR.Jinchal, Format(DateInput.Value, "yyyyMMdd"))

        TkiSetting(txtTki, gdR.Chamgo, rtfString)

        ' Val turns codes like "04" into 4. A value outside 4 to 9 leaves cmbYuhyung's previous
        ' text unchanged.
        Select Case Val(gdR.Yuhyung)
            Case 4 : cmbYuhyung.Text = "04  보 험"
            Case 5 : cmbYuhyung.Text = "05  급 여"
            Case 6 : cmbYuhyung.Text = "06  일 반"
            Case 7 : cmbYuhyung.Text = "07  자 보"
            Case 8 : cmbYuhyung.Text = "08  산 재"
            Case 9 : cmbYuhyung.Text = "09  100%"
        End Select

        ltxtBsCode.Text = CodeUtility.GetBsCodeStr(gdR.bsCode)
    End Sub

    Private Sub sprList_KeyDown(sender As Object, e As KeyEventArgs) Handles sprList.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        ListDblClickEvent()
    End Sub

    Private Sub sprList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellDoubleClick
        ListDblClickEvent()
    End Sub

    ''' <summary>
    ''' OrderListSet switches to the order tab and skips the EMR viewer and classification popup.
    ''' </summary>
    Private Sub ListDblClickEvent(Optional OrderListSet As Boolean = False)

        If Not Trim(yUsrR.aSelect) = "1" Then
            Msg(yUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        With sprList.ActiveSheet
            ' The active row's column 0 Tag is set by DisplayList. If it does not hold a gdRecord,
            ' ListGdData stays empty and DataLoad returns at once.
            If .GetLastNonEmptyRow(NonEmptyItemFlag.Data) < 0 Then Exit Sub
            ListGdData.Clear()
            Dim tagObject = .Cells(.ActiveRowIndex, 0).Tag
            If TypeOf tagObject Is gdRecord Then
                ListGdData.Add(.Cells(.ActiveRowIndex, 0).Tag)
            End If
        End With

        '오더 리스트 선택표시
        If OrderListSet Then sTabOrder.SelectedTabIndex = 1

        ' Batch is cleared so the Batch guard in DataLoad does not block a load the user started.
        Batch = False
        DataLoad()

        If Not OrderListSet AndAlso ListGdData.Count > 0 Then
            With ListGdData.FirstOrDefault
                cls열람.EMRViewerLoad(yUsrR, .Chart, Nothing, True, Nothing, .Ymd, Nothing, .Weibgu)
            End With
            ' 수진자 분류 찾기
            PopUp_WjBunryu(ListGdData.Item(0).Chart, ListGdData.Item(0).Ymd)
        End If
    End Sub

    ''' <summary>
    ''' GROUP_CONCAT sorts matching rows by ch_startymd descending, and SUBSTRING_INDEX keeps the
    ''' text before the first comma. So only the latest start yields "ibymd/startymd/endymd", with a
    ''' NULL end date becoming empty. Gubun "1" selects ch_jabo = '0' and any other value selects
    ''' ch_jabo &lt;&gt; '0'. With no match the result is NULL and the ByRef arguments keep their
    ''' incoming values.
    ''' </summary>
    Private Sub ItRead(Chart As String, Ymd As String, ByRef Ibymd As String, ByRef StartYmd As String, ByRef EndYmd As String, Optional Gubun As String = "")
        Dim Sql As String = " SELECT SUBSTRING_INDEX(GROUP_CONCAT(it_ibymd, '/', ch_startymd,'/', IFNULL(ch_endymd, '') ORDER BY ch_startymd DESC), ',', 1) AS data FROM it "
        Sql += " INNER JOIN ich "
        Sql += " ON it_chart = ch_chart AND it_ibymd = ch_ibymd "
        Sql = Sql & " WHERE ch_chart = '" & SqlText(Chart) & "' "
        Sql = Sql & "  AND ch_ibymd <= '" & SqlText(Ymd) & "' "
        Sql = Sql & "  AND ((ch_gubun = '0' AND ch_startymd <= '" & SqlText(Ymd) & "' ) OR (ch_startymd <= '" & SqlText(Ymd) & "' AND ch_endymd >= '" & SqlText(Ymd) & "' )) "
        Sql &= "  AND ch_jabo " & IIf(Gubun = "1", "= '0'", "<> '0'")
        Dim Jdt As DataTable = My_SELECT(myCon, Sql, WSREC.DBDir)
        If Jdt.Rows.Count > 0 Then
            If Not IsDBNull(Jdt.Rows(0).Item(0)) Then
                Dim ItemS() As String = Split(Jdt.Rows(0).Item(0), "/")
                Ibymd = ItemS(0)
                StartYmd = ItemS(1)
                EndYmd = ItemS(2)
            End If
        End If
        Jdt = Nothing
    End Sub

    Private Sub Dayjung(gdR As gdRecord)
        Dim jcSql As String
        Dim jDt As DataTable
        ' gdR.Jinchal may list several codes separated by commas. They feed both the optional IN
        ' filter and the decision to print per-code headings.
        Dim Jinchals() As String = Split(gdR.Jinchal, ",")
        If gdR.Chart = "" Then Exit Sub

        txtDayJung.Text = "" ' 진료목록
        ' Setup60 "J" reads the jy table and any other value reads the jc table. Both table names
        ' get the first six characters of Ymd appended, and both queries alias their columns to
        ' jinchal, dup and chamgo so the loop below can read either.
        If Trim(WSREC.Setup60) = "J" Then
            ' 타진료비에서는 당일 최초 진료실 및 진료실 동 정보를 보지않아야 합니다.
            jcSql = " SELECT jy_jinchal AS jinchal, jy_dup AS dup, jy_myung AS chamgo FROM jy" & Strings.Left(gdR.Ymd, 6)
            jcSql &= " WHERE jy_saup = '" & SqlText(gdR.Saup) & "' "
            jcSql &= " AND jy_weibgu = '" & SqlText(gdR.Weibgu) & "' "
            jcSql &= " AND jy_chart = '" & SqlText(gdR.Chart) & "' "
            jcSql &= " AND jy_yuhyung = '" & SqlText(gdR.Yuhyung) & "' "
            If UCase(Trim(WKSREC(gdR.Saup).kSetup10)) = "M" Or UCase(Trim(WKSREC(gdR.Saup).kSetup28)) = "Y" Then
                jcSql &= " AND jy_jinchal IN ('" & Join(Jinchals.Select(AddressOf SqlText).ToArray(), "','") & "') "
            End If
            jcSql &= " AND jy_ymd = '" & SqlText(gdR.Ymd) & "' "
            jcSql &= " AND jy_yscode = '' AND jy_myung <> '' "
            jcSql &= " AND jy_dc <> '1'"
            jcSql &= " AND jy_hcode = '' "
            jcSql &= " AND jy_mcode = '' "
            jcSql &= " AND jy_gu = '' "
        Else
            jcSql = " SELECT jc_jinchal AS jinchal, jc_dup AS dup, jc_chamgo AS chamgo FROM jc" & Strings.Left(gdR.Ymd, 6)
            jcSql &= " WHERE jc_saup = '" & SqlText(gdR.Saup) & "' "
            jcSql &= " AND jc_weibgu = '" & SqlText(gdR.Weibgu) & "' "
            jcSql &= " AND jc_chart = '" & SqlText(gdR.Chart) & "' "
            jcSql &= " AND jc_yuhyung = '" & SqlText(gdR.Yuhyung) & "' "
            If UCase(Trim(WKSREC(gdR.Saup).kSetup10)) = "M" Or UCase(Trim(WKSREC(gdR.Saup).kSetup28)) = "Y" Then
                jcSql &= " And jc_jinchal IN ('" & Join(Jinchals.Select(AddressOf SqlText).ToArray(), "','") & "') "
            End If
            jcSql &= " AND jc_ymd = '" & SqlText(gdR.Ymd) & "' "
            jcSql &= " AND jc_chgubun = '3' " ' jc_jrcode= '' 조건 진료비에서 진료하고 수정하면 timp 사라짐
        End If
        jcSql &= " ORDER BY dup ASC "
        Try
            ' The connection target is JinryoDir plus the Saup code. A query failure is shown to
            ' the user and leaves txtDayJung empty.
            jDt = My_SELECT(myCon, jcSql, WSREC.JinryoDir & gdR.Saup)
        Catch ex As Exception
            Msg(ex.Message, MessageBoxButtons.OK, 1, "")
            Exit Sub
        End Try
        Dim prvJinchal As String = ""
        If jDt.Rows.Count <= 0 Then
            txtDayJung.Text = ""
        Else
            Dim Jubmsg As New StringBuilder
            For Each jRow As DataRow In jDt.Rows
                ' 진료실이 2개 이상일 경우 진료실 정보 입력.
                If UBound(Jinchals) > 0 AndAlso prvJinchal <> Trim("" & jRow("jinchal")) Then
                    If prvJinchal <> "" Then Jubmsg.AppendLine("")
                    prvJinchal = Trim("" & jRow("jinchal"))
                    Jubmsg.AppendLine("★ " & prvJinchal & " 진료실 증상내용 ★")
                End If
                Jubmsg.AppendLine(Trim("" & jRow("chamgo")))
            Next
            ' Strips the final line break that the last AppendLine added. The loop always appends
            ' at least one line, so the builder is never shorter than two characters here.
            Jubmsg.Remove(Jubmsg.Length - 2, 2)
            txtDayJung.Text = Jubmsg.ToString
        End If
        jDt = Nothing
    End Sub


    ''' <summary>
    ''' Resets gd_jinryochk to '0' on every gd01 row of the given day, for all patients and saup
    ''' codes. Only then is UpdateJinryoChk_1 able to mark a single row.
    ''' </summary>
    Private Sub UpdateJinryoChk_0(Ymd As String)
        Dim instQ As String = "  IF EXISTS ( SELECT 1 FROM gd01 WHERE gd_ymd = '" & SqlText(Ymd) & "' AND gd_jinryochk = '1' ) THEN " & vbCrLf
        instQ &= "  UPDATE gd01 SET gd_jinryochk = '0' WHERE gd_ymd = '" & SqlText(Ymd) & "' AND gd_jinryochk = '1'; " & vbCrLf
        instQ &= " END IF"
        My_EXECUTE(myCon, instQ, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' Matches on saup, chart, day, weibgu and yuhyung, so every gd01 row sharing those five values
    ''' is flagged.
    ''' </summary>
    Private Sub UpdateJinryoChk_1(gdR As gdRecord)
        Dim instQ As String = " UPDATE gd01 SET "
        instQ &= " gd_jinryochk='1' "
        instQ &= " WHERE gd_saup = '" & SqlText(gdR.Saup) & "' "
        instQ &= " AND gd_chart = '" & SqlText(gdR.Chart) & "' "
        instQ &= " AND gd_ymd = '" & SqlText(gdR.Ymd) & "' "
        instQ &= " AND gd_weibgu = '" & SqlText(gdR.Weibgu) & "' "
        instQ &= " AND gd_yuhyung = '" & SqlText(gdR.Yuhyung) & "' "
        My_EXECUTE(myCon, instQ, WSREC.DBDir)
    End Sub

    ''' <summary>
    ''' A Nothing value becomes empty text before escaping, so callers can pass record fields
    ''' without checking them first.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(value, ""))
    End Function

End Class
