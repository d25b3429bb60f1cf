Imports System.Text
Imports cspControls
Imports cspModComRecord.modComRecord
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModCommon.PStatusData
Imports cspModels
Imports cspModels.Cs2002
Imports FarPoint.Win.Spread

Partial Public Class FrmEMRTooSeok
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Holds the gdRecord rows for the current selection. ChQuery runs only when it holds exactly
    ''' one, and Ch1Save returns True without saving when it is empty, otherwise working from its
    ''' first element.
    ''' </summary>
    Private ListGdData As List(Of gdRecord)

#Region "Drawing Method"
    ''' <summary>
    ''' Fetches the patient's wj row by chart number and copies it into the header controls. Because
    ''' gdR is ByRef, Chamgo, Jumin and birthDay are written back into the caller's record.
    ''' </summary>
    Private Sub ChartInfoDisplay(ByRef gdR As gdRecord)
        Dim SQL As String, Tel As String, HpTel As String = "", Juso As String, Rtf As String = ""
        Dim DT As DataTable

        ' The jumin column goes through Decryptsql in the select list. After it is read, it also
        ' passes through DecryptValue together with wj_enctype.
        SQL = " SELECT wj_bunji, wj_tel, wj_hptel, wj_chamgo, " & Decryptsql("wj_jumin", "wj_jumin") & ", wj_juso, wj_enctype, wj_birthday, wj_rtf FROM wj "
        SQL = SQL & "  WHERE wj_chart = '" & gdR.Chart & "' "
        DT = My_SELECT(myCon, SQL, WSREC.DBDir)

        ' Only the first matching row is used. When none matches, the fields are blanked so the
        ' caller's record does not keep the previous patient's values.
        If DT.Rows.Count > 0 Then
            Tel = Trim(DT.Rows(0)("wj_tel") & "")
            HpTel = Trim(DT.Rows(0)("wj_hptel") & "")
            Juso = Trim(DT.Rows(0)("wj_juso") & "")

            gdR.Chamgo = Trim(DT.Rows(0)("wj_chamgo") & "")
            gdR.Jumin = DecryptValue(Trim(DT.Rows(0)("wj_jumin") & ""), Trim(DT.Rows(0)("wj_enctype") & ""))
            gdR.birthDay = Trim(DT.Rows(0)("wj_birthday") & "")
            Rtf = Trim(DT.Rows(0)("wj_rtf") & "")
        Else
            Tel = ""
            Juso = ""
            gdR.Chamgo = ""
            gdR.Jumin = ""
            gdR.birthDay = ""
        End If

        txtChartNum.Text = gdR.Chart
        txtSuname.Text = gdR.Suname
        txtTel.Text = Tel
        txtHpTel.Text = HpTel
        txtJuso.Text = Juso
        ' The birthday is shown only when it is exactly eight characters. For example, 19850312
        ' goes through Val and the format into "( 1985-03-12 )", and any other length leaves the
        ' label empty.
        lblJumin.Text = IIf(Len(gdR.birthDay) = 8, "( " & Format(Val(gdR.birthDay), "0000-00-00") & " )", "")
        txtSex.Text = gdR.Sex
        txtNai.Text = gdR.Nai

        ' The doctor name is looked up by the jinchal code as of the DateInput day and shown after
        ' the code.
        cmbJinchal.Text = gdR.Jinchal & " " & doctorNameSeek(gdR.Jinchal, Format(DateInput.Value, "yyyyMMdd"))

        ' TkiSetting receives both the chamgo text and the rtf text. Rtf stays empty when no wj
        ' row was found.
        Call TkiSetting(txtTki, gdR.Chamgo, Rtf)
        ltxtBsCode.Text = CodeUtility.GetBsCodeStr(gdR.bsCode)

        ' Only Yuhyung values 4 to 9 set the combo text. Any other value leaves cmbYuhyung showing
        ' whatever it held before.
        Select Case Val(gdR.Yuhyung)
            Case 4
                cmbYuhyung.Text = "04  보 험"

            Case 5
                cmbYuhyung.Text = "05  급 여"

            Case 6
                cmbYuhyung.Text = "06  일 반"

            Case 7
                cmbYuhyung.Text = "07  자 보"

            Case 8
                cmbYuhyung.Text = "08  산 재"

            Case 9
                cmbYuhyung.Text = "09  100%"

            Case Else

        End Select

        DT = Nothing
    End Sub

    ''' <summary>
    ''' Clears txtJujung, then fills it from the first sjc row for the chart. An empty chart leaves
    ''' the box blank without querying.
    ''' </summary>
    Private Sub Jujung(ByVal Chart As String)
        Dim SQL As String
        Dim DT As DataTable

        txtJujung.Text = ""

        If Chart = "" Then
            Exit Sub
        End If

        SQL = "SELECT sjc_jc FROM sjc WHERE sjc_chart = '" & Chart & "'"
        DT = My_SELECT(myCon, SQL, WSREC.DBDir)

        If DT.Rows.Count > 0 Then
            txtJujung.Text = Trim(DT.Rows(0).Item("sjc_jc") & "")
        End If

        DT = Nothing
    End Sub

    ''' <summary>
    ''' Builds the day's symptom text from a monthly table. Setup60 "J" selects jy columns and any
    ''' other value selects jc columns, each aliased to jinchal, dup and chamgo. An empty chart
    ''' exits before txtDayJung is cleared.
    ''' </summary>
    Private Sub Dayjung(ByVal gdR As gdRecord)
        Dim SQL As String, DT As DataTable, TmpStr As String
        ' Jinchal may hold several comma-separated codes. "01,03" gives two entries, which also
        ' turns on the section headers in the loop below.
        Dim ExaminationTimes As String() = Split(gdR.Jinchal, ",")
        Dim saveJinchal As String

        If gdR.Chart = "" Then Exit Sub

        txtDayJung.Text = ""

        If Trim(WSREC.Setup60) = "J" Then
            ' The table name is the prefix followed by the first six characters of gdR.Ymd, its
            ' year and month digits.
            SQL = " SELECT jy_jinchal AS jinchal, jy_dup AS dup, jy_myung AS chamgo FROM jy" & Strings.Left(gdR.Ymd, 6)
            SQL = SQL & " WHERE jy_saup = '" & gdR.Saup & "' "
            SQL = SQL & " AND jy_weibgu = '" & gdR.Weibgu & "' "
            SQL = SQL & " AND jy_chart = '" & gdR.Chart & "' "
            SQL = SQL & " AND jy_yuhyung = '" & gdR.Yuhyung & "' "
            ' The IN filter on jinchal applies only when this saup's kSetup10 is M or its kSetup28
            ' is Y. Otherwise rows for every jinchal of the visit are returned.
            If UCase(Trim(WKSREC(gdR.Saup).kSetup10)) = "M" Or UCase(Trim(WKSREC(gdR.Saup).kSetup28)) = "Y" Then
                SQL = SQL & " AND jy_jinchal IN ('" & String.Join("','", ExaminationTimes) & "') "
            End If
            SQL = SQL & " AND jy_ymd = '" & gdR.Ymd & "' "
            SQL = SQL & " AND jy_yscode = '' AND jy_myung <> '' "          ' 묶음 처방명은 원무에서 처리한다.
            SQL = SQL & " AND jy_dc <> '1'"
            SQL = SQL & " AND jy_hcode = '' "
            SQL = SQL & " AND jy_mcode = '' "
            SQL = SQL & " AND jy_gu = '' "
        Else
            SQL = " SELECT jc_jinchal AS jinchal, jc_dup AS dup, jc_chamgo AS chamgo FROM jc" & Strings.Left(gdR.Ymd, 6)
            SQL = SQL & " WHERE jc_saup = '" & gdR.Saup & "' "
            SQL = SQL & " AND jc_weibgu = '" & gdR.Weibgu & "' "
            SQL = SQL & " AND jc_chart = '" & gdR.Chart & "' "
            SQL = SQL & " AND jc_yuhyung = '" & gdR.Yuhyung & "' "
            If UCase(Trim(WKSREC(gdR.Saup).kSetup10)) = "M" Or UCase(Trim(WKSREC(gdR.Saup).kSetup28)) = "Y" Then SQL = SQL & " And jc_jinchal IN ('" & String.Join("','", ExaminationTimes) & "') "
            SQL = SQL & " AND jc_ymd = '" & gdR.Ymd & "' "
            SQL = SQL & " AND jc_chgubun = '3' "
        End If

        ' Both branches alias the same three names, so this shared ORDER BY and the loop below
        ' work on either table.
        SQL = SQL & " ORDER BY dup ASC "

        Try
            ' The query goes to JinryoDir plus the saup. On an exception the message is shown and
            ' txtDayJung stays cleared.
            DT = My_SELECT(myCon, SQL, WSREC.JinryoDir & gdR.Saup)
        Catch ex As Exception
            Msg(ex.Message, MessageBoxButtons.OK, 1, "")
            DT = Nothing
            Exit Sub
        End Try

        saveJinchal = ""

        If DT.Rows.Count > 0 Then
            Dim tmpSb As New StringBuilder

            For Each row As DataRow In DT.Rows
                ' Headers appear only when more than one jinchal was given. A new header, preceded
                ' by a blank line, starts each time the jinchal value changes. Rows are sorted by
                ' dup alone, so a jinchal whose rows are not adjacent gets a second header.
                If UBound(ExaminationTimes) > 0 AndAlso saveJinchal <> Trim(row("jinchal") & "") Then
                    If saveJinchal <> "" Then
                        tmpSb.AppendLine("")
                    End If
                    saveJinchal = Trim(row("jinchal") & "")
                    tmpSb.AppendLine(String.Format("★ {0} 진료실 증상내용 ★", saveJinchal))
                End If
                tmpSb.AppendLine(Trim(row("chamgo") & ""))
            Next
            ' Drops the last two characters, which are the line break AppendLine added after the
            ' final row.
            tmpSb.Remove(tmpSb.Length - 2, 2)

            TmpStr = tmpSb.ToString()
            txtDayJung.Text = TmpStr
        Else
            txtDayJung.Text = ""
        End If

        DT = Nothing
    End Sub

    ''' <summary>
    ''' Results come back through the ByRef arguments. They are left untouched when no row or a NULL
    ''' result is returned.
    ''' </summary>
    Private Sub ItRead(Chart As String, Ymd As String, ByRef Ibymd As String, ByRef StartYmd As String, ByRef EndYmd As String, Optional Gubun As String = "")
        Dim SQL As String, DT As DataTable
        Dim token() As String

        ' GROUP_CONCAT builds "ibymd/startymd/endymd" entries ordered by newest ch_startymd.
        ' SUBSTRING_INDEX then keeps the text before the first comma, so only the latest period
        ' survives.
        SQL = " SELECT SUBSTRING_INDEX(GROUP_CONCAT(it_ibymd, '/', ch_startymd,'/', IFNULL(ch_endymd, '') ORDER BY ch_startymd DESC), ',', 1) AS data FROM it "
        SQL &= " INNER JOIN ich "
        SQL &= " ON it_chart = ch_chart AND it_ibymd = ch_ibymd "
        SQL &= " WHERE ch_chart = '" & Chart & "' "

        SQL &= "  AND ch_ibymd <= '" & Ymd & "' "

        ' Matches a gubun 0 period that started on or before Ymd, or any period whose start and
        ' end enclose Ymd.
        SQL &= "  AND ((ch_gubun = '0' AND ch_startymd <= '" & Ymd & "' ) OR (ch_startymd <= '" & Ymd & "' AND ch_endymd >= '" & Ymd & "' )) "
        ' Gubun "1" restricts the search to ch_jabo '0'. Any other Gubun only excludes ch_jabo
        ' '2'.
        SQL &= "  AND ch_jabo " & IIf(Gubun = "1", "= '0'", "<> '2'")

        DT = My_SELECT(myCon, SQL, WSREC.DBDir)

        If DT.Rows.Count > 0 Then
            If DT.Rows(0).IsNull(0) = False Then
                ' IFNULL keeps the trailing slash, so the split yields three tokens even with no
                ' end date. For example, "A/B/" gives EndYmd "".
                token = Split(DT.Rows(0)(0), "/")
                Ibymd = token(0)
                StartYmd = token(1)
                EndYmd = token(2)
            End If
        End If

        DT = Nothing
    End Sub

    ''' <summary>
    ''' Returns an empty string when the month's ch table for sDt is absent from ListTbl, compared
    ''' case-insensitively. The caller then skips the query.
    ''' </summary>
    Private Function chQuerySql(gdR As gdRecord, ListTbl As List(Of String), sDt As Date) As String
        Dim RetSQL As String
        Dim TableYM As String = String.Format("ch{0:yyyyMM}", sDt)

        If Not ListTbl.Contains(TableYM, StringComparer.CurrentCultureIgnoreCase) Then
            Return ""
        End If

        Dim col As String = "
            ch_auto, ch_gdauto, ch_jyauto, ch_gubun, ch_saup, ch_chart, 
            ch_yuhyung, ch_jinchal, ch_weibgu, ch_sebugubun, ch_ymd,
            ch_chk, ch_yscode, ch_myung, ch_yongbup, ch_ilto,
            ch_haesu, ch_chamgo, ch_etc4, ch_etc5, ch_orderday,
            ch_mcodegubun, ch_username, ch_etc6, ch_dup1, ch_dup,
            ch_bubcode, ch_buchk, ch_savechk "

        ' The first half takes gubun 20 rows matching sebuGubun. The second takes rows of any
        ' other gubun whose bubcode is 20, without the sebugubun filter. The column list, table
        ' and keys are passed twice because the placeholders are positional.
        RetSQL = String.Format("
    SELECT * FROM (
        SELECT {0} FROM {1}
        WHERE ch_saup = '{2}' 
        AND ch_weibgu = '{3}' 
        AND ch_chart = '{4}' 
        AND ch_yuhyung = '{5}' 
        AND ch_jinchal = '{6}' 
        AND ch_ymd = '{7}' 
        AND ch_gubun = '20' 
        AND ch_sebugubun = '{8}' 
        AND ch_dc <> '1' 
        UNION ALL 
        SELECT {9} FROM {10}
        WHERE ch_saup = '{11}' 
        AND ch_weibgu = '{12}' 
        AND ch_chart = '{13}' 
        AND ch_yuhyung = '{14}' 
        AND ch_jinchal = '{15}' 
        AND ch_ymd = '{16}' 
        AND ch_gubun <> '20' 
        AND ch_bubcode = '20'
        AND ch_dc <> '1'
    ) tbl
    ORDER BY ch_etc6, ch_dup1, ch_dup ",
            col,
            TableYM,
            gdR.Saup,
            gdR.Weibgu,
            gdR.Chart,
            gdR.Yuhyung,
            gdR.Jinchal,
            Format(sDt, "yyyyMMdd"),
            gdR.sebuGubun,
            col,
            TableYM,
            gdR.Saup,
            gdR.Weibgu,
            gdR.Chart,
            gdR.Yuhyung,
            gdR.Jinchal,
            Format(sDt, "yyyyMMdd")
        )

        Return RetSQL
    End Function

    Private Sub ChQuery()
        ' Zero or several selected records leave sprOrder untouched.
        If ListGdData.Count <> 1 Then Return
        Dim listTable As List(Of String) = modEMRYakGuk.SetTableList(WSREC.DBDir, "ch")
        Dim Sql As String = chQuerySql(ListGdData(0), listTable, DateInput.Value)
        If Not String.IsNullOrWhiteSpace(Sql) Then
            Dim chList = DpQuery(Of ChartRecord)(myCon, Sql, Nothing, "cs2002")
            ChDisplay(sprOrder, 0, chList)
        End If
    End Sub

    ''' <summary>
    ''' Sheet 0 is cleared and refilled, while sheet 1 has rows appended after its last data row.
    ''' Rows grow in blocks of 100 and are trimmed to the filled count at the end.
    ''' </summary>
    Friend Sub ChDisplay(Spread As FpSpread, nSheet As Integer, chList As IEnumerable(Of ChartRecord))
        If chList.Count < 0 Then
            Spread.Sheets(nSheet).RowCount = 0
            Return
        End If
        Dim nRow As Integer
        With Spread.Sheets(nSheet)
            Select Case nSheet
                Case 0
                    nRow = 0
                    Spread.Sheets(0).RowCount = 0
                Case 1
                    nRow = Spread.Sheets(nSheet).GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
            End Select
        End With

        With Spread.Sheets(nSheet)
            For Each ch In chList
                If nRow >= .RowCount Then
                    .RowCount += 100
                End If
                ' Column C is checked when the row's own Chk is set on a gubun 20 order, or its
                ' BuChk is set on a bubcode 20 order. Column A is filled only when 투석실오더사용여부 is
                ' on.
                If 투석실오더사용여부 Then
                    .Cells(nRow, .Columns("C").Index).Value = (ch.Gubun = "20" AndAlso ch.Chk = "1") OrElse (ch.BubCode = "20" AndAlso ch.BuChk = "1")
                    .Cells(nRow, .Columns("A").Index).Value = (ch.Chk = "1" AndAlso ch.SaveChk = "1")
                Else
                    .Cells(nRow, .Columns("C").Index).Value = (ch.Gubun = "20" AndAlso ch.Chk = "1") OrElse (ch.BubCode = "20" AndAlso ch.BuChk = "1")
                End If

                .Cells(nRow, .Columns("코드").Index).Value = ch.YsCode
                .Cells(nRow, .Columns("용법").Index).Value = ch.Yongbup
                .Cells(nRow, .Columns("명칭").Index).Value = ch.Myung
                .Cells(nRow, .Columns("일투").Index).Value = ch.Ilto
                .Cells(nRow, .Columns("D").Index).Value = ch.Haesu

                ' Etc4 and Etc5 are shown as HH:mm only when they parse as dates. Otherwise the
                ' cell is emptied so no stale time remains.
                If IsDate(ch.Etc4) Then
                    .Cells(nRow, .Columns("시작시간").Index).Value = Format(CDate(ch.Etc4), "HH:mm")
                Else
                    .Cells(nRow, .Columns("시작시간").Index).Value = Nothing
                End If

                If IsDate(ch.Etc5) Then
                    .Cells(nRow, .Columns("종료시간").Index).Value = Format(CDate(ch.Etc5), "HH:mm")
                Else
                    .Cells(nRow, .Columns("종료시간").Index).Value = Nothing
                End If

                .Cells(nRow, .Columns("진료실전달사항").Index).Value = ch.Chamgo
                .Cells(nRow, .Columns("UserName").Index).Value = ch.Username

                .Cells(nRow, .Columns("ChAuto").Index).Value = ch.Auto
                .Cells(nRow, .Columns("JyAuto").Index).Value = ch.JyAuto
                .Cells(nRow, .Columns("Gumchk").Index).Value = ch.Etc1
                .Cells(nRow, .Columns("Saup").Index).Value = ch.Saup
                ' An eight-digit OrderDay such as 20240105 becomes 2024-01-05. Val turns
                ' non-numeric text into 0, which shows as 0000-00-00.
                .Cells(nRow, .Columns("OrderDay").Index).Value = Format(Val(ch.OrderDay), "0000-00-00")

                ' The upper-cased MCodeGubun is passed to ColorFont for columns 1 through the
                ' last.
                ColorFont(sprOrder.Sheets(nSheet), nRow, 1, .ColumnCount - 1, UCase(ch.MCodeGubun))
                ' Rows not of gubun 20 come from the bubcode half of the union. Their time cells
                ' are locked and the row is drawn in violet, so only the form's own orders keep
                ' editable times.
                If ch.Gubun <> "20" Then .Cells(nRow, .Columns("시작시간").Index, nRow, .Columns("종료시간").Index).Locked = True : .Cells(nRow, 0, nRow, .ColumnCount - 1).ForeColor = Color.MediumVioletRed
                ' The column-0 tag carries the mapped ToosukModel. GetListChR uses it to decide
                ' which rows are saveable.
                .Cells(nRow, 0).Tag = AutoMapperConfig.MapSingle(Of ChartRecord, ToosukModel)(ch)

                nRow += 1
            Next
            .RowCount = nRow
        End With
    End Sub
#End Region


#Region "Function"
    ''' <summary>
    ''' Requires aInsert "1". Save runs inside Transaction only when a chart number is shown.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Trim(tsUsrR.aInsert) <> "1" Then
            Msg(tsUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf &
                    "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")

            Exit Sub
        End If

        If String.IsNullOrEmpty(txtChartNum.Text) = False Then
            Transaction(myCon, AddressOf Save)
        End If
    End Sub

    ''' <summary>
    ''' Walks rows up to the last data row and keeps those whose column-0 tag is a ToosukModel. nChk
    ''' forces MyChk, and MyActChk outside 대기, to "1". On the 대기 sheet MyActChk is always "0".
    ''' </summary>
    Friend Function GetListChR(Sv As SheetView, Optional nChk As Boolean = False) As List(Of ToosukModel)
        Dim chR As New List(Of ToosukModel)
        With Sv
            For i = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If TypeOf .Cells(i, 0).Tag Is ToosukModel Then
                    Dim mch As ToosukModel = .Cells(i, .Columns("C").Index).Tag
                    mch.MyChk = If(.Cells(i, .Columns("C").Index).Value = True Or nChk, "1", "0")
                    If SelectedSheet = ToosukSheetName.대기 Then
                        mch.MyActChk = "0"
                    Else
                        mch.MyActChk = If(.Cells(i, .Columns("A").Index).Value = True Or nChk, "1", "0")
                    End If

                    Dim sTime As String = Replace(.Cells(i, .Columns("시작시간").Index).Text, "-", "")
                    Dim eTime As String = Replace(.Cells(i, .Columns("종료시간").Index).Text, "-", "")

                    If 투석실오더사용여부 Then
                        Dim ChkTime = Format(Date.Now, "HH:mm")
                        ' With 투석실오더사용여부 on, an empty start on 대기 becomes OrderTime and an empty
                        ' end on 처리 becomes OrderTime. In other cases an empty start takes the end
                        ' text. So on 처리 with both cells blank, Etc4 is "" and Etc5 is OrderTime.
                        Dim ChAchk As String = If(SelectedSheet = ToosukSheetName.대기, OrderTime, eTime)
                        Dim ChBchk As String = If(SelectedSheet = ToosukSheetName.처리, OrderTime, eTime)

                        mch.Etc4 = If(String.IsNullOrEmpty(sTime), ChAchk, sTime)
                        mch.Etc5 = If(String.IsNullOrEmpty(eTime), ChBchk, eTime)
                    Else
                        mch.Etc4 = sTime
                        mch.Etc5 = eTime
                    End If

                    chR.Add(mch)
                End If
            Next
        End With

        Return chR
    End Function

    Function Ch1Save(Optional AllCheck As Boolean = False) As Boolean
        ' Stops here when a status check message comes back non-empty, returning False so nothing
        ' is written.
        If ListGdData.Count = 0 Then
            Return True
        End If
        Dim gdR As gdRecord = ListGdData(0)
        If Not PStatusData.ShowCheckMsg(mUsrR, gdR.Saup, gdR.Chart, gdR.Weibgu, gdR.Ymd) = "" Then
            Return False
        End If

        Dim GdAuto As Integer = CInt(gdR.Auto)
        Dim TDate As Date = Date.Now

        ' The update delegates are stored on the context before any row is processed. InitCh then
        ' runs ProcessToosukRecord on each model.
        Dim saveCtx As New ChSaveContext(Nothing) With {.OwnerForm = Me}
        Dim UpCh As New JyCheckAction(Of String, String, String, ToosukModel, String)(AddressOf saveCtx.UpdateJyRecords)
        Dim InsCh As New ChSaveAction(Of String, String, ToosukModel, String, String, String)(AddressOf saveCtx.UpdateChRecords)
        Dim InitCh As New ChRowAction(Of ToosukModel)(AddressOf saveCtx.ProcessToosukRecord)
        saveCtx._onJyUpdate = UpCh : saveCtx._onChUpdate = InsCh

        Dim ctSheet = sprOrder.Sheets(0)
        Dim chR As List(Of ToosukModel) = GetListChR(sprOrder.Sheets(0), AllCheck)

        Dim AllChk As Boolean = True
        Dim ExistsChk As Boolean = False
        Dim MemoStr = txtMemo.Text?.Trim

        ' Every row goes through InitCh whatever its check state. One unchecked row clears AllChk,
        ' and one checked row sets ExistsChk.
        For Each mch In chR
            Dim chk = mch.MyChk = "1"
            Dim actChk = mch.MyActChk = "1"
            InitCh.Invoke(mch)
            If chk = True Then
                ExistsChk = True
            Else
                AllChk = False
            End If
        Next

        Dim Chk1 As String = "0" ' 의뢰체크
        Dim Chk2 As String = "0" ' 명부체크 - 처방째로 전달체크 0: 변경사항 있음, 1/2: 변경사항 없음.
        Dim GubunChk As String = "0" ' 모두 전달한 경우 - 0: 변경 사항, 1: 전부 전달 되어 있음.
        If 투석실오더사용여부 Then
            Dim chks = GetGdChks(chR)
            Chk1 = chks.Item1
            Chk2 = chks.Item2
            GubunChk = chks.Item3
            ' This is a string comparison, so "1" and "2" trigger the pickup acting save and "0"
            ' does not.
            If GubunChk >= "1" Then ' 전부 접수했음. 투석실오더로 변경 해주어야 됨.
                ToosukPickupActingListLoad()
                UserToosukPickupActing.Save()
            End If
        Else
            Chk1 = "0"
            Chk2 = "0"
            GubunChk = "0"
            ' All checked gives 1/2, some checked gives 0/1, and none gives 0/0. An empty chR
            ' leaves AllChk True and so writes 1/2.
            If AllChk = True Then
                Chk1 = "1"
                Chk2 = "2"
            ElseIf ExistsChk = True Then
                Chk1 = "0"
                Chk2 = "1"
            End If
        End If

        ' Date and time both come from the single TDate, so they describe one instant. The memo
        ' passes through SqlStr, gd_jinryochk is reset to '0', and DataLoad then reloads the
        ' lists.
        Dim gdSql As String = $"
UPDATE gd20 SET
  gd_chk = '{Chk1}'
, gd_okchk = '{Chk2}'
, gd_jupchk = '{GubunChk}'
, gd_cymd = '{TDate:yyyyMMdd}'
, gd_ctime = '{TDate:HHmmss}'
, gd_cusername = '{tsUsrR.ID}'
, gd_jinryochk = '0' 
, gd_chamgo = '{SqlStr(MemoStr, 0)}'
WHERE gd_auto = {GdAuto}"

        My_EXECUTE(myCon, gdSql, WSREC.DBDir)
        DataLoad()
        Return True
    End Function
#End Region
End Class
