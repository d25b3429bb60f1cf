' Holds the lab form's button and event handlers. seekLoad reads one gd03 reception row into the
' shared gKey, then sets the date, the option buttons and the active sprLab sheet. The calendar,
' date picker and option changes all lead through DateChanged into CalLoad, which builds the month
' calendar, reads the list for the active sheet and loads data. The loadChk flag stops
' optAll_CheckedChanged from clearing the screen while seekLoad sets options in code. Most menu
' buttons close SlidePanel1 and then open another form, either directly or through DllReflection
' with calls bound at run time.
Imports cspCalculateStructure.clsCalculateStructure
Imports cspCalculateStructure.clsReferenceValue
Imports System.Runtime.InteropServices
Imports cspModels.Cs2002
Imports miteNo.Controller
Partial Public Class FrmEMRLab
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' sprLab.ActiveSheetIndex chooses which list ListRead fills; seekLoad sets it to 0 or 1
    ''' depending on the payment-check field.
    ''' </summary>
    Friend WithEvents sprLab As FarPoint.Win.Spread.FpSpread
    Friend WithEvents lblBD As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbBD As DevComponents.DotNetBar.Controls.ComboBoxEx

#Region "메인변수"

#End Region

#Region "키 조회"

    ''' <summary>
    ''' Looks up a reception by gd_auto, which is appended to the SQL as a number. If the query
    ''' throws, RS stays Nothing, so the guard below exits quietly after the error is logged.
    ''' </summary>
    Private Sub seekLoad(gdAuto As Double)
        Dim iRow As DataRow = Nothing
        Dim SQL As String = String.Empty
        Dim OKCHK As String = String.Empty
        Dim RS As DataTable = Nothing
        Try
            SQL = " SELECT * FROM gd03 "
            SQL += " WHERE gd_auto = " & gdAuto & " "

            RS = My_SELECT(myCon, SQL, WSREC.DBDir)

        Catch ex As Exception
            ErrLog2(SQL, True)
        End Try

        ' With no row, gKey is left untouched and nothing on screen changes.
        If RS Is Nothing OrElse RS.Rows.Count = 0 Then RS = Nothing : Exit Sub

        ' GKeyClear runs only once a row is known to exist, just before every gKey field is
        ' reassigned.
        GKeyClear(gKey)

        iRow = RS.Rows(0)

        gKey.gdAuto = gdAuto                            '접수 고유번호 
        gKey.jrAuto = iRow.Item("gd_jrauto")            '해당 환자 등록 고유 번호
        ' Appending String.Empty turns a DBNull column into an empty string before trimming, so
        ' the null fields become "" instead of raising an error.
        gKey.Saup = LTrim(RTrim(iRow.Item("gd_saup") & String.Empty))
        gKey.Weibgu = LTrim(RTrim(iRow.Item("gd_weibgu") & String.Empty))           '외래 입원구분
        gKey.Chart = LTrim(RTrim(iRow.Item("gd_chart") & String.Empty))             '차트 번호
        gKey.Yuhyung = LTrim(RTrim(iRow.Item("gd_yuhyung") & String.Empty))         '유형번호
        gKey.Jinchal = LTrim(RTrim(iRow.Item("gd_jinchal") & String.Empty))         '진찰번호
        gKey.Ymd = LTrim(RTrim(iRow.Item("gd_ymd") & String.Empty))                 '진료일자 
        gKey.Gubun = LTrim(RTrim(iRow.Item("gd_gubun") & String.Empty))             '진료구분
        gKey.SebuGubun = LTrim(RTrim(iRow.Item("gd_sebugubun") & String.Empty))     '진료구분 과목
        gKey.Suname = LTrim(RTrim(iRow.Item("gd_suname") & String.Empty))           '환자 성명
        gKey.Sex = LTrim(RTrim(iRow.Item("gd_sex") & String.Empty))                 '환자 성별
        gKey.Nai = LTrim(RTrim(iRow.Item("gd_nai") & String.Empty))                 '환자 나이
        ' The resident number comes from wjJuminSeek using chart and jinchal, not from the gd03
        ' row.
        gKey.Jumin = wjJuminSeek(gKey.Chart, gKey.Jinchal)                          '환자 주민번호
        gKey.Byungsil = LTrim(RTrim(iRow.Item("gd_bscode") & String.Empty))         '진료 병실번호
        gKey.Chamgo = LTrim(RTrim(iRow.Item("gd_chamgo") & String.Empty))           'emr 진료시 수진자이력 번호
        gKey.ErChk = LTrim(RTrim(iRow.Item("gd_erchk") & String.Empty))             '응급표시(야간 토,일,공유일)
        OKCHK = LTrim(RTrim(iRow.Item("gd_okchk") & String.Empty))                  '수납확인 체크

        RS = Nothing

        ' Val strips the string to a number and the 0000-00-00 mask inserts dashes in a 4-2-2
        ' split. An empty or malformed gd_ymd (Val gives 0, i.e. "0000-00-00") fails IsDate, and
        ' the rest of the load is skipped.
        If IsDate(Format(Val(gKey.Ymd), "0000-00-00")) = True Then
            ' loadChk is False while the option buttons are set in code, so their CheckedChanged
            ' handler does not call LabClear and wipe the record being loaded.
            loadChk = False
            DateChanged(getDate(gKey.Ymd, Nothing))
            If gKey.Weibgu = "1" Then '외래
                optIB.Checked = True
            Else
                optWe.Checked = True
            End If
            ' Any positive numeric gd_okchk selects sheet 1; empty or zero selects sheet 0.
            If Val(OKCHK) > 0 Then    '수납 확인 체크 후 날짜 변경지에 바로 선택되게 하기때문에 체크 유무에 따라서 탭 선택
                sprLab.ActiveSheetIndex = 1
            Else
                sprLab.ActiveSheetIndex = 0
            End If
            loadChk = True
            ' DateChanged already ran CalLoad while loadChk was False; this second call runs after
            ' the option and sheet index are set, so the list reflects them.
            CalLoad(gKey.Ymd)

            '기타사항 불러오기
            cspModCommon.cls열람.EMRViewerLoad(LUsrR, gKey.Chart, Nothing, True, Nothing, gKey.Ymd, Nothing, gKey.Weibgu)

            '스크립트분류표출
            PopUp_WjBunryu(gKey.Chart, gKey.Ymd)
        End If
    End Sub

#End Region

#Region "중복항목 선택 및 해제"
    ''' <summary>
    ''' Sets (InCheck True) or clears column 0 of every sprResult row whose cell type's ToString is
    ''' "CheckBoxCellType". Other rows are skipped, and a cell is written only when its value
    ''' differs.
    ''' </summary>
    Private Sub SelectCheck(InCheck As Boolean)
        With sprResult.ActiveSheet
            For i As Integer = 0 To .RowCount - 1
                If .Cells(i, 0).CellType.ToString = "CheckBoxCellType" Then
                    If InCheck Then
                        If .Cells(i, 0).Value = False Then .Cells(i, 0).Value = True
                    Else
                        If .Cells(i, 0).Value = True Then .Cells(i, 0).Value = False
                    End If
                End If
            Next
        End With
    End Sub

#End Region

#Region "이전기록 리딩"
    ''' <summary>
    ''' Fills sprSK with code-type ('C') history rows for this chart, saup and weibgu dated on or
    ''' before TKey.Ymd. It returns without touching the grid when the chart is blank.
    ''' </summary>
    Private Sub SkRead(TKey As modEMRLab.GdKey) '실제 보험 코드

        Dim i As Integer
        Dim SQL As String
        Dim history As String
        Dim NewDate As String

        If Trim(TKey.Chart) = String.Empty Then Exit Sub

        SQL = String.Empty
        history = HistoryTableNameSeek(TKey.Chart, False)

        ' The grid is emptied before the table check, so a missing history table or an empty
        ' result leaves no stale rows.
        sprSK.ActiveSheet.RowCount = 0
        If TableExist(myCon, "history", WSREC.DBDir, history, False) Then
            ' Each key is escaped with MySqlHelper.EscapeString, and Nothing becomes an empty
            ' string. dd_ymd is compared as text, which orders correctly for fixed-width yyyyMMdd
            ' values.
            SQL = String.Format(vbCrLf & "SELECT dd_code, dd_myung, dd_ilto, dd_haesu, dd_chongto, dd_ymd, dd_dup FROM {0} " &
                                   vbCrLf & "WHERE dd_saup = '{1}' " &
                                   vbCrLf & "AND dd_weibgu = '{2}' " &
                                   vbCrLf & "AND dd_chart = '{3}'" &
                                   vbCrLf & "AND dd_ymd <= '{4}'" &
                                   vbCrLf & "AND dd_gubun = 'C' ", history,
                                   MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(TKey.Saup, String.Empty)),
                                   MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(TKey.Weibgu, String.Empty)),
                                   MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(TKey.Chart, String.Empty)),
                                   MySql.Data.MySqlClient.MySqlHelper.EscapeString(If(TKey.Ymd, String.Empty)))

            Dim LItems = DpQuery(Of Dd)(myCon, SQL, Nothing, "cs2002")
            If LItems.Any Then
                With sprSK.ActiveSheet
                    .RowCount = LItems.Count
                    ' Rows go newest date first, ties by ascending dup. i starts at the Integer
                    ' default 0 and indexes the rows in that sorted order.
                    For Each LItem In LItems.OrderByDescending(Function(x) x.Ymd).ThenBy(Function(x) x.Dup)
                        ' Ilto and Haesu are concatenated and shown through the 0000-00-00 mask in
                        ' column 2.
                        NewDate = LItem.Ilto & LItem.Haesu

                        .Cells(i, 0).Value = LItem.Code
                        .Cells(i, 1).Value = LItem.Myung
                        .Cells(i, 2).Value = vbFormat(NewDate, "0000-00-00")
                        .Cells(i, 3).Value = LItem.Chongto
                        i += 1
                    Next
                End With
            End If
        End If
    End Sub
#End Region

#Region "혈압,당뇨 선택 이벤트"

    ''' <summary>
    ''' Opens FrmBloodOut modeless at the screen origin; each click creates a new instance.
    ''' </summary>
    Private Sub btnBlood_Click(sender As Object, e As EventArgs) Handles btnBlood.Click

        Dim iForm As Control = New FrmBloodOut

        SlidePanel1.IsOpen = False
        iForm.Left = 0
        iForm.Top = 0
        iForm.Show()
    End Sub
    Private Sub btnDemon_Click(sender As Object, e As EventArgs) Handles btnDemon.Click

        SlidePanel1.IsOpen = False
        ' The bojo class is loaded by DLL and class name, and the method is invoked by its string
        ' name with True and the user ID. A rename in that DLL only fails at run time.
        Dim OBJECT_TEST = DllReflection("cspBojo.dll", "clsBojo")
        CallByName(OBJECT_TEST, "clickmessageShow", CallType.Method, True, LUsrR.ID)
    End Sub
    Private Sub btnEquipMent_Click(sender As Object, e As EventArgs) Handles btnEquipMent.Click

        Dim iForm As New FrmEquipment

        SlidePanel1.IsOpen = False
        iForm.Left = 0
        iForm.Top = 0
        iForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Setup241 = "Y" opens the management viewer; any other value opens the new viewer's form
    ''' list. Exceptions from either late-bound call are logged by message and not rethrown.
    ''' </summary>
    Private Sub btnForm_Click(sender As Object, e As EventArgs) Handles btnForm.Click

        If UCase(WSREC.Setup241) = "Y" Then
            Dim manager = DllReflection("cspEMRManagement.dll", "clsEMRManagement")
            Try
                manager.EMRViewer(Me, LUsrR, String.Empty, String.Empty)
                manager = Nothing
            Catch ex As Exception
                ErrLog2(ex.Message, True)
            End Try
            manager = Nothing
        Else
            Dim viewer = DllReflection("cspEMRNewViewer.dll", "clsEMRNewViewer")
            Try
                viewer.EMRFormList(WSREC, WKSREC, myCon, LUsrR, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, String.Empty, , BasePath)
            Catch ex As Exception
                ErrLog2(ex.Message, True)
            End Try
            viewer = Nothing
        End If


    End Sub

#End Region

#Region "btnGumsaCode_Click"
    Private Sub btnGumsaCode_Click(sender As Object, e As EventArgs) Handles btnGumsaCode.Click

        Dim iForm As New FrmGumsaCode

        SlidePanel1.IsOpen = False

        iForm.ShowDialog()
    End Sub
#End Region

#Region "btnGumsaJo_Click"
    ''' <summary>
    ''' Shared by the processed and unprocessed buttons. The user needs aSelect = "1", and the form
    ''' opens only if DataExists reports data for the search, with no message otherwise. The
    ''' callback passes the chosen gdAuto back into seekLoad, so a pick in FrmLabJo reloads this
    ''' screen (Long widens to Double).
    ''' </summary>
    Private Sub LoadLabJo(ByVal search As GallevelSearch)
        SlidePanel1.IsOpen = False

        If Trim(LUsrR.aSelect) <> "1" Then
            Msg(LUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf &
                           "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Not 검사실.Controller.LabJoController.DataExists(search) Then Exit Sub

        Dim iForm As New FrmLabJo
        iForm.ctr = New 검사실.Controller.LabJoController(iForm, search,
            Sub(ByVal gdAuto As Long)
                seekLoad(gdAuto)
            End Sub)
        iForm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Processed receptions.
    ''' </summary>
    Private Sub btnGumsaJo_Click(sender As Object, e As EventArgs) Handles btnGumsaJo.Click
        LoadLabJo(GallevelSearch.처리)
    End Sub

    Private Sub btnMGumsaJo_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles btnMGumsaJo.Click
        ' Unprocessed receptions.
        LoadLabJo(GallevelSearch.미처리)
    End Sub
#End Region

#Region "btnGumsaKicho_Click"
    Private Sub btnGumsaKicho_Click(sender As Object, e As EventArgs) Handles btnGumsaKicho.Click

        Dim iForm As New FrmLabMid

        SlidePanel1.IsOpen = False

        iForm.ShowDialog()
    End Sub
#End Region

#Region "검사실 계수"
    Private Sub btnLabCount_Click(sender As Object, e As EventArgs) Handles btnLabCount.Click

        Dim iForm As Control = New FrmLabCount()

        SlidePanel1.IsOpen = False
        iForm.Left = 0
        iForm.Top = 0
        iForm.Show()
    End Sub
#End Region

#Region "검사예약 및 이력"
    Private Sub btnLabHistory_Click(sender As Object, e As EventArgs) Handles btnLabHistory.Click

        Dim iForm As Control = New FrmLabHistory()

        SlidePanel1.IsOpen = False
        iForm.Left = 0
        iForm.Top = 0
        iForm.Show()
    End Sub
#End Region

#Region "검사결과입력"
    Private Sub btnLabResultLabs_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLabResultLabs.Click

        Dim iForm As New FrmLabResultLabs
        SlidePanel1.IsOpen = False

        ' A new form is shown only when FormActing reports none active.
        If FormActing("FrmLabResultLabs") = True Then
            iForm.WindowState = FormWindowState.Normal
        Else
            iForm.Left = 0
            iForm.Top = 0
            iForm.Show()
        End If
    End Sub

#End Region

#Region "결과자료조회(자료이관)"
    Private Sub btnLabResultList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLabResultList.Click

        Dim iForm As New FrmLabResultList
        SlidePanel1.IsOpen = False

        If FormActing("FrmLabResultList") = True Then
            iForm.WindowState = FormWindowState.Normal
        Else
            iForm.Left = 0
            iForm.Top = 0
            iForm.Show()
        End If
    End Sub
#End Region

#Region "btnLOGIN_Click"
    ''' <summary>
    ''' Works only when PassYn is set. After a successful login the controls are enabled, the screen
    ''' is cleared and the title shows the user's ID and name.
    ''' </summary>
    Private Sub btnLOGIN_Click(sender As Object, e As EventArgs) Handles btnLOGIN.Click

        If WSREC.PassYn = True Then
            If LogIn("검사실", LUsrR, 0, "", "", False) = True Then
                LogInEnabled(True)
                LabClear(True)
                Me.Text = String.Empty
                Me.Text = "검사실【 " & LUsrR.ID & " - " & LUsrR.Name & " 】"
            End If
        End If

    End Sub
#End Region

#Region "btnLOGOUT_Click"
    Private Sub btnLOGOUT_Click(sender As Object, e As EventArgs) Handles btnLOGOUT.Click

        ' Logging out also depends on PassYn; the screen is cleared before the controls are
        ' disabled.
        If WSREC.PassYn = True Then
            LabClear(True)
            LogInEnabled(False)
        End If

    End Sub
#End Region

#Region "btnMessage_Click"
    Private Sub btnMessage_Click(sender As Object, e As EventArgs) Handles btnMessage.Click

        ' Late-bound call on the bojo class, passing the current user.
        Dim bojo = DllReflection("cspBojo.dll", "clsBojo")
        bojo.OrderChangeInquiry(LUsrR)
    End Sub
#End Region

#Region "위탁검사 결과수신"
    Private Sub btnSutakReceive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSutakReceive.Click

        Dim HTClass As New clsEMRGallevel
        SlidePanel1.IsOpen = False
        ' Outside lab download runs only when Setup114 is "Y"; the send button below uses the same
        ' switch and the same message.
        If UCase(WSREC.Setup114) = "Y" Then
            HTClass.OutLabDownLoad(WSREC, myCon, LUsrR, BasePath, 0)
            HTClass = Nothing
        Else
            Msg("위탁검사결과 조회를 사용할수 없습니다.!!", MessageBoxButtons.OK, 1, "")
        End If
    End Sub
#End Region

#Region "위탁검사 결과전송"
    Private Sub btnSutakSend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSutakSend.Click

        Dim HTClass As New clsEMRGallevel
        SlidePanel1.IsOpen = False
        If UCase(WSREC.Setup114) = "Y" Then
            HTClass.OutLabUpLoad(WSREC, myCon, LUsrR, BasePath, 0)
            HTClass = Nothing
        Else
            Msg("위탁검사결과 조회를 사용할수 없습니다.!!", MessageBoxButtons.OK, 1, "")
        End If
    End Sub
#End Region

#Region "검사진행현황"
    Private Sub btnWorkList_Click(sender As Object, e As EventArgs) Handles btnWorkList.Click

        Dim iForm As Control = New FrmLabWorkList()

        SlidePanel1.IsOpen = False
        iForm.Left = 0
        iForm.Top = 0
        iForm.Show()
    End Sub
#End Region

#Region "cmbSort_SelectedIndexChanged"
    Private Sub cmbSort_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSort.SelectedIndexChanged
        ' Changing the sort rereads the list for the sheet currently shown.
        ListRead(sprLab.ActiveSheetIndex)
    End Sub
#End Region

#Region "cmdCancel_Click"
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        LabClear(True)
    End Sub
#End Region

#Region "cmdExit_Click"
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub
#End Region

#Region "cmdJupsu_Click"
    Private Sub cmdJupsu_Click(sender As Object, e As EventArgs) Handles cmdJupsu.Click

        Dim iForm As New FrmLabSample

        ' Specimen reception needs Setup102 = "Y" and allows a single open instance.
        If UCase(Trim(WSREC.Setup102)) = "Y" Then
            If FormActing("FrmLabSample") Then
                Msg("검체접수가 이미 사용중입니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            Else
                iForm.Left = 0
                iForm.Top = 0
                iForm.Show()
            End If
        Else
            Msg("검사 장비인터페이스를 사용하지 않습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
    End Sub
#End Region

#Region "cmdPrint_Click"
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Dim saved As Boolean

        If Trim(gKey.Chart) = String.Empty Then
            Msg("출력할 환자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        Else
            ' Saving happens before the print-permission check, so a user without print rights
            ' still saves when pressing print.
            saved = LabSave()
        End If

        If Trim(LUsrR.aPrint) <> "1" Then
            Msg(LUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf &
                           "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        LabPrint()
        ' The screen is cleared only when LabSave returns True, so unsaved entries stay on screen.
        If saved Then LabClear(True)
    End Sub
#End Region

#Region "cmdReceipt_Click"
    Private Sub cmdReceipt_Click(sender As Object, e As EventArgs) Handles cmdReceipt.Click
        If UCase(Trim(WSREC.Setup75)) = "Y" Then
            ' FormActing with True decides whether an existing receipt form counts; only when it
            ' returns False is a new one opened.
            If Not FormActing("FrmLabReceipt", True) Then
                Dim iForm As New FrmLabReceipt
                iForm.Show()
            End If
        Else
            Msg("검사 장비인터페이스를 사용하지 않습니다.!!", MessageBoxButtons.OK, 1, "")
        End If
    End Sub
#End Region

#Region "cmdSave_Click"
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        ' Saving requires a selected patient; the screen clears only when LabSave returns True.
        If Trim(gKey.Chart) = String.Empty Then
            Msg("저장할 환자를 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If LabSave() Then LabClear(True)
    End Sub
#End Region

    ''' <summary>
    ''' Ymd must be yyyyMMdd: the first 4 characters give the year and characters 5–6 the month for
    ''' the calendar. The order is calendar, then list, then data.
    ''' </summary>
    Private Sub CalLoad(Ymd As String)
        LabMakeCal(Strings.Left(Ymd, 4), Mid(Ymd, 5, 2))
        ListRead(sprLab.ActiveSheetIndex)
        DataLoad()
    End Sub

#Region "날짜 변경"

    Private Sub dtpTDBDate_KeyDown(sender As Object, e As KeyEventArgs) Handles dtpTDBDate.KeyDown
        If e.KeyCode = Keys.Return Then DateChanged()
    End Sub

    Private Sub dtpTDBDate_Leave(sender As Object, e As EventArgs) Handles dtpTDBDate.Leave
        DateChanged()
    End Sub

    ''' <summary>
    ''' Without an argument, [date] is Nothing (Date.MinValue) and the picker's current value is
    ''' used. Either way gKey.Ymd becomes that day as yyyyMMdd before CalLoad runs.
    ''' </summary>
    Private Sub DateChanged(Optional [date] As Date = Nothing)

        If [date] <> Nothing Then dtpTDBDate.Value = [date]

        Dim newYmd As String = dtpTDBDate.Value.ToString("yyyyMMdd")

        gKey.Ymd = newYmd

        CalLoad(newYmd)

    End Sub

    ''' <summary>
    ''' One handler for all three options. The bed label and combo are hidden whenever optWe is
    ''' checked. The clear runs only after loading (loadChk) and only for the button that became
    ''' checked, so a switch clears once, not twice.
    ''' </summary>
    Private Sub optAll_CheckedChanged(sender As Object, e As EventArgs) Handles optIB.CheckedChanged, optWe.CheckedChanged, optAll.CheckedChanged
        BdLabel.Visible = Not optWe.Checked
        BdComboBox.Visible = Not optWe.Checked
        If loadChk AndAlso sender.Checked <> False Then
            sprLab.ActiveSheet.Columns("병실").Label = If(optWe.Checked, "수납", "병실")
            LabClear(True)
        End If

    End Sub

    Private Sub SprCal_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprCal.CellDoubleClick
        ' Calendar cells come in column pairs; an even column maps to the odd one after it (column
        ' 2 → 3, column 3 stays 3). e.Cancel suppresses the grid's own double-click handling.
        Dim c As Integer = CInt(IIf(e.Column Mod 2 = 0, e.Column + 1, e.Column))
        With sprCal.Sheets(0)
            e.Cancel = True
            .SetActiveCell(.ActiveRowIndex, c)
            With sprCal.Sheets(0)
                ' Only cells whose Tag holds a Date change the day; blank calendar cells do
                ' nothing.
                If TypeOf .Cells(.ActiveRowIndex, c).Tag Is Date Then DateChanged(CDate(.Cells(.ActiveRowIndex, c).Tag))
            End With
        End With
    End Sub

#End Region

    Private Sub sprHistory_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprHistory.CellClick
        ' Header clicks and negative rows are ignored. The result grid's active cell is reset to
        ' the top after HisInspSeek, and a right click also opens the history context menu at the
        ' mouse position.
        If e.Row >= 0 AndAlso Not e.ColumnHeader Then
            HisInspSeek(e.Row)
            sprHistoryResult.ActiveSheet.SetActiveCell(0, 0)
            If Not e.ColumnHeader AndAlso e.Button = Windows.Forms.MouseButtons.Right Then cmsHistory.Show(MousePosition)
        End If

    End Sub
End Class
