' Saves a physical-therapy instruction order and its item rows from the form's spreadsheet to
' MySQL, then notifies other workstations and closes the form. InstrSave writes the header row in
' instrorder first, because each item row in instrorderlist needs the header's key. It then hands
' every grid row to orderListRow, which inserts, updates or discontinues that item and adds a line
' to a change message. The shared _instrOrder record carries the header key, the end date and the
' running state between these calls. A separate group of methods fills the code-picker sheet,
' after filtering out codes configured in the lab base table.
Imports cspCalculateStructure.cModule1
Imports cspModCommon
Imports cspModCommon.cPublicClass
Imports cspModels
Imports cspVarSetup
Imports MySql.Data.MySqlClient
Imports System.Net.Http
Imports DevComponents.DotNetBar
Imports cspModCommon.BaseListData
Imports DevExpress.XtraEditors
Imports DevComponents.Editors
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread

Partial Public Class FrmPtOrder
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Header record for the order being edited. Auto 0 means it has no instrorder row yet.
    ''' InstrSave sets Auto after the first insert, and orderListRow and DeletedCode read its Auto
    ''' and Chart, so it must be loaded before either runs.
    ''' </summary>
    Private _instrOrder As InstrOrderRecord

    Private Sub InstrSave()
        Dim sQuery As String = ""
        Dim i As Integer
        Dim Dup As Long
        Dim iolR As New InstrOrderListRecord

        ' Gate on insert rights: anything other than "1" after trimming stops the save before any
        ' validation or database work.
        If Trim(mUsrR.aInsert) <> "1" Then
            cspModCommon.modCommon.Msg(mUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If

        Dim lOrderNoneCount As Boolean

        With sprList.ActiveSheet
            lOrderNoneCount = cspModCommon.BaseListData.물리치료실.지시오더종류없이저장가능

            ' An empty grid is rejected unless the physio-room setting allows saving an order with
            ' no items.
            If lOrderNoneCount = False AndAlso .GetLastNonEmptyRow(NonEmptyItemFlag.Data) < 0 Then
                cspModCommon.modCommon.Msg("저장할 지시오더가 없습니다.!!")
                Exit Sub
            End If
        End With

        ' VB's And does not short-circuit, so the user comparison is evaluated even for new
        ' orders. The block fires only for an already saved order (Auto <> 0), edited by a user
        ' outside part "9", who is not the original inserter (case-insensitive).
        If (mUsrR.Part <> "9" AndAlso
            _instrOrder.Auto <> 0) And
            UCase(_instrOrder.inUser) <> UCase(mUsrR.ID) Then

            cspModCommon.modCommon.Msg("다른 사용자가 입력한 지시오더는 수정할 수 없습니다.!!")
            Exit Sub
        End If

        cspModCommon.modCommon.TextReturn(txtProgress)

        Dim lMsg As String = ""
        Dim lSickY As String = ""
        Dim lEndY As String = ""
        Dim lEndMsg As String = ""
        Dim lEndOrderIndex As String

        Try

            With _instrOrder
                .Progress = cspModCommon.modCommon.SqlStr(RTrim(txtProgress.Text), 0)
                .ProgressRTF = ""

                .Chk = 0
                .Dup = 1
                ' Keep the previously stored end date so the new one can be compared with it
                ' below.
                Dim sLymd = Trim(.Lymd)
                .Lymd = Format(dtpLymd.Value, "yyyyMMdd")
                .Etc1 = Replace(Me.mskSickDate.Text, "-", "")

                ' Dates are 8-digit yyyyMMdd strings, so plain string comparison orders them by
                ' date.
                If Trim(.Ymd) > Trim(.Lymd) Then
                    cspModCommon.modCommon.Msg("등록일자가 종료일자보다 큽니다.!!")
                    dtpLymd.Focus()
                    Exit Sub
                End If

                ' A non-empty onset date must form a real date once shaped as 0000-00-00. An empty
                ' value is allowed and saved as empty.
                If Trim(.Etc1) <> "" AndAlso Not IsDate(Format(Val(.Etc1), "0000-00-00")) Then
                    cspModCommon.modCommon.Msg("발병일자를 정확하게 입력하세요.!!")
                    mskSickDate.Focus()
                    Exit Sub
                End If

                ' Selects the notice sent at the end: "0" is the new-order text, "2" is the
                ' moved-up end date text, and "1" is the per-item change list. The update branch
                ' below sets "1" after its UPDATE.
                lEndOrderIndex = "0"
                If Trim(.Lymd) < Trim(sLymd) Then
                    lEndOrderIndex = "2"
                    lEndY = .Suname & "(" & .Chart & ") 님의 물리치료지시오더가 " & Format(Val(.Lymd), "0000년 00월 00일") & " 로 종료되었습니다.!!"
                End If

                .oAuto = .Auto
                If .Auto > 0 Then
                    sQuery = " UPDATE instrorder SET "
                    sQuery &= " io_suname = '" & SqlText(.Suname) & "', "
                    sQuery &= " io_sex = '" & SqlText(.Sex) & "', "
                    sQuery &= " io_age = '" & SqlText(.Age) & "', "
                    sQuery &= " io_bscode = '" & SqlText(.bsCode) & "', "
                    sQuery &= " io_progress = '" & .Progress & "', "
                    sQuery &= " io_progressrtf = '" & .ProgressRTF & "', "
                    sQuery &= " io_lymd = '" & SqlText(.Lymd) & "', "
                    sQuery &= " io_etc1 = '" & SqlText(.Etc1) & "', "

                    sQuery &= " io_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                    sQuery &= " io_upuser = '" & SqlText(mUsrR.ID) & "', "
                    sQuery &= " io_upcert = '" & SqlText(.upCert) & "' "
                    sQuery &= " WHERE io_auto = " & .Auto & " "

                    cspModCommon.modCommon.My_EXECUTE(cspModCommon.modCommon.myCon, sQuery, cspModCommon.modCommon.WSREC.DBDir)
                    lEndOrderIndex = "1"
                Else
                    ' io_auto is sent as NULL so the database assigns the key. ioAutoSeek then
                    ' looks it up by chart and start date, because later statements key on .Auto.
                    sQuery = " REPLACE INTO instrorder "
                    sQuery &= " ( io_auto, io_saup, io_weibgu, io_chart, io_yuhyung, io_jinchal, io_ymd, io_bcode, io_dup, io_count, io_lymd, io_chk, io_suname, io_sex, io_age, io_bscode, "
                    sQuery &= " io_orders, io_ordersrtf, io_progress, io_progressrtf, io_dc, io_indate, io_update, io_dcdate, io_inuser, io_upuser, io_dcuser, io_insign, io_upsign, "
                    sQuery &= " io_dcsign, io_incert, io_upcert, io_dccert, io_etc1, io_etc2, io_etc3, io_etc4, io_etc5 ) "
                    sQuery &= " VALUES ( "
                    sQuery &= " NULL, '" & SqlText(.Saup) & "', '" & SqlText(.Weibgu) & "', '" & SqlText(.Chart) & "', '" & SqlText(.Yuhyung) & "', '" & SqlText(.Jinchal) & "', '" & SqlText(.Ymd) & "', '" & SqlText(.bCode) & "', " & .Dup & ", 0, "
                    sQuery &= " '" & SqlText(.Lymd) & "', '" & .Chk & "', '" & SqlText(.Suname) & "', '" & SqlText(.Sex) & "', '" & SqlText(.Age) & "', '" & SqlText(.bsCode) & "', '" & SqlText(.Orders) & "', '" & SqlText(.OrdersRTF) & "', "
                    sQuery &= " '" & .Progress & "', '" & .ProgressRTF & "', '0', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', '" & SqlText(mUsrR.ID) & "', '', '', NULL, NULL, NULL, "
                    sQuery &= " '" & SqlText(.inCert) & "', '', '', '" & SqlText(.Etc1) & "', '', '', '', '' ) "

                    cspModCommon.modCommon.My_EXECUTE(cspModCommon.modCommon.myCon, sQuery, cspModCommon.modCommon.WSREC.DBDir)

                    lSickY = .Suname & "(" & .Chart & ") 님의 물리치료지시오더가 " & Format(Val(.Ymd), "0000년 00월 00일") & " 부터 등록되었습니다.!!"

                    .Auto = ioAutoSeek(.Chart, .Ymd)
                End If

                ' Dup counts the item rows actually saved. orderListRow increments it ByRef and
                ' uses it as each row's sequence number.
                Dup = 0

                For i = 0 To sprList.ActiveSheet.NonEmptyRowCount - 1
                    ' Each call may also append to lEndMsg. Its text is only used when
                    ' lEndOrderIndex is "1".
                    orderListRow(i, iolR, Dup, _instrOrder.Lymd, lEndOrderIndex, lEndMsg)
                Next

                .Orders = ""
                .OrdersRTF = ""

                ' If empty orders are not allowed and InstrOrderListExist reports false, the
                ' header is discontinued (io_dc = '1'). Otherwise its item count is set to the
                ' final Dup, and the cleared order text is written.
                If Not (lOrderNoneCount = True OrElse InstrOrderListExist(_instrOrder.Auto, _instrOrder.Orders) = True) Then
                    With _instrOrder
                        sQuery = " UPDATE instrorder SET "
                        sQuery &= " io_dc = '1', "
                        sQuery &= " io_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                        sQuery &= " io_dcuser = '" & SqlText(mUsrR.ID) & "', "
                        sQuery &= " io_dccert = '" & SqlText(.upCert) & "' "
                        sQuery &= " WHERE io_auto = " & .Auto & " "

                        cspModCommon.modCommon.My_EXECUTE(cspModCommon.modCommon.myCon, sQuery, cspModCommon.modCommon.WSREC.DBDir)
                    End With
                Else
                    .Count = Dup

                    sQuery = " UPDATE instrorder SET "
                    sQuery &= " io_count = " & .Count & ", "
                    sQuery &= " io_orders = '" & SqlText(.Orders) & "', "
                    sQuery &= " io_ordersrtf = '" & SqlText(.OrdersRTF) & "' "
                    sQuery &= " WHERE io_auto = " & .Auto & " "
                    cspModCommon.modCommon.My_EXECUTE(cspModCommon.modCommon.myCon, sQuery, cspModCommon.modCommon.WSREC.DBDir)
                End If
            End With

            Select Case Trim(lEndOrderIndex)
                Case "1"
                    If Trim(lEndMsg) <> "" Then

                        With _instrOrder
                            lMsg = .Suname & "(" & .Chart & ") 님의 물리치료지시오더 변경사항 " & vbNewLine & lEndMsg
                        End With

                    End If
                Case "2"
                    lMsg = lEndY
                Case "0"
                    lMsg = lSickY
            End Select

            ' A notice is broadcast only when the chosen message is non-blank. For an update with
            ' no item changes, nothing is sent.
            If Trim(lMsg) <> "" Then messageSending(lMsg)

            ' Closes the form only after a save that did not throw. On an exception the error is
            ' logged and the form stays open.
            MyBase.Dispose()
        Catch ex As Exception
            cspModCommon.modCommon.ErrLog2(ex.Message, True)
        End Try

    End Sub

    ''' <summary>
    ''' Escapes a value for a quoted MySQL literal through the connector's MySqlHelper. Nothing
    ''' becomes an empty string, so a null field is written as ''.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return MySqlHelper.EscapeString(If(value, ""))
    End Function

    ''' <summary>
    ''' Writes one row per recipient into the me table for every workstation whose computer_bigo
    ''' starts with '04', except this machine (COMNAME, case-insensitive). If no workstation
    ''' matches, it returns without writing anything.
    ''' </summary>
    Private Sub messageSending(ByVal inMessaage As String)
        Dim lst As DataTable = Nothing

        Dim sQuery As String = ""
        Dim sComputer As String
        Dim sTime As String

        Dim lStr As String = ""

        Try
            sQuery = " SELECT * FROM computer "
            sQuery &= " WHERE LEFT(computer_bigo, 2) = '04' "
            sQuery &= " ORDER BY computer_name ASC "

            lst = cspModCommon.modCommon.My_SELECT(cspModCommon.modCommon.myCon, sQuery, cspModCommon.modCommon.WSREC.DBDir)

            With lst
                If .Rows.Count = 0 Then
                    Exit Sub
                End If

                For Each dr As DataRow In .Rows
                    sComputer = Trim(dr("computer_name") & "")
                    If (UCase(COMNAME) <> UCase(sComputer)) Then
                        ' The time column joins the clock time with timeGetTime's millisecond
                        ' counter, so rows written in the same second carry different me_time
                        ' values.
                        sTime = Format(Date.Now, "HH:mm:ss") & " " & timeGetTime()
                        lStr = " REPLACE INTO me "
                        lStr &= " ( me_ymd, me_songsin, me_susin, me_time, me_neyong, me_chk ) "
                        lStr &= " VALUES ( "
                        lStr &= " '" & Format(Date.Now, "yyyyMMdd") & "', '" & COMNAME & "', '" & sComputer & "', '" & sTime & "', '" & cspModCommon.modCommon.SqlStr(inMessaage, 0) & "', '0' ) "
                        cspModCommon.modCommon.My_EXECUTE(cspModCommon.modCommon.myCon, lStr, cspModCommon.modCommon.WSREC.DBDir)
                    End If
                Next
            End With

        Catch ex As Exception
            cspModCommon.modCommon.ErrLog2(ex.Message, True)
            Exit Sub
        End Try

        lst = Nothing

    End Sub

    ''' <summary>
    ''' Saves one grid row as an instrorderlist item. It returns False for a blank name, a hidden
    ''' row (discontinued instead), a blocked end-date change or a failed statement. Dup is
    ''' incremented only for rows that get past the blank and hidden checks. For example, with rows
    ''' A visible, B hidden and C visible, A gets Dup 1 and C gets Dup 2.
    ''' </summary>
    Private Function orderListRow(Row As Integer, iolR As InstrOrderListRecord, ByRef Dup As Long, ioLymd As String, Optional orderIndex As String = "", Optional ByRef addMessage As String = "") As Boolean
        Dim sQuery As String = ""
        Dim actupCert As Double
        Dim curLymd As String

        With sprList.ActiveSheet
            If Trim(.GetText(Row, 0)) <> "" Then
                iolR.etcName = Trim(.GetText(Row, 0))
            Else
                Return False
            End If

            iolR.Ilto = 1
            ' Daily count defaults to 1 when the cell isn't numeric.
            If IsNumeric(.GetText(Row, 1)) Then iolR.Ilto = CDec(.GetText(Row, 1))

            iolR.Chamgo = Trim(.GetText(Row, 2))
            iolR.Ymd = Replace(.GetText(Row, 3), "-", "")
            iolR.Lymd = Replace(.GetText(Row, 4), "-", "")

            ' An item cannot outlast its order: an item end date later than the header's is
            ' clamped to the header's end date.
            If Trim(iolR.Lymd) > Trim(ioLymd) Then
                iolR.Lymd = ioLymd
            End If

            iolR.baseEtc = Trim(.GetText(Row, 5))
            iolR.Base = Trim(.GetText(Row, 6))
            iolR.baseName = Trim(.GetText(Row, 7))

            iolR.Auto = 0
            If IsNumeric(.GetText(Row, 8)) Then iolR.Auto = CDec(.GetText(Row, 8))

            actupCert = 1
            ' Column 9 holds the prior daily count. It defaults to 1 and is compared with the
            ' edited count to report a change such as "(1 ==> 2)".
            If IsNumeric(.GetText(Row, 9)) Then actupCert = CDec(.GetText(Row, 9))

            ' Column 11 holds the end date currently stored for the item, so an edited end date
            ' can be detected.
            curLymd = Replace(.GetText(Row, 11), "-", "")

            ' Rows hidden in the grid are the ones to remove. They are discontinued in the
            ' database, not deleted, and their notice is appended without a line break or an
            ' orderIndex check.
            If .Rows.Item(Row).Visible = False Then
                DeletedCode(iolR)

                addMessage &= iolR.etcName & "는(은) 삭제되었습니다.!!"

                Return False
            End If
        End With
        iolR.ioAuto = _instrOrder.Auto
        Dup += 1
        iolR.Dup = Dup
        iolR.Chamgo = cspModCommon.modCommon.SqlStr(iolR.Chamgo, 0)
        iolR.Chk = 0
        iolR.Dc = 0

        If iolR.Auto > 0 Then
            ' An end-date change on a saved item is refused when ptScheduleProcessCheck reports
            ' schedule entries after that date that are already completed. By this point Dup has
            ' already been incremented.
            If (Trim(iolR.Lymd) <> Trim(curLymd)) And ptScheduleProcessCheck(_instrOrder.Auto, iolR.Auto, iolR.Lymd) = True Then
                cspModCommon.modCommon.Msg(iolR.etcName & "은(는) 종료일자(" & Format(Val(iolR.Lymd), "0000년 00월 00일") & ")이후로 처리완료된 자료가 있습니다.!" & vbNewLine & "종료일자를 변경할 수 없습니다.!!")
                Return False
            End If

            Try
                sQuery = " UPDATE instrorderlist SET "
                sQuery &= " iol_dup = " & iolR.Dup & ", "
                sQuery &= " iol_lymd = '" & SqlText(iolR.Lymd) & "', "
                sQuery &= " iol_base = '" & SqlText(iolR.Base) & "', "
                sQuery &= " iol_basename = '" & SqlText(iolR.baseName) & "', "
                sQuery &= " iol_baseetc = '" & SqlText(iolR.baseEtc) & "', "
                sQuery &= " iol_etcname = '" & SqlText(iolR.etcName) & "', "
                sQuery &= " iol_ilto = " & iolR.Ilto & ", "
                sQuery &= " iol_chamgo = '" & iolR.Chamgo & "', "

                sQuery &= " iol_update = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                sQuery &= " iol_upuser = '" & SqlText(mUsrR.ID) & "', "
                sQuery &= " iol_upcert = '" & SqlText(iolR.upCert) & "' "
                sQuery &= " WHERE iol_auto = " & iolR.Auto & " "
                cspModCommon.modCommon.My_EXECUTE(cspModCommon.modCommon.myCon, sQuery, cspModCommon.modCommon.WSREC.DBDir)
            Catch ex As Exception
                cspModCommon.modCommon.ErrLog2(sQuery, True)
                Return False
            End Try

            ' After a successful update with a new end date, schedule entries beyond the new end
            ' are removed through PtScheduleDeleteFromIolAuto.
            If Trim(iolR.Lymd) <> Trim(curLymd) Then
                PtScheduleDeleteFromIolAuto(iolR.Auto, _instrOrder.Chart, iolR.Lymd, False)

                Select Case Trim(orderIndex)
                    Case "1"
                        If Trim(addMessage) <> "" Then addMessage &= vbNewLine
                        addMessage &= iolR.etcName & "는(은) " & Format(Val(iolR.Lymd), "0000년 00월 00일") & "로 종료되었습니다.!!"
                End Select
            End If

            If iolR.Ilto <> actupCert Then
                Select Case Trim(orderIndex)
                    Case "1"
                        If Trim(addMessage) <> "" Then addMessage &= vbNewLine
                        addMessage &= iolR.etcName & "의 일투가 변경되었습니다.!!" & "(" & actupCert & " ==> " & iolR.Ilto & ")"
                End Select
            End If
        Else
            Try
                ' New items get a database-assigned key (NULL iol_auto) and are tied to the header
                ' through iol_ioauto, which is why the header must be saved first.
                sQuery = " REPLACE INTO instrorderlist "
                sQuery &= " ( iol_auto, iol_ioauto, iol_dup, iol_ymd, iol_lymd, iol_chk, iol_base, iol_basename, iol_baseetc, iol_etcname, iol_ilto, iol_chamgo, iol_dc, iol_indate, "
                sQuery &= " iol_update, iol_dcdate, iol_inuser, iol_upuser, iol_dcuser, iol_insign, iol_upsign, iol_dcsign, iol_incert, iol_upcert, iol_dccert, iol_etc1, iol_etc2, "
                sQuery &= " iol_etc3, iol_etc4, iol_etc5 ) "
                sQuery &= " VALUES ( "
                sQuery &= " NULL, " & iolR.ioAuto & ", " & iolR.Dup & ", '" & SqlText(iolR.Ymd) & "', '" & SqlText(iolR.Lymd) & "', '" & iolR.Chk & "', '" & SqlText(iolR.Base) & "', '" & SqlText(iolR.baseName) & "', '" & SqlText(iolR.baseEtc) & "', "
                sQuery &= " '" & SqlText(iolR.etcName) & "', " & iolR.Ilto & ", '" & iolR.Chamgo & "', '0', DATE_FORMAT(now(),'%Y%m%d%H%i%s'), '', '', '" & SqlText(mUsrR.ID) & "', '', '', NULL, NULL, NULL, "
                sQuery &= " '" & SqlText(iolR.inCert) & "', '', '', '', '', '', '', '' ) "

                cspModCommon.modCommon.My_EXECUTE(cspModCommon.modCommon.myCon, sQuery, cspModCommon.modCommon.WSREC.DBDir)
            Catch ex As Exception
                cspModCommon.modCommon.ErrLog2(sQuery, True)
                Return False
            End Try

            Select Case Trim(orderIndex)
                Case "1"
                    If Trim(addMessage) <> "" Then addMessage &= vbNewLine
                    addMessage &= Format(Val(iolR.Ymd), "0000년 00월 00일") & "로 " & iolR.etcName & "이(가) 추가되었습니다.!!"
            End Select
        End If

        Return True

    End Function

    ''' <summary>
    ''' Soft-deletes an item by flagging iol_dc and stamping the user and time. It then clears the
    ''' item's schedule, passing an empty end date. If the UPDATE throws, the schedule is left
    ''' untouched.
    ''' </summary>
    Private Sub DeletedCode(iolR As InstrOrderListRecord)
        Dim sQuery As String = ""

        Try
            sQuery = " UPDATE instrorderlist SET "
            sQuery &= " iol_dc = '1', "
            sQuery &= " iol_dcdate = DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
            sQuery &= " iol_dcuser = '" & SqlText(mUsrR.ID) & "', "
            sQuery &= " iol_dccert = '" & SqlText(iolR.upCert) & "' "
            sQuery &= " WHERE iol_auto = " & iolR.Auto & " "
            cspModCommon.modCommon.My_EXECUTE(cspModCommon.modCommon.myCon, sQuery, cspModCommon.modCommon.WSREC.DBDir)
        Catch ex As Exception

            cspModCommon.modCommon.ErrLog2(sQuery, True)
            Exit Sub
        End Try

        PtScheduleDeleteFromIolAuto(iolR.Auto, _instrOrder.Chart, "", False)

    End Sub

    ''' <summary>
    ''' Shows the sheet that matches the selected tab (0 or 1) and reloads only that sheet's list.
    ''' Any other tab index does nothing.
    ''' </summary>
    Private Sub codeListLoad()
        Select Case tabOrder.SelectedPageIndex
            Case 0
                sprSeek.Sheets(0).Visible = True
                sprSeek.Sheets(1).Visible = False
                ptListLoad()
            Case 1
                sprSeek.Sheets(0).Visible = False
                sprSeek.Sheets(1).Visible = True
                ccListLoad()
        End Select

    End Sub

    ''' <summary>
    ''' Base codes to hide from the picker: enabled lab-base rows with index '0' and gubun '0'.
    ''' </summary>
    Private Function GetExceptBases() As List(Of String)
        Dim ret = LabBaseData.GetList("lb_code", "AND lb_index = '0' AND lb_gubun = '0' AND lb_enable = '1' ")
        Return ret.Select(Function(x) x.code).ToList()
    End Function

    ''' <summary>
    ''' Order-level exclusions: enabled lab-base rows with index '1'. Their subCode is matched
    ''' against a code-list base.
    ''' </summary>
    Private Function GetExceptOrders() As List(Of LabBaseModel)
        Return LabBaseData.GetList("lb_code, lb_subcode", "AND lb_index = '1' AND lb_gubun = '0' AND lb_enable = '1' ")
    End Function

    ''' <summary>
    ''' Skipped when "show all codes" is checked. pcls is ByRef because FindAll returns a new list,
    ''' which must replace the caller's. An entry is dropped if its base is an excluded base or
    ''' equals any excluded order's subCode.
    ''' </summary>
    Private Sub ExceptInPtCodeLists(ByRef pcls As List(Of PtCodeListModel), exceptBases As List(Of String), exceptOrders As List(Of LabBaseModel))
        If chkShowAllCodes.Checked = True Then Return

        pcls = pcls.FindAll(Function(x) Not exceptBases.Contains(x.base))
        pcls = pcls.FindAll(Function(x) exceptOrders.Find(Function(ox) ox.subCode = x.base) Is Nothing)
    End Sub

    Private Sub ptListLoad()
        With Me
            Dim sheetItems = .sprSeek.Sheets(0)

            sheetItems.RowCount = 0

            ' Distinct base/baseetc pairs sorted by base, so all pairs for a base arrive together
            ' and each base gets one header row.
            Dim pList = cspModCommon.PtCodeListData.GetList("pcl_base, pcl_baseetc", "GROUP BY pcl_base, pcl_baseetc ORDER BY pcl_base, pcl_baseetc")
            If pList.Count = 0 Then Return

            Dim exceptBases = GetExceptBases()
            Dim exceptOrders = GetExceptOrders()

            ExceptInPtCodeLists(pList, exceptBases, exceptOrders)

            Dim sumpCount, rCount As Integer
            Dim btDrug = New TextCellType
            Dim sumBase As String
            Dim baseName As String, etcName As String

            sumpCount = -1
            sumBase = ""

            For Each p As PtCodeListModel In pList
                baseName = miteNo.modEMRMulri.baseNameSeek("0", p.base)
                etcName = miteNo.modEMRMulri.baseNameSeek("1", p.baseetc)

                Dim an As New HeaderFlagAction(Of Boolean)(
                    Sub(has)
                    End Sub
                )

                ' A header row is started whenever the base changes. Column 0 is set to True, and
                ' the base name spans columns 1–3. rCount remembers the header's row index for the
                ' detail rows below it.
                If Trim(sumBase) <> p.base Then
                    sumpCount += 1
                    sheetItems.RowCount = sumpCount + 1

                    sheetItems.AddSpanCell(sumpCount, 1, 1, 3)
                    sheetItems.Cells(sumpCount, 0).Value = True
                    sheetItems.Cells(sumpCount, 1).Value = baseName
                    an(True)

                    rCount = sumpCount
                    sumBase = p.base
                End If

                ' Each pair becomes a detail row with an empty column 0. Column 6 points back to
                ' its header row. For example, base X with two pairs and base Y with one give rows
                ' 0 (X), 1–2 (column 6 = 0), 3 (Y) and 4 (column 6 = 3).
                sumpCount += 1
                sheetItems.RowCount = sumpCount + 1

                sheetItems.Cells(sumpCount, 0).CellType = New EmptyCellType
                sheetItems.Cells(sumpCount, 2).Value = etcName
                sheetItems.Cells(sumpCount, 3).Value = p.baseetc
                sheetItems.Cells(sumpCount, 4).Value = p.base
                sheetItems.Cells(sumpCount, 5).Value = baseName
                sheetItems.Cells(sumpCount, 6).Value = rCount
                an(False)
            Next
        End With
    End Sub
End Class
