' Partial form code that loads finished outside-lab results into the grid, prints them, pulls them
' from a remote API or an Oracle source, and writes them back into the chart, lab-code and visit
' tables. optionShow runs when the institution combo changes: it sets _uSite and the visibility of
' controls, and later steps depend on both. UpdateLeeGED filters its MERGE by _uSite. outLabPrint
' reads dtpeYmd.Visible, which SetVisible controls, to decide whether its header shows one date or
' a range. outLabSave and outLabSaveBiz first make sure a lab-code row exists, then pass the
' record on to outLabValueInsertInterface.
Partial Public Class FrmOutLab
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' la_dup의 max 값을 추출
    ''' </summary>
    Private Function laMaxDupSeek(laTbl As String, chR As cspModComRecord.modComRecord.chRecord, LaKey As String) As Long
        Dim dt As DataTable = Nothing
        Dim strSql As String = ""

        Try
            ' IFNULL turns "no matching rows" into 0, so the result is MAX+1 and starts at 1. For
            ' example, existing dups 0 and 2 give 3. Rows flagged la_dc = '1' are ignored, so
            ' their dup numbers can be reused.
            strSql = " SELECT IFNULL(MAX(la_dup), 0) AS maxdup FROM " & laTbl & " "
            strSql = strSql & " WHERE la_gdauto = " & chR.gdAuto & " "
            strSql = strSql & " AND la_chauto = " & chR.Auto & " "
            ' Only the text key is escaped. gdAuto and Auto are concatenated as numbers.
            strSql = strSql & " AND la_key = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(LaKey) & "' "
            strSql = strSql & " AND la_dc <> '1' "

            dt = cspModCommon.modCommon.My_SELECT(cspModCommon.modCommon.myCon, strSql, cspModCommon.modCommon.WSREC.DBDir)
        Catch ex As Exception
            ' A query failure returns 0, which a caller can tell apart from the normal minimum of
            ' 1.
            cspModCommon.modCommon.ErrLog2(strSql, True)
            laMaxDupSeek = 0
            Exit Function
        End Try

        ' An aggregate with IFNULL always returns exactly one row, so this branch only covers an
        ' unexpected empty result.
        If dt.Rows.Count = 0 Then
            laMaxDupSeek = 0
        Else
            laMaxDupSeek = dt.Rows(0)("maxdup") + 1
        End If
        dt = Nothing
    End Function

    ''' <summary>
    ''' Sets uploadmst.result_down to gubun for every upload row whose result has arrived in the
    ''' linked result table. Returns False and logs the SQL on any failure.
    ''' </summary>
    Private Function UpdateLeeGED(ByVal symd As String, ByVal eYmd As String, ByVal gubun As String, ByVal uURL As String, ByVal uID As String, ByVal uPassword As String) As Boolean
        Dim strSql As String = ""

        Try
            ' The USING subquery joins uploadmst to the remote result table through a database
            ' link and keeps only results whose LCSCON is 'N'.
            strSql =
            vbCrLf & "MERGE INTO JJLAB.uploadmst u" & vbTab & vbTab & vbTab & vbTab &
            vbCrLf & "USING ( " &
            vbCrLf & "    SELECT a.reqno, a.itemcd" &
            vbCrLf & "    FROM JJLAB.uploadmst a, Everresult_A@NEWJJLAB b  " &
            vbCrLf & "    WHERE b.LCSCON = 'N' "

            ' _uSite is set by optionShow. When it is blank, rows for every customer code are
            ' eligible.
            If Not String.IsNullOrWhiteSpace(_uSite) Then strSql = strSql & $" AND A.cstcd = '{_uSite}' "

            strSql = strSql & "  AND b.CUST_ID = a.cstcd " &
            vbCrLf & "      AND NVL(a.reqno, ' ') <> ' '  "

            ' gubun "N" picks rows whose flag is 'F' or null, and "T" picks rows whose flag is 'N'
            ' or null. After the update, an "N" run moves F to N, and a later "T" run moves N to
            ' T. Any other gubun adds no flag filter.
            Select Case gubun
                Case "N"
                    strSql = strSql & "AND nvl(a.result_down, 'F') = 'F' "
                Case "T"
                    strSql = strSql & "AND nvl(a.result_down, 'N') = 'N' "
            End Select

            ' Request numbers and item codes are compared after trimming. req_date is compared as
            ' text against symd and eYmd, inclusive, so all three must use the same format. Rows
            ' with a blank input_date are skipped.
            strSql = strSql &
            "AND TRIM(b.reqno) = TRIM(a.reqno)  " &
            vbCrLf & "      AND Trim(a.itemcd) = Trim(b.item_id)  " & vbTab & vbTab & vbTab & vbTab &
            vbCrLf & $"      AND b.req_date >= '{symd}'" &
            vbCrLf & $"      AND b.req_date <= '{eYmd}'" &
            vbCrLf & "      AND NVL(b.input_date, ' ') <> ' ' " &
            vbCrLf & ") g" &
            vbCrLf & "ON (u.reqno = g.reqno AND u.itemcd = g.itemcd) " &
            vbCrLf & "WHEN MATCHED THEN" & vbTab & vbTab & vbTab & vbTab &
            vbCrLf & $"UPDATE SET u.result_down = '{gubun}'" &
            vbCrLf

            ' The Using block disposes the connection even when DpExecute throws. The Catch below
            ' then returns False.
            Using ora = New ConvenientLib.Databases.OracleDatabase("plslab.co.kr", uURL, uID, uPassword, 1521)
                ora.DpExecute(strSql, Nothing)
            End Using
        Catch ex As Exception
            cspModCommon.modCommon.ErrLog2(strSql, True)
            UpdateLeeGED = False
            Exit Function
        End Try

        UpdateLeeGED = True
    End Function

    Private Sub optionShow()
        Dim inLine As String = ""
        Dim sKiho As String = ""
        Dim tmpStr As String = ""

        ' The process panel starts hidden and is turned on only by the code checks below.
        pnlProcess.Visible = False
        lblProcess.Visible = False

        '위탁기관 Code 가져오기
        sKiho = Trim(Strings.Left(cmbSutakKiho.Text, 8))

        If Trim(sKiho) = "" Then
            _uSite = ""
            Exit Sub
        End If

        ' If the lookup fails, _uSite is cleared and the method exits before the layout or the
        ' browser is touched. On success, the branches below depend on inLine and tmpStr, and
        ' _uSite is what UpdateLeeGED filters on.
        If modOutLab.SutakKihoSeek(sKiho, inLine, "", "", "", _uSite, "", tmpStr, "0") = False Then '위탁기관코드값검색
            _uSite = ""
            Exit Sub
        End If

        ' Type "3" shows the business-unit combo and grid columns 7 and 8, which outLabDisplay
        ' fills with the sub-code and sub-name.
        If Trim(tmpStr) = "3" Then
            lblSaup.Visible = True
            cmbSaup.Visible = True

            With sprOutLab.ActiveSheet
                .Columns(7).Visible = True
                .Columns(8).Visible = True
            End With
        Else
            lblSaup.Visible = False
            cmbSaup.Visible = False

            ' The end-date picker appears only for the two YKihoUtils checks. outLabPrint then
            ' prints a date range instead of a single date.
            Dim VS = YKihoUtils.Is이기은(inLine) OrElse YKihoUtils.IsSD(inLine)
            Call Me.SetVisible(VS)
            ' Some codes show the process panel unconditionally, while others show it only for a
            ' particular tmpStr value. The first Case compares tmpStr trimmed and the last
            ' compares it untrimmed.
            Select Case Trim(inLine)
                Case "34322582", "41340990", "37353951", "41344502", "38344335",
                     "12340570", "12364665", "41388127", "41303059", "36335347"
                    pnlProcess.Visible = True
                    lblProcess.Visible = True
                Case "34343628", "34330330"
                    If Trim(tmpStr) = "2" Then
                        pnlProcess.Visible = True
                        lblProcess.Visible = True
                    End If
                Case "12320871", "31379010", "41355709"
                    If tmpStr = "4" Then
                        pnlProcess.Visible = True
                        lblProcess.Visible = True
                    End If
            End Select

            ' These checks can only turn the panel on, never off, so they add to whatever the
            ' Select Case decided.
            If YKihoUtils.Is삼광(inLine) OrElse YKihoUtils.Is녹십자(inLine) Then
                If tmpStr = "4" Then
                    pnlProcess.Visible = True
                    lblProcess.Visible = True
                End If
            End If

            If YKihoUtils.IsBML(inLine) Then
                If tmpStr = "4" Then
                    pnlProcess.Visible = True
                    lblProcess.Visible = True
                End If
            End If

            ' Outside type "3" the sub-code and sub-name columns stay hidden.
            With sprOutLab.ActiveSheet
                .Columns(7).Visible = False
                .Columns(8).Visible = False
            End With

        End If

        ' The browser is initialised in both branches but is skipped by the two early exits above.
        ChromiumWebBrowserGallevel.InitWebBrowser(cWeb, Me, CStr(cspModCommon.csCombo.SelectedValue(cmbSutakKiho, 1)))
    End Sub

    Private Sub SetVisible(ByVal bool As Boolean)
        lbymdbar.Visible = bool
        dtpeYmd.Visible = bool
    End Sub

    ''' <summary>
    ''' Fills the grid from every row in test.outlab and writes each row's grid index back into
    ''' ol_row.
    ''' </summary>
    Private Sub outLabDisplay()
        Dim dt As DataTable = Nothing
        Dim strSql As String = ""
        Dim u_strSql As String = ""

        ' The first tab is selected before loading so the grid is the visible page.
        sTabOutLab.SelectedTabIndex = 0

        Try
            ' The sort order fixes the grid order: by date, chart, chart auto, test code and dup.
            strSql = " " &
            vbCrLf & "            SELECT *" &
            vbCrLf & "            FROM test.outlab " &
            vbCrLf & "            ORDER BY ol_ymd ASC, ol_chart ASC, ol_chauto ASC, ol_yscode ASC, ol_dup ASC "

            dt = cspModCommon.modCommon.My_SELECT(cspModCommon.modCommon.myCon, strSql, "test")
        Catch ex As Exception
            cspModCommon.modCommon.ErrLog2(strSql, True)
            Exit Sub
        End Try

        ' An empty table shows a message and leaves the grid's existing rows unchanged.
        If dt.Rows.Count = 0 Then
            dt = Nothing
            cspModCommon.modCommon.Msg("위탁검사 완료 데이터가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Layout is resumed on both the normal path and the early exit inside the loop.
        sprOutLab.SuspendLayout()

        Dim iRow As Integer
        Dim tymd As String, fchauto As Double, fchart As String, fyscdoe As String, subcode As String, dup As Long
        Dim fsuname As String, fysmyung As String, fsubmyung As String, fresult As String
        Dim fdanwi As String, fjungsang As String, frefval As String, sutak As String, tfjudate As String

        Using pBar As New cspModCommon.csBar("검사결과 조회 중")
            pBar.Show(Me)
            With sprOutLab.ActiveSheet
                iRow = -1
                ' iRow starts at -1 and is incremented before use, so the first record lands on
                ' row 0. RowCount grows by one row per record.
                For Each dtR As DataRow In dt.Rows
                    tymd = Trim(dtR("ol_ymd") & "")                                 'EMR  일자
                    fchauto = dtR("ol_chauto")                                      'EMR 차트자동
                    fchart = Trim(dtR("ol_chart") & "")                             'EMR 차트번호
                    fyscdoe = Trim(dtR("ol_yscode") & "")                           'EMR 검사코드
                    subcode = Trim(dtR("ol_subcode") & "")                          'EMR 검사코드
                    dup = CLng(dtR("ol_dup"))                                       'EMR 중복검색
                    fsuname = Trim(dtR("ol_suname") & "")                           'EMR 수탁명
                    fysmyung = Trim(dtR("ol_ysmyung") & "")                         'EMR 검사명
                    fsubmyung = Trim(dtR("ol_submyung") & "")                       'EMR  명
                    fresult = Trim(dtR("ol_values") & "")                           '검사결과
                    fdanwi = Trim(dtR("ol_danwi") & "")                             '검사단위
                    fjungsang = Trim(dtR("ol_jungsang") & "")                       '검사정상
                    sutak = Trim(dtR("ol_sutakkiho") & "")                          '수탁기호
                    tfjudate = Trim(dtR("ol_finishymd") & "")                       '수탁기관 완료일자

                    ' The return value, if any, is not used here.
                    Call kgsCodeSeek(fyscdoe, dup)
                    '-->Display

                    iRow = iRow + 1
                    .RowCount = iRow + 1

                    ' The stored date text is shown through the 0000-00-00 pattern.
                    .Cells(iRow, 1).Value = vbFormat(tymd, "0000-00-00")                            'EMR  일자
                    .Cells(iRow, 2).Value = fchart                                                  'EMR 차트번호
                    .Cells(iRow, 3).Value = fsuname                                                 'EMR 수탁명
                    .Cells(iRow, 4).Value = fchauto                                                 'EMR 차트자동
                    .Cells(iRow, 5).Value = fyscdoe                                                 'EMR 검사코드
                    .Cells(iRow, 6).Value = fysmyung                                                'EMR 검사명
                    .Cells(iRow, 7).Value = subcode                                                    'EMR  코드
                    .Cells(iRow, 8).Value = fsubmyung                                               'EMR  명
                    .Cells(iRow, 9).Value = fresult                                                 '검사결과
                    .Cells(iRow, 10).Value = fdanwi                                                 '검사단위
                    .Cells(iRow, 11).Value = fjungsang                                              '검사정상
                    ' Only the first eight characters of the completion value are formatted, which
                    ' drops anything after the date part.
                    .Cells(iRow, 12).Value = vbFormat(Strings.Left(tfjudate, 8), "0000-00-00")           '수탁기관 완료일자
                    .Cells(iRow, 13).Value = Trim(sutak)                                            '수탁기호
                    .Cells(iRow, 14).Value = dup

                    ' Each row is made 10% taller than its preferred height, capped at 400.
                    .SetRowHeight(iRow, CInt(.GetPreferredRowHeight(iRow) * 1.1))
                    If .Rows(iRow).Height > 400 Then .Rows(iRow).Height = 400

                    Try
                        ' The update is keyed on date, chart auto, chart, test code and dup, so
                        ' the table row records which grid row shows it. If the update fails,
                        ' loading stops and the rows already added stay in the grid.
                        u_strSql = " UPDATE test.outlab SET "
                        u_strSql = u_strSql & " ol_row = " & iRow & " "
                        u_strSql = u_strSql & " WHERE ol_ymd = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(tymd) & "' "
                        u_strSql = u_strSql & " AND ol_chauto = " & fchauto & " "
                        u_strSql = u_strSql & " AND ol_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(fchart) & "' "
                        u_strSql = u_strSql & " AND ol_yscode = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(fyscdoe) & "' "
                        u_strSql = u_strSql & " AND ol_dup = " & dup & ""

                        cspModCommon.modCommon.My_EXECUTE(cspModCommon.modCommon.myCon, u_strSql, "test")
                    Catch ex As Exception
                        cspModCommon.modCommon.ErrLog2(u_strSql, True)
                        sprOutLab.ResumeLayout()
                        Exit Sub
                    End Try

                    ' Progress is reported as rows done out of the total fetched.
                    pBar.Progress(iRow + 1, dt.Rows.Count, "조회 중 입니다..", True)
                Next
            End With
        End Using

        sprOutLab.ResumeLayout()
        dt = Nothing

        lblInfo.Text = " 로드완료..."

    End Sub

    Private Sub outLabPrint(Optional ByVal prtSet As Boolean = False)
        ' With no data cell in the sheet, nothing is printed.
        Dim dRow As Integer = sprOutLab.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
        If dRow = -1 Then Exit Sub

        Dim prtJust As String
        Dim footJust As String
        Dim bTitle As String
        Dim hTitle As String
        Dim fTitle As String

        Dim sYmd As String = Format(Date.Now, "yyyy-MM-dd")
        Dim tYmd As String
        ' dtpeYmd is visible only when SetVisible(True) ran in optionShow, so this chooses between
        ' a range and a single report date.
        If dtpeYmd.Visible Then
            tYmd = $"{Format(dtpsYmd.Value, "yyyy년 MM월 dd일")} ~ {Format(dtpeYmd.Value, "yyyy년 MM월 dd일")}"
        Else
            tYmd = Format(dtpsYmd.Value, "yyyy년 MM월 dd일")
        End If

        bTitle = " 위 탁 검 사 결 과"

        With sprOutLab.ActiveSheet.PrintInfo
            .Orientation = FarPoint.Win.Spread.PrintOrientation.Landscape
            .ShowBorder = True
            .ShowColor = True
            .ShowShadows = False
            .UseMax = True
            .Centering = FarPoint.Win.Spread.Centering.Horizontal

            ' The FarPoint header codes set the font name, size, bold, italic, underline and
            ' strikeout, and /fs stores the font under a number that /f1 or /f2 recalls later.
            prtJust = "/fn""돋움""/fz""16""/fb1/fi0/fu1/fk0/fs1"    '타이틀 관련
            footJust = "/fn""돋움""/fz""10""/fb1/fi0/fu0/fk0/fs2"

            hTitle = "/c" & prtJust & "/f1" & bTitle & "/n /n "

            ' The footer line puts the print date on the left, the report date in the centre, and
            ' "Page: current/total" on the right. A doubled slash prints a literal slash.
            fTitle = "/l" & footJust & "/f2" _
                   & "출력일자 : " & sYmd & "/c" & "보고일자 : " & tYmd & "/r" & "Page: /p" & "///pc" & "/n "

            .Header = hTitle & fTitle

            ' The scale rule may shrink the sheet from 100% down to 30% in 1% steps so that all
            ' columns fit one page wide. The 1000-page height limit leaves the length effectively
            ' unlimited.
            Dim srL As FarPoint.Win.Spread.SmartPrintRulesCollection = New FarPoint.Win.Spread.SmartPrintRulesCollection()
            srL.Add(New FarPoint.Win.Spread.ScaleRule(FarPoint.Win.Spread.ResetOption.All, 1.0F, 0.3F, 0.01F))
            .SmartPrintRules = srL
            .SmartPrintRules = srL

            '한 페이지에 열을 다 출력할 사이즈로 맞춤 (가로로 1장출력)
            .SmartPrintPagesWide = 1
            .SmartPrintPagesTall = 1000
            .UseSmartPrint = True
            .PrintType = FarPoint.Win.Spread.PrintType.All

            ' The print dialog appears only when prtSet is True. Otherwise the sheet goes straight
            ' to the default printer.
            .ShowPrintDialog = prtSet

            sprOutLab.PrintSheet(0)
        End With
    End Sub

    ''' <summary>
    ''' Fetches results for the single day in dtpsYmd and saves each one. Returns True only if at
    ''' least one record came back.
    ''' </summary>
    Private Function LabgenoApiSave(ByVal uID As String, ByVal uPassword As String, ByVal sutakKiho As String, ByVal uMethod As String, ByVal endIng As String) As Boolean
        Dim sYmd As String = dtpsYmd.Value.ToString("yyyy-MM-dd")
        Dim pstApi As New RestApi.랩지노믹스.Post(uID, uPassword)
        Dim lstResult As List(Of modOutLab.outLabRecord) = New List(Of modOutLab.outLabRecord)

        ' endIng "0" fetches only the "N" set, "1" fetches only the "Y" set, and any other value
        ' fetches both in N-then-Y order.
        For Each isItem As String In {"N", "Y"}
            Dim rltResult As List(Of modOutLab.outLabRecord)
            Select Case endIng
                Case "0"        '확정전
                    If isItem = "Y" Then Continue For
                Case "1"        '확정후
                    If isItem = "N" Then Continue For
            End Select

            rltResult = pstApi.GetResults(sYmd, sYmd, isItem)
            lstResult.AddRange(rltResult)
        Next

        ' Each returned record is stamped with sutakKiho before saving. The result of
        ' TestOutLabSave does not affect the return value.
        LabgenoApiSave = If(lstResult.Count > 0, True, False)

        If LabgenoApiSave Then
            For Each olR As modOutLab.outLabRecord In lstResult
                olR.sutakKiho = sutakKiho
                modOutLab.TestOutLabSave(olR, uMethod, "labApi", olR.labRegDate, olR.labRegNo, olR.labTestCode, "", "", "")
            Next
        End If
    End Function

    ''' <summary>
    ''' Ensures olR has a lab-code key, then writes the values. Always returns True.
    ''' </summary>
    Private Function outLabSave(ByVal chTbl As String, ByVal laTbl As String, ByVal olR As modOutLab.outLabRecord, ByVal chR As cspModComRecord.modComRecord.chRecord) As Boolean
        ' A positive laAuto already on the record is trusted and not looked up again. If the
        ' lookup finds nothing, a new lab-code row is created from the chart record.
        If olR.laAuto <= 0 Then
            olR.laAuto = modOutLab.LaAutoSavedSeek(laTbl, chR.gdAuto, chR.Auto, olR.LaKey, olR.notSubCode, olR.subCode, olR.laChk)
            If olR.laAuto = 0 Then
                Dim gdk As New modEMRLab.GdKey(chR.Saup, chR.Weibgu, chR.Chart, chR.Yuhyung, chR.Jinchal, chR.Ymd, chR.Gubun, chR.SebuGubun)
                olR.laAuto = modEMRLab.LaCodeSave(gdk, chR.Auto, chR.gdAuto, chR.jyAuto, chR.Dup1, chR.ysCode, chR.Myung, laTbl, chR.sutakChk, "", miteNo.modEMRGallevel.LUsrR.ID)

            End If
        End If

        Call outLabValueInsertInterface(chTbl, laTbl, olR, chR)

        outLabSave = True
    End Function

    ''' <summary>
    ''' Unlike outLabSave, this version always looks up laAuto, overwriting any value the record
    ''' carried, and always passes False for the no-sub-code flag.
    ''' </summary>
    Private Function outLabSaveBiz(ByVal chTbl As String, ByVal laTbl As String, ByVal olR As modOutLab.outLabRecord, ByVal chR As cspModComRecord.modComRecord.chRecord) As Boolean

        olR.laAuto = modOutLab.LaAutoSavedSeek(laTbl, chR.gdAuto, chR.Auto, olR.LaKey, False, olR.subCode, olR.laChk)
        If olR.laAuto = 0 Then
            Dim gdk As New modEMRLab.GdKey(chR.Saup, chR.Weibgu, chR.Chart, chR.Yuhyung, chR.Jinchal, chR.Ymd, chR.Gubun, chR.SebuGubun)
            olR.laAuto = modEMRLab.LaCodeSave(gdk, chR.Auto, chR.gdAuto, chR.jyAuto, chR.Dup1, chR.ysCode, chR.Myung, laTbl, chR.sutakChk, "", miteNo.modEMRGallevel.LUsrR.ID)
        End If

        Call outLabValueInsertInterface(chTbl, laTbl, olR, chR)

        outLabSaveBiz = True
    End Function

    ''' <summary>
    ''' Writes one result into the chart table and marks the matching visit row, plus its ji row
    ''' when enabled, as tested.
    ''' </summary>
    Private Sub outLabValueInsert(ByVal chTbl As String, ByVal olR As modOutLab.outLabRecord, ByVal chR As cspModComRecord.modComRecord.chRecord)
        Dim strSql As String = ""

        ' Visit tables are named per business unit and per month, using the first six characters
        ' of chR.Ymd. The ji table is used only when Setup204 is "Y".
        Dim JyTbl As String = cspModCommon.modCommon.WSREC.JinryoDir & chR.Saup & ".jy" & Strings.Left(chR.Ymd, 6)
        Dim JjTbl As String = ""
        If UCase(cspModCommon.modCommon.WSREC.Setup204) = "Y" Then
            JjTbl = cspModCommon.modCommon.WSREC.JinryoDir & chR.Saup & ".ji" & Strings.Left(chR.Ymd, 6)
        End If

        Try
            strSql = " UPDATE " & chTbl & " SET "
            strSql = strSql & " ch_subcode = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(olR.subCode) & "', "
            strSql = strSql & " ch_submyung = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(olR.subMyung) & "', "
            strSql = strSql & " ch_mcodegubun = 'J', "
            ' ch_opdate is stamped only when the row was not already completed, so re-saving keeps
            ' the first completion time while ch_chk is forced to '1'.
            If chR.Chk <> "1" Then strSql = strSql & " ch_opdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
            strSql = strSql & " ch_opuser = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(miteNo.modEMRGallevel.LUsrR.ID) & "', "
            strSql = strSql & " ch_chk = '1', "
            strSql = strSql & " ch_values = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(olR.outValue) & "', "
            strSql = strSql & " ch_gumymd = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(olR.Endymd) & "', "
            strSql = strSql & " ch_jungsang = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(olR.Jungsang) & "' "
            strSql = strSql & " WHERE ch_auto = " & olR.chAuto & " "
            strSql = strSql & " AND ch_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(chR.Chart) & "' "
            strSql = strSql & " AND ch_ymd = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(chR.Ymd) & "' "
            strSql = strSql & " AND ch_dc <> '1' "

            cspModCommon.modCommon.My_EXECUTE(cspModCommon.modCommon.myCon, strSql, cspModCommon.modCommon.WSREC.DBDir)
        Catch ex As Exception
            ' If the chart update fails, the method returns before any visit flag is set.
            cspModCommon.modCommon.ErrLog2(strSql, True)
            Exit Sub
        End Try

        ' This update is outside any Try, so a failure here propagates to the caller instead of
        ' being logged.
        strSql = " UPDATE " & JyTbl & " SET "
        strSql = strSql & " jy_gschk = 'Y' "
        strSql = strSql & " WHERE jy_auto = " & chR.jyAuto & " "
        strSql = strSql & " AND jy_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(chR.Chart) & "' "
        strSql = strSql & " AND jy_ymd = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(chR.Ymd) & "' "
        strSql = strSql & " AND jy_dc <> '1' "

        cspModCommon.modCommon.My_EXECUTE(cspModCommon.modCommon.myCon, strSql, cspModCommon.modCommon.WSREC.JinryoDir & chR.Saup)

        ' The ji table is updated only for Weibgu "1". Its rows are matched through jy_oauto, and
        ' a failure is logged without stopping the caller.
        If UCase(cspModCommon.modCommon.WSREC.Setup204) = "Y" And Trim(chR.Weibgu) = "1" Then
            Try
                strSql = " UPDATE " & JjTbl & " SET "
                strSql = strSql & " jy_gschk = 'Y' "
                strSql = strSql & " WHERE jy_oauto = " & chR.jyAuto & " "
                strSql = strSql & " AND jy_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(chR.Chart) & "' "
                strSql = strSql & " AND jy_ymd = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(chR.Ymd) & "' "
                strSql = strSql & " AND jy_dc <> '1' "

                cspModCommon.modCommon.My_EXECUTE(cspModCommon.modCommon.myCon, strSql, cspModCommon.modCommon.WSREC.JinryoDir & chR.Saup)
            Catch ex As Exception
                cspModCommon.modCommon.ErrLog2(strSql, True)
            End Try
        End If
    End Sub
End Class
