' Drives the therapy progress-note screen for the current patient and visit date. ptListLoad fills
' sprList from the month's ch table joined with ptlist. Clicking a row builds a PtListRecord, then
' either loads the saved ptprogress note into txtProgress or seeds _progressRecord as a new note
' with a treatment-time header, and lists the chart's earlier notes in sprProgressHistory.
' _progressRecord, CurrentPatient, mUsrR and myCon are shared by these methods, and an
' _progressRecord.Auto of 0 marks an unsaved note. The save and delete buttons each run their
' action, then ProgressClear, then ptListLoad, so the list colours reflect the change.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports System.Windows.Forms
Imports FarPoint.Win.Spread.Model

Imports Microsoft.VisualBasic
Imports System
Imports System.Math
Imports MySql.Data.MySqlClient
Imports cspModCommon.modCommon
Imports cspModels.EFModel
Imports cspModCommon
Imports cspVarSetup.clsVarSetup
Imports miteNo.modEMRGallevel
Imports VB = Microsoft.VisualBasic
Imports cspModComRecord
Imports cspModComSpread
Imports cspModComRecord.ModComRecord
Imports System.Data
Imports System.Data.DataTable
Imports System.ValueTuple
Imports ConvenientLib
Imports cspCalculateStructure
Imports DevExpress.XtraEditors

Partial Public Class FrmPtProgress
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Escapes text for use inside a single-quoted MySQL literal, turning Nothing into an empty
    ''' string first; numeric keys such as Auto values are concatenated without it.
    ''' </summary>
    Private Function SqlText(value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Soft-deletes the loaded note. The role, permission, unsaved-record, confirmation,
    ''' certificate and signature checks must all pass first; it then flags the ptprogress row and
    ''' clears the linked schedule and list flags.
    ''' </summary>
    Private Sub ProgressDelete()
        Dim sS As String = ""
        Dim crtSign As String = ""

        ' When WSREC.PassYn is set, only users whose Bu is "04" may continue; with PassYn off,
        ' this check never blocks.
        If WSREC.PassYn And Not mUsrR.Bu = "04" Then
            Msg("사용자가 물리치료실인 경우만 삭제할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Not Trim(mUsrR.aDelete) = "1" Then
            Msg(mUsrR.Name & "님은 `삭제`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Auto 0 means the note was seeded by recordCopy and never saved, so there is no row to
        ' delete.
        If _progressRecord.Auto = 0 Then Exit Sub
        If Msg("입력된 경과기록을 삭제하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        ' Both the certificate and signature steps must succeed before any update is issued; a
        ' failure in either returns here without changing data.
        If Not EMRCertProc(mUsrR, "저장") Then Exit Sub
        If Not EMRSignProc(crtSign, "물리치료경과기록", CurrentPatient.Ymd, "저장") Then Exit Sub

        With _progressRecord
            Try
                ' The row is kept and flagged with pp_dc = '1', which every read in this file
                ' filters out with pp_dc <> '1'. The delete time is a 14-digit yyyyMMddHHmmss
                ' string built by the server, and pp_dcsign stores EMRSignAuto.
                sS = " UPDATE ptprogress SET "
                sS &= " pp_dc = '1', "
                sS &= " pp_dcuser = '" & SqlText(mUsrR.ID) & "', "
                sS &= " pp_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                sS &= " pp_dcsign = '" & SqlText(EMRSignAuto) & "', "
                sS &= " pp_dccert = '' "
                sS &= " WHERE pp_auto = " & _progressRecord.Auto & " "
                My_EXECUTE(myCon, sS, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(sS, True)
                Exit Sub
            End Try

            ' The updates run as separate statements in order. A failure on ptprogress returns
            ' before the schedule is touched, and a schedule failure returns before ptlist is
            ' touched.
            If .psAuto <> 0 Then
                Try
                    sS = " UPDATE ptschedule SET "
                    sS &= " ps_etc1 = '0' "
                    sS &= " WHERE ps_auto = " & .psAuto & " "
                    My_EXECUTE(myCon, sS, WSREC.DBDir)
                Catch ex As Exception
                    ErrLog2(sS, True)
                    Exit Sub
                End Try
            End If

            If .plAuto <> 0 Then
                Try
                    sS = " UPDATE ptlist SET "
                    ' Resetting pl_pchk to '0' removes the green colouring that ptListLoad gives
                    ' this row once the list is reloaded.
                    sS &= " pl_pchk = '0' "
                    sS &= " WHERE pl_auto = " & .plAuto & " "
                    My_EXECUTE(myCon, sS, WSREC.DBDir)
                Catch ex As Exception
                    ErrLog2(sS, True)
                End Try
            End If
        End With
    End Sub

    ''' <summary>
    ''' Fills one history sheet with progressnote entries for the chart, from one month before Ymd
    ''' up to Ymd. Days are shown newest first, and entries within a day follow their sequence
    ''' number.
    ''' </summary>
    Private Sub ProgressRead(progIndex As Integer,
                             Chart As String,
                             ByVal Ymd As String)

        Dim dt As DataTable = Nothing
        Dim sSql As String = ""
        Dim fromDate As String, pYmd As String
        Dim bunGubun As String = ""
        Dim p_Ymd As String = ""
        Dim p_Progress As String
        Dim p_Dup As Long
        Dim sheetRow As Integer
        Dim pAuto As Double
        Dim p_Operator As String
        Dim rowHeight As Double
        Dim sIndex As Integer = progIndex

        With sprProgressHistory.Sheets(sIndex)
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            .RowCount = 0
        End With

        ' Sheet 1 reads gubun "B" and sheet 2 reads gubun "A"; any other index leaves bunGubun
        ' empty, so the query matches prog_gubun = ''.
        Select Case progIndex
            Case 1
                bunGubun = "B"
            Case 2
                bunGubun = "A"
        End Select

        ' Ymd is expected as yyyyMMdd. Val and the 0000-00-00 mask turn it into a dashed date
        ' string that DateAdd can parse. One month is subtracted, and the result is formatted back
        ' to yyyyMMdd for a string comparison against prog_ymd.
        fromDate = Format(DateAdd("m", -1, Format(Val(Ymd), "0000-00-00")), "yyyyMMdd")

        Try
            sSql = " SELECT prog_auto, prog_ymd, prog_dup, prog_time, prog_progress, prog_username "
            sSql &= " FROM progressnote "
            sSql &= " WHERE prog_gubun = '" & bunGubun & "' "
            sSql &= " AND prog_chart = '" & SqlText(Chart) & "' "
            sSql &= " AND prog_ymd <= '" & SqlText(Ymd) & "' "
            sSql &= " AND prog_ymd >= '" & fromDate & "' "
            sSql &= " AND prog_dc <> '1' "
            sSql &= " ORDER BY prog_ymd DESC, prog_dup ASC "
            dt = My_SELECT(myCon, sSql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sSql, True)
            Exit Sub
        End Try

        ' An empty result leaves the sheet with zero rows.
        If dt.Rows.Count = 0 Then dt = Nothing : Exit Sub

        sheetRow = -1
        With sprProgressHistory.Sheets(sIndex)
            ' RowCount is set once up front; sheetRow starts at -1 and is incremented before use,
            ' so it indexes rows 0 to Count-1.
            .RowCount = dt.Rows.Count
            For Each r As DataRow In dt.Rows
                sheetRow += 1
                pAuto = CDbl(r!prog_auto)
                pYmd = Trim(r!prog_ymd & "")
                p_Progress = Trim(r!prog_progress & "")
                p_Dup = CLng(r!prog_dup)
                p_Operator = Trim(r!prog_username & "")

                ' p_Ymd holds the previous row's date across iterations.
                If Trim(p_Ymd) <> Trim(pYmd) Then
                    .Cells(sheetRow, 0).Value = Format(Val(pYmd), "0000-00-00")
                    p_Ymd = Trim(pYmd)
                End If

                .Cells(sheetRow, 0).Value = Format(Val(pYmd), "0000-00-00")
                .Cells(sheetRow, 1).Value = p_Progress
                .Cells(sheetRow, 2).Value = pAuto
                .Cells(sheetRow, 3).Value = p_Dup
                .Cells(sheetRow, 4).Value = p_Operator
                ' Each row is resized to its preferred height so multi-line progress text is shown
                ' in full.
                rowHeight = .GetPreferredRowHeight(sheetRow)
                .SetRowHeight(sheetRow, rowHeight)
            Next
        End With

        dt = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds sprList with the current patient's therapy orders for the visit date. Returns False
    ''' when there are none or the query fails, leaving the grid empty in both cases.
    ''' </summary>
    Private Function ptListLoad() As Boolean
        Dim dt As DataTable = Nothing
        Dim sSql As String = ""
        ' Order rows live in a per-month table named "ch" plus the first six characters of the
        ' visit date. TableCreate is called first so the join below has a table to read.
        Dim chTbl As String = "ch" & VB.Left(CurrentPatient.Ymd, 6)

        TableCreate(myCon, "support", WSREC.DBDir, chTbl)

        Dim ysCode As String
        Dim ysMyung As String
        Dim pChk As String
        Dim patValue As String
        Dim sTime As String
        Dim eTime As String
        Dim ptOPERATOR As String
        Dim plAuto As Double
        Dim chAuto As Double
        Dim psAuto As Double
        Dim sheetRow As Integer

        With sprList.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            .RowCount = 0
        End With

        Try
            ' Each ptlist row is matched to its ch row by auto key and date and limited to this
            ' patient's visit; discontinued list rows are excluded.
            sSql = " SELECT * FROM " & chTbl & ", ptlist "
            sSql &= " WHERE ch_auto = pl_chauto "
            sSql &= " AND ch_ymd = pl_ymd "
            sSql &= " AND ch_gdauto = " & CurrentPatient.Auto & " "
            sSql &= " AND ch_chart = '" & SqlText(CurrentPatient.Chart) & "' "
            sSql &= " AND ch_ymd = '" & SqlText(CurrentPatient.Ymd) & "' "
            sSql &= " AND pl_dc <> '1' "
            sSql &= " ORDER BY ch_dup1 ASC, ch_dup ASC "
            dt = My_SELECT(myCon, sSql, WSREC.DBDir)

            If dt.Rows.Count = 0 Then
                dt = Nothing
                Return False
            End If

            sheetRow = -1

            With sprList.ActiveSheet
                For Each r As DataRow In dt.Rows
                    ysCode = Trim(r!pl_yscode & "")
                    ysMyung = Trim(r!pl_myung & "")
                    pChk = Trim(r!pl_chk & "")
                    patValue = Trim(r!pl_pchk & "")
                    sTime = Trim(r!pl_stime & "")
                    ' Start and end stamps are used only when exactly 12 characters long, and
                    ' characters 9 to 12 give hour and minute. A stamp ending in 0930 gives 930,
                    ' shown as 09:30. Any other length becomes "" and shows as 00:00.
                    If Len(sTime) = 12 Then
                        sTime = Mid(sTime, 9, 4)
                    Else
                        sTime = ""
                    End If
                    eTime = Trim(r!pl_etime & "")
                    If Len(eTime) = 12 Then
                        eTime = Mid(eTime, 9, 4)
                    Else
                        eTime = ""
                    End If
                    patValue = Trim(r!pl_pchk & "")
                    ptOPERATOR = Trim(r!pl_opuser & "")
                    plAuto = r!pl_auto
                    chAuto = r!ch_auto
                    psAuto = r!pl_psauto

                    sheetRow += 1

                    ' RowCount grows by one row per record, so rows appear in query order.
                    .RowCount = sheetRow + 1
                    ' Column 0 is the completion checkbox; sprList_CellClick requires it to be
                    ' ticked before a note can be written.
                    If Trim(pChk) = "1" Then
                        .Cells(sheetRow, 0).Value = True
                    End If
                    .Cells(sheetRow, 1).Value = ysCode
                    .Cells(sheetRow, 2).Value = ysMyung
                    .Cells(sheetRow, 3).Value = Format(Val(sTime), "00:00")
                    .Cells(sheetRow, 4).Value = Format(Val(eTime), "00:00")
                    .Cells(sheetRow, 5).Value = userNameSeek(ptOPERATOR)
                    ' Hidden key columns: 6 holds pl_auto, 7 the ch row's jyAuto, 8 ch_auto and 9
                    ' pl_psauto. sprList_CellClick reads column 6 as the list key and column 9 as
                    ' the schedule key.
                    .Cells(sheetRow, 6).Value = plAuto
                    ' Get_jyAuto runs a separate query for each list row.
                    .Cells(sheetRow, 7).Value = Get_jyAuto(chTbl, chAuto)
                    .Cells(sheetRow, 8).Value = chAuto
                    .Cells(sheetRow, 9).Value = psAuto
                    ' A pl_pchk of "1" colours the whole row green; ProgressDelete resets it to
                    ' "0".
                    If Trim(patValue) = "1" Then
                        .Cells(sheetRow, 0, sheetRow, .ColumnCount - 1).ForeColor = Color.Green
                    End If
                Next
            End With
        Catch ex As Exception
            ErrLog2(sSql, True)
            Return False
        End Try

        dt = Nothing

        Return True
    End Function

    ''' <summary>
    ''' Returns ch_jyauto for one row of the given monthly table. NULL is mapped to 0 by IFNULL, and
    ''' 0 is returned when no row matches.
    ''' </summary>
    Private Function Get_jyAuto(chTbl As String, chAuto As Integer) As Integer
        Dim rtnVar As Integer = 0
        Dim sSql As String

        sSql = " SELECT IFNULL(ch_jyauto, 0) ch_jyauto FROM " & chTbl
        sSql &= " WHERE ch_auto = " & chAuto

        Dim dt = My_SELECT(myCon, sSql, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            rtnVar = dt.Rows(0)!ch_jyauto
        End If

        dt.Dispose()
        dt = Nothing

        Return rtnVar
    End Function

    ''' <summary>
    ''' Loads the list and returns its result; ConferCCLoad runs afterwards whether or not any rows
    ''' were found.
    ''' </summary>
    Public Function ptProgress() As Boolean
        ptProgress = ptListLoad()
        ConferCCLoad()
    End Function

    ''' <summary>
    ''' Lists every non-discontinued ptprogress note for the chart in the given history sheet,
    ''' newest date first; Index 1 narrows the list to one treatment code. Returns False when
    ''' nothing matches or the query fails.
    ''' </summary>
    Private Function ptProgressHistoryLoad(Index As Integer, ByVal Chart As String, Optional ysCode As String = "") As Boolean
        Dim sSql As String = ""
        Dim dt As DataTable = Nothing
        Dim p As New PtProgressRecord
        Dim SheetRow As Integer

        With sprProgressHistory.Sheets(Index)
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            .RowCount = 0
        End With

        Try
            sSql = " SELECT * FROM ptprogress "
            sSql &= " WHERE pp_chart = '" & SqlText(Chart) & "' "
            If Index = 1 Then
                sSql &= " AND pp_yscode = '" & SqlText(ysCode) & "' "
            End If
            sSql &= " AND pp_dc <> '1' "
            sSql &= " ORDER BY pp_ymd DESC, pp_plauto DESC "
            dt = My_SELECT(myCon, sSql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sSql, True)
            Return False
        End Try

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return False
        End If

        SheetRow = -1
        With sprProgressHistory.Sheets(Index)
            For Each r As DataRow In dt.Rows
                ' The same record object p is reused for each row, so it is cleared before being
                ' filled; otherwise fields could carry over from the previous row.
                Call ptProgressRecordClear(p)
                ptProgressReadFromRs(r, p)

                SheetRow += 1

                .RowCount = SheetRow + 1

                .Cells(SheetRow, 0).Value = Format(myVal(p.Ymd), "0000-00-00")
                .Cells(SheetRow, 1).Value = p.Progress
                .Cells(SheetRow, 2).Value = p.Auto
                ' Rows get 5% more than their preferred height.
                .SetRowHeight(SheetRow, .GetPreferredRowHeight(SheetRow) * 1.05)
            Next
        End With

        dt = Nothing

        Return True
    End Function

    ''' <summary>
    ''' Finds the saved note for one list entry by date, list key and chart, then copies the first
    ''' match into ppR and txtProgress. False means no saved note exists, and the caller then treats
    ''' the note as new.
    ''' </summary>
    Private Function ptProgressLoad(plR As PtListRecord, ByRef ppR As PtProgressRecord) As Boolean
        Dim sSql As String = ""
        Dim dt As DataTable = Nothing

        Try
            sSql = " SELECT * FROM ptprogress "
            sSql &= " WHERE pp_ymd = '" & SqlText(plR.Ymd) & "' "
            sSql &= " AND pp_plauto = " & plR.Auto & " "
            sSql &= " AND pp_chart = '" & SqlText(plR.Chart) & "' "
            sSql &= " AND pp_dc <> '1' "
            dt = My_SELECT(myCon, sSql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sSql, True)
            Return False
        End Try

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Return False
        End If

        ptProgressReadFromRs(dt.Rows(0), ppR)
        dt = Nothing

        ' The RTF version is preferred; if the assignment throws, the plain Progress text is shown
        ' instead.
        If Trim(ppR.ProgressRTF) <> "" Then
            Try
                txtProgress.Rtf = ppR.ProgressRTF
            Catch ex As Exception
                txtProgress.Text = ppR.Progress
            End Try
        Else
            txtProgress.Text = ppR.Progress
        End If

        Return True
    End Function

    ''' <summary>
    ''' Seeds ppR as a new, unsaved note for the list entry: Auto 0, empty text, not discontinued,
    ''' with the current user as operator. Patient details come from CurrentPatient and plR.
    ''' </summary>
    Private Sub recordCopy(plR As PtListRecord, ByRef ppR As PtProgressRecord)
        ppR.Auto = 0
        ppR.Ymd = plR.Ymd
        ppR.chAuto = plR.chAuto
        ppR.plAuto = plR.Auto
        ppR.psAuto = plR.psAuto
        ppR.Saup = CurrentPatient.Saup
        ppR.Weibgu = CurrentPatient.Weibgu
        ppR.Chart = plR.Chart
        ppR.jCode = CurrentPatient.SebuGubun
        ppR.Progress = ""
        ppR.ProgressRTF = ""
        ppR.ysCode = plR.ysCode
        ppR.ysMyung = plR.ysMyung
        ppR.Base = plR.Base
        ppR.baseName = plR.baseName
        ppR.baseEtc = plR.baseEtc
        ppR.etcName = plR.etcName
        ppR.Suname = plR.Suname
        ppR.Sex = plR.Sex
        ppR.Age = plR.Age
        ppR.bsCode = plR.bsCode
        ppR.Dc = "0"
        ppR.ptOPERATOR = mUsrR.ID
        ppR.operName = userNameSeek(ppR.ptOPERATOR)
    End Sub

    ''' <summary>
    ''' Opens the font dialog seeded with the text box's font and colour, then copies the dialog's
    ''' values back without checking the dialog result; errors while showing the dialog are ignored.
    ''' </summary>
    Private Sub setFont()
        With fdlgProgress
            On Error Resume Next
            .Font = txtProgress.Font
            .Color = txtProgress.ForeColor
            .ShowDialog()
            On Error GoTo 0
            txtProgress.Font = .Font
            txtProgress.ForeColor = .Color
        End With
    End Sub

    ''' <summary>
    ''' Shows or hides the rows below sRow whose column 3 holds sRow as their parent row index. A
    ''' row whose column 3 is not numeric reuses the parent value of the previous row checked.
    ''' </summary>
    Private Sub subItemVisible(sRow As Integer, nVisible As Boolean)
        Dim i As Integer
        Dim nRow As Integer
        Dim lastRow As Integer
        Dim pRow As Integer

        With sprCode.ActiveSheet
            nRow = sRow + 1
            ' Only rows up to the last one containing data are scanned.
            lastRow = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            For i = nRow To lastRow
                If IsNumeric(.GetText(i, 3)) Then
                    pRow = CLng(.GetText(i, 3))
                End If
                If pRow = sRow Then
                    .Rows(i).Visible = nVisible
                End If
            Next

        End With

    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Call ProgressClear()
    End Sub

    ''' <summary>
    ''' Reloading the list after the delete refreshes the green completion colouring.
    ''' </summary>
    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Call ProgressDelete()
        Call ProgressClear()
        Call ptListLoad()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdFont_Click(sender As Object, e As EventArgs) Handles cmdFont.Click
        Call setFont()
    End Sub

    ''' <summary>
    ''' Loads the clsKicho class from cspKicho.dll at run time and calls Jung late-bound with the
    ''' current context, the code "05" and the trimmed note text.
    ''' </summary>
    Private Sub cmdInput_Click(sender As Object, e As EventArgs) Handles cmdInput.Click
        Dim declObj As Object
        Dim kichoText As String

        ' 기초조사서 등록
        declObj = DllReflection("cspKicho.dll", "clsKicho")
        kichoText = Trim(txtProgress.Text)

        declObj.Jung(WSREC, myCon, mUsrR, "05", kichoText)
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Call ProgressSave()
        Call ProgressClear()
        Call ptListLoad()
    End Sub

    ''' <summary>
    ''' A click on a column 0 button expands or collapses the rows grouped under that row, using the
    ''' cell's new checked value.
    ''' </summary>
    Private Sub sprCode_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprCode.ButtonClicked
        Dim bStatus As Boolean

        With sprCode.ActiveSheet
            Select Case e.Column
                Case 0
                    If .Cells(e.Row, 0).Value = False Then
                        bStatus = False
                    Else
                        bStatus = True
                    End If

                    Call subItemVisible(e.Row, bStatus)
            End Select
        End With

    End Sub

    ''' <summary>
    ''' Appends the double-clicked row's column 2 text to the note, on a new line when text already
    ''' exists. Nothing happens until a list row has set _progressRecord.Chart.
    ''' </summary>
    Private Sub sprCode_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprCode.CellDoubleClick
        Dim baseText As String

        If e.Row = -1 Then Exit Sub
        If Trim(_progressRecord.Chart) = "" Then Exit Sub

        baseText = Trim(sprCode.ActiveSheet.GetText(e.Row, 2))
        If Trim(baseText) = "" Then Exit Sub

        If Trim(txtProgress.Text) = "" Then
            txtProgress.Text = baseText
        Else
            txtProgress.Text = txtProgress.Text & vbCrLf & baseText
        End If

    End Sub

    ''' <summary>
    ''' Selecting a therapy entry clears the editor. For completed entries only, it then loads the
    ''' saved note or starts a new one and refreshes the chart's note history in sheet 0.
    ''' </summary>
    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        Dim plR As New PtListRecord
        Dim psR As New PtScheduleRecord
        Dim plAuto As Double
        Dim chAuto As Double
        Dim psAuto As Double
        Dim pValue As Double

        With sprList.ActiveSheet
            If .RowCount = 0 Then Exit Sub

            ' The editor is cleared before the completion check, so clicking an unfinished row
            ' also discards the current text.
            Call ProgressClear()

            If .Cells(e.Row, 0).Value = False Then
                Msg("처리완료하셔야 경과기록을 작성할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            plAuto = 0
            If IsNumeric(.GetText(e.Row, 6)) Then
                plAuto = CDec(.GetText(e.Row, 6))
            End If
            chAuto = 0
            If IsNumeric(.GetText(e.Row, 7)) Then
                chAuto = CDec(.GetText(e.Row, 7))
            End If
            psAuto = 0
            If IsNumeric(.GetText(e.Row, 8)) Then
                psAuto = CDec(.GetText(e.Row, 8))
            End If
            pValue = 0
            ' Column 9 carries pl_psauto, which is used below as the schedule key.
            If IsNumeric(.GetText(e.Row, 9)) Then
                pValue = CDec(.GetText(e.Row, 9))
            End If

            If Not ptListReadFromAuto(plAuto, plR) Then Exit Sub

            plR.Chart = CurrentPatient.Chart
            plR.Suname = CurrentPatient.Suname

            ' Only "남" maps to "M"; any other value, including blank, becomes "F".
            If Trim(CurrentPatient.Sex) = "남" Then
                plR.Sex = "M"
            Else
                plR.Sex = "F"
            End If
            plR.Age = CurrentPatient.Nai
            plR.bsCode = CurrentPatient.bsCode

            ' Base fields come from the schedule only when a schedule key is present and the read
            ' succeeds; otherwise they keep the values ptListReadFromAuto set.
            If pValue > 0 Then
                If ptScheduleReadFromAuto(pValue, psR) Then
                    plR.Base = psR.Base
                    plR.baseName = psR.baseName
                    plR.baseEtc = psR.baseEtc
                    plR.etcName = psR.etcName
                End If
            End If

            ' When no saved note is found, a new record is started. Its text begins with the
            ' treatment name in brackets, followed by the start and end times in 00:00 form.
            If Not ptProgressLoad(plR, _progressRecord) Then
                Call recordCopy(plR, _progressRecord)
                txtProgress.Text = "【" & _progressRecord.ysMyung & "】치료시간:" & Format(myVal(plR.sTime), "00:00") & "~" & Format(myVal(plR.eTime), "00:00")
            End If

            ' 물리치료 경과기록 부착
            Call ptProgressHistoryLoad(0, plR.Chart)

        End With
    End Sub
End Class
