' Lists the instruction orders active on the date in dtpYmd and shows the details of the order
' picked from that list. The constructor empties the grids; Load fills the operator combo, builds
' the list with OrderList and only then sets FormLoadChk, so the option-button handlers reload the
' list only after loading has finished. Picking a row in sprList by click or arrow key goes
' through PtListRead, which clears the detail area, reads the order into _currentInstrOrder and
' fills the detail boxes and grids from it. The patient schedule window reads _currentInstrOrder,
' and the operator schedule window reads the operator combo text.
Imports FarPoint.Win.Spread
Imports cspModCommon
Imports cspModComSpread

Partial Public Class FrmPtOrderList
    Inherits DevComponents.DotNetBar.OfficeForm

    Public Sub New()
        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        modComSpread.SpreadSetCursor(Me)

        ' Every query and display in this form takes its target date from this picker as a
        ' yyyyMMdd string, so it starts on today.
        dtpYmd.Value = Date.Now

        ' Starts all four grids empty so no designer rows show before data is loaded.
        sprList.Sheets(0).RowCount = 0
        sprList1.Sheets(0).RowCount = 0
        sprOrderList.Sheets(0).RowCount = 0
        sprSchedule.Sheets(0).RowCount = 0
    End Sub

    Private Sub FrmPtOrderList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The combo is filled for the current clock date, not for the dtpYmd value.
        OperatorComboSet(cmbOperator, Format(DateTime.Now, "yyyyMMdd"), False, "00")
        OrderList()
        ' Users whose Bu is "04" get their own entry preselected. The text is the name padded to
        ' 20 characters, a space, then the ID, which is the layout OperatorScheduleShow splits
        ' apart.
        If Trim(mUsrR.Bu) = "04" Then   '간호부
            cmbOperator.Text = LSet(mUsrR.Name, 20) + " " + mUsrR.ID
        End If

        Me.Text = "지시오더리스트[" + mUsrR.ID + "-" + mUsrR.Name + "]"
        MenuBar.SetContextMenuEx(Me.sprOrderList, mnuScheduleMenu) '//오더리스트 인 단위업무
        MenuBar.SetContextMenuEx(Me.sprSchedule, mnuSchedulePopup)
        ' Set last, so CheckedChanged events raised while the form initializes do not call
        ' OrderList a second time.
        FormLoadChk = True

    End Sub

    ''' <summary>
    ''' Resets the detail grids and text boxes but leaves sprList alone, so selecting a new patient
    ''' shows no data left over from the previous one.
    ''' </summary>
    Private Sub Clear()


        With sprList1.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 0
        End With

        With sprOrderList.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 0
        End With

        With sprSchedule.ActiveSheet
            If .RowCount > 0 Then .RemoveRows(0, .RowCount)
            .RowCount = 0
        End With

        ' Returns to the first reference tab, which matches the index 0 that PtListRead passes to
        ' ChamgoLoad.
        tabChamgo.SelectedTabIndex = 0
        txtProgress.Text = ""
        txtJujung.Text = ""
        txtTki.Text = ""
        txtDayjung.Text = ""

        txtChart.Text = ""
        txtYuhyung.Text = ""
        txtSuname.Text = ""
        txtSex.Text = ""
        txtByungsil.Text = ""
        txtSymd.Text = ""
        txtEymd.Text = ""
        txtSickDate.Text = ""
        txtJinchal.Text = ""

    End Sub

    Private Sub cmdPtPatientSchedule_Click(sender As Object, e As EventArgs) Handles cmdPtPatientSchedule.Click
        PatientScheduleShow()
    End Sub

    Private Sub cmdPtScheduleBatch_Click(sender As Object, e As EventArgs) Handles cmdPtScheduleBatch.Click
        ' The batch dialog opens only when JinchalShow is False and FormActing reports no active
        ' instance. It is shown modally and disposed when closed.
        If JinchalShow = False Then
            If FormActing("FrmPtScheduleBatch", True) = False Then
                Dim frmsc As New FrmPtScheduleBatch
                frmsc.ShowDialog()
                frmsc.Dispose()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Needs a patient already loaded into _currentInstrOrder by PtListRead. Any open
    ''' FrmPtPatientSchedule is closed first, so one copy shows, loaded with that patient and the
    ''' selected date.
    ''' </summary>
    Private Sub PatientScheduleShow()
        Dim frmSc As New FrmPtPatientSchedule
        Dim strDate As String, chkForm As Form

        If Trim(_currentInstrOrder.Chart) = "" Then
            Msg("환자를 선택하시고 확인하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        strDate = Format(dtpYmd.Value, "yyyyMMdd")

        chkForm = Application.OpenForms("FrmPtPatientSchedule")
        If chkForm Is Nothing = False Then
            chkForm.Close()
        End If
        frmSc.Location = New Point(0, 0)

        With frmSc
            .patientScheduleLoad(_currentInstrOrder.Chart, _currentInstrOrder.Suname, _currentInstrOrder.Sex, _currentInstrOrder.Age, _currentInstrOrder.bsCode, _currentInstrOrder.Jinchal, strDate)
            .Show()
        End With

    End Sub
    Private Sub OperatorScheduleShow()
        Dim frmSc As New FrmPtOperatorSchedule
        Dim strDate As String, chkForm As Form
        Dim strOperator As String, strOperatorName As String

        ' The combo text is fixed-width: the first 20 characters hold the name and the ID starts
        ' at character 21. Trim removes the separating space and the padding.
        strOperator = Trim(Mid(cmbOperator.Text, 21))
        strOperatorName = Trim(Microsoft.VisualBasic.Left(cmbOperator.Text, 20))
        If Trim(strOperator) = "" Then
            Msg("담당자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        strDate = Format(dtpYmd.Value, "yyyyMMdd")

        chkForm = Application.OpenForms("FrmPtOperatorSchedule")
        If chkForm Is Nothing = False Then
            chkForm.Close()
        End If
        frmSc.Location = New Point(0, 0)

        With frmSc
            .operatorScheduleLoad(strOperator, strOperatorName, strDate)
            .Show()
        End With

    End Sub
    Private Sub btnOperatorSchedule_Click(sender As Object, e As EventArgs) Handles btnOperatorSchedule.Click
        OperatorScheduleShow()
    End Sub

    Private Sub btnPatientSchedule_Click(sender As Object, e As EventArgs) Handles btnPatientSchedule.Click
        PatientScheduleShow()
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Rebuilds sprList for the selected date. With Weibgu "1" the query joins the it table by
    ''' chart and keeps orders whose period covers the date, whose admission has begun and whose
    ''' discharge date is blank or not yet past. With "2" only the order period is checked.
    ''' Cancelled orders (io_dc = '1') are left out, and rows come in io_auto order. The dates are
    ''' compared as fixed-width yyyyMMdd strings, which sort in the same order as the dates they
    ''' hold.
    ''' </summary>
    Private Sub OrderList()
        Dim dt As DataTable = Nothing
        Dim SQL As String = ""
        Dim sDate As String = Format(dtpYmd.Value, "yyyyMMdd")
        Dim ioR As InstrOrderRecord
        Dim nRow As Integer = -1, ibYmd As String = "", teYmd As String = "", orderGubun As String = ""
        Dim scheduleCount As Long
        Dim strWeibgu As String = "1"

        If optWe.Checked = True Then strWeibgu = "2"

        ' The list is emptied first, so an empty result or a failed query leaves it blank.
        sprList.ActiveSheet.RowCount = 0

        Try

            If Trim(strWeibgu) = "1" Then
                SQL = " SELECT * FROM instrorder, it "
                SQL = SQL + " WHERE io_weibgu = '" + strWeibgu + "' "
                SQL = SQL + " AND io_chart = it_chart "
                SQL = SQL + " AND io_ymd <= '" + sDate + "' "
                SQL = SQL + " AND io_lymd >= '" + sDate + "' "

                SQL = SQL + " AND it_ibymd <= '" + sDate + "' "
                SQL = SQL + " AND ( it_teymd = '' OR ( it_teymd <> '' AND it_teymd >= '" + sDate + "' )) "

                SQL = SQL + " AND io_dc <> '1' "
                SQL = SQL + " ORDER BY io_auto ASC "
            Else
                SQL = " SELECT * FROM instrorder "
                SQL = SQL + " WHERE io_weibgu = '" + strWeibgu + "' "

                SQL = SQL + " AND io_ymd <= '" + sDate + "' "
                SQL = SQL + " AND io_lymd >= '" + sDate + "' "
                SQL = SQL + " AND io_dc <> '1' "
                SQL = SQL + " ORDER BY io_auto ASC "
            End If

            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
            If dt.Rows.Count = 0 Then
                dt = Nothing
                Exit Sub
            End If

            nRow = -1
            With sprList.ActiveSheet
                For Each dr As DataRow In dt.Rows
                    ioR.Auto = dr.Item("io_auto")
                    ioR.Weibgu = Trim(dr.Item("io_weibgu") & "")
                    ioR.Chart = Trim(dr.Item("io_chart") & "")
                    ioR.Suname = Trim(dr.Item("io_suname") & "")
                    ioR.Sex = Trim(dr.Item("io_sex") & "")
                    ' Age comes from the chart through WjData, not from a column of the row.
                    ioR.Age = WjData.GetAge(ioR.Chart)
                    ioR.bsCode = Trim(dr.Item("io_bscode") & "")
                    ioR.Orders = RTrim(dr.Item("io_orders") & "")
                    ioR.Progress = RTrim(dr.Item("io_progress") & "")
                    ioR.Count = dr.Item("io_count")


                    ' For inpatient rows the room code from io_bscode is replaced by ptbsCodeSeek,
                    ' using it_auto, the admission date and the target date. ibYmd and teYmd are
                    ' kept for the row colouring below.
                    If Trim(ioR.Weibgu) = "1" Then
                        Dim Auto As Double
                        Auto = dr.Item("it_auto")
                        ibYmd = Trim(dr.Item("it_ibymd") & "")
                        teYmd = Trim(dr.Item("it_teymd") & "")
                        orderGubun = Trim(dr.Item("it_gubun") & "")
                        ioR.bsCode = ptbsCodeSeek(Auto, ioR.Chart, ibYmd, sDate)
                    End If

                    ' Count is the number of orders for the day, and scheduleCount the number of
                    ' schedule entries registered for that day. When they are equal the row is
                    ' ticked and drawn green, even when both are 0. For example, 3 and 3 gives a
                    ' tick and green text, 3 and 1 gives blue text, and 3 and 0 keeps the default
                    ' colour.
                    ioR.Count = InstrOrderListCount(ioR.Auto, sDate)
                    scheduleCount = ptScheduleCount(ioR.Auto, sDate, 0)    '/ 해당일자에 일정관리 등록된 건수 구하기
                    ioR.Chk = 0
                    If ioR.Count = scheduleCount Then ioR.Chk = 1

                    ' One sheet row is added per record by growing RowCount to nRow + 1.
                    nRow = nRow + 1
                    .RowCount = nRow + 1
                    If Trim(ioR.Chk) = "1" Then .Cells(nRow, 0).Value = True
                    .Cells(nRow, 1).Value = ioR.Chart
                    .Cells(nRow, 2).Value = ioR.Suname
                    .Cells(nRow, 3).Value = ioR.Sex
                    .Cells(nRow, 4).Value = ioR.Age
                    .Cells(nRow, 5).Value = ""
                    ' The first 7 characters of the room code are formatted as building and room.
                    ' For example, "1010203" becomes "101동 0203호", because the digits fill the
                    ' pattern from the right.
                    If ioR.bsCode <> "" Then .Cells(nRow, 5).Value = Format(Val(Microsoft.VisualBasic.Left(ioR.bsCode, 7)), "000동 0000호")
                    .Cells(nRow, 6).Value = ioR.Orders
                    ' Column 7 holds the order key that PtListRead and the detail loaders use to
                    ' find the record.
                    .Cells(nRow, 7).Value = ioR.Auto
                    .Cells(nRow, 8).Value = ioR.Progress
                    .Cells(nRow, 9).Value = ioR.Weibgu

                    If Trim(ioR.Weibgu) = "1" Then
                        ' A row whose admission date equals the target date turns green. A row
                        ' whose discharge date equals it turns tan, and admission wins if both
                        ' match.
                        If Trim(ibYmd) = Trim(sDate) Then
                            .Cells(nRow, 0, nRow, .ColumnCount - 1).BackColor = Color.FromArgb(135, 214, 153)
                        ElseIf Trim(teYmd) = Trim(sDate) Then
                            .Cells(nRow, 0, nRow, .ColumnCount - 1).BackColor = Color.FromArgb(223, 202, 145)
                        End If
                    End If

                    If ioR.Count = scheduleCount Then
                        .Cells(nRow, 0, nRow, .ColumnCount - 1).ForeColor = Color.FromArgb(0, 192, 0)
                    ElseIf scheduleCount > 0 Then
                        .Cells(nRow, 0, nRow, .ColumnCount - 1).ForeColor = Color.Blue
                    End If

                Next
            End With

        Catch ex As Exception
            ' On any error the SQL is logged through ErrLog2, and rows added before the failure
            ' stay in the grid.
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        dt = Nothing

    End Sub

    Private Sub optIb_CheckedChanged(sender As Object, e As EventArgs) Handles optIb.CheckedChanged
        ' Ignored until Load has finished, so building the form does not run the query early.
        If FormLoadChk = True Then
            OrderList()
        End If
    End Sub

    Private Sub optWe_CheckedChanged(sender As Object, e As EventArgs) Handles optWe.CheckedChanged
        If FormLoadChk = True Then
            OrderList()
        End If
    End Sub

    Private Sub sprList_KeyUp(sender As Object, e As KeyEventArgs) Handles sprList.KeyUp
        ' Handled on KeyUp, so the active row has already moved and the newly reached row is
        ' loaded.
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Up Then
            With sprList.ActiveSheet
                If .ActiveRowIndex > -1 Then PtListRead(.ActiveRowIndex)
            End With
        End If

    End Sub
    ''' <summary>
    ''' Does nothing unless the row has a chart and a nonzero numeric order key. When Setup153 is
    ''' "Y", patients that pStatusSeek reports as completed are refused. The steps that follow must
    ''' stay in this order: Clear, then InstrOrderReadFromAuto fills _currentInstrOrder, and only
    ''' then do the display and load calls read it.
    ''' </summary>
    Private Sub PtListRead(Row As Integer)

        With sprList.ActiveSheet

            If .RowCount = 0 Then Exit Sub
            Dim strDay As String = Format(dtpYmd.Value, "yyyyMMdd")
            Dim strChart As String = Trim(.GetText(Row, 1))
            If Trim(strChart) = "" Then Exit Sub
            Dim strAuto As Double = 0


            If IsNumeric(.GetText(Row, 7)) = True Then
                ' Column 7 text goes through CDec to Double. Text that is not numeric leaves the
                ' key at 0, and the method exits.
                strAuto = Convert.ToDouble(CDec(.GetText(Row, 7)))
            End If
            If strAuto = 0 Then Exit Sub

            If UCase(WSREC.Setup153) = "Y" Then
                If pStatusSeek(strChart) = True Then
                    Msg("완료된 환자를 확인할 권한이 없습니다.!!", MessageBoxButtons.OK, 1, "")
                    Exit Sub
                End If
            End If

            Clear()
            InstrOrderReadFromAuto(strAuto, _currentInstrOrder, strDay)
            injukDisplay(_currentInstrOrder)
            ChamgoLoad(_currentInstrOrder, 0)
            InstrOrderListLoad(_currentInstrOrder, strDay)
            patientScheduleLoad()

        End With

    End Sub
    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick

        ' SpreadSort runs on every click before any other handling.
        SpreadSort(sender, e)

        With sprList.ActiveSheet

            If .RowCount = 0 Then Exit Sub

            Dim strDay As String = Format(dtpYmd.Value, "yyyyMMdd")

            ' A left click on a data row loads that row. A left click on a header does nothing
            ' more here.
            If e.Button = MouseButtons.Left Then
                If e.ColumnHeader = True Then
                    Exit Sub
                End If
                PtListRead(e.Row)
                Exit Sub
            End If

            ' A click with another button on a header sorts ascending by that column, except the
            ' tick column 0. The search box opens for every column, using the header text.
            If e.ColumnHeader = True Then
                If e.Column > 0 Then
                    .SortRows(e.Column, True, False)
                End If
                SprSearchShow(sprList, 0, e.Column, .ColumnHeader.Cells(0, e.Column).Text)
            End If
        End With
    End Sub
    Private Sub sprList1_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList1.CellClick
        If e.Row >= 0 Then

            Dim strDay As String = Format(dtpYmd.Value, "yyyyMMdd")

            If e.Button = MouseButtons.Left Then
                With sprList1.ActiveSheet

                    Dim strInDate As String = Trim(.GetText(e.Row, 5))
                    Dim strDueDate As String = Trim(.GetText(e.Row, 6))
                    Dim strAuto As Double = 0


                    ' The schedule is loaded by the order key in column 7, and a missing or zero
                    ' key loads nothing.
                    If IsNumeric(.GetText(e.Row, 7)) = True Then
                        strAuto = Convert.ToDouble(CDec(.GetText(e.Row, 7)))
                    End If
                    If strAuto = 0 Then Exit Sub

                    ptScheduleLoad(strAuto)

                End With
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills the patient header boxes from the given record and the selected date.
    ''' </summary>
    Private Sub injukDisplay(ByVal tioR As InstrOrderRecord)

        Dim byungsil As String, jinchal As String, Chart As String, dResidenYmd As String
        Dim sDate As String = Format(dtpYmd.Value, "yyyyMMdd")
        Dim LastDate As String
        Dim strBsCode As String = ""

        txtChart.Text = tioR.Chart
        txtYuhyung.Text = YuhyungNameSeek(tioR.Yuhyung)  '//유형
        txtSuname.Text = tioR.Suname
        txtSex.Text = tioR.Sex + "/" + tioR.Age
        txtByungsil.Text = ""

        ' Ward and room are looked up only for Weibgu "1", through CodeUtility.GetBsCode for the
        ' selected date, and use the same building/room format as the list.
        strBsCode = If(tioR.Weibgu = "1", CodeUtility.GetBsCode(tioR.Chart, sDate, ""), "")
        If strBsCode <> "" Then txtByungsil.Text = Format(Val(Microsoft.VisualBasic.Left(strBsCode, 7)), "000동 0000호")

        Chart = tioR.Chart
        dResidenYmd = sDate
        jinchal = ""
        LastDate = ""
        ' txtJinchal shows whatever jinchal holds after this call, so it stays blank if the call
        ' does not set it.
        Call JinchalMyung(myCon, tioR.Jinchal, jinchal, dResidenYmd)
        txtJinchal.Text = jinchal

        txtSymd.Text = ""
        ' Stored yyyyMMdd strings are shown as yyyy-MM-dd through Val and an 8-digit dashed
        ' pattern. Etc1 is shown the same way as the sick date.
        If tioR.Ymd <> "" Then txtSymd.Text = Format(Val(tioR.Ymd), "0000-00-00")
        txtEymd.Text = ""
        If tioR.Lymd <> "" Then txtEymd.Text = Format(Val(tioR.Lymd), "0000-00-00")

        txtSickDate.Text = ""
        If tioR.Etc1 <> "" Then txtSickDate.Text = Format(Val(tioR.Etc1), "0000-00-00")

        txtProgress.Text = tioR.Progress


    End Sub
    ''' <summary>
    ''' Picks the reference loader by tab index: 0 is SpecailJungsangLoad, 1 is InjukChamgoLoad and
    ''' 2 is JungsangLoad. Any other index loads nothing.
    ''' </summary>
    Private Sub ChamgoLoad(ByVal tioR As InstrOrderRecord, nIndex As Integer)
        Select Case nIndex
            Case 0
                SpecailJungsangLoad(tioR)
            Case 1
                InjukChamgoLoad(tioR)
            Case 2
                JungsangLoad(tioR)

        End Select

    End Sub
End Class
