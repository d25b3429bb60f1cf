' Schedules group sessions for patients, working from three linked grids. Loading the form fills
' sprList with codes from labbase. Clicking a code loads sprList1 with the orders active on the
' chosen date and sprSchedule with the existing schedules from that date onward. Both use the same
' date, the inpatient/outpatient flag and the code pair. btnAdd turns the checked sprList1 rows
' into schedule rows, using time slots picked in a modal FrmPtScheduleAdd dialog. The schedule
' grid's context menu and double-click cancel or change schedules, and every change reloads both
' lower grids.
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports miteNo.modEMRGallevel
Imports miteNo.modEMRMulri
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread


''' <summary>
''' Form holding the batch-scheduling grids; the cell Tags of sprList1 and sprSchedule carry the
''' records that the later add, cancel and change actions read back.
''' </summary>
Public Class FrmPtScheduleBatch
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Set only at the end of Load, so dtpYmd changes made before the form is shown do not clear
    ''' the grids.
    ''' </summary>
    Dim FormLoadchk As Boolean = False

    ''' <summary>
    ''' All three grids start empty; they are filled only by codeListLoad and by clicking a code.
    ''' </summary>
    Public Sub New()

        Call InitializeComponent()
        sprList.Sheets(0).RowCount = 0
        sprList1.Sheets(0).RowCount = 0
        sprSchedule.Sheets(0).RowCount = 0

        SpreadSetCursor(Me)

        dtpYmd.Value = Date.Now

    End Sub


    Private Sub FrmPtScheduleBatch2_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub FrmPtScheduleBatch2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        codeListLoad()

        ' For a user whose Bu is "04", the operator combo is prefilled with the current user. It
        ' uses the same layout btnAdd parses: the name padded to 20 characters, a space, then the
        ' ID.
        If Trim(mUsrR.Bu) = "04" Then
            cmbOperator.Text = LSet(mUsrR.Name, 20) & " " & mUsrR.ID
        End If

        Me.Text = "집단스케줄추가[" & mUsrR.ID & "-" & mUsrR.Name & "]"

        FormLoadchk = True

    End Sub

    ''' <summary>
    ''' Fills sprList with code, name, subcode and the subcode's name looked up with kind "0". A
    ''' failure is logged rather than raised, so the form still opens.
    ''' </summary>
    Private Sub codeListLoad()

        Dim dtData As DataTable = Nothing
        Dim strSql As String = ""

        sprList.ActiveSheet.RowCount = 0

        Try

            ' Only labbase rows with lb_index '1' and lb_etc2 '1' appear, ordered by code.
            strSql = " SELECT lb_code, lb_myung, lb_subcode FROM labbase "
            strSql &= " WHERE lb_index = '1' "
            strSql &= " AND lb_etc2 = '1' "
            strSql &= " ORDER BY lb_code ASC "
            dtData = My_SELECT(myCon, strSql, WSREC.DBDir)

            ' An empty result leaves sprList with zero rows.
            If dtData.Rows.Count = 0 Then
                dtData = Nothing

                Exit Sub
            End If

            With sprList.ActiveSheet
                .RowCount = dtData.Rows.Count

                Dim i As Integer
                Dim strCode As String
                Dim strName As String
                Dim strBase As String

                For Each tRow As DataRow In dtData.Rows

                    strCode = Trim(tRow("lb_code") & "")
                    strName = Trim(tRow("lb_myung") & "")
                    strBase = Trim(tRow("lb_subcode") & "")

                    .Cells(i, 0).Value = strCode
                    .Cells(i, 1).Value = strName
                    .Cells(i, 2).Value = strBase
                    .Cells(i, 3).Value = baseNameSeek("0", strBase)

                    i += 1

                Next

            End With

        Catch ex As Exception
            ErrLog2(ex.Message, True)
        Finally
            dtData = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Takes column 2 as the Base and column 0 as the code (baseEtc), then reloads both lower grids
    ''' for that pair with the current date and flag.
    ''' </summary>
    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick

        With sprList.Sheets(0)

            If .RowCount = 0 Then
                Exit Sub
            End If

            Dim strCode As String = Trim(.Cells(e.Row, 0).Value)

            If strCode = "" Then Exit Sub

            Dim Base As String = Trim(.Cells(e.Row, 2).Value)
            ' The flag is "2" when optWe is checked and "1" otherwise; every load and add in this
            ' form derives it the same way.
            Dim weibgu As String = IIf(optWe.Checked, "2", "1")
            Dim Ymd As String = Format(dtpYmd.Value, "yyyyMMdd")

            InstrOrderListLoad(Ymd, weibgu, Base, strCode)
            ptScheduleLoad(Ymd, weibgu, Base, strCode)

        End With

    End Sub

    ''' <summary>
    ''' Fills sprList1 with each order line active on Ymd for the chosen Base/baseEtc. It tags
    ''' column 0 with the order record and column 1 with the line record, which btnAdd reads back
    ''' later.
    ''' </summary>
    Private Sub InstrOrderListLoad(Ymd As String, nWeibgu As String, Base As String, baseEtc As String)

        Dim dtData As DataTable = Nothing
        Dim strSql As String

        sprList1.Sheets(0).RowCount = 0

        ' The order header is joined to its lines, and a line is kept when iol_ymd <= Ymd <=
        ' iol_lymd and it is not marked dc '1'.
        strSql = " SELECT * FROM instrorder, instrorderlist "
        strSql &= " WHERE io_auto = iol_ioauto "
        ' Every value goes through SqlText before being placed inside the single-quoted literals.
        strSql &= " AND io_weibgu = '" & SqlText(nWeibgu) & "' "

        strSql &= " AND iol_ymd <= '" & SqlText(Ymd) & "' "
        strSql &= " AND iol_lymd >= '" & SqlText(Ymd) & "' "
        strSql &= " AND iol_base = '" & SqlText(Base) & "' "
        strSql &= " AND iol_baseetc = '" & SqlText(baseEtc) & "' "
        strSql &= " AND iol_dc <> '1' "
        strSql &= " ORDER BY io_chart ASC "
        dtData = My_SELECT(myCon, strSql, WSREC.DBDir)

        If dtData.Rows.Count = 0 Then
            dtData = Nothing

            Exit Sub
        End If

        Dim ioR As InstrOrderRecord
        Dim iolR As InstrOrderListRecord

        Dim i As Integer

        With sprList1.Sheets(0)
            .RowCount = dtData.Rows.Count

            For Each tRow As DataRow In dtData.Rows

                ioR = Nothing : iolR = Nothing

                InstrOrderRecordClear(ioR)
                InstrOrderListRecordClear(iolR)

                InstrOrderReadFromRs(tRow, ioR, "")
                InstrOrderListReadFromRs(tRow, iolR)

                ' The number of schedules already stored for this order and line on Ymd decides
                ' the row state below.
                Dim scheduleCount As Integer = ptScheduleCount(ioR.Auto, Ymd, iolR.Auto)

                iolR.Chk = 0
                ' When the stored schedule count equals Ilto, the line is treated as fully
                ' scheduled. With Ilto 3, three schedules make the row red and one or two make it
                ' blue.
                If iolR.Ilto = scheduleCount Then
                    iolR.Chk = "1"
                End If

                .Cells(i, 0).Tag = ioR
                .Cells(i, 1).Tag = iolR

                .Cells(i, 1).Value = ioR.Chart
                .Cells(i, 2).Value = ioR.Suname
                .Cells(i, 3).Value = ioR.Sex
                .Cells(i, 4).Value = ioR.Age
                ' Shows bsCode grouped 3/4/2, so "123456789" is displayed as "123/4567/89".
                .Cells(i, 5).Value = Strings.Left(ioR.bsCode, 3) & "/" & Mid(ioR.bsCode, 4, 4) & "/" & Mid(ioR.bsCode, 8, 2)
                .Cells(i, 6).Value = iolR.Ilto
                .Cells(i, 7).Value = iolR.Auto
                .Cells(i, 8).Value = ioR.Auto

                .Cells(i, 9).Value = iolR.baseEtc
                .Cells(i, 10).Value = iolR.etcName
                .Cells(i, 11).Value = iolR.Base
                .Cells(i, 12).Value = iolR.baseName

                ' Red marks full rows, which CheckSpread refuses to check. Blue marks rows with
                ' some schedules but not all.
                If Trim(iolR.Chk) = "1" Then
                    .Cells(i, 0, i, .ColumnCount - 1).ForeColor = Color.Red
                ElseIf scheduleCount > 0 Then
                    .Cells(i, 0, i, .ColumnCount - 1).ForeColor = Color.Blue
                End If

                i += 1

            Next

        End With

        dtData = Nothing

    End Sub

    ''' <summary>
    ''' Fills sprSchedule with the schedules for the Base/baseEtc pair on or after Ymd, not just on
    ''' Ymd, and tags column 0 with each PtScheduleRecord.
    ''' </summary>
    Private Sub ptScheduleLoad(Ymd As String, nWeibgu As String, Base As String, baseEtc As String)

        Dim dtData As DataTable = Nothing
        Dim strSql As String
        Dim i As Integer
        Dim tempYmd As String = ""

        Dim psR As PtScheduleRecord = Nothing

        sprSchedule.Sheets(0).RowCount = 0

        strSql = " SELECT * FROM ptschedule "
        strSql &= " WHERE ps_weibgu = '" & SqlText(nWeibgu) & "' "
        strSql &= " AND ps_ymd >= '" & SqlText(Ymd) & "' "
        strSql &= " AND ps_base = '" & SqlText(Base) & "' "
        strSql &= " AND ps_baseetc = '" & SqlText(baseEtc) & "' "
        strSql &= " AND ps_dc <> '1' "

        ' Rows are sorted newest date first, so rows sharing a date are adjacent, which the date
        ' grouping below depends on.
        strSql &= " ORDER BY ps_ymd DESC, ps_stime ASC, ps_etime ASC, ps_chart ASC "
        dtData = My_SELECT(myCon, strSql, WSREC.DBDir)

        If dtData.Rows.Count = 0 Then
            dtData = Nothing

            Exit Sub
        End If

        With sprSchedule.Sheets(0)
            .RowCount = dtData.Rows.Count

            For Each tRow As DataRow In dtData.Rows

                psR = Nothing

                ptScheduleReadFromRs(tRow, psR)

                .Cells(i, 0).Tag = psR

                ' The date is written only on the first row of each date group; later rows of the
                ' same date leave column 0 blank.
                If Trim(tempYmd) <> Trim(psR.Ymd) Then
                    ' Val of a yyyyMMdd string formatted with "0000-00-00" inserts dashes between
                    ' year, month and day.
                    .Cells(i, 0).Value = Format(Val(psR.Ymd), "0000-00-00")
                    tempYmd = Trim(psR.Ymd)
                End If

                ' The check column shows True when Chk is "1" or "2". Those same values colour the
                ' row green or fuchsia below.
                .Cells(i, 1).Value = IIf(psR.Chk = "1" Or psR.Chk = "2", True, False)
                ' Times are stored as digits; Val("930") formatted "00:00" displays "09:30".
                .Cells(i, 2).Value = Format(Val(psR.sTime), "00:00")
                .Cells(i, 3).Value = Format(Val(psR.eTime), "00:00")
                .Cells(i, 4).Value = psR.Chart
                .Cells(i, 5).Value = psR.Suname

                .Cells(i, 6).Value = psR.Sex
                .Cells(i, 7).Value = psR.Age
                .Cells(i, 8).Value = Format(psR.bsCode, "000/0000/00")
                .Cells(i, 9).Value = psR.operName
                .Cells(i, 10).Value = psR.Saup
                .Cells(i, 11).Value = psR.Auto
                .Cells(i, 12).Value = psR.iolAuto

                .Cells(i, 13).Value = psR.jyAuto
                .Cells(i, 14).Value = psR.Ymd
                .Cells(i, 15).Value = psR.baseEtc
                .Cells(i, 16).Value = psR.etcName
                .Cells(i, 17).Value = psR.Base
                .Cells(i, 18).Value = psR.baseName

                Select Case psR.Chk

                    Case "1"
                        .Cells(i, 0, i, .ColumnCount - 1).ForeColor = Color.Green

                    Case "2"
                        .Cells(i, 0, i, .ColumnCount - 1).ForeColor = Color.Fuchsia

                End Select

                i += 1

            Next

        End With

        dtData = Nothing

    End Sub

    ''' <summary>
    ''' Doubles every backslash and single quote so a value can sit inside a quoted SQL literal,
    ''' e.g. O'Neil becomes O''Neil. A null becomes an empty string through the &amp; "".
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(Replace(value & "", "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' A right-click opens the list's context menu and a left-click on a header sorts. Only a click
    ''' in column 0 toggles that row's check.
    ''' </summary>
    Private Sub sprList1_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList1.CellClick

        With sprList1.ActiveSheet

            If .RowCount = 0 Then
                Exit Sub
            End If

            If e.Button = Windows.Forms.MouseButtons.Right Then
                ctmsList1.Show(Cursor.Position)
                Exit Sub
            ElseIf e.ColumnHeader = True Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    SpreadSort(sender, e)
                    Exit Sub
                End If
            End If

            Select Case e.Column

                Case 0
                    Dim strChart As String = Trim(.GetText(e.Row, 1))
                    If strChart = "" Then Exit Sub

                    ' Rows in the completed colours cannot be checked; the click resets the box to
                    ' False and tells the user.
                    If .Cells(e.Row, 1).ForeColor = Color.Red Or
                       .Cells(e.Row, 1).ForeColor = Color.FromArgb(255, 0, 255) Then
                        Msg("이미 스케줄완료된 환자입니다.!!", MessageBoxButtons.OK, 1, "")
                        .Cells(e.Row, 0).Value = False
                        Exit Sub
                    End If

                    If .Cells(e.Row, 0).Value = True Then
                        .Cells(e.Row, 0).Value = False
                    Else
                        .Cells(e.Row, 0).Value = True
                    End If

            End Select

        End With

    End Sub

    Private Sub 선택_Click(sender As Object, e As EventArgs) Handles 선택.Click
        SelectChart(True)
    End Sub

    Private Sub 선택취소_Click(sender As Object, e As EventArgs) Handles 선택취소.Click
        SelectChart(False)
    End Sub

    Private Sub 전체선택_Click(sender As Object, e As EventArgs) Handles 전체선택.Click
        SelectChart(True, True)
    End Sub

    Private Sub 전체선택취소_Click(sender As Object, e As EventArgs) Handles 전체선택취소.Click
        SelectChart(False, True)
    End Sub

    ''' <summary>
    ''' With All set, or when a block is selected in sprList1, every row (or every selected row) is
    ''' changed. Otherwise only the active row is. The selection is cleared afterwards.
    ''' </summary>
    Private Sub SelectChart(ByVal bool As Boolean, Optional All As Boolean = False)

        With sprList1.Sheets(0)

            If All OrElse IsBlocked_Spread(sprList1, 0) Then

                For i As Integer = 0 To .RowCount - 1

                    If All Or .IsSelected(i, 0) Then
                        CheckSpread(i, bool)
                    End If

                Next
            Else
                CheckSpread(.ActiveRowIndex, bool)
            End If

            .ClearSelection()

        End With

    End Sub

    ''' <summary>
    ''' Rows with no chart number or coloured red (fully scheduled) are left unchanged, so bulk
    ''' selection never checks completed patients.
    ''' </summary>
    Private Sub CheckSpread(ByVal Row As Integer, ByVal bool As Boolean)

        With sprList1.Sheets(0)

            If Trim(.Cells(Row, 1).Value) = "" Then Exit Sub

            If .Cells(Row, 1).ForeColor = Color.Red Then Exit Sub

            .Cells(Row, 0).Value = bool

        End With

    End Sub

    Private Sub cmbOperator_Enter(sender As Object, e As EventArgs) Handles cmbOperator.Enter
        ' The operator list is rebuilt each time the combo gets focus, using today's date rather
        ' than dtpYmd.
        OperatorComboSet(cmbOperator, Format(Date.Now, "yyyyMMdd"), False, "00")
    End Sub

    ''' <summary>
    ''' The schedule context menu appears only on rows whose column 0 Tag holds a PtScheduleRecord,
    ''' which excludes blank rows.
    ''' </summary>
    Private Sub sprSchedule_CellClick(sender As Object, e As CellClickEventArgs) Handles sprSchedule.CellClick
        With sprSchedule.Sheets(0)

            If .RowCount = 0 Then Exit Sub

            If e.Button = Windows.Forms.MouseButtons.Right Then
                If TypeOf .Cells(e.Row, 0).Tag Is PtScheduleRecord Then
                    ctmsSchedule.Show(Cursor.Position)
                End If
            End If

        End With

    End Sub

    Private Sub sprSchedule_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprSchedule.CellDoubleClick
        ScheduleChange(e.Row)
    End Sub

    ''' <summary>
    ''' Changing the date empties both lower grids, so a code must be clicked again to load data for
    ''' the new date.
    ''' </summary>
    Private Sub dtpYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtpYmd.ValueChanged
        If FormLoadchk = True Then
            sprList1.Sheets(0).RowCount = 0
            sprSchedule.Sheets(0).RowCount = 0
        End If
    End Sub

    ''' <summary>
    ''' Snapshot of one checked sprList1 row. The ioAuto and iolAuto keys are used later to reread
    ''' the records before scheduling.
    ''' </summary>
    Private Structure ChartListRecord
        Dim Chart As String
        Dim Suname As String
        Dim Sex As String
        Dim Age As String
        Dim bsCode As String
        Dim Ilto As Double
        Dim iolAuto As Double
        Dim ioAuto As Double
        Dim Base As String
        Dim baseName As String
        Dim baseEtc As String
        Dim etcName As String
    End Structure

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnAdd.Click

        ' Only users whose aInsert is "1" may add schedules.
        If Trim(mUsrR.aInsert) <> "1" Then
            Msg(mUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf &
                "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim i As Integer
        Dim Row As Integer
        Dim ioR As InstrOrderRecord
        Dim iolR As InstrOrderListRecord

        ' Slot 0 is never filled; checked rows are stored from index 1, so a UBound below 1 means
        ' nothing was checked.
        Dim cRecords(0) As ChartListRecord

        ' Reads the ID after the 20-character padded name. For "Kim" padded to 20 characters, then
        ' " A01", Mid from 21 gives " A01" and Trim gives "A01".
        Dim OPERATOR_ As String = Trim(Mid(cmbOperator.Text, 21))
        If Trim(OPERATOR_) = "" Then
            Msg("담당자를 선택하시고 작업하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbOperator.Focus()
            Exit Sub
        End If

        Dim operName As String = Trim(Strings.Left(cmbOperator.Text, 20))

        Dim Ymd As String = Format(dtpYmd.Value, "yyyyMMdd")
        ' The center is looked up from the operator. If the center has no name, it falls back to
        ' "00" and its name stays empty.
        Dim Center As String = baseValueSeek("3", OPERATOR_, "lb_etc2")

        Dim centerName As String = baseNameSeek("4", Center)

        If Trim(centerName) = "" Then
            Center = "00"
        End If

        Dim weibgu As String = IIf(optWe.Checked, "2", "1")

        Dim timeCount As Integer = 0
        Dim tempBase As String
        Dim tempBaseEtc As String

        With sprList1.Sheets(0)
            For Row = 0 To .RowCount - 1

                ' Any row whose check cell is not False is collected.
                If .Cells(Row, 0).Value <> False Then

                    ioR = .Cells(Row, 0).Tag
                    iolR = .Cells(Row, 1).Tag

                    ' A checked row whose line key is 0 stops the whole add without a message and
                    ' without reloading.
                    If iolR.Auto = 0 Then Exit Sub

                    ' After the loop this holds the line key of the last checked row, and it is
                    ' the value passed to ScheduleAdding.
                    timeCount = iolR.Auto

                    i += 1
                    ReDim Preserve cRecords(i)

                    cRecords(i).iolAuto = iolR.Auto

                    cRecords(i).Chart = ioR.Chart
                    cRecords(i).Suname = ioR.Suname
                    cRecords(i).Sex = ioR.Sex
                    cRecords(i).Age = ioR.Age
                    cRecords(i).bsCode = ioR.bsCode
                    cRecords(i).Ilto = iolR.Ilto
                    cRecords(i).ioAuto = ioR.Auto

                    cRecords(i).baseEtc = iolR.baseEtc
                    cRecords(i).etcName = iolR.etcName
                    cRecords(i).Base = iolR.Base
                    cRecords(i).baseName = iolR.baseName

                End If

            Next

        End With

        If UBound(cRecords) < 1 Then
            Msg("스케줄에 추가할 환자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' After the add, the grids are reloaded for the first checked row's Base/baseEtc.
        tempBase = cRecords(1).Base
        tempBaseEtc = cRecords(1).baseEtc

        ' Any open frmPtScheduleAdd is closed before a new modal one is shown.
        If Not IsNothing(Application.OpenForms("frmPtScheduleAdd")) Then
            Application.OpenForms("frmPtScheduleAdd").Close()
        End If

        Dim splits() As String = Nothing
        Dim bool As Boolean

        With New FrmPtScheduleAdd

            .CenterInfo.scheduleInserted = False

            .CenterInfo.OPERATOR_ = OPERATOR_
            .CenterInfo.operName = operName

            .CenterInfo.Center = Center
            .CenterInfo.CenterName = centerName

            ' ScheduleAdding is called before ShowDialog. After the dialog closes, its CenterInfo
            ' reports whether to proceed and returns the slots, operator and center, which may
            ' have been changed in the dialog.
            .ScheduleAdding(timeCount, Ymd)
            .ShowDialog()

            bool = .CenterInfo.scheduleInserted

            If bool = True Then

                ' dateTimes is a "|"-separated list. Each item is yyyyMMdd followed by a 4-digit
                ' start and a 4-digit end, so "yyyyMMdd09001000" yields a start of 0900 and an end
                ' of 1000.
                splits = Split(.CenterInfo.dateTimes, "|")

                OPERATOR_ = .CenterInfo.OPERATOR_
                operName = .CenterInfo.operName

                Center = .CenterInfo.Center
                centerName = .CenterInfo.CenterName

            End If

        End With

        Dim ymd1 As String
        Dim sTime As String
        Dim eTime As String

        If bool = True Then

            For i = 1 To UBound(cRecords)

                With cRecords(i)

                    ioR = Nothing
                    iolR = Nothing

                    ' The order and line are read again by key, not taken from the grid Tags.
                    InstrOrderReadFromAuto(.ioAuto, ioR, "")
                    InstrOrderListReadFromAuto(.iolAuto, iolR)

                    ' Each checked patient gets one ScheduleAdd per slot, so 3 patients and 2
                    ' slots make 6 calls.
                    For n As Integer = 0 To UBound(splits)

                        ymd1 = Strings.Left(splits(n), 8)
                        sTime = Mid(splits(n), 9, 4)
                        eTime = Mid(splits(n), 13, 4)

                        ' Items missing any part, such as an empty piece from a trailing "|", are
                        ' skipped.
                        If Trim(ymd1) <> "" And
                           Trim(sTime) <> "" And Trim(eTime) <> "" Then

                            ScheduleAdd(ioR, iolR, ymd1, sTime, eTime, OPERATOR_, operName, Center, centerName)

                        End If

                    Next

                End With

            Next

        End If

        ' The reload runs even when the dialog returned without inserting.
        InstrOrderListLoad(Ymd, weibgu, tempBase, tempBaseEtc)
        ptScheduleLoad(Ymd, weibgu, tempBase, tempBaseEtc)

    End Sub

    ''' <summary>
    ''' Returns Nothing when the row's Tag is not a PtScheduleRecord.
    ''' </summary>
    Private Function sprGet_psR(Row As Integer) As PtScheduleRecord
        Dim psR As PtScheduleRecord = Nothing

        With sprSchedule.Sheets(0)

            If TypeOf .Cells(Row, 0).Tag Is PtScheduleRecord Then
                psR = .Cells(Row, 0).Tag
            End If

        End With

        Return psR
    End Function

    ''' <summary>
    ''' After confirmation, deletes the block-selected schedule rows, or only the active row when
    ''' there is no block selection. The reload uses the active row's Base/baseEtc.
    ''' </summary>
    Private Sub 스케줄취소_Click(sender As Object, e As EventArgs) Handles 스케줄취소.Click

        If Msg("스케줄을 취소하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        With sprSchedule.Sheets(0)

            If .RowCount = 0 Then Exit Sub

            Dim strMsg As String = ""
            Dim Ymd As String = Format(dtpYmd.Value, "yyyyMMdd")
            Dim weibgu As String = IIf(optWe.Checked, "2", "1")

            Dim psR As PtScheduleRecord = sprGet_psR(.ActiveRowIndex)

            Dim tempBase As String = psR.Base
            Dim tempBaseEtc As String = psR.baseEtc

            If IsBlocked_Spread(sprSchedule, 0) Then

                For i As Integer = 0 To .RowCount - 1

                    If .IsSelected(i, 0) Then
                        psR = sprGet_psR(i)
                        ' The same strMsg is passed to every delete and shown once after the loop
                        ' if it is not empty.
                        ptScheduleDelete(psR.Auto, strMsg, False)
                    End If

                Next

            Else

                psR = sprGet_psR(.ActiveRowIndex)
                ptScheduleDelete(psR.Auto, strMsg, False)

            End If

            If Trim(strMsg) <> "" Then
                Msg(strMsg, MessageBoxButtons.OK, 1, "")
            End If

            InstrOrderListLoad(Ymd, weibgu, tempBase, tempBaseEtc)
            ptScheduleLoad(Ymd, weibgu, tempBase, tempBaseEtc)

        End With

    End Sub

    Private Sub 스케줄변경_Click(sender As Object, e As EventArgs) Handles 스케줄변경.Click
        Call ScheduleChange(sprSchedule.Sheets(0).ActiveRowIndex)
    End Sub

    ''' <summary>
    ''' Passes the row's schedule key to ptScheduleExchange. On False it shows any message and
    ''' returns without reloading; on success it reloads with the row's Base/baseEtc.
    ''' </summary>
    Private Sub ScheduleChange(Row As Integer)

        With sprSchedule.Sheets(0)

            If .RowCount = 0 Then Exit Sub

            Dim strMsg As String = ""
            Dim Ymd As String = Format(dtpYmd.Value, "yyyyMMdd")
            Dim weibgu As String = IIf(optWe.Checked, "2", "1")

            Dim psR As PtScheduleRecord = sprGet_psR(Row)
            If ptScheduleExchange(psR.Auto, strMsg) = False Then
                If Trim(strMsg) <> "" Then
                    Msg(strMsg, MessageBoxButtons.OK, 1, "")
                End If

                Exit Sub
            End If

            InstrOrderListLoad(Ymd, weibgu, psR.Base, psR.baseEtc)
            ptScheduleLoad(Ymd, weibgu, psR.Base, psR.baseEtc)

        End With

    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

End Class
