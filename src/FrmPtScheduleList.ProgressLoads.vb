Imports System.Runtime.InteropServices
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports cspModCommon
Imports cspModComRecord
Imports cspModComSpread
Imports cspModels

Partial Public Class FrmPtScheduleList
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Builds a three-level tree in the first sheet of sprCode from the cc rows with cc_gubun "05".
    ''' A header row is added whenever cc_bunryu, then cc_etc2, then cc_etc3 changes, and one leaf
    ''' row follows for each code. The change checks compare each row with the previous one, so they
    ''' depend on the ORDER BY below to keep each group's rows together.
    ''' </summary>
    Private Sub ConferCCLoad()
        Dim sSql As String = ""
        Dim oldBunryu As String = ""
        Dim oldEtc2 As String = ""
        Dim nRow As Integer = -1
        Dim SheetWidth As Integer
        Dim ccCode As String
        Dim cc As ccRecord
        Dim bun As String
        Dim ccTable As DataTable = Nothing
        Dim ccR As DataRow
        Dim old_etc3 As String
        Dim View As SheetView
        Dim intRow As Integer
        Dim strDisplay As String
        Dim nodeKey As String
        Dim intLevel As Integer
        Dim imc As New ImageCellType

        cc = New ccRecord
        ' Clearing the rows first means an empty query result leaves the sheet empty rather than
        ' showing stale rows.
        sprCode.Sheets(0).RowCount = 0

        ccCode = "05"
        sSql = " SELECT cc_bunryu, cc_code, cc_myung, cc_etc2, cc_etc3 FROM cc "
        sSql = sSql + " WHERE cc_gubun = '" & ccCode & "' "
        ' Rows with cc_jinchal '00' are always included. When the user's Jinchal is not blank,
        ' rows matching it are added as well.
        If Trim(mUsrR.Jinchal) <> "" Then
            sSql = sSql + " AND ( cc_jinchal = '00' OR cc_jinchal = '" & mUsrR.Jinchal & "' ) "
        Else
            sSql = sSql + " AND cc_jinchal = '00' "
        End If
        ' This ordering is what lets the loop detect group changes by comparing with the previous
        ' row. Without it, a group could be split across several header rows.
        sSql = sSql + " ORDER BY cc_bunryu, cc_etc2, cc_etc3, cc_code ASC "

        ccTable = My_SELECT(myCon, sSql, WSREC.DBDir)

        If ccTable.Rows.Count = 0 Then
            ccTable = Nothing
            Exit Sub
        End If

        With sprCode.Sheets(0)
            ' RowCount starts at the number of data rows, and each header row adds one more with
            ' .RowCount += 1. The final count is therefore data rows plus header rows, matching
            ' the last nRow index plus one.
            .RowCount = ccTable.Rows.Count

            bun = ""
            old_etc3 = ""
            intLevel = 0
            strDisplay = ""
            For Each ccR In ccTable.Rows

                cc.Bunryu = Trim((ccR("cc_bunryu") & ""))
                cc.Code = Trim((ccR("cc_code") & ""))
                cc.Myung = Trim((ccR("cc_myung") & ""))
                cc.Etc2 = Trim((ccR("cc_etc2") & ""))
                cc.Etc3 = Trim((ccR("cc_etc3") & ""))

                ' oldBunryu starts empty, so a first row whose cc_bunryu is also empty opens no
                ' level-0 header.
                If oldBunryu <> cc.Bunryu Then
                    If cc.Bunryu <> "" Then
                        ' The display text comes from clsKicho.getGroupBaseName at level 0. It
                        ' falls back to the raw cc_bunryu value when that returns an empty string.
                        strDisplay = clsKicho.getGroupBaseName("05", 0, cc.Bunryu, "", "", "00")
                        If strDisplay = "" Then strDisplay = cc.Bunryu
                    End If
                    intLevel = 0
                    nRow = nRow + 1
                    With sprCode.Sheets(0)
                        .RowCount += 1
                    End With
                    sNode_Create(sprCode.Sheets(0), nRow, intLevel, cc.Bunryu, strDisplay, My.Resources.plus_Hoon, My.Resources.minus_Hoon, New Size)
                    .AddSpanCell(nRow, intLevel, 1, .ColumnCount)
                    ' Resetting both lower keys forces a new bunryu group to get its own etc2 and
                    ' etc3 headers. For example, groups "A" and "B" that both contain etc2 "01"
                    ' each get an "01" header.
                    oldEtc2 = ""
                    old_etc3 = ""
                End If
                oldBunryu = cc.Bunryu

                ' An empty cc_etc2 right after a reset equals the empty oldEtc2, so no level-1
                ' header is made and intLevel stays where the previous step left it.
                If oldEtc2 <> cc.Etc2 Then
                    intLevel = 1
                    nRow = nRow + 1
                    With sprCode.Sheets(0)
                        .RowCount += 1

                    End With
                    strDisplay = clsKicho.getGroupBaseName("05", 1, cc.Etc2, cc.Bunryu, "", "00")
                    If strDisplay = "" Then strDisplay = cc.Etc2
                    ' The grey "ㄴ" marker goes in the parent's column (0) and carries the parent's
                    ' node key, tying this header row to its parent node.
                    sNode_SubCreate(sprCode.Sheets(0), nRow, 0, cc.Bunryu, "ㄴ", Color.LightGray)
                    ' Node keys are the path joined with "|", e.g. "A|01" for bunryu "A" and etc2
                    ' "01". This keeps equal etc2 values under different bunryu groups distinct.
                    sNode_Create(sprCode.Sheets(0), nRow, intLevel, String.Format("{0}|{1}", cc.Bunryu, cc.Etc2), strDisplay, My.Resources.plus_Hoon, My.Resources.minus_Hoon, New Size)
                    .AddSpanCell(nRow, intLevel, 1, .ColumnCount - intLevel)
                    old_etc3 = ""
                End If
                oldEtc2 = cc.Etc2

                If old_etc3 <> cc.Etc3 Then
                    intLevel = 2
                    nRow = nRow + 1

                    With sprCode.Sheets(0)
                        .RowCount += 1
                    End With
                    strDisplay = clsKicho.getGroupBaseName("05", 2, cc.Etc3, cc.Bunryu, cc.Etc2, "00")
                    If strDisplay = "" Then strDisplay = cc.Etc3
                    sNode_SubCreate(sprCode.Sheets(0), nRow, 1, String.Format("{0}|{1}", cc.Bunryu, cc.Etc2), "ㄴ", Color.LightGray)
                    ' The level-2 key holds the full path, e.g. "A|01|X", and its marker in column
                    ' 1 carries the level-1 key "A|01".
                    sNode_Create(sprCode.Sheets(0), nRow, intLevel, String.Format("{0}|{1}|{2}", cc.Bunryu, cc.Etc2, cc.Etc3), strDisplay, My.Resources.plus_Hoon, My.Resources.minus_Hoon, New Size)
                    .AddSpanCell(nRow, intLevel, 1, .ColumnCount - intLevel)
                End If
                old_etc3 = cc.Etc3

                ' intLevel still holds the deepest header level reached for the current group. For
                ' bunryu "A" with empty etc2 and etc3, only the level-0 header exists, intLevel is
                ' 0, and the leaf's key is "A".
                nRow = nRow + 1
                Select Case intLevel
                    Case 1
                        nodeKey = String.Format("{0}|{1}", cc.Bunryu, cc.Etc2)
                    Case 2
                        nodeKey = String.Format("{0}|{1}|{2}", cc.Bunryu, cc.Etc2, cc.Etc3)
                    Case Else
                        nodeKey = cc.Bunryu
                End Select

                ' The leaf's marker sits in column intLevel, which is the same column as its
                ' parent header's node cell.
                sNode_SubCreate(sprCode.Sheets(0), nRow, intLevel, nodeKey, "ㄴ", Color.LightGray)

                .Cells(nRow, .Columns("코드").Index).Value = cc.Code       'cc_code
                .Cells(nRow, .Columns("내용").Index).Value = cc.Myung       'cc_myung

                ' The row height is fitted to its content but limited to 0–200 by Clamp, so long
                ' text cannot make one row huge.
                intRow = .GetPreferredRowHeight(nRow, False, False)
                .Rows(nRow).Height = Clamp(intRow, 0, 200)

            Next ccR
        End With
        sNode_HideMode(sprCode.Sheets(0), 0, {0, 1, 2})

        View = Nothing
        ccTable = Nothing
    End Sub

    ''' <summary>
    ''' Appends the "내용" text of the double-clicked code row to txtProgress. It adds a new line when
    ''' the box already has text, and does nothing when no chart is set in _progressRecord.
    ''' </summary>
    Private Sub sprCode_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprCode.CellDoubleClick
        If e.ColumnHeader = True Then Exit Sub
        If e.Row = -1 Then Exit Sub
        If Trim(_progressRecord.Chart) = "" Then Exit Sub

        With sprCode.ActiveSheet
            ' The row is read from ActiveRowIndex rather than e.Row. Header rows have no "내용"
            ' value, so they fall out at the blank check below.
            Dim cSource As String = Trim(.Cells(.ActiveRowIndex, .Columns("내용").Index).Value)
            If Trim(cSource) = "" Then Exit Sub

            If Trim(txtProgress.Text) = "" Then
                txtProgress.Text = cSource
            Else
                txtProgress.Text &= vbCrLf & cSource
            End If

        End With
    End Sub


    ''' <summary>
    ''' Finds the ptprogress row matching the schedule's date, auto number and chart, with pp_dc not
    ''' '1'. It fills ppR by reference and shows the text in txtProgress. It returns False when the
    ''' query throws or finds nothing, and True otherwise.
    ''' </summary>
    Private Function ptProgressLoad(psR As PtScheduleRecord, ByRef ppR As PtProgressRecord) As Boolean
        Dim sSql As String = ""
        Dim pRs As DataTable = Nothing

        Try
            sSql = " SELECT * FROM ptprogress "
            sSql = sSql + " WHERE pp_ymd = '" & psR.Ymd & "' "
            sSql = sSql + " AND pp_psauto = " & psR.Auto & " "
            sSql = sSql + " AND pp_chart = '" & psR.Chart & "' "
            sSql = sSql + " AND pp_dc <> '1' "

            pRs = My_SELECT(myCon, sSql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sSql, True)
            Return False
        End Try

        If pRs.Rows.Count = 0 Then
            pRs = Nothing
            Return False
        End If

        ' Only the first returned row is used when several match.
        ptProgressReadFromRs(pRs.Rows(0), ppR)
        pRs = Nothing
        If Trim(ppR.ProgressRTF) <> "" Then
            ' If the stored RTF cannot be assigned, the plain pp_progress text is shown instead
            ' and True is still returned.
            Try
                txtProgress.Rtf = ppR.ProgressRTF
            Catch ex As Exception
                txtProgress.Text = ppR.Progress
                Return True
            End Try

            ' After a successful RTF load, the plain text is compared with pp_progress after
            ' trimming. When they differ, the plain text replaces the formatted text, so
            ' pp_progress wins any mismatch.
            If Trim(txtProgress.Text) <> Trim(ppR.Progress) Then txtProgress.Text = ppR.Progress
        Else
            txtProgress.Text = ppR.Progress
        End If

        Return True
    End Function

    ''' <summary>
    ''' Fills sheet Index of sprProgressHistory with every record from up to 25 of the most recent
    ''' distinct dates for the chart. With TopChange False, it clears the sheet and starts from
    ''' DateInput, inclusive. With TopChange True, it appends the next older batch below the
    ''' existing rows. Index 1 also filters on pp_yscode. It returns False when there is nothing to
    ''' add.
    ''' </summary>
    Private Function ptProgressHistoryLoad(Index As Integer, Chart As String, Optional ysCode As String = "", Optional TopChange As Boolean = False) As Boolean
        Dim sSql As String = ""
        Dim dD As Date
        Dim nCnt As Integer
        Dim View As SheetView

        View = sprProgressHistory.Sheets(Index)
        If TopChange = True Then
            If View.RowCount = 0 Then
                Return False
            Else
                nCnt = View.RowCount
                If IsDate(View.Cells(View.RowCount - 1, 0).Value) = True Then
                    dD = View.Cells(View.RowCount - 1, 0).Value
                Else
                    dD = DateInput.Value
                End If
            End If
        Else
            nCnt = 0
            ' Going through ToShortDateString drops any time of day before the value is formatted
            ' as yyyyMMdd.
            dD = DateInput.Value.ToShortDateString
            sprProgressHistory.Sheets(Index).RowCount = 0
        End If

        ' When appending, "<" excludes the last date already shown. Every record of a date is
        ' loaded in one batch, so that date's rows would otherwise be added twice.
        sSql = $"
                SELECT pp_ymd FROM ptprogress
                WHERE pp_chart = @Chart 
                AND pp_dc <> '1' 
                AND pp_ymd {If(TopChange, "<", "<=")} @Ymd "
        If Index = 1 Then sSql &= $" AND pp_yscode = @ysCode "
        Dim bResult As IEnumerable(Of String) = DpQuery(Of String)(myCon,
                                       sSql,
                                       New With {Chart, .Ymd = $"{dD:yyyyMMdd}", ysCode},
                                       "cs2002")

        ' The distinct, descending selection and the limit of 25 are applied in memory. The limit
        ' counts dates, not records, so one date with three records adds three rows. yyyyMMdd
        ' strings sort in the same order as the dates.
        bResult = (From x In bResult Select x Distinct Order By x Descending).Take(25)

        If bResult.Any = False Then
            Return False
        End If

        sSql = "
                SELECT pp_auto, pp_plauto, pp_ymd, pp_progress, pp_progressrtf, pp_operator, pp_opername FROM ptprogress 
                WHERE pp_ymd IN @ppYmds
                AND pp_chart = @Chart
                AND pp_dc <> '1' "
        If Index = 1 Then sSql &= $" AND pp_yscode = @ysCode "

        ' The second query loads all records for the chosen dates. ysCode is passed as a parameter
        ' even when the SQL does not use it.
        Dim rData As List(Of Cs2002.PtProgress) = DpQuery(Of Cs2002.PtProgress)(myCon,
                                                        sSql,
                                                        New With {.ppYmds = bResult, Chart, ysCode},
                                                        "cs2002").ToList

        If rData.Any = False Then
            Return False
        End If

        Dim sRtfCellType As RichTextCellType

        ' New rows go after the nCnt existing rows, which is 0 when the sheet was cleared.
        View.RowCount = rData.Count + nCnt

        ' Rows are written newest date first, and within one date by descending Plauto.
        For Each pp As Cs2002.PtProgress In (From x In rData
                                             Order By x.Ymd Descending,
                                                   x.Plauto Descending)
            ' Operator is copied by hand after the mapping so ptOPERATOR is always set from the
            ' query row.
            Dim pp_R As PtProgressRecord = AutoMapperConfig.MapSingle(Of Cs2002.PtProgress, PtProgressRecord)(pp)
            pp_R.ptOPERATOR = pp.Operator
            sRtfCellType = New RichTextCellType()
            sRtfCellType.ReadOnly = True
            sRtfCellType.Multiline = True
            sRtfCellType.WordWrap = True

            ' The mapped record is kept in the Tag of column 0 so other handlers can get the full
            ' record from a row.
            View.Cells(nCnt, 0).Tag = pp_R

            View.Cells(nCnt, 1).CellType = sRtfCellType

            View.Cells(nCnt, View.Columns("작성일자").Index).Value = Format(Val(pp_R.Ymd), "0000-00-00")
            ' The read-only RichTextCellType set above shows the RTF when present, and the plain
            ' text otherwise.
            View.Cells(nCnt, View.Columns("물리치료경과기록").Index).Value = IIf(pp_R.ProgressRTF <> "", pp_R.ProgressRTF, pp_R.Progress)
            View.Cells(nCnt, View.Columns("ID").Index).Value = pp_R.ptOPERATOR
            View.Cells(nCnt, View.Columns("담당자").Index).Value = pp_R.operName
            View.Cells(nCnt, View.Columns("Auto").Index).Value = pp_R.Auto

            ' The extra 5% over the preferred height gives multi-line rich text some room at the
            ' bottom.
            View.SetRowHeight(nCnt, View.GetPreferredRowHeight(nCnt) * 1.05)
            nCnt += 1
        Next
        View = Nothing
        Return True

    End Function

    ''' <summary>
    ''' Loads progressnote rows of gubun "A" (progIndex 1) or "B" (progIndex 2) into sheet progIndex
    ''' + 1. It covers the period from one month before Ymd up to Ymd. Any other progIndex leaves
    ''' the gubun empty.
    ''' </summary>
    Private Sub ProgressRead(progIndex As Integer, Chart As String, Ymd As String)
        Dim pRs As DataTable = Nothing
        Dim sSql As String = ""
        Dim ptProgAuto As String
        Dim ptProgYmd As String
        Dim ptProgressType As String = ""
        Dim ptProgProgress As String
        Dim ptProgDup As Long
        Dim ptProgUsername As String
        Dim nRow As Integer
        Dim saveDate As String
        Dim ppR As PtProgressRecord
        Dim bFirst As String = ""
        Dim j As Double

        Select Case progIndex
            Case 1
                ptProgressType = "A"
            Case 2
                ptProgressType = "B"
        End Select

        sprProgressHistory.Sheets(progIndex + 1).RowCount = 0

        ' Ymd is expected as yyyyMMdd. It is turned into "0000-00-00" form so DateAdd can parse
        ' it, moved back one month, and formatted again as yyyyMMdd for the string range
        ' comparison.
        saveDate = Format(DateAdd("m", -1, Format(Val(Ymd), "0000-00-00")), "yyyyMMdd")
        nRow = -1

        Try
            sSql = " SELECT prog_auto, prog_ymd, prog_dup, prog_time, prog_progress, prog_username "
            sSql = sSql & " FROM progressnote "
            sSql = sSql + " WHERE prog_gubun = '" & ptProgressType & "' "
            sSql = sSql + " AND prog_chart = '" & Chart & "' "
            sSql = sSql + " AND prog_ymd <= '" & Ymd & "' "
            sSql = sSql + " AND prog_ymd >= '" & saveDate & "' "
            sSql = sSql + " AND prog_dc <> '1' "
            sSql = sSql + " ORDER BY prog_ymd DESC, prog_dup ASC "
            pRs = My_SELECT(myCon, sSql, WSREC.DBDir)

            If pRs.Rows.Count = 0 Then
                pRs = Nothing
                Exit Sub
            End If

            nRow = -1

            With sprProgressHistory.Sheets(progIndex + 1)
                .RowCount = pRs.Rows.Count

                For Each pR As DataRow In pRs.Rows
                    nRow += 1
                    j = pR("prog_auto")
                    ptProgYmd = Trim((pR("prog_ymd") & ""))
                    ptProgProgress = Trim((pR("prog_progress") & ""))
                    ptProgDup = pR("prog_dup")
                    ptProgUsername = Trim((pR("prog_username") & ""))

                    ' Column 0 shows the date only on the first row of each date, which makes a
                    ' grouped view. Column 2 repeats the date on every row.
                    If Trim(bFirst) <> Trim(ptProgYmd) Then
                        .Cells(nRow, 0).Value = Format(Val(ptProgYmd), "0000-00-00")
                        bFirst = Trim(ptProgYmd)
                    End If
                    .Cells(nRow, 1).Value = ptProgProgress
                    .Cells(nRow, 2).Value = Format(Val(ptProgYmd), "0000-00-00")
                    ' Columns 3 and 4 hold prog_auto and prog_dup, which identify the note.
                    .Cells(nRow, 3).Value = j
                    .Cells(nRow, 4).Value = ptProgDup
                    .Cells(nRow, 5).Value = ptProgUsername
                    .SetRowHeight(nRow, .GetPreferredRowHeight(nRow))
                Next pR
            End With

        Catch ex As Exception
            ErrLog2(ex.Message, True)
            Exit Sub
        End Try

        pRs = Nothing
    End Sub

    ''' <summary>
    ''' Fills sheet 4 of sprProgressHistory with ns rows for the chart from one month before Ymd up
    ''' to Ymd, with pp_dc-style rows whose ns_dc is '1' left out. Rows run newest date and time
    ''' first, and by ascending ns_dup within the same time.
    ''' </summary>
    Private Sub nsLoad(Chart As String, Ymd As String)
        Dim sSql As String = ""
        Dim pRs As DataTable = Nothing
        Dim ptnsYmd As String
        Dim ptnsTime As String
        Dim ptnsNeyong1 As String
        Dim ptnsNeyong2 As String
        Dim ptnsNurse As String
        Dim nCnt As Integer = -1
        Dim saveDate As String
        Dim bFirst As String = ""


        sprProgressHistory.Sheets(4).RowCount = 0

        saveDate = Format(DateAdd("m", -1, Format(Val(Ymd), "0000-00-00")), "yyyyMMdd")

        Try
            sSql = " SELECT ns_ymd, ns_time, ns_neyong1, ns_neyong2, ns_nurse FROM ns "
            sSql = sSql + " WHERE ns_chart = '" & Chart & "' "
            sSql = sSql + " AND ns_ymd <= '" & Ymd & "' "
            sSql = sSql + " AND ns_ymd >= '" & saveDate & "' "
            sSql = sSql + " AND ns_dc <> '1' "
            sSql = sSql + " ORDER BY ns_ymd DESC, ns_time DESC, ns_dup ASC "

            pRs = My_SELECT(myCon, sSql, WSREC.DBDir)

            If pRs.Rows.Count = 0 Then
                pRs = Nothing
                Exit Sub
            End If

            With sprProgressHistory.Sheets(4)
                .RowCount = pRs.Rows.Count

                For Each pR As DataRow In pRs.Rows
                    ptnsYmd = Trim((pR("ns_ymd") & ""))
                    ptnsTime = Trim((pR("ns_time") & ""))
                    ptnsNeyong1 = Trim((pR("ns_neyong1") & ""))
                    ptnsNeyong2 = Trim((pR("ns_neyong2") & ""))
                    ptnsNurse = Trim((pR("ns_nurse") & ""))
                    nCnt += 1

                    ' As in ProgressRead, the date is written only on the first row of each date.
                    If Trim(bFirst) <> Trim(ptnsYmd) Then
                        .Cells(nCnt, 0).Value = Format(Val(ptnsYmd), "0000-00-00")
                        bFirst = Trim(ptnsYmd)
                    End If
                    ' A time stored as digits is shown as a clock time, e.g. "930" gives Val 930
                    ' and then "09:30".
                    .Cells(nCnt, 1).Value = Format(Val(ptnsTime), "00:00")
                    .Cells(nCnt, 2).Value = Trim(ptnsNeyong1)
                    .Cells(nCnt, 3).Value = Trim(ptnsNeyong2)
                    .Cells(nCnt, 4).Value = Trim(ptnsNurse)
                    .SetRowHeight(nCnt, .GetPreferredRowHeight(nCnt))
                Next pR
            End With

        Catch ex As Exception
            ' This path logs the SQL text rather than the exception message.
            ErrLog2(sSql, True)
            Exit Sub
        End Try

        pRs = Nothing
    End Sub

    ''' <summary>
    ''' The cancel kind toggles only the cancel button. Every other kind toggles the three
    ''' reception-related buttons together.
    ''' </summary>
    Private Sub ButtonEnabled(kind As PtScheduleJupsuKind, enabled As Boolean)
        If kind = PtScheduleJupsuKind.접수취소 Then
            cmdJupsuCancel.Enabled = enabled
        Else
            JupsuButton.Enabled = enabled
            cmdNotReason.Enabled = enabled
            btnBatch.Enabled = enabled
        End If
    End Sub

    ''' <summary>
    ''' Returns the indexes of sprList rows whose column 0 value is true, in top-to-bottom order. An
    ''' empty cell counts as false, so the list is empty when nothing is checked.
    ''' </summary>
    Private Function GetSprListRows() As List(Of Integer)
        Dim Rtn As New List(Of Integer)
        With sprList.Sheets(0)
            For i As Integer = 0 To .RowCount - 1
                If .Cells(i, 0).Value Then
                    Rtn.Add(i)
                End If
            Next
        End With
        Return Rtn
    End Function

    ''' <summary>
    ''' Asks PStatusData.Checking about the schedule's saup, chart, weibgu and date. When Item1 is
    ''' true, it shows Item2 after the patient's name and chart, and returns True so the caller can
    ''' stop.
    ''' </summary>
    Private Function IsMagam(psR As PtScheduleRecord) As Boolean
        Dim fs = PStatusData.Checking(mUsrR, psR.Saup, psR.Chart, psR.Weibgu, psR.Ymd)
        If fs.Item1 Then
            Msg($"`{psR.Suname}({psR.Chart})`환자는 {fs.Item2}", MessageBoxButtons.OK)
            Return True
        End If
        Return False
    End Function

End Class
