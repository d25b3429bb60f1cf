Imports System.Runtime.InteropServices
Imports miteNo.clsDrawing
Imports miteNo.cRecord
Imports cspLogs.clsEventLog
Imports cspModels
Imports cspModCommon
Imports DevComponents.DotNetBar
Imports DevComponents.DotNetBar.Controls

Partial Public Class frmSocialWork
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' btnInsert.Tag holds the cs_auto of a record being edited. A positive value updates that row,
    ''' while 0 or blank inserts a new one. Both paths end by refreshing the list, unless a
    ''' permission check exits first.
    ''' </summary>
    Private Sub Insert()
        Dim bDate As String
        Dim neyong As String
        Dim rtf As String
        Dim Auto As Integer
        Dim sSql As String

        bDate = Format(dtpWymd.Value, "yyyyMMdd")
        ' Both values pass through SqlStr before being formatted into the SQL. The plain text is
        ' trimmed, the RTF is not.
        neyong = SqlStr(Trim(txtNeyong.Text), 0)
        rtf = SqlStr(txtNeyong.Rtf, 0)

        ' Val of a blank or non-numeric Tag is 0, which takes the insert path.
        Auto = Val(btnInsert.Tag)

        If Auto > 0 Then        '수정  
            ' Editing needs aUpdate = "1", and adding needs aInsert = "1". No SQL runs before the
            ' check passes.
            If Trim(_currentUser.aUpdate) <> "1" Then
                Msg(_currentUser.Name & "님은 `수정`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, vbOK, "")
                Exit Sub
            End If
            sSql = "UPDATE counsel SET " & vbCrLf & _
                    "               cs_neayong = '{0}', " & vbCrLf & _
                    "               cs_rtf = '{1}'," & vbCrLf & _
                    "               cs_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s')," & vbCrLf & _
                    "               cs_upuser = '{2}'," & vbCrLf & _
                    "               cs_upsign = '{3}'      " & vbCrLf & _
                    "              WHERE cs_auto = {4} "
            ' The update stamps the editor's ID and sign number. cs_update takes the database
            ' clock as yyyyMMddHHmmss.
            sSql = String.Format(sSql, neyong, rtf, SqlStr(_currentUser.ID & "", 0), SqlStr(EMRSignAuto & "", 0), Auto)

            My_EXECUTE(myCon, sSql, "")

            ' The button returns to insert mode, so the next save creates a new record unless an
            ' edit is started again.
            btnInsert.Text = "저장"
            btnInsert.Tag = 0
        Else
            If Trim(_currentUser.aInsert) <> "1" Then
                Msg(_currentUser.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, vbOK, "")
                Exit Sub
            End If
            sSql = " REPLACE INTO counsel (" & vbCrLf & _
                    "     cs_ymd, cs_dup, cs_chart,  cs_suname, cs_sex, cs_nai, cs_neayong, " & vbCrLf & _
                    "     cs_rtf, cs_username, cs_update, cs_upuser, cs_insign " & vbCrLf & _
                    "     ) VALUES (" & vbCrLf & _
                    "     '{0}', Null, '{1}', '{2}', '{3}', '{4}', '{5}', " & vbCrLf & _
                    "     '{6}', '{7}',  DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '{8}', '{9}' ) "

            ' The row takes its date from dtpWymd, the patient fields from _patientInfo, and the
            ' writer's name, ID and sign number from the current user.
            sSql = String.Format(sSql, bDate, SqlStr(_patientInfo.Chart & "", 0), SqlStr(_patientInfo.Suname & "", 0), SqlStr(_patientInfo.Sex & "", 0), SqlStr(_patientInfo.Nai & "", 0), neyong,
                                rtf, SqlStr(_currentUser.Name & "", 0), SqlStr(_currentUser.ID & "", 0), SqlStr(EMRSignAuto & "", 0))
            My_EXECUTE(myCon, sSql, "")
        End If
        CounselList()
    End Sub
    ''' <summary>
    ''' Only the 상병내역 tab moves the start date. It is taken from CodeUtility.GetSEymd for this chart
    ''' and the end date, and other tabs keep the start date already set.
    ''' </summary>
    Private Sub HistoryStartYmdSetting()
        If Tab1.SelectedTab.Text = "상병내역" Then

            Dim itch = CodeUtility.GetSEymd(_patientInfo.Chart, EndDatePicker.Value.ToString("yyyyMMdd"), "1")
            StartDatePicker1.Value = getDate(itch.startYmd, DateTime.MinValue)
        End If
    End Sub
    Private Sub Tab1_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.TabStripTabChangedEventArgs) Handles Tab1.SelectedTabChanged
        ' FormLoadChk keeps tab changes made during form loading from running queries.
        If FormLoadChk = True Then
            HistoryStartYmdSetting()
            SetHistroyData()
        End If
    End Sub

    Private Sub btnSearch1_Click(sender As Object, e As EventArgs) Handles btnSearch1.Click
        SetHistroyData()
    End Sub

    Private Sub HistorySearch(Ymd1 As String, Ymd2 As String, cChart As String)
        ' The branch is chosen by the selected tab's caption text. A caption matching no case
        ' falls to Case Else, and nothing loads.
        Dim Gubun As String = Tab1.SelectedTab.Text
        Select Case Gubun
            Case "처방내역"
                ' 처방내역 and 상병내역 share DDHistory with dd_gubun "B" and "C". 경과기록 and 의사지시기록 share
                ' ProgressHistory with prog_gubun "A" and "B".
                DDHistory(DdSpreadB.Sheets(0), Ymd1, Ymd2, cChart, "B")
            Case "상병내역"
                DDHistory(DdSpreadC.Sheets(0), Ymd1, Ymd2, cChart, "C")
            Case "경과기록"
                ProgressHistory(PpSpreadA.Sheets(0), Ymd1, Ymd2, cChart, "A")
            Case "의사지시기록"
                ProgressHistory(PpSpreadB.Sheets(0), Ymd1, Ymd2, cChart, "B")
            Case "간호기록"
                ' The nurse-record tab passes only the chart and end date. History1 or History is
                ' then chosen by whether the first character of WSREC.GanhoGubun is 1.
                Call _nurseRecordsForm.Environment_Setting(True, _currentUser, EMRSIGN, EMRSignFile, EMRSignAuto, Nothing, Nothing, "1", cChart, Nothing, Nothing, Ymd2, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing)
                If Val(Microsoft.VisualBasic.Left(WSREC.GanhoGubun, 1)) = 1 Then
                    Call _nurseRecordsForm.History1(Ymd2, False, False, False)
                Else
                    Call _nurseRecordsForm.History(Ymd2, False, False)
                End If
            Case "입퇴원이력"
                ' 입퇴원이력 ignores the date range and lists every admission found for the chart.
                ItHistory(cChart)
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Fills sv with dd rows for one chart, dated sDate to eDate inclusive, inpatient only. For
    ''' "B", each visit gets a shaded header row before its items. Any other Gubun lists codes and
    ''' names only.
    ''' </summary>
    Private Sub DDHistory(sv As FarPoint.Win.Spread.SheetView, sDate As String, eDate As String,
                          cChart As String, Gubun As String)
        Dim sSql As String
        Dim TableName As String

        ' Clearing first means a blank chart or an empty result leaves no stale rows.
        sv.RowCount = 0

        If cChart <> "" Then
            ' The dd table to read is resolved per chart.
            TableName = HistoryTableNameSeek(cChart, False)


            sSql = " SELECT dd_saup, dd_weibgu, dd_yuhyung, dd_jinchal, dd_ymd, dd_chojae, dd_code, dd_myung, "
            sSql = sSql & vbLf & " dd_ilto, dd_haesu, dd_chongto, dd_yongbup, dd_yewe, dd_gupyeo, dd_gubun " _
                        & " FROM " & TableName
            sSql = sSql & vbLf & " WHERE dd_ymd >= '" & SqlStr(sDate, 0) & "' "
            sSql = sSql & vbLf & " AND dd_ymd <='" & SqlStr(eDate, 0) & "' "
            sSql = sSql & vbLf & " AND dd_chart = '" & SqlStr(cChart, 0) & "' "
            sSql = sSql & vbLf & " AND dd_gubun ='" & SqlStr(Gubun, 0) & "' "
            sSql &= vbLf & " AND dd_weibgu = '1' "
            ' When WKSREC.Item(1).kSetup10 is "M" (trimmed, any case), dd_jinchal joins the sort
            ' after dd_yuhyung. Each room's rows then stay together under the visit key below.
            If UCase(Trim(WKSREC.Item(1).kSetup10)) = "M" Then
                sSql &= vbLf & " ORDER BY dd_ymd DESC, dd_saup ASC, dd_weibgu ASC, dd_yuhyung ASC, dd_jinchal ASC ,dd_gubun DESC, dd_dup ASC "
            Else
                sSql &= vbLf & " ORDER BY dd_ymd DESC, dd_saup ASC, dd_weibgu ASC, dd_yuhyung ASC, dd_gubun DESC, dd_dup ASC "
            End If

            Dim dt = My_SELECT(myCon, sSql, WSREC.DBDir)

            If dt.Rows.Count > 0 Then
                sv.RowCount = 0
                Dim iRow As Integer = -1
                Dim bf_Key As String = ""

                With sv
                    For Each dr As DataRow In dt.Rows
                        Dim saup As String = Trim(dr.Item("dd_saup") & "")
                        Dim Code As String = Trim(dr.Item("dd_code") & "")
                        Dim Myung As String = Trim(dr.Item("dd_myung") & "")
                        Dim ilto As Double = Val(dr.Item("dd_ilto") & "")
                        Dim Haesu As Int32 = Val(dr.Item("dd_haesu") & "")
                        Dim chongto As String = Val(dr.Item("dd_chongto") & "")
                        Dim Yongbup As String = Trim(dr.Item("dd_yongbup") & "")
                        Dim Yewe As String = Trim(dr.Item("dd_yewe") & "")
                        Dim Gupyeo As String = Trim(dr.Item("dd_gupyeo") & "")
                        Dim Weibgu As String = Trim(dr.Item("dd_weibgu") & "")
                        Dim Yuhyung As String = Trim(dr.Item("dd_yuhyung") & "")
                        Dim Jinchal As String = Trim(dr.Item("dd_jinchal") & "")
                        Dim Ymd As String = Trim(dr.Item("dd_ymd") & "")
                        Dim Chojae As String = Trim(dr.Item("dd_chojae") & "")
                        ' The key joins saup, weibgu, yuhyung, jinchal and ymd without separators.
                        ' A header row is written whenever the key differs from the previous
                        ' row's, so grouping relies on the ORDER BY keeping those fields adjacent.
                        Dim Key As String = saup & Weibgu & Yuhyung & Jinchal & Ymd

                        If Gubun = "B" Then
                            If Trim(bf_Key) <> Trim(Key) Then
                                iRow += 1
                                ' Rows grow in blocks of 100 rather than one at a time. The unused
                                ' tail is trimmed after the loop.
                                If iRow >= .RowCount Then .RowCount += 100
                                ' In the header, 코드 shows saup with "입원" or "외래" by weibgu. 명칭
                                ' spans two columns with the date as 0000/00/00, the visit-type
                                ' name and the insurance-type name.
                                .Cells(iRow, .Columns("코드").Index).Value = saup & " , " & IIf(Trim(Weibgu) = "1", "입원", "외래")

                                .AddSpanCell(iRow, .Columns("명칭").Index, 1, 2)
                                .Cells(iRow, .Columns("명칭").Index).Value = Format(Val(Ymd), "0000/00/00") & ", " _
                                                & chojaeNameSeek(Weibgu, Chojae, Ymd) _
                                                & ", " & CodeMyungSeek("유형", Yuhyung, False, "", False)
                                .Cells(iRow, .Columns("D").Index).Value = Jinchal
                                ' On header rows, 일자 keeps the raw yyyyMMdd, while item rows show
                                ' it with dashes.
                                .Cells(iRow, .Columns("일자").Index).Value = Ymd
                                .Cells(iRow, 0, iRow, .ColumnCount - 1).BackColor = Color.FromArgb(211, 227, 245)

                                bf_Key = Trim(Key)
                            End If
                        End If

                        iRow += 1
                        If iRow >= .RowCount Then .RowCount += 100
                        If Gubun = "B" Then

                            .Cells(iRow, .Columns("코드").Index).Value = Code
                            .Cells(iRow, .Columns("명칭").Index).Value = Myung
                            .Cells(iRow, .Columns("일투").Index).Value = Format(ilto, "0.0000")
                            .Cells(iRow, .Columns("D").Index).Value = Haesu
                            .Cells(iRow, .Columns("총").Index).Value = chongto
                            .Cells(iRow, .Columns("용법").Index).Value = Yongbup
                            .Cells(iRow, .Columns("예").Index).Value = Yewe
                            .Cells(iRow, .Columns("G").Index).Value = Gupyeo

                            .Cells(iRow, .Columns("일자").Index).Value = Format(Val(Ymd), "0000-00-00")

                            .Cells(iRow, 0, iRow, .ColumnCount - 1).ForeColor = Color.Black

                            ' A color found for this room and code is read as a hex OLE color. A
                            ' Gupyeo of "M" (any case) overrides it with a dark orange.
                            Dim YsColor As String = YsColorRead(Jinchal, Code)
                            If Trim(YsColor) <> "" Then
                                .Cells(iRow, 0, iRow, .ColumnCount - 1).BackColor = ColorTranslator.FromOle("&H" & YsColor)
                            End If
                            If UCase(Gupyeo) = "M" Then .Cells(iRow, 0, iRow, .ColumnCount - 1).BackColor = Color.FromArgb(192, 68, 0)
                        Else
                            ' Dots are removed and one is inserted after the third character, so
                            ' "A011" and "A01.1" both show as "A01.1". Codes of three characters
                            ' or fewer stay unchanged.
                            Dim sDD As String = Replace(Code, ".", "")
                            If Len(sDD) > 3 Then
                                sDD = Microsoft.VisualBasic.Left(sDD, 3) & "." & Mid(sDD, 4)
                            End If
                            .Cells(iRow, .Columns("코드").Index).Value = sDD

                            .Cells(iRow, .Columns("명칭").Index).Value = Myung

                            .Cells(iRow, 0, iRow, .ColumnCount - 1).ForeColor = Color.FromArgb(42, 116, 42)
                        End If
                    Next
                    ' RowCount shrinks to the last row holding data, which drops the rest of the
                    ' final 100-row block.
                    .RowCount = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

                End With
            End If
            dt = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Lists progressnote entries for one chart and prog_gubun in the date range, newest first,
    ''' skipping rows with prog_dc = '1'.
    ''' </summary>
    Private Sub ProgressHistory(sv As FarPoint.Win.Spread.SheetView, sDate As String, eDate As String,
                                cChart As String, Gubun As String)
        Dim sSql As String

        sSql = " SELECT * FROM progressnote "
        sSql = sSql & vbLf & " WHERE prog_gubun = '" & SqlStr(Gubun, 0) & "' "
        sSql = sSql & vbLf & " AND prog_chart = '" & SqlStr(cChart, 0) & "' "
        sSql = sSql & vbLf & " AND prog_ymd >='" & SqlStr(sDate, 0) & "' "
        sSql = sSql & vbLf & " AND prog_ymd <= '" & SqlStr(eDate, 0) & "' "
        sSql &= vbLf & " AND prog_dc <> '1' "
        sSql &= vbLf & " ORDER BY prog_ymd DESC "

        Dim dt = My_SELECT(myCon, sSql, WSREC.DBDir)

        sv.RowCount = 0
        If dt.Rows.Count = 0 Then Exit Sub
        With sv
            .RowCount = dt.Rows.Count
            Dim iRow = -1

            For Each dr As DataRow In dt.Rows
                iRow += 1

                Dim prog_ymd As String = Trim(dr.Item("prog_ymd") & "")
                Dim prog_rtf As String = dr.Item("prog_rtf") & ""
                Dim prog_progress As String = Trim(dr.Item("prog_progress") & "")

                '작성일자
                .Cells(iRow, .Columns("작성일자").Index).Value = Format(Val(prog_ymd), "0000-00-00")

                ''내용
                Try
                    ' 내용 takes the trimmed prog_rtf. If reading it throws or it is blank,
                    ' prog_progress is shown instead.
                    .Cells(iRow, .Columns("내용").Index).Value = Trim(dr.Item("prog_rtf") & "")

                Catch ex As Exception
                    .Cells(iRow, .Columns("내용").Index).Value = ""
                End Try
                If Trim(.Cells(iRow, .Columns("내용").Index).Value) = "" Then .Cells(iRow, .Columns("내용").Index).Value = prog_progress
                ' Each row is made 10% taller than its content's preferred height.
                .Rows(iRow).Height = .Rows(iRow).GetPreferredHeight * 1.1

            Next
        End With
        dt = Nothing
    End Sub
    ''' <summary>
    ''' Lists the chart's admissions from it joined to ich on chart and admission date. Only ich
    ''' rows with gubun '2' and jabo '0' are kept, ordered newest first.
    ''' </summary>
    Private Sub ItHistory(Chart As String)

        ItHistorySpread.Sheets(0).RowCount = 0

        Dim sSql As String
        ' iRow starts at 0 as an Integer default and advances after each row is written.
        Dim iRow As Integer

        sSql = " SELECT it_jinchal, it_bscode, it_chojae, it_fymd, it_ibymd,  it_teymd, ch_startymd, ch_endymd "
        sSql &= vbLf & " FROM it , ich   "
        sSql &= vbLf & " WHERE it_chart =  ch_chart  "
        sSql &= vbLf & " AND it_ibymd = ch_ibymd  "
        sSql = sSql & vbLf & " AND it_chart = '" & SqlStr(Chart, 0) & "'  "
        sSql &= vbLf & " AND ch_gubun = '2'  "
        sSql &= vbLf & " AND ch_jabo = '0' "
        sSql &= vbLf & " ORDER BY it_fymd  DESC, it_ibymd DESC, ch_startymd DESC "


        Dim dt = My_SELECT(myCon, sSql, "")

        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows
                With Me.ItHistorySpread.Sheets(0)
                    ' RowCount is set to the full result size on every pass, so only the first
                    ' assignment changes it.
                    .RowCount = dt.Rows.Count

                    Dim ibYmd As String = Trim(dr.Item("it_ibymd") & "")
                    Dim jaeIBYmd As String = ""
                    Dim bscode As String = Trim(dr.Item("it_bscode") & "")
                    Dim fYmd As String = Trim(dr.Item("it_fymd") & "")
                    ' 퇴원일자 comes from ch_endymd of the joined ich row, not from it_teymd.
                    Dim tYmd As String = Trim(dr.Item("ch_endymd") & "")
                    Dim jinchal As String = Trim(dr.Item("it_jinchal") & "")
                    Dim chojae As String = Trim(dr.Item("it_chojae") & "")

                    ' Earlier ich rows of the same admission (jabo '0' or blank) are read latest
                    ' first. The first one with gubun "2" supplies the date shown as 입원일자.
                    sSql = " SELECT ch_startymd, ch_gubun FROM ich  "
                    sSql &= vbLf & "  WHERE  ch_chart = '" & SqlStr(Chart, 0) & "'  "
                    sSql &= vbLf & "  AND  ch_ibymd  = '" & SqlStr(ibYmd, 0) & "'   "
                    sSql &= vbLf & "  AND  ch_startymd < '" & SqlStr(dr.Item("ch_startymd") & "", 0) & "'  "
                    sSql &= vbLf & "  AND  (ch_jabo = '0' OR TRIM(ch_jabo) = '') "
                    sSql &= vbLf & "  ORDER BY ch_startymd DESC  "

                    Dim dt2 = My_SELECT(myCon, sSql, "")
                    If dt2.Rows.Count > 0 Then
                        For Each dr2 As DataRow In dt2.Rows
                            If Trim(dr2.Item("ch_gubun") & "") = "2" Then
                                jaeIBYmd = Trim(dr2.Item("ch_startymd") & "")
                                Exit For
                            End If
                        Next
                    End If
                    dt2.Dispose() : dt2 = Nothing
                    ' When no such earlier row exists, the admission's own it_ibymd is shown.
                    If jaeIBYmd = "" Then jaeIBYmd = ibYmd

                    .Cells(iRow, .Columns("최초입원일").Index).Value = Dtrim(fYmd)
                    .Cells(iRow, .Columns("입원일자").Index).Value = Dtrim(jaeIBYmd)
                    .Cells(iRow, .Columns("퇴원일자").Index).Value = Dtrim(tYmd)
                    .Cells(iRow, .Columns("진료실").Index).Value = jinchal
                    .Cells(iRow, .Columns("병실").Index).Value = Bstrim(bscode, 1)
                    ' The first argument is fixed at "1", the same value DDHistory's header rows
                    ' use for weibgu = '1'.
                    .Cells(iRow, .Columns("초재진").Index).Value = chojaeNameSeek("1", chojae, ibYmd)

                    iRow += 1

                End With
            Next
        End If
        dt = Nothing
    End Sub
#Region "인지상담"
    ''' <summary>
    ''' The handler is bound to btn_sKita.Click. Any visible popup menu is hidden first, then the
    ''' psychotherapy slide panel and its item panel are animated in.
    ''' </summary>
    Private Sub btn_sKicho_Click(sender As Object, e As EventArgs) Handles btn_sKita.Click
        Dim panels As SlidePanel() = New SlidePanel() {sPnlPsyThraphy}
        Dim showPanel = Sub(slide As SlidePanel, item As ItemPanel)
                            If popUpMenu.Visible = True Then
                                popUpMenu.Visible = False
                            End If

                            Ani(slide, panels, True)
                            Ani(item, Nothing, , panels, 300 * 1.25, eBackwardType.None, eForwardType.None)
                        End Sub
        showPanel(sPnlPsyThraphy, IPnlPsyTheraphy)

    End Sub
    Private Sub IPnlPsyTheraphy_Leave(sender As Object, e As EventArgs) Handles IPnlPsyTheraphy.Leave
        ' Leaving the item panel closes the slide panel, as PsyTheraphyLoad and the history button
        ' do before opening the module.
        sPnlPsyThraphy.IsOpen = False
    End Sub
#End Region
#Region "LoadData"
    Private Sub SprIt_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles ItSpread.CellDoubleClick
        ' _patientInfo is reset before the permission check, so a user without aSelect is also
        ' left with no selected patient.
        _patientInfo = New infoRecord

        If Trim(_currentUser.aSelect) <> "1" Then
            Msg(_currentUser.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, vbOK, "")
            Exit Sub
        End If

        With ItSpread.Sheets(0)
            ' Only a row whose 차트번호 Tag is an infoRecord sets the patient and goes through the
            ' CanReading check. Otherwise DataLoad still runs with the empty record's chart.
            If TypeOf .Cells(e.Row, .Columns("차트번호").Index).Tag Is infoRecord Then
                _patientInfo = .Cells(e.Row, .Columns("차트번호").Index).Tag
                Dim canLoad = cls열람.CanReading(_currentUser, _patientInfo.Chart, "1", _patientInfo.ibYmd)
                If Not canLoad Then Exit Sub
            End If
        End With

        ' The end date picker supplies the ymd as yyyyMMdd.
        DataLoad(_patientInfo.Chart, String.Format("{0:yyyyMMdd}", EndDatePicker.Value), True)
    End Sub
    Private Sub sprOrderList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprOrderList.CellDoubleClick
        With sprOrderList.ActiveSheet
            If e.ColumnHeader Then Exit Sub
            If .RowCount = 0 Then Exit Sub
            ' The first cell's Tag of the clicked row becomes the current order. Header clicks and
            ' an empty grid return before it is read.
            _currentOrder.SGd = .Cells(e.Row, 0).Tag
            DataLoad(_currentOrder.SGd.chart, _currentOrder.SGd.ymd, True)
        End With
    End Sub
    ''' <summary>
    ''' Patient info loads first, then the start date, histories, the counsel list and the counsel
    ''' text. Orders load only when orderLoad is True, and the EMR viewer and popup load last.
    ''' </summary>
    Private Sub DataLoad(chart As String, ymd As String, Optional orderLoad As Boolean = False)
        SetPatientInfo(ymd)
        HistoryStartYmdSetting()
        SetHistroyData()
        CounselList()
        CounselLoad("")

        If orderLoad Then
            ' ymd and the weibgu from the radio buttons (2 when optOrderWe is checked, else 1) are
            ' set on SGd and stored back before OrderLoad. The EMR viewer below therefore receives
            ' the same weibgu.
            Dim gdm = _currentOrder.SGd
            gdm.ymd = ymd
            gdm.weibgu = If(optOrderWe.Checked, "2", "1")
            _currentOrder.SGd = gdm
            ' OrderLoad is given the index of sprOrder's active sheet.
            _currentOrder.OrderLoad(sprOrder.ActiveSheetIndex)
        End If
        cls열람.EMRViewerLoad(_currentUser, chart, Nothing, True, Nothing, ymd, Nothing, _currentOrder.SGd.weibgu)
        PopUp_WjBunryu(chart, ymd)
    End Sub
    Private Sub OrderLoad_SelectedValueChanged()
        _currentOrder.ListLoad()
        ' The order list always reloads. A patient reloads only when the current order has a
        ' chart, and then the dtiOrder date is used.
        If _currentOrder.SGd.chart <> "" Then DataLoad(_currentOrder.SGd.chart, dtiOrder.Value.ToString("yyyyMMdd"), True)
    End Sub
    Private Sub dtiOrder_ValueChanged(sender As Object, e As EventArgs) Handles dtiOrder.ValueChanged
        If FormLoadChk = False Then Exit Sub
        OrderLoad_SelectedValueChanged()
    End Sub
    Private Sub optOrderIb_CheckedChanged(sender As Object, e As EventArgs) Handles optOrderWe.CheckedChanged, optOrderIb.CheckedChanged
        If FormLoadChk = False Then Exit Sub
        ' When the choice flips, both radio buttons raise CheckedChanged. The one being unchecked
        ' returns here, so the reload runs once.
        If sender.Checked = False Then Exit Sub
        OrderLoad_SelectedValueChanged()
    End Sub
#End Region

End Class
