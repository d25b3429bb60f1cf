' Handles the pharmacy side of a drug list form: it undoes pharmacy processing on dispensing rows,
' sends selected rows to a cancel, return or discard dialog, and loads one patient's order context
' into the form. Chart selection enters through the two search dialogs or the chart text box, and
' every path ends in SetChartLoad. SetChartLoad sets DateInput, replaces ListGdData with a single
' record and reloads the lists. Sheet 1 of sprOrder then shows that patient's earlier dispensing
' dates through ChHisQuery, five dates at a time, with a button row that pages further back.
' FormLoadChk and the single-entry ListGdData decide whether that history view responds at all.
Imports cspCalculateStructure.Order_ch
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComRecord.modComRecord
Imports cspModComSpread
Imports DevComponents.DotNetBar.Controls
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType

Partial Public Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IYakukConditions

    ''' <summary>
    ''' Tables are split by month, and the suffix is the first six characters of a yyyyMMdd Ymd. The
    ''' steps must run in this order: the dispensing row is unchecked first, then the linked jy rows
    ''' are cleared, and only then is the gd01 header recomputed, so that the header sees the row
    ''' that was just reset.
    ''' </summary>
    Friend Shared Sub DC_Yakguk(Ymd As String, gdAuto As Integer, chAuto As Integer, Saup As String, Weibgu As String)
        Dim SQL As String
        SQL = " UPDATE ch" & Mid(Ymd, 1, 6) & " SET ch_chk = '0' "
        SQL = SQL & " WHERE ch_auto = " & chAuto
        SQL = SQL & " AND ch_gdauto = " & gdAuto
        SQL = SQL & " AND ch_ymd = '" & Ymd & "' "

        My_EXECUTE(myCon, SQL, WSREC.DBDir)

        ' This statement runs against the JinryoDir database for the given Saup, so the ch
        ' subquery is qualified with DBDir to reach the dispensing table in the other database.
        SQL = " UPDATE jy" & Mid(Ymd, 1, 6) & " SET jy_gschk = '' "
        SQL = SQL & " WHERE jy_auto = (SELECT ch_jyauto FROM " & WSREC.DBDir & ".ch" & Mid(Ymd, 1, 6) & " WHERE ch_auto = " & chAuto & ") "

        My_EXECUTE(myCon, SQL, WSREC.JinryoDir & Saup)

        ' When Setup204 is "Y" and Weibgu is "1", the jy rows whose jy_oauto points at the same jy
        ' row are cleared as well.
        If UCase(WSREC.Setup204) = "Y" And Trim(Weibgu) = "1" Then
            SQL = " UPDATE jy" & Mid(Ymd, 1, 6) & " SET jy_gschk = '' "
            SQL = SQL & " WHERE jy_oauto = (SELECT ch_jyauto FROM " & WSREC.DBDir & ".ch" & Mid(Ymd, 1, 6) & " WHERE ch_auto = " & chAuto & ") "
            My_EXECUTE(myCon, SQL, WSREC.JinryoDir & Saup)
        End If

        ' This recomputes the header from the live ch rows of gubun '01' that are not DC'd. @chk
        ' is set if any of them is checked and @nchk if any is unchecked. Example: one checked row
        ' and one unchecked row give gd_chk '1' and gd_okchk '1'; all rows checked give '1' and
        ' '2'; no rows checked give '0' and '0'. Headers with gd_dc '1' are left alone.
        SQL = " UPDATE gd01, "
        SQL = SQL & " (SELECT @chk:= EXISTS(SELECT 1 FROM ch" & Mid(Ymd, 1, 6) & " WHERE ch_gdauto = " & gdAuto & " AND ch_gubun = '01' AND ch_dc <> '1' AND ch_chk = '1') ,
@nchk:=EXISTS(SELECT 1 FROM ch" & Mid(Ymd, 1, 6) & " WHERE ch_gdauto = " & gdAuto & " AND ch_gubun = '01' AND ch_dc <> '1' AND ch_chk <> '1' )) t"
        SQL += " SET "
        SQL += " gd_chk =   (CASE WHEN @chk = 1 THEN '1' ELSE '0' END), "
        SQL += " gd_okchk = (CASE WHEN @chk = 1 AND @nchk = 1 THEN '1' 
 WHEN @chk = 1 AND @nchk = 0 THEN '2' 
 ELSE '0' END ) "
        SQL = SQL & " WHERE gd_auto = '" & gdAuto & "'"
        SQL += " AND gd_dc <> '1'  "

        My_EXECUTE(myCon, SQL, WSREC.DBDir)

    End Sub

    ''' <summary>
    ''' Undoes only the pharmacy flags and leaves the dispensing records as they are. Rows come from
    ''' GetListChR on sheet 0; rows whose MyCheck is not "1" were never processed and are skipped.
    ''' The order list is queried again at the end.
    ''' </summary>
    Private Sub 취소조제기록연계안함_Click(sender As Object, e As EventArgs) Handles 취소조제기록미적용.Click

        Dim chrecList = GetListChR(sprOrder.Sheets(0), False, False)
        If chrecList.Count = 0 Then
            Msg("취소할 약을 선택해주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Msg("조제기록에 반영되지 않고 약국 처리여부만 취소합니다. 계속 진행하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then
            Exit Sub
        End If

        For i As Integer = 0 To chrecList.Count - 1
            Dim chR = chrecList.Item(i)

            If chR.MyCheck = "1" Then
                DC_Yakguk(chR.[Date], chR.gdAuto, chR.Auto, chR.Saup, chR.WriteGroup)
            End If

        Next

        chQuery()
    End Sub
    ''' <summary>
    ''' One handler serves five buttons. It gathers the checked rows in column 1 whose Tag is a
    ''' chYakgukRecord into PhamRecords. Each record covers a single day, because SYmd and EYmd are
    ''' both the row date.
    ''' </summary>
    Private Sub 취소_Click(sender As Object, e As EventArgs) Handles 취소.Click, 취소반품.Click, 취소폐기.Click, 반품.Click, 폐기.Click
        Dim prList As New List(Of PhamRecord)
        With sprOrder.Sheets(0)
            For i = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If .Cells(i, 1).Value = True Then
                    If TypeOf .Cells(i, 1).Tag Is chYakgukRecord Then
                        Dim yuR = CType(.Cells(i, 1).Tag, chYakgukRecord)

                        Dim pr = New PhamRecord
                        pr.ysCode = yuR.ysCode
                        pr.Chart = yuR.Chart
                        pr.SYmd = yuR.[Date]
                        pr.EYmd = yuR.[Date]
                        pr.chAuto = yuR.Auto
                        prList.Add(pr)
                    End If
                End If
            Next
        End With
        If prList.Count > 0 Then
            ' The IIf just yields its condition. When the third character of Setup133 is not "Y",
            ' the user is warned that cancellations will not reach stock and can stop here.
            If IIf(UCase(Mid(WSREC.Setup133, 3, 1)) <> "Y", True, False) Then
                If Msg("재고연동 사용중입니다. 취소건은 재고에 반영되지 않습니다. 재고 전송을 한 데이터일 경우 조제기록에서 반납 혹은 폐기 해야합니다." & vbCrLf & "취소를 진행하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                    Exit Sub
                End If
            End If
            Dim fg = New FrmEMRYakgukCancel()
            ' Mode passed to DataSearch: 1 by default, which covers the 취소 button; 취소반품 gives 2,
            ' 취소폐기 gives 3, 반품 gives 4 and 폐기 gives 5.
            Dim y = 1
            Select Case sender.Name
                Case 취소반품.Name
                    y = 2
                Case 취소폐기.Name
                    y = 3
                Case 반품.Name
                    y = 4
                Case 폐기.Name
                    y = 5
            End Select
            fg.DataSearch(y, prList)
            fg.ShowDialog()
            fg.Dispose()
            ' The list and the orders are reloaded only after the modal dialog closes, so they
            ' show whatever the dialog changed.
            ListLoad("", False)
            chQuery()
        Else
            Msg("항목을 선택해 주세요.", MessageBoxButtons.OK, 1, "")
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim cls = New miteNo.clsEMRGallevel

        ' Prints for the day in DateInput, formatted as yyyyMMdd; every other argument is fixed.
        cls.HyangJungPrint(myCon, WSREC, WKSREC, Format(DateInput.Value, "yyyyMMdd"), yUsrR, BasePath, 0, "", False, "", "일반")
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        chQuery()
        ' The batch send runs only after the query, and only when chkJVM is checked, Setup143 is
        ' "Y" and the trimmed Setup188 is "0" or "2".
        If chkJVM.Checked And UCase(WSREC.Setup143) = "Y" And (Trim(WSREC.Setup188) = "0" Or Trim(WSREC.Setup188) = "2") Then
            PhamSendBatch(Nothing, Nothing, "")
        End If
    End Sub
    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        ' A right click on a header sorts ascending by that column (column 0 is never sorted) and
        ' opens the column search. A right click on a cell makes it active and shows the context
        ' menu, unless MediInfo is "0". A left click goes to AllCheckSeek.
        If e.Button = MouseButtons.Right Then
            If e.ColumnHeader Then
                With sprList.ActiveSheet
                    If e.Column > 0 Then .SortRows(e.Column, True, False)
                    SprSearchShow(sprList, sprList.ActiveSheetIndex, e.Column, .ColumnHeader.Cells(0, e.Column).Value)
                End With
            Else
                SetActiveCell_RClick(sprList, e)
                If Not MediInfo = "0" Then
                    ' When MediInfo is "2" and notDrugInfo is set, all four print items are
                    ' hidden. Otherwise ViewOrderday and btnWe choose which of them appear.
                    Dim isNotDrugView = MediInfo = "2" AndAlso WSREC.notDrugInfo
                    복약지도출력.Visible = ViewOrderday AndAlso Not isNotDrugView
                    복약지도출력당일.Visible = Not ViewOrderday AndAlso Not isNotDrugView
                    복약지도출력원내.Visible = ViewOrderday AndAlso Not isNotDrugView
                    복약지도출력퇴원약.Visible = btnWe.Checked = False AndAlso ViewOrderday AndAlso Not isNotDrugView
                    ctmsList.Show(Cursor.Position)
                End If
            End If
        Else
            AllCheckSeek(sprList.ActiveSheet, e, 0)
        End If

    End Sub

    Private Sub sprOrder_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprOrder.ActiveSheetChanged
        ' History loads only after the form has finished loading, and only when sheet 1 is opened
        ' with exactly one patient in ListGdData. The sheet is emptied first so that the history
        ' starts from the top.
        If FormLoadChk Then
            If sprOrder.ActiveSheetIndex = 1 AndAlso ListGdData.Count = 1 Then
                sprOrder.Sheets(1).RowCount = 0
                ChHisQuery(ListGdData(0))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Finds at most five dates earlier than Ymd (which defaults to DateInput) where gd_chk is '1'
    ''' for the same chart, yuhyung and weibgu. Jinchal is also matched when the separation option
    ''' is checked, and the access filter from MakeQuery is added. Dates come newest first. For each
    ''' date it writes a header row and lets chDisplay append that day's rows to sheet 1. It returns
    ''' False, after showing a message, when no date is found.
    ''' </summary>
    Private Function ChHisQuery(gdR As gdRecord, Optional Ymd As String = "") As Boolean

        If Ymd = "" Then Ymd = Format(DateInput.Value, "yyyyMMdd")
        Dim sql As String = " SELECT gd_ymd, GROUP_CONCAT(DISTINCT gd_jinchal) gdjinchal FROM gd01 "
        sql += " WHERE gd_chk = '1' "
        sql += " AND gd_chart = '" & Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(gdR.Chart & "") & "' "
        sql += " AND gd_yuhyung = '" & Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(gdR.Yuhyung & "") & "' "
        sql += " AND gd_weibgu = '" & Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(gdR.Weibgu & "") & "' "
        If chk진료실분리설정.Checked Then
            sql += " AND gd_jinchal = '" & Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(gdR.Jinchal & "") & "' "
        End If
        sql += " AND gd_ymd <'" & Ymd & "' "

        sql += cls열람.MakeQuery("gd_ymd", yUsrR, gdR.Chart, gdR.Weibgu)

        sql += " GROUP BY gd_ymd "
        sql += " ORDER BY gd_ymd DESC LIMIT 5 "

        Dim dt = My_SELECT(myCon, sql, WSREC.DBDir)
        If dt.Rows.Count = 0 Then
            Msg("데이터가 존재하지 않습니다.", MessageBoxButtons.OK, 1, "")
            dt.Dispose()
            dt = Nothing
            Return False
        End If

        Dim dtChHis As DataTable
        For i = 0 To dt.Rows.Count - 1

            Dim gdDr = dt.Rows(i)
            ' Val plus the "0000-00-00" format turns a yyyyMMdd value into a form that IsDate
            ' accepts; a value that does not parse as a date is skipped.
            Dim YMd1 = Format(Val(gdDr(0) & ""), "0000-00-00")
            ' This overwrites Jinchal on the passed record, which is ListGdData(0) for both
            ' callers, with the distinct gd_jinchal values that GROUP_CONCAT joined for that date.
            gdR.Jinchal = Trim(gdDr("gdjinchal") & "")

            If IsDate(YMd1) Then
                sql = chQuerySql(gdR, CDate(YMd1), CDate(YMd1), "", False)
                If Trim(sql) = "" Then
                    Continue For
                End If
                dtChHis = My_SELECT(myCon, sql, WSREC.DBDir)

                If dtChHis.Rows.Count > 0 Then
                    With sprOrder.Sheets(1)
                        ' Rows are added after the last filled row, so each date's block stacks
                        ' below the previous one.
                        Dim Row = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                        .RowCount = Row + 1
                        .Cells(Row, 0).Value = Format(Val(dtChHis.Rows(0)("ch_ymd")), "0000년 00월 00일")
                        .Cells(Row, 0).Font = New Font("돋움", 11, FontStyle.Bold)
                        .Cells(Row, 0).ForeColor = Color.Blue
                        .Cells(Row, 0).HorizontalAlignment = CellHorizontalAlignment.Left
                        .AddSpanCell(Row, 0, 1, .ColumnCount - 1)

                        Dim chartList = New List(Of String)
                        chartList.Add(gdR.Chart)
                        chDisplay(sprOrder, 1, dtChHis, False, False, False, False, "01", True, Nothing, False)

                        ' The index reaches 4 only when five dates came back. The "more" button
                        ' stores the fifth date, so the next call continues strictly before it.
                        If i = 4 Then
                            Row = .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
                            .RowCount = Row + 1
                            Dim cellType As New ButtonCellType() With {.Text = "↓↓↓  더 보기  ↓↓↓"}
                            .Cells(Row, 0).CellType = cellType
                            .Cells(Row, 0).Tag = Trim(dtChHis.Rows(0)("ch_ymd") & "")
                            .AddSpanCell(Row, 0, 1, 15)

                        End If
                    End With
                End If
            End If
        Next
        Return True
    End Function

    Private Sub sprOrder_Sheets1_ButtonClicked(sender As Object, e As EditorNotifyEventArgs) Handles sprOrder.ButtonClicked
        If sprOrder.ActiveSheetIndex = 1 AndAlso ListGdData.Count = 1 Then
            Dim Ymd = ""
            With sprOrder.Sheets(1)
                ' Only a button in the last row counts, and its Tag holds the date to continue
                ' from. The button row is removed before loading; if ChHisQuery finds nothing, the
                ' row count is put back.
                If e.Row = .RowCount - 1 Then
                    If TypeOf .Cells(e.Row, e.Column).CellType Is ButtonCellType Then
                        Ymd = .Cells(e.Row, e.Column).Tag
                    End If
                End If
                If Not Ymd = "" Then
                    .RowCount -= 1
                    If Not ChHisQuery(ListGdData(0), Ymd) Then
                        .RowCount += 1
                    End If
                End If
            End With
        End If
    End Sub
    ''' <summary>
    ''' Opens the search dialog with the True flag. A blank chart on return means nothing was
    ''' picked. Otherwise the chart is loaded with sprList sheet 1 active.
    ''' </summary>
    Private Sub sTabRecordSearch_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        Dim frmGd As New frmGdSearch
        Dim Ymd = Format(DateInput.Value, "yyyyMMdd")

        With frmGd
            .FirstSetting("gd01", "01", Ymd, True)
            Dim bool = .ListLoad("gd01", "01", Ymd, True)
            If bool Then
                Call .ShowDialog()
                If Trim(.Gd.Chart) = "" Then frmGd.Dispose() : Exit Sub


                SetChartLoad(.Gd.Saup,
                             .Gd.Chart,
                             .Gd.Suname,
                             .Gd.Ymd,
                             .Gd.Weibgu,
                             .Gd.Yuhyung,
                             .Gd.Jinchal,
                             .Gd.Sex,
                             .Gd.Nai,
                             .Gd.SebuGubun, 1)

            End If
        End With

        frmGd.Dispose()
    End Sub

    ''' <summary>
    ''' This is the common loader for every chart-selection path. Replacing ListGdData with exactly
    ''' one record is what enables the sheet 1 history and its "more" button. DataLoad runs only
    ''' after the date, the weibgu toggle and the active sheet are set, because those drive what it
    ''' loads.
    ''' </summary>
    Private Sub SetChartLoad( _
                             saup, chart, suname, ymd, weibgu, yuhyung, jinchal, sex, nai, sebugubun, Optional setSheetIndex = 0)

        Dim gdR As New gdRecord

        DateInput.Value = getDate(ymd, DateTime.MinValue)

        gdR.Chart = chart
        gdR.Saup = saup
        gdR.Weibgu = weibgu
        gdR.Yuhyung = yuhyung
        gdR.Ymd = ymd
        gdR.sebuGubun = sebugubun
        gdR.Suname = suname
        gdR.Sex = sex
        gdR.Nai = nai
        gdR.Jinchal = jinchal

        ' Weibgu "2" clicks btnWe and "1" clicks btnIb; any other value leaves both toggles as
        ' they are.
        If gdR.Weibgu = "2" Then
            btnWe.PerformClick()
        ElseIf gdR.Weibgu = "1" Then
            btnIb.PerformClick()
        End If

        ListGdData.Clear()
        ListGdData.Add(gdR)

        sprList.ActiveSheetIndex = setSheetIndex

        sprList.Sheets.Item(setSheetIndex).SetActiveCell(0, 0)

        Batch = False
        DataLoad("")

        cls열람.EMRViewerLoad(yUsrR, gdR.Chart, Nothing, True, Nothing, gdR.Ymd, Nothing, gdR.Weibgu)

        PopUp_WjBunryu(gdR.Chart, gdR.Ymd)
    End Sub
    ''' <summary>
    ''' Weibgu starts from the chart info for the DateInput day. A checked btnWe or btnIb then
    ''' overrides it, and btnWe wins if both are checked. After that, the first non-DC'd gd01 row of
    ''' that day whose weibgu matches is used, or the first row if none matches, and that row's
    ''' fields, weibgu included, replace the chart info values.
    ''' </summary>
    Private Sub txtChartNum_Set_ChartLoaded(Chart As String) Handles txtChartNum.Set_ChartLoaded
        Dim context = New ChartLoadContext()

        Dim wjInfo As clsWj.WjStruct
        Dim gdList As List(Of GdModel)
        Dim ktR As KtModel

        Dim ymd = DateInput.Value.ToString("yyyyMMdd")
        wjInfo = clsWj.GetChartInfoModel(Chart, ymd)


        context.WeibguValue = wjInfo.weibgu

        Select Case True
            Case btnWe.Checked : context.WeibguValue = "2"
            Case btnIb.Checked : context.WeibguValue = "1"
        End Select

        Dim chartValue = Global.MySql.Data.MySqlClient.MySqlHelper.EscapeString(Chart & "")
        gdList = GdData.GetList("gd01", "gd_saup, gd_suname, gd_weibgu, gd_yuhyung, gd_jinchal, gd_sex, gd_nai, gd_sebugubun",
                             $"
AND gd_chart = '{chartValue}'
AND gd_ymd = '{ymd}'
AND gd_dc <> '1' ")

        If gdList.Count > 0 Then

            Dim findList = gdList.Where(AddressOf context.MatchesWeibgu).ToList

            Dim gdR = If(findList.Count > 0, findList(0), gdList(0))

            wjInfo.saup = gdR.saup
            wjInfo.suName = gdR.suname
            wjInfo.yuhyung = gdR.yuhyung
            wjInfo.jinchal = gdR.jinchal
            wjInfo.sex = gdR.sex
            wjInfo.age = gdR.nai

            context.WeibguValue = gdR.weibgu
        End If

        ' The kita value of kt_code '1901' is what SetChartLoad receives as sebugubun.
        ktR = KtData.GetModel("kt_kita", "AND kt_code = '1901'", False)
        SetChartLoad(wjInfo.saup, Chart, wjInfo.suName, ymd, context.WeibguValue, wjInfo.yuhyung, wjInfo.jinchal, wjInfo.sex, wjInfo.age, ktR.kita)

    End Sub
    ''' <summary>
    ''' The same search with the False flag. It also tells the user when the list is empty, and it
    ''' loads the chart with sheet 0 active.
    ''' </summary>
    Private Sub stabNRecordSearch_Click(sender As Object, e As EventArgs) Handles btnNot.Click

        Dim frmGd As New frmGdSearch
        Dim Ymd = Format(DateInput.Value, "yyyyMMdd")

        With frmGd
            .FirstSetting("gd01", "01", Ymd, False)
            Dim bool = .ListLoad("gd01", "01", Ymd, False)
            If bool Then
                Call .ShowDialog()
                If Trim(.Gd.Chart) = "" Then frmGd.Dispose() : Exit Sub

                .Gd.Gubun = "01"
                SetChartLoad(.Gd.Saup, .Gd.Chart, .Gd.Suname, .Gd.Ymd, .Gd.Weibgu, .Gd.Yuhyung, .Gd.Jinchal, .Gd.Sex, .Gd.Nai, .Gd.SebuGubun)
            Else
                Msg("자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                frmGd.Dispose()
                Exit Sub
            End If
        End With
        frmGd.Dispose()

    End Sub
    Private Sub dti_ButtonCustomClick(sender As Object, e As EventArgs) Handles DateInput.ButtonCustomClick, dtiEymd.ButtonCustomClick
        ' The custom button on either date box sets that box to the current time.
        DirectCast(sender, DevComponents.Editors.DateTimeAdv.DateTimeInput).Value = DateTime.Now
    End Sub
    Private Sub cmbJin_Enter(sender As Object, e As EventArgs) Handles cmbJin.Enter
        ' While the combo refills, handlers that test FormLoadChk, such as
        ' sprOrder_ActiveSheetChanged, do nothing.
        FormLoadChk = False
        JinComboset(cmbJin, Format(DateInput.Value, "yyyyMMdd"), False)
        FormLoadChk = True
    End Sub
    Private Sub durPhamacyCall()
        ' The engine class is loaded by reflection from the named DLL and called late-bound, so a
        ' wrong method signature fails only at run time.
        With DllReflection("cspHiraDUREngine.dll", "clsHiraDUREngine")
            .PhamacyHiraDURSend2017(myCon, WSREC, WKSREC, yUsrR, BasePath)
        End With
    End Sub
    Private Sub btnHiraDur_Click(sender As Object, e As EventArgs) Handles btnHiraDur.Click
        durPhamacyCall()
    End Sub
    Private Sub stabiGae_Click(sender As Object, e As EventArgs) Handles btnGae.Click
        ' Opens non-modally with Gubun "01" and the current user.
        Dim frm = New GallevelForm()
        frm.Grid.Gubun = "01"
        frm.CurrentUser = yUsrR
        frm.Show()
    End Sub
    ''' <summary>
    ''' These six buttons are always enabled or disabled together.
    ''' </summary>
    Private Sub ButtonEnabled(bool As Boolean)
        btnNext.Enabled = bool
        btnSave.Enabled = bool
        btnPrint.Enabled = bool
        btnPrtset.Enabled = bool
        btnCancel.Enabled = bool
        btnHiraDur.Enabled = bool
    End Sub
End Class
