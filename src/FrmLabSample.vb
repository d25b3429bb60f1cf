Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread
Imports miteNo.modEMRLab

Public Class FrmLabSample
    ''' <summary>
    ''' Characters typed by the scanner build up here between Enter presses. The buffer is cleared
    ''' after each Enter and again at the end of Load.
    ''' </summary>
    Dim barCode As String
    ''' <summary>
    ''' Stays False until Load has set up the tabs. Both tab-change handlers check it, so the tab
    ''' selections made in Load (EqListTab and SelectedTabIndex = 0) do not start queries early.
    ''' BarDisp declares a local Chk that hides this field inside that method.
    ''' </summary>
    Dim Chk As Boolean = False


    ''' <summary>
    ''' A barcode is read as a series of key presses ended by Enter. On Enter the buffer goes to
    ''' BarCodeInput and is then reset. Keys other than digits and letters are dropped, so an empty
    ''' buffer can be sent if Enter comes alone.
    ''' </summary>
    Private Sub FrmLabSample_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            BarCodeInput(barCode)
            barCode = ""
        ElseIf e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9 Then
            ' Number-pad codes are shifted onto the ASCII digits. For example, NumPad7 minus
            ' NumPad0 gives 7, and 7 plus Keys.D0 (48) gives 55, which is "7".
            barCode = barCode & Chr(CInt(e.KeyCode - Keys.NumPad0) + CInt(Keys.D0))
        ElseIf (e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9) OrElse (e.KeyCode >= Keys.A AndAlso e.KeyCode <= Keys.Z) Then
            ' The Keys values for D0–D9 and A–Z equal the ASCII codes of '0'–'9' and 'A'–'Z', so
            ' Chr gives the character directly. Letters are always uppercase whatever the Shift
            ' state.
            barCode = barCode & Chr(e.KeyCode)
        End If
    End Sub

    Private Sub FrmLabSample_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim StrDate As String

        SpreadSetCursor(Me)

        sprInList.ActiveSheet.SetActiveCell(0, 1)
        sprInList.Focus()

        '금일자 등록
        StrDate = Format(Date.Now, "yyyyMMdd")
        ' The yyyyMMdd string is turned into a dashed date with the pattern "0000-00-00" before it
        ' is assigned to the picker.
        dtpYmd.Value = vbFormat(StrDate, "0000-00-00")

        'ComboBox에 Item Add
        With cmbUnProcess.Items
            .Clear()
            .Add("0 당일")
            .Add("1 일전")
            .Add("2 일전")
            .Add("3 일전")
            .Add("4 일전")
            .Add("5 일전")
            .Add("6 일전")
            .Add("7 일전")
        End With
        ' ListRead reads only the first character of this text as the number of days to look back,
        ' so every entry must start with its digit.
        cmbUnProcess.Text = "0 당일"

        ' The tab strips are filled and selected while Chk is still False, so their
        ' SelectedTabChanged handlers skip the refresh here.
        EqListTab(sTabEqList)
        sTabLabList.SelectedTabIndex = 0

        ' The tab handlers respond only from this point on. The loads below fill the waiting list,
        ' the per-equipment counts and the equipment waiting list for today, with tab and
        ' equipment index 0.
        Chk = True
        'BarCode 읽어오기
        BlWaitLoad("3", StrDate, StrDate, sprInList, False, 0, "", False, False, 0, Nothing, Nothing)
        'Equip 읽어오기
        EquipListLoad(sprEqList, StrDate, StrDate, 3, 0)

        EquipList(sprEqList1, StrDate, 0)

        barCode = ""
        ' 10000 ms is ten seconds. tmrLR_Timer restores this same value after each refresh.
        tmrLR.Interval = 10000

        ' dtpBYmd is the end date of the waiting-list range that ListRead builds.
        dtpBYmd.Value = Format(Date.Now, "yyyy-MM-dd")

        ' The window title shows the signed-in user's ID and name.
        Me.Text = "검체접수【 " & LUsrR.ID & "-" & LUsrR.Name & " 】"
    End Sub

    ''' <summary>
    ''' A new look-back choice widens or narrows the date range, so the lists are reloaded.
    ''' </summary>
    Private Sub cmbUnProcess_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbUnProcess.SelectedIndexChanged
        ListRead()
    End Sub


    ''' <summary>
    ''' Cancels every sample of the selected patient row: EqWaitCancel runs without a barcode, so
    ''' its filters cover the whole key. The user must have delete rights ("1").
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Dim B_Key As New GdKey

        If Trim(LUsrR.aDelete) <> "1" Then
            Msg(LUsrR.Name & "님은 `삭제`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' ActiveRowIndex is -1 when no row is active, and then nothing is cancelled.
        If sprInList.ActiveSheet.ActiveRowIndex >= 0 Then
            If selectedBwKey(sprInList, sprInList.ActiveSheet.ActiveRowIndex, B_Key, 0) Then
                EqWaitCancel(B_Key)
                ListRead()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Sends the selected patient's pending samples to the equipment queues. It needs insert
    ''' rights, the waiting tab (index 0), and a filled barcode grid.
    ''' </summary>
    Private Sub cmdEqSend_Click(sender As Object, e As EventArgs) Handles cmdEqSend.Click
        Dim B_Key As New GdKey
        Dim CnvWK As Integer

        If Trim(LUsrR.aInsert) <> "1" Then
            Msg(LUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        CnvWK = CInt(Mid(sTabEqList.SelectedTab.Tag, 2))

        If sTabLabList.SelectedTabIndex <> 0 Then
            Msg("접수대기 상태에서만 전송할수 있습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The barcode grid is filled by BarDisp when a patient row is clicked. -1 means no row
        ' holds data, so nothing has been chosen yet.
        If sprBarList.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) = -1 Then
            Msg("차트번호를 선택하시고, 접수하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' EqListSave sends only the barcode rows whose status column is blank. The grid is then
        ' emptied because the statuses it shows are out of date.
        If selectedBwKey(sprInList, sprInList.ActiveSheet.ActiveRowIndex, B_Key, 0) Then
            EqListSave(B_Key)

            With sprBarList.ActiveSheet
                If .RowCount > 0 Then
                    .RemoveRows(0, .RowCount)
                End If
                ' RowCount is set to zero even when RemoveRows was skipped, so the grid always
                ' ends up empty.
                .RowCount = 0
            End With

            '접수대기 검색
            ListRead()

            Msg("각 장비로 전송되었습니다!!", MessageBoxButtons.OK, 1, "")
        End If
    End Sub


    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub


    Private Sub dtpBYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtpBYmd.ValueChanged
        '접수대기 검색
        ListRead()
    End Sub

    ''' <summary>
    ''' On a right-click on a real row (Row &lt;&gt; -1), the context menu items are enabled by tab.
    ''' Tab 0 allows 채혈취소, tab 1 allows 접수취소1, and any other tab disables both.
    ''' </summary>
    Private Sub sprBarList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprBarList.CellClick

        If e.Button = MouseButtons.Right Then
            If e.Row <> -1 Then
                If sTabLabList.SelectedTabIndex = 0 Then
                    채혈취소.Enabled = True
                    접수취소1.Enabled = False
                ElseIf sTabLabList.SelectedTabIndex = 1 Then
                    채혈취소.Enabled = False
                    접수취소1.Enabled = True
                Else
                    채혈취소.Enabled = False
                    접수취소1.Enabled = False
                End If
                MenuBar.SetContextMenuEx(sprBarList, 검체접수)
            End If
        End If

    End Sub

    ''' <summary>
    ''' A left click on tabs 0 or 1 needs view rights and loads that row's barcodes into sprBarList.
    ''' A right click either opens a search box or, on tab 1 only, attaches the 검체접수취소 menu.
    ''' </summary>
    Private Sub sprInList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprInList.CellClick
        Dim B_Key As New GdKey
        Dim TabIdx As Integer

        TabIdx = sTabLabList.SelectedTabIndex
        If e.Button = MouseButtons.Left Then
            Select Case TabIdx
                Case 0, 1
                    If Trim(LUsrR.aSelect) <> "1" Then
                        Msg(LUsrR.Name & "님은 `조회`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
                        Exit Sub
                    End If

                    If e.Row <> -1 Then
                        If selectedBwKey(sprInList, e.Row, B_Key, 0) Then
                            '바코드 상세 조회
                            BarDisp(B_Key)
                        End If
                    End If
            End Select

        Else
            ' When the click is a header click, column 1 opens the chart-number search box and
            ' column 3 opens the name search box. Only one box is visible at a time. Each box
            ' hides itself on Leave.
            If e.RowHeader Then
                Select Case e.Column
                    Case 1
                        txtSchart.Visible = True
                        txtSsuname.Visible = False
                        txtSchart.Focus()
                    Case 3
                        txtSchart.Visible = False
                        txtSsuname.Visible = True
                        txtSsuname.Focus()
                End Select
            Else
                If TabIdx = 1 Then
                    MenuBar.SetContextMenuEx(sprInList, 검체접수취소)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the waiting list for the date range and the current status tab. When BwList is True
    ''' the two equipment panels are left as they are; the status-tab handler uses this because only
    ''' the waiting list depends on that tab.
    ''' </summary>
    Private Sub ListRead(Optional ByVal BwList As Boolean = False)
        Dim StrYmd As String
        Dim EqWk As Integer
        Dim S_Ymd, B_Ymd, W_Ymd As String
        Dim CnvWK As String

        ' The equipment panels use the single date in dtpYmd. The waiting list uses the range from
        ' S_Ymd to B_Ymd, which is based on dtpBYmd.
        StrYmd = Format(dtpYmd.Value, "yyyyMMdd")
        B_Ymd = Format(dtpBYmd.Value, "yyyyMMdd")

        ' The leading digit of the combo text is the number of days back. For example, "3 일전"
        ' gives 3, so S_Ymd is three days before dtpBYmd. Empty or non-digit text counts as 0,
        ' which makes the range a single day.
        W_Ymd = Strings.Left(cmbUnProcess.Text, 1)
        If IsNumeric(W_Ymd) Then
            W_Ymd = CInt(W_Ymd)
        Else
            W_Ymd = 0
        End If
        If CInt(W_Ymd) > 0 Then
            S_Ymd = Format(dtpBYmd.Value.AddDays(-Val(W_Ymd)), "yyyyMMdd")
        Else
            S_Ymd = B_Ymd
        End If

        '장비 찾기
        '접수대기 검색
        With sTabEqList
            ' The Tag is checked as a whole number, and the digits after its first character
            ' become the equipment index. For example, a Tag of "13" gives 3. If the Tag is not
            ' numeric, EqWk stays 0.
            If IsNumeric(.SelectedTab.Tag) Then
                EqWk = CInt(Mid(.SelectedTab.Tag, 2))
            End If
        End With
        CnvWK = sTabLabList.SelectedTabIndex

        ' The status tab index is passed as the list filter, so tab 0 and tab 1 show different
        ' waiting states.
        BlWaitLoad("3", S_Ymd, B_Ymd, sprInList, False, CInt(CnvWK), "", False, False, 0, Nothing, Nothing)

        If BwList = False Then
            '각 장비별로 대기인원 가져오기
            EquipListLoad(sprEqList, StrYmd, StrYmd, 3, EqWk)

            '장비별 대기목록
            EquipList(sprEqList1, StrYmd, EqWk)
        End If

    End Sub

    ''' <summary>
    ''' Sends to the equipment every barcode of the key that has not been sent yet. The result table
    ''' is named "la" plus the first six digits of the key's eight-digit date, which gives one table
    ''' per month. If that table does not exist, nothing is sent.
    ''' </summary>
    Private Sub EqListSave(LKey As GdKey)
        Dim LKeys As String
        Dim LaTbl As String
        Dim BarNO As String, LaKey As String
        Dim Ymd As String
        Dim EqTime As String

        ' The same eight comma-separated fields, in this order, are built in BarDisp and
        ' EqWaitCancel and split apart in BarCodeInput. Changing the order here breaks that round
        ' trip.
        LKeys = Trim(LKey.Saup) & "," & Trim(LKey.Weibgu) & "," & Trim(LKey.Chart) & "," & _
                Trim(LKey.Yuhyung) & "," & Trim(LKey.Jinchal) & "," & Trim(LKey.Ymd) & "," & _
                Trim(LKey.Gubun) & "," & Trim(LKey.SebuGubun)

        Ymd = Format(Date.Now, "yyyyMMdd")
        LaTbl = "la" & Strings.Left(LKey.Ymd, 6)

        If TableExist(myCon, "support", WSREC.DBDir, LaTbl, False) Then

            With sprBarList.ActiveSheet
                For ROW As Integer = 0 To .RowCount - 1
                    ' Column 1 is left blank by BarDisp unless bw_end is "1" or "2". A blank
                    ' status therefore means the barcode has not reached any equipment yet.
                    If Trim(.GetText(ROW, 1)) = "" Then
                        BarNO = Trim(.GetText(ROW, 2))
                        LaKey = LKeys
                        ' Each row gets its own send time.
                        EqTime = Format(Date.Now, "HHmmss")

                        Call SendToEquipment(LKey, LaTbl, BarNO, LaKey, Ymd, EqTime)
                    End If
                Next ROW
            End With
        End If

    End Sub

    ''' <summary>
    ''' Returns "" for Nothing; any other text goes through MySqlHelper.EscapeString before it is
    ''' placed inside quotes in the SQL below.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return MySql.Data.MySqlClient.MySqlHelper.EscapeString(value)
    End Function

    ''' <summary>
    ''' Works in three steps. It marks the blwait row as in progress (bw_end '1'), reads the
    ''' equipment each test of the barcode maps to, and adds one eqwait row per equipment. Any
    ''' database error logs the SQL and returns, and the earlier steps stay applied.
    ''' </summary>
    Private Sub SendToEquipment(LKey As GdKey, laTbl As String, BarNO As String, LaKey As String, Elymd As String, Eltime As String)
        Dim SqlStr As String = ""
        Dim SqlStr1 As String = ""
        Dim DtT1 As DataTable = Nothing
        Dim SqlStr2 As String = ""
        Dim DtT2 As DataTable = Nothing
        Dim Eqno As Integer
        Dim Saum As String, Gubun As String

        Try
            SqlStr = " UPDATE blwait SET "
            SqlStr = SqlStr & " bw_end = '1' "
            SqlStr = SqlStr & " WHERE bw_ymd = '" & SqlText(LKey.Ymd) & "' "
            SqlStr = SqlStr & " AND bw_barno = '" & SqlText(BarNO) & "' "
            ' gdAuto is written without quotes, as a number.
            SqlStr = SqlStr & " AND bw_gdauto = " & LKey.gdAuto & " "
            My_EXECUTE(myCon, SqlStr, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SqlStr, True)
            Exit Sub
        End Try


        Try
            ' DISTINCT over these four columns gives one row per combination of equipment, sample
            ' type and mid code. Rows with equipment number 0 or less, or with la_dc '1', are
            ' skipped. Ascending order means the queue rows are added in equipment-number order.
            SqlStr1 = " SELECT DISTINCT la_barno, la_equipno, la_sampletype, la_midcode FROM " & laTbl & " "
            SqlStr1 = SqlStr1 & " WHERE la_gdauto = " & LKey.gdAuto & " "
            SqlStr1 = SqlStr1 & " AND la_barno = '" & SqlText(BarNO) & "' "          '검체번호
            SqlStr1 = SqlStr1 & " AND la_equipno > 0 "                      '장비분류
            SqlStr1 = SqlStr1 & " AND la_dc <> '1' "
            SqlStr1 = SqlStr1 & " ORDER BY la_equipno ASC "

            DtT1 = My_SELECT(myCon, SqlStr1, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SqlStr1, True)
            Exit Sub
        End Try


        If DtT1.Rows.Count > 0 Then
            For Each protoRow As DataRow In DtT1.Rows
                Eqno = CInt(protoRow("la_equipno"))
                Saum = Trim(protoRow("la_sampletype") & "")
                Gubun = Trim(protoRow("la_midcode") & "")      '세부구분
                ' The send time is taken again for each equipment row, which replaces the value
                ' passed in.
                Eltime = Format(Date.Now, "HHmmss")
                Try
                    ' A row for the same date, equipment, barcode and gdAuto is looked for first.
                    ' REPLACE INTO would swap out a matching row and reset its progress flags, so
                    ' this check leaves any existing queue entry untouched.
                    SqlStr2 = " SELECT * FROM eqwait "
                    SqlStr2 = SqlStr2 & " WHERE ew_ymd = '" & SqlText(LKey.Ymd) & "' "
                    SqlStr2 = SqlStr2 & " AND ew_equipno = " & Eqno & " "
                    SqlStr2 = SqlStr2 & " AND ew_barno = '" & SqlText(BarNO) & "' "
                    SqlStr2 = SqlStr2 & " AND ew_gdauto = " & LKey.gdAuto & " "
                    DtT2 = My_SELECT(myCon, SqlStr2, WSREC.DBDir)
                Catch ex As Exception
                    ErrLog2(SqlStr2, True)
                    Exit Sub
                End Try
                If DtT2.Rows.Count = 0 Then
                    Try
                        ' The 25 values are listed by position with no column names. The statement
                        ' depends on eqwait's exact column count and order. The '0' values are the
                        ' initial flags; EqWaitCancel treats any ew_end other than '0' as started.
                        SqlStr = " REPLACE INTO eqwait VALUES ( "
                        SqlStr = SqlStr & " '" & SqlText(LKey.Ymd) & "', " & Eqno & ", '" & SqlText(BarNO) & "', " & LKey.gdAuto & ", '" & SqlText(Saum) & "', "
                        SqlStr = SqlStr & " '" & SqlText(Gubun) & "', '" & SqlText(LaKey) & "', ' ', '" & Elymd & "', '" & Eltime & "', "
                        SqlStr = SqlStr & " ' ', ' ', ' ', ' ', '0', '0', '" & SqlText(LKey.Suname) & "', "
                        SqlStr = SqlStr & " '" & SqlText(LKey.Sex) & "', '" & SqlText(LKey.Nai) & "', ' ', ' ', ' ', ' ', ' ', ' ' ) "
                        My_EXECUTE(myCon, SqlStr, WSREC.DBDir)
                    Catch ex As Exception
                        ErrLog2(SqlStr, True)
                        Exit Sub
                    End Try
                End If
                DtT2 = Nothing
            Next protoRow
        End If
        DtT1 = Nothing
    End Sub


    ''' <summary>
    ''' Handles one scanned barcode. It looks the barcode up in barlist and rebuilds the patient key
    ''' from bar_key. It then sends that single barcode to the equipment and refreshes the detail
    ''' grid and the lists. An unknown barcode or an empty bar_key returns without any message.
    ''' </summary>
    Private Sub BarCodeInput(ByVal BarNO As String)
        Dim B_Key As New GdKey
        Dim Jengu As String = ""
        Dim SqlStr As String = ""
        Dim DtT As DataTable = Nothing
        Dim DtT2 As DataTable = Nothing
        Dim CnvWk() As String

        Try
            SqlStr = " SELECT * FROM barlist "
            SqlStr = SqlStr & " WHERE bar_barno = '" & SqlText(BarNO) & "' "
            DtT = My_SELECT(myCon, SqlStr, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SqlStr, True)
            Exit Sub
        End Try

        If DtT.Rows.Count = 0 Then
            DtT = Nothing
            Exit Sub
        Else
            GKeyClear(B_Key)
            If Trim(DtT.Rows(0)("bar_key") & "") <> "" Then
                ' bar_key must hold at least eight comma-separated fields, because indexes 0 to 7
                ' are read directly. It uses the same order that EqListSave and BarDisp write.
                CnvWk = Split(Trim(DtT.Rows(0)("bar_key") & ""), ",")

                B_Key.Saup = CnvWk(0)
                B_Key.Weibgu = CnvWk(1)
                B_Key.Chart = CnvWk(2)
                B_Key.Yuhyung = CnvWk(3)
                B_Key.Jinchal = CnvWk(4)
                B_Key.Ymd = CnvWk(5)
                B_Key.Gubun = CnvWk(6)
                B_Key.SebuGubun = CnvWk(7)

                Call wjRead(B_Key.Chart, B_Key.Ymd, B_Key.Suname, Jengu, B_Key.Sex, B_Key.Nai, B_Key.Jinchal, B_Key.birthDay)

                ' Val turns an empty or non-numeric bar_gdauto into 0.
                B_Key.gdAuto = Val(DtT.Rows(0)("bar_gdauto") & "")

                ' For Weibgu "1", the it_bscode of the first matching it row is stored. A row
                ' matches when it_ibymd is on or before the key date and it either has it_gubun
                ' '0' or an it_teymd on or after that date. Equal-length yyyyMMdd strings compare
                ' in date order.
                If Trim(B_Key.Weibgu) = "1" Then
                    Try
                        SqlStr = " SELECT it_bscode FROM it "
                        SqlStr = SqlStr & " WHERE it_chart = '" & SqlText(B_Key.Chart) & "' "
                        SqlStr = SqlStr & " AND it_ibymd <= '" & SqlText(B_Key.Ymd) & "' "
                        SqlStr = SqlStr & " AND ( it_gubun = '0' "
                        SqlStr = SqlStr & " OR ( it_gubun > '0' AND it_teymd >= '" & SqlText(B_Key.Ymd) & "' )) "
                        DtT2 = My_SELECT(myCon, SqlStr, WSREC.DBDir)
                    Catch ex As Exception
                        ErrLog2(SqlStr, True)
                        Exit Sub
                    End Try
                    If DtT2.Rows.Count > 0 Then
                        B_Key.Byungsil = Trim(DtT2.Rows(0)("it_bscode") & "")
                    End If
                    DtT2 = Nothing
                End If

                Dim EqTime As String, LKeys As String, Ymd As String, LaTbl As String

                EqTime = Format(Date.Now, "HHmmss")
                LKeys = Trim(B_Key.Saup) & "," & Trim(B_Key.Weibgu) & "," & Trim(B_Key.Chart) & "," & _
                        Trim(B_Key.Yuhyung) & "," & Trim(B_Key.Jinchal) & "," & Trim(B_Key.Ymd) & "," & _
                        Trim(B_Key.Gubun) & "," & Trim(B_Key.SebuGubun)

                '검사장비 보내기
                Ymd = Format(DateTime.Now, "yyyyMMdd")   '전송일자
                ' The monthly table name is built as in EqListSave. Unlike EqListSave, only the
                ' scanned barcode is sent, and its status column is not checked.
                LaTbl = "la" & Strings.Left(B_Key.Ymd, 6)
                ' When the monthly table is missing, nothing is sent and the grids are not
                ' refreshed.
                If TableExist(myCon, "support", WSREC.DBDir, LaTbl, False) Then
                    Call SendToEquipment(B_Key, LaTbl, BarNO, LKeys, Ymd, EqTime)

                    With sprBarList.ActiveSheet
                        If .RowCount > 0 Then
                            .RemoveRows(0, .RowCount)
                        End If
                        .RowCount = 0
                    End With
                    '바코드 상세조회
                    Call BarDisp(B_Key)
                    '접수대기, 각 장비별로 대기인원 가져오기 + 장비별 대기목록
                    Call ListRead()
                End If
            End If
        End If
        DtT = Nothing
    End Sub

    ''' <summary>
    ''' An equipment tab change refreshes only the two equipment panels for the dtpYmd date. The
    ''' digits after the Tag's first character pass through CInt, which throws if they are not
    ''' numeric.
    ''' </summary>
    Private Sub sTabEqList_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles sTabEqList.SelectedTabChanged
        Dim StrDate As String
        Dim EqWk As Integer

        If Chk = True Then
            '금일자 등록
            StrDate = Format(dtpYmd.Value, "yyyyMMdd")

            EqWk = CInt(Mid(sTabEqList.SelectedTab.Tag, 2))

            '각 장비별로 대기인원 가져오기
            EquipListLoad(sprEqList, StrDate, StrDate, 3, EqWk)

            '장비별 대기목록
            EquipList(sprEqList1, StrDate, EqWk)
        End If
    End Sub

    ''' <summary>
    ''' Cancel is only allowed on tab 1. The barcode grid is cleared because it belongs to a row of
    ''' the previous tab. ListRead(True) reloads only the waiting list.
    ''' </summary>
    Private Sub sTabLabList_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles sTabLabList.SelectedTabChanged
        If Chk = True Then
            If sTabLabList.SelectedTabIndex = 1 Then
                cmdCancel.Enabled = True
            Else
                cmdCancel.Enabled = False
            End If

            With sprBarList.ActiveSheet
                If .RowCount > 0 Then
                    .RemoveRows(0, .RowCount)
                End If
                .RowCount = 0
            End With
            ListRead(True)
        End If
    End Sub

    ''' <summary>
    ''' The interval is set to 0 while ListRead runs and restored to 10000 afterwards, the value set
    ''' in Load.
    ''' </summary>
    Private Sub tmrLR_Timer()
        tmrLR.Interval = 0
        ListRead()
        tmrLR.Interval = 10000
    End Sub

    ''' <summary>
    ''' Fills sprBarList with every blwait row for the key's date and gdAuto, sorted by barcode. It
    ''' makes room for 999 rows first and then trims the grid to the number of rows actually
    ''' written. Column 7 holds the eight-field key that BarCodeCheck reads back.
    ''' </summary>
    Private Sub BarDisp(bKey As GdKey)
        Dim B_Key As String = ""
        Dim SqlStr As String = ""
        Dim DtT As DataTable = Nothing
        Dim CnvRow As Integer

        Dim BarNO As String, Sampletype As String, LabS As String, Midcode As String
        Dim Chk As String, blEnd As String, SuName As String, Sex As String, Nai As String

        With sprBarList.ActiveSheet
            If .RowCount > 0 Then
                .RemoveRows(0, .RowCount)
            End If
            .RowCount = 999
        End With

        B_Key = Trim(bKey.Saup) & "," & Trim(bKey.Weibgu) & "," & Trim(bKey.Chart) & "," & _
                Trim(bKey.Yuhyung) & "," & Trim(bKey.Jinchal) & "," & Trim(bKey.Ymd) & "," & _
                Trim(bKey.Gubun) & "," & Trim(bKey.SebuGubun)

        Try
            SqlStr = " SELECT * FROM blwait "
            SqlStr = SqlStr & " WHERE bw_ymd = '" & SqlText(bKey.Ymd) & "' "
            SqlStr = SqlStr & " AND bw_gdauto = " & bKey.gdAuto & " "
            SqlStr = SqlStr & " ORDER BY bw_barno ASC "
            DtT = My_SELECT(myCon, SqlStr, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SqlStr, True)
            Exit Sub
        End Try

        ' An empty result leaves the grid with no rows rather than 999 blank ones.
        If DtT.Rows.Count = 0 Then
            sprBarList.ActiveSheet.RowCount = 0
            DtT = Nothing
            Exit Sub
        End If

        CnvRow = -1
        With sprBarList.ActiveSheet
            For Each protoRow As DataRow In DtT.Rows
                BarNO = Trim(protoRow("bw_barno") & "")
                Sampletype = Trim(protoRow("bw_sampletype") & "")
                LabS = Trim(protoRow("bw_labs") & "")
                Midcode = Trim(protoRow("bw_midcode") & "")

                Chk = Trim(protoRow("bw_chk") & "")
                blEnd = Trim(protoRow("bw_end") & "")

                SuName = Trim(protoRow("bw_suname") & "")
                Sex = Trim(protoRow("bw_sex") & "")
                Nai = Trim(protoRow("bw_nai") & "")

                CnvRow = CnvRow + 1

                ' Column 0 is a check box that is ticked when bw_chk is "1".
                If Trim(Chk) = "1" Then
                    .Cells(CnvRow, 0).Value = True
                Else
                    .Cells(CnvRow, 0).Value = False
                End If

                ' bw_end "2" shows 검사완료 and "1" shows 검사중. Any other value leaves the cell blank,
                ' and EqListSave sends only those blank rows.
                Select Case Trim(blEnd)
                    Case "2"
                        .Cells(CnvRow, 1).Value = "검사완료"
                    Case "1"
                        .Cells(CnvRow, 1).Value = "검사중"
                End Select
                .Cells(CnvRow, 2).Value = BarNO
                .Cells(CnvRow, 3).Value = Sampletype
                .Cells(CnvRow, 4).Value = LabS
                .Cells(CnvRow, 5).Value = Midcode
                .Cells(CnvRow, 6).Value = vbFormat(bKey.Ymd, "0000-00-00")
                .Cells(CnvRow, 7).Value = B_Key
                .Cells(CnvRow, 8).Value = SuName
                .Cells(CnvRow, 9).Value = Sex
                .Cells(CnvRow, 10).Value = Nai
            Next protoRow
            ' CnvRow started at -1, so CnvRow + 1 is the number of rows written. For example,
            ' three result rows give CnvRow 2 and a RowCount of 3.
            .RowCount = CnvRow + 1
        End With
        DtT = Nothing
    End Sub

    ''' <summary>
    ''' Reprints the barcode on the given sprBarList row. The patient key comes from the active
    ''' sprInList row. The row's column 7 must split into exactly eight fields (UBound 7); otherwise
    ''' nothing is printed.
    ''' </summary>
    Private Sub BarCodeCheck(Row As Integer)
        Dim B_Items As String
        Dim B_Key As New GdKey
        Dim CnvKey() As String
        Dim BarNO As String
        Dim TempStr As String

        If selectedBwKey(sprInList, sprInList.ActiveSheet.ActiveRowIndex, B_Key, 0) Then
            With sprBarList.ActiveSheet
                B_Items = Trim(.GetText(Row, 7))
                If Trim(B_Items) <> "" Then
                    CnvKey = Split(B_Items, ",")
                    If UBound(CnvKey) = 7 Then
                        BarNO = Trim(.GetText(Row, 2))            ' 바코드번호
                        TempStr = Trim(.GetText(Row, 3))
                        TempStr = Trim(.GetText(Row, 4))
                        TempStr = Trim(.GetText(Row, 5))
                        TempStr = Replace(Trim(.GetText(Row, 6)), "-", "")     ' 일자
                        TempStr = Trim(.GetText(Row, 8))
                        TempStr = Trim(.GetText(Row, 9))
                        TempStr = Trim(.GetText(Row, 10))

                        '바코드번호, 바코드
                        Call BarCodePrint(BarNO, B_Key, True)
                    End If
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Undoes an equipment send after the user confirms it. An empty BarNO covers every barcode of
    ''' the key, while a given BarNO covers only that barcode. If any matching eqwait row has ew_end
    ''' other than '0', the whole cancel is refused.
    ''' </summary>
    Private Sub EqWaitCancel(SKey As GdKey, Optional BarNO As String = "")
        Dim SqlStr As String = ""
        Dim LKeys As String = ""
        Dim DtT As DataTable = Nothing


        If Msg(SKey.Suname & "님의 접수된 검체를 취소하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Return

        LKeys = Trim(SKey.Saup) & "," & _
                Trim(SKey.Weibgu) & "," & _
                Trim(SKey.Chart) & "," & _
                Trim(SKey.Yuhyung) & "," & _
                Trim(SKey.Jinchal) & "," & _
                Trim(SKey.Ymd) & "," & _
                Trim(SKey.Gubun) & "," & _
                Trim(SKey.SebuGubun)

        Try
            SqlStr = " SELECT * FROM eqwait "
            SqlStr = SqlStr & " WHERE ew_ymd = '" & SqlText(SKey.Ymd) & "' "
            SqlStr = SqlStr & " AND ew_gdauto = " & SKey.gdAuto & " "
            If Trim(BarNO) <> "" Then
                SqlStr = SqlStr & " AND ew_barno = '" & SqlText(BarNO) & "' "
            End If
            ' Rows with ew_end '0' have not been started by the equipment. Any other value blocks
            ' the cancel.
            SqlStr = SqlStr & " AND ew_end <> '0' "
            DtT = My_SELECT(myCon, SqlStr, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SqlStr, True)
            Exit Sub
        End Try
        If DtT.Rows.Count = 0 Then
            Try

                ' The queue rows are deleted before blwait is reset to '0'. If the update fails,
                ' the queue rows are already gone while bw_end still shows the sample as sent.
                SqlStr = " DELETE FROM eqwait "
                SqlStr = SqlStr & " WHERE ew_ymd = '" & SqlText(SKey.Ymd) & "' "
                SqlStr = SqlStr & " AND ew_gdauto = " & SKey.gdAuto & " "
                If Trim(BarNO) <> "" Then
                    SqlStr = SqlStr & " AND ew_barno = '" & SqlText(BarNO) & "' "
                End If
                My_EXECUTE(myCon, SqlStr, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(SqlStr, True)
                Exit Sub
            End Try

            Try
                SqlStr = " UPDATE blwait SET "
                SqlStr = SqlStr & " bw_end = '0' "
                SqlStr = SqlStr & " WHERE bw_ymd = '" & SqlText(SKey.Ymd) & "' "
                SqlStr = SqlStr & " AND bw_gdauto = " & SKey.gdAuto & " "
                If Trim(BarNO) <> "" Then
                    SqlStr = SqlStr & " AND bw_barno = '" & SqlText(BarNO) & "' "
                End If
                My_EXECUTE(myCon, SqlStr, WSREC.DBDir)
            Catch ex As Exception
                ErrLog2(SqlStr, True)
                Exit Sub
            End Try
        Else
            Msg(SKey.Suname & "님의 검사가 진행중이거나 완료된 검체가 있습니다.!!" & _
                vbCrLf & "접수취소 할수 없습니다.!!", MessageBoxButtons.OK, 1, "")
        End If
        DtT = Nothing

    End Sub

    ''' <summary>
    ''' On Enter, the typed chart number is formatted with the eight-zero pattern and searched for
    ''' in column 1 of sprInList. Blank input does nothing.
    ''' </summary>
    Private Sub txtSChart_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSchart.KeyDown
        Dim CnvChart As String = ""
        Select Case e.KeyCode
            Case Keys.Enter     '엔터키
                CnvChart = Trim(txtSchart.Text)
                If Trim(CnvChart) <> "" Then
                    CnvChart = vbFormat(CnvChart, "00000000")
                    Call SpreadSeek(sprInList, 1, CnvChart, False, False)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The box is cleared and hidden on Leave, so it only reappears through a header right-click in
    ''' sprInList.
    ''' </summary>
    Private Sub txtSChart_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSchart.Leave
        txtSchart.Text = ""
        txtSchart.Visible = False
    End Sub

    Private Sub txtSSuname_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSsuname.GotFocus
        ' Patient names are typed in Hangul, so the input method is switched when the box gets
        ' focus.
        txtSsuname.ImeMode = System.Windows.Forms.ImeMode.Hangul
    End Sub

    Private Sub txtSSuname_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSsuname.KeyDown
        Dim CnvChart As String = ""
        Select Case e.KeyCode
            Case Keys.Enter     '엔터키
                CnvChart = Trim(txtSsuname.Text)
                If Trim(CnvChart) <> "" Then
                    ' Names are searched in column 3 of sprInList as typed, without any
                    ' formatting.
                    Call SpreadSeek(sprInList, 3, CnvChart, False, False)
                End If
        End Select
    End Sub

    Private Sub txtSSuname_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSsuname.Leave
        txtSsuname.Text = ""
        txtSsuname.Visible = False
    End Sub

    ''' <summary>
    ''' Prints the barcode of the active row in the barcode grid.
    ''' </summary>
    Private Sub 바코드출력_Click(sender As Object, e As EventArgs) Handles 바코드출력.Click
        With sprBarList.ActiveSheet
            BarCodeCheck(.ActiveRowIndex)
        End With
    End Sub

    ''' <summary>
    ''' 접수취소 is the menu attached to sprInList on tab 1. Like cmdCancel, it cancels every barcode of
    ''' the selected patient.
    ''' </summary>
    Private Sub 접수취소_Click(sender As Object, e As EventArgs) Handles 접수취소.Click
        Dim B_Key As New GdKey

        If Trim(LUsrR.aDelete) <> "1" Then
            Msg(LUsrR.Name & "님은 `삭제`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If selectedBwKey(sprInList, sprInList.ActiveSheet.ActiveRowIndex, B_Key, 0) Then
            EqWaitCancel(B_Key)
            ListRead()
        End If
    End Sub


    ''' <summary>
    ''' 접수취소1 is the barcode-grid menu item, enabled on tab 1. It cancels only the barcode in column
    ''' 2 of the active row and then redraws that patient's barcodes and the lists.
    ''' </summary>
    Private Sub 접수취소1_Click(sender As Object, e As EventArgs) Handles 접수취소1.Click
        Dim B_Key As New GdKey
        Dim BarNO As String

        If Trim(LUsrR.aDelete) <> "1" Then
            Msg(LUsrR.Name & "님은 `삭제`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If selectedBwKey(sprInList, sprInList.ActiveSheet.ActiveRowIndex, B_Key, 0) Then
            With sprBarList.ActiveSheet
                BarNO = Trim(.GetText(.ActiveRowIndex, 2))
                EqWaitCancel(B_Key, BarNO)
                BarDisp(B_Key)
                ListRead()
            End With
        End If
    End Sub

    Private Sub FrmLabSample_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' The null-conditional call skips Dispose when tmrLR is Nothing.
        tmrLR?.Dispose()
    End Sub
End Class
