Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Imports miteNo.modEMRGallevel
Imports cspModCommon
Imports cspModCommon.modCommon
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports cspModCommon.CodeUtility


Partial Public Class FrmLabReceipt
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Function InspDisp(ByVal EKey As modEMRLab.GdKey, Optional ByVal midCode As String = "", Optional ByVal InProcess As Boolean = False) As Boolean

        Dim DbPath As String = ""
        Dim LaTblx As String = ""
        Dim sSql As String = ""
        Dim BarNO As String
        Dim YsCode As String
        Dim sAuto As Object
        Dim Cha_Gubun As String
        Dim LuserName As String
        Dim modColor As CodeColorData
        Dim WiTak As String

        Dim RS As DataTable = Nothing

        Dim sType As String

        Dim GetChartCTAG = Function(ByVal cAuto As Long, ByVal cHart As String) As String
                               Return ""
                           End Function

        ' Table names come from the first six characters of the visit Ymd, so each month of visits
        ' has its own ch and la table.
        DbPath = "ch" & Microsoft.VisualBasic.Left(EKey.Ymd, 6)
        LaTblx = "la" & Microsoft.VisualBasic.Left(EKey.Ymd, 6)

        ' The list is cleared before the query, so when the visit has no matching rows the list
        ' stays empty and the function returns False.
        sprInList.ActiveSheet.RowCount = 0

        labOrderSeek(EKey, DbPath, LaTblx, False)

        ' MID is 1-based: the filter compares la_key characters 6 to 13 with the chart and
        ' characters 21 to 28 with the visit Ymd, on top of la_gdauto.
        sSql =
            $"
SELECT la_barno, la_key, la_yscode, la_etc2, la_etc4, la_chamgo, la_username, la_chauto FROM {LaTblx} 
WHERE la_gdauto = {EKey.gdAuto} 
AND MID(la_key, 6, 8) = '{EKey.Chart}' 
AND MID(la_key, 21, 8) = '{EKey.Ymd}' 
AND la_dc <> '1' "

        ' With InProcess set, rows already flagged collected (la_etc4 '1') are left out, so only
        ' uncollected tests are listed.
        If InProcess Then
            sSql &= " 
AND la_etc4 <> '1' "
        End If

        ' Sorting by la_barno first keeps all tests of one barcode on adjacent rows. The chartX
        ' check in the loop needs that to draw one checkbox per barcode.
        sSql &= "
GROUP BY la_barno, la_yscode, la_etc2, la_etc4, la_chamgo, la_username, la_chauto
ORDER BY la_barno ASC, la_bartype ASC, la_yscode ASC "

        RS = My_SELECT(myCon, sSql, WSREC.DBDir)

        If RS.Rows.Count = 0 Then
            Return False
        End If

        modColor = New CodeColorData(EKey.Ymd)

        Dim chk As New CheckBoxCellType
        Dim empty As New EmptyCellType

        With sprInList.ActiveSheet
            Dim row As Integer = -1
            Dim chartX = ""

            For Each RSRow As DataRow In RS.Rows
                ' chartKey reads the same la_key span the query matched to the visit Ymd. It is
                ' passed to GetChartCTAG.
                Dim chartKey = Mid$(Trim(RSRow("la_key") & ""), 21, 8)
                Dim ysMyung = ""

                BarNO = Trim(RSRow("la_barno") & "")
                YsCode = Trim(RSRow("la_yscode") & "")

                ' The name comes from GsSeek first. YsMyungSeek's lookup in yj is used only when
                ' GsSeek leaves it blank.
                GsSeek(YsCode, ysMyung, midCode)

                If Trim(ysMyung) = "" Then
                    ysMyung = YsMyungSeek(YsCode)
                End If

                ysMyung = GetStr(ysMyung, 0)

                WiTak = Trim(RSRow("la_etc2") & "")
                sType = Trim(RSRow("la_etc4") & "")
                Cha_Gubun = GetStr(Trim(RSRow("la_chamgo") & ""), 0)
                LuserName = Trim(RSRow("la_username") & "")
                sAuto = RSRow("la_chauto")

                row += 1
                .RowCount = row + 1

                ' chartX holds the barcode of the previous row. For barcodes A, A, B the rows get
                ' checkbox, empty, checkbox. SelectCheck, SetAllChecked_SprInList and BlWaitSave
                ' act only on checkbox rows, so each barcode is selected and queued once.
                If chartX <> BarNO Then
                    chk.Picture.False = My.Resources.검사중3
                    chk.Picture.True = My.Resources.검사완료3

                    .Cells(row, 0).CellType = chk
                    ' A barcode starts ticked when its first listed test already has la_etc4 '1'.
                    .Cells(row, 0).Value = (sType = "1")
                    .Cells(row, 1).Value = BarNO

                    chartX = BarNO
                Else
                    .Cells(row, 0).CellType = empty
                End If

                If Cha_Gubun = "" Then Cha_Gubun = GetChartCTAG(sAuto, chartKey)
                .Cells(row, 2).Value = YsCode
                .Cells(row, 3).Value = ysMyung
                .Cells(row, 4).Value = Cha_Gubun

                '----------------------------------------------------------------
                '2021.08.26 위탁 검사의뢰에서 위탁 및 위탁 색깔 표시
                '----------------------------------------------------------------
                If Trim(WiTak) = "1" Then
                    .Cells(row, 5).Value = "위탁"
                    ' Consigned tests get the label in column 5, and columns 1 to the last column
                    ' are shaded, including the barcode cell.
                    .Cells(row, 1, row, .ColumnCount - 1).BackColor = Color.FromArgb(227, 254, 201)
                Else
                    .Cells(row, 5).Value = ""
                End If

                .Cells(row, 6).Value = LuserName
                ' The chart auto key goes to the column keyed "chAuto", located by name rather
                ' than by position.
                .Cells(row, .Columns("chAuto").Index).Value = sAuto

                ' Only the code cell is coloured from CodeColorData, which is built from the visit
                ' Ymd.
                .Cells(row, 2).BackColor = modColor.GetColorFromCode(YsCode)

            Next
        End With

        RS = Nothing

        Return True

    End Function

    ''' <summary>
    ''' gubun is "1", "2" or "3" from the three options and stays "" if none is checked. Tab 0
    ''' reloads through ListLoad; tab 1 reloads through BlWaitLoad for the single selected date.
    ''' </summary>
    Private Sub ListRead()
        Dim selectedDate = Format(dtpTDBDate.Value, "yyyyMMdd")

        Dim gubun = ""
        If optIB.Checked Then
            gubun = "1"
        ElseIf optWe.Checked Then
            gubun = "2"
        ElseIf optAll.Checked Then
            gubun = "3"
        End If

        If sTabLabList.SelectedTabIndex = 0 Then
            ListLoad(selectedDate)
        ElseIf sTabLabList.SelectedTabIndex = 1 Then
            Dim jinchal As String
            '채혈 세팅 
            If chkSetting_부서별채혈설정.Checked AndAlso (LUsrR.Bu = "03" AndAlso Val(LUsrR.Jinchal) > 0) Then
                jinchal = LUsrR.Jinchal
            Else
                jinchal = ""
            End If

            Dim wardx = Trim(cmbWard.SelectedValue)
            ' An empty ward selection passes Nothing, so no ward filter is applied.
            Dim wards As List(Of String) = If(wardx = "", Nothing, CodeUtility.getWards(wardx))

            BlWaitLoad(gubun, selectedDate, selectedDate, sprLabReceipt, True, 0, "", False, False, 1, jinchal, wards)
        End If

    End Sub

    ''' <summary>
    ''' Every row whose 차트번호 equals svChart gets added to the selection. Each match also moves the
    ''' active cell, so the last match ends up active.
    ''' </summary>
    Private Sub SetActiveCell_Chart(ByVal SheetName As String, ByVal svChart As String)
        Dim row As Integer
        Dim row_Chart As String

        With sprLabReceipt.Sheets(SheetName)
            For row = 0 To .RowCount - 1

                row_Chart = Trim(.Cells(row, .Columns("차트번호").Index).Value)
                If svChart = row_Chart Then
                    .SetActiveCell(row, 0)
                    .AddSelection(row, 0, 1, .ColumnCount)
                End If

            Next row

        End With

    End Sub

    ''' <summary>
    ''' Only checkbox rows, the first row of each barcode, are switched; rows drawn with the empty
    ''' cell type are skipped.
    ''' </summary>
    Private Sub SelectCheck(ByVal InCheck As Boolean)
        Dim row As Integer

        With sprInList.Sheets(0)
            For row = 0 To .RowCount - 1
                If .Cells(row, 0).CellType.ToString = "CheckBoxCellType" Then
                    If InCheck Then
                        If .Cells(row, 0).Value = False Then
                            .Cells(row, 0).Value = True
                        End If
                    Else
                        If .Cells(row, 0).Value = True Then
                            .Cells(row, 0).Value = False
                        End If
                    End If
                End If
            Next row
        End With

    End Sub

    ''' <summary>
    ''' The barcode's blwait row is marked first. Then one eqwait row is added per equipment number
    ''' found in the barcode's live la rows. Each step that fails is logged and ends the method, and
    ''' statements already run stay applied. The Eltime argument is overwritten in the loop with the
    ''' current time.
    ''' </summary>
    Private Sub SendToEquipment(ByVal LKey As modEMRLab.GdKey, ByVal laTbl As String, ByVal BarNO As String, ByVal LaKey As String, ByVal Elymd As String, ByVal Eltime As String)
        Dim sSql As String = ""
        Dim sSql1 As String = ""

        Dim RS As DataTable = Nothing
        Dim RS1 As DataTable = Nothing

        Dim LockerNo As Integer
        Dim SampleType As String
        Dim MidCode As String

        Try

            'bl  검사끝난후 액셀결과오는 상태 체크
            sSql = " UPDATE blwait SET "
            ' bw_end '1' removes the barcode from EqListAdd, which reads only bw_end below '1'.
            ' The flag is set before any eqwait insert, so a barcode whose insert later fails is
            ' not picked up again by EqListAdd.
            sSql = sSql & " bw_end = '1' "
            sSql = sSql & " WHERE bw_ymd = '" & LKey.Ymd & "' "
            sSql = sSql & " AND bw_barno = '" + BarNO + "' "
            sSql = sSql & " AND bw_gdauto = " & LKey.gdAuto & " "
            My_EXECUTE(myCon, sSql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sSql, True)
            Exit Sub
        End Try

        Try
            ' DISTINCT works on the whole row, so a barcode whose tests use equipment 3 and 5
            ' yields two rows and two eqwait entries. Rows with no equipment number above 0 are
            ' never sent.
            sSql1 = " SELECT DISTINCT la_barno, la_equipno, la_sampletype, la_midcode FROM " & laTbl & " "
            sSql1 = sSql1 & " WHERE la_gdauto = " & LKey.gdAuto & " "
            sSql1 = sSql1 & " AND la_barno = '" & BarNO + "' "

            sSql1 &= " AND la_equipno > 0 "
            sSql1 &= " AND la_dc <> '1' "
            sSql1 = sSql1 & " ORDER BY la_equipno ASC "

            RS = My_SELECT(myCon, sSql1, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sSql1, True)
            Exit Sub
        End Try

        If RS.Rows.Count > 0 Then
            For Each rsRow As DataRow In RS.Rows
                LockerNo = rsRow("la_equipno")
                SampleType = Trim(rsRow("la_sampletype") & "")
                MidCode = Trim(rsRow("la_midcode") & "")
                ' Each eqwait row gets the clock time at the moment its row is processed.
                Eltime = Format(Date.Now, "HHmmss")

                Try
                    sSql1 = " SELECT * FROM eqwait "
                    sSql1 = sSql1 & " WHERE ew_ymd = '" & LKey.Ymd & "' "
                    sSql1 = sSql1 & " AND ew_equipno = " & LockerNo & " "
                    sSql1 = sSql1 & " AND ew_barno = '" + BarNO + "' "
                    sSql1 = sSql1 & " AND ew_gdauto = " & LKey.gdAuto & " "
                    RS1 = My_SELECT(myCon, sSql1, WSREC.DBDir)
                Catch ex As Exception
                    ErrLog2(sSql1, True)
                    Exit Sub
                End Try

                ' The existence check covers date, equipment, barcode and visit, so sending the
                ' same barcode again adds no duplicate eqwait row. If DISTINCT returns two rows
                ' for one equipment with different sample type or mid code, only the first is
                ' inserted.
                If RS1.Rows.Count = 0 Then
                    Try
                        sSql = " REPLACE INTO eqwait VALUES ( "
                        ' VALUES has no column list, so the order of these values must follow the
                        ' eqwait table's column order exactly.
                        sSql = sSql & " '" & LKey.Ymd & "', " & LockerNo & ", '" + SqlText(BarNO) + "', " & LKey.gdAuto & ", '" & SqlText(SampleType) & "', "
                        sSql = sSql & " '" & SqlText(MidCode) & "', '" & SqlText(LaKey) & "', ' ', '" & Elymd & "', '" & Eltime & "', "
                        sSql = sSql & " ' ', ' ', ' ', ' ', '0', '0', '" & SqlText(LKey.Suname) & "', "
                        sSql = sSql & " '" & SqlText(LKey.Sex) & "', '" & SqlText(LKey.Nai) & "', ' ', ' ', ' ', ' ', ' ', ' ' ) "
                        My_EXECUTE(myCon, sSql, WSREC.DBDir)
                    Catch ex As Exception
                        ErrLog2(sSql, True)
                        Exit Sub
                    End Try
                End If

                RS1 = Nothing

            Next rsRow
        End If

        RS = Nothing

    End Sub

    ''' <summary>
    ''' Matching trims and upper-cases the cell text but only upper-cases seekCode. When nothing
    ''' matches the result is 0, the same as a match on the first row.
    ''' </summary>
    Private Function spreadRowSeek(ByVal nTab As Integer, ByVal nSheet As Integer, ByVal Col As Integer, ByVal seekCode As String) As Integer
        Dim row As Integer
        Dim nRow As Integer = 0

        With sprLabReceipt.Sheets(nSheet)
            For row = 0 To .RowCount - 1
                If UCase(Trim(.GetText(row, Col))) = UCase(seekCode) Then
                    nRow = row
                    Exit For
                End If
            Next row
        End With

        spreadRowSeek = nRow

    End Function

    ''' <summary>
    ''' Returns the first jk_kormyung for the code, or "" when the query fails or finds nothing.
    ''' </summary>
    Private Function YsMyungSeek(ByVal ysCode As String) As String
        Dim RS As DataTable = Nothing
        Dim sSql As String = ""

        Try
            sSql = " SELECT jk_kormyung FROM yj "
            sSql = sSql & " WHERE ys_code = '" & ysCode & "' "
            RS = My_SELECT(myCon, sSql, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(sSql, True)
            YsMyungSeek = ""
            Exit Function
        End Try

        If RS.Rows.Count = 0 Then
            YsMyungSeek = ""
        Else
            YsMyungSeek = Trim(RS.Rows(0)("jk_kormyung") & "")
        End If

        RS = Nothing
    End Function

    Private Sub cmdBarcode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBarcode.Click

        BarCodePrintOnly(False)

    End Sub

    ''' <summary>
    ''' Cancellation needs a selected visit, and it runs only when ShowCheckMsg returns "". The
    ''' screen is then cleared and the list reloaded.
    ''' </summary>
    Private Sub cmdBlCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBlCancel.Click

        If Trim(gKey.Chart) = "" Then
            Msg("취소할 대기자를 선택하시고 작업하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If PStatusData.ShowCheckMsg(LUsrR, gKey.Saup, gKey.Chart, gKey.Weibgu, gKey.Ymd) = "" Then

            BlWaitCancel(gKey)
            BlClear()
            ListRead()

        End If

    End Sub

    ''' <summary>
    ''' The screen is cleared and reloaded only when EqSend reports that collection was saved.
    ''' </summary>
    Private Sub cmdEqSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEqSend.Click

        If EqSend(False) Then
            BlClear()
            ListRead()
            Msg("검체접수가 완료되었습니다.!!", MessageBoxButtons.OK, 1, "")
        End If

    End Sub

    Private Sub 일괄채혈완료_Click(sender As Object, e As EventArgs) Handles tsmi일괄채혈완료.Click
        '일괄 혈액 틍록
        일괄채혈()
    End Sub

    ''' <summary>
    ''' Checks run in order: barcode-only mode, insert permission, specimen check, tab, list
    ''' contents, selected visit, collector. Only a pass through all of them saves barcodes and the
    ''' blwait queue and returns True. The barcode-only path prints and returns False, so callers
    ''' count it as not done.
    ''' </summary>
    Private Function EqSend(Optional ByVal batchCall As Boolean = False) As Boolean
        '166, 내시경  환자 해당 관련하여 바코드 출력만
        If onlyBarCodePrint Then
            바코드출력(True)

            Return False
        End If

        If Trim(LUsrR.aInsert) <> "1" Then
            Msg(LUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If


        '------------------------------------------------------------------------------------------------------
        '(2018.02.26) 위탁검사혈액은 채혈시,  검체접수시 검체체크 팝업 요구 생기면서 체크 로직 추가 
        '------------------------------------------------------------------------------------------------------
        If BaseListR.채혈시검체크 Then
            '채혈시 유효기간 및 검체체크 
            If PStatusData.ShowCheckMsg(LUsrR, gKey.Saup, gKey.Chart, gKey.Weibgu, gKey.Ymd) <> "" Then Exit Function
        End If

        If sTabLabList.SelectedTabIndex <> 0 Then
            Msg("채혈대기 상태에서만 검체접수 할 수 있습니다.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        ' batchCall silences only this empty-list message; the other checks still show their
        ' messages during a batch run.
        If sprInList.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then
            If Not batchCall Then
                Msg("채혈할 대기자를 선택하시고 작업하세요.!!", MessageBoxButtons.OK, 1, "")
            End If
            Return False
        End If

        If Trim(gKey.Chart) = "" Then
            Msg("채혈할 대기자를 선택하시고 작업하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        End If

        Dim sBloder = Trim(cmbBlooder.Text)

        If Trim(sBloder) = "" Then
            Msg("채혈담당을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Return False
        Else
            ' The la rows are refreshed before BarCodeSave and BlWaitSave. BlWaitSave then queues
            ' the barcodes ticked in sprInList.
            labOrderSeek(gKey, $"ch{Microsoft.VisualBasic.Left(gKey.Ymd, 6)}", $"la{Microsoft.VisualBasic.Left(gKey.Ymd, 6)}", False)

            BarCodeSave(gKey)
            BlWaitSave(gKey, sBloder)
            Return True
        End If


    End Function

    ''' <summary>
    ''' Keys are gathered first from the rows ticked in column "C". Then each visit in turn is made
    ''' gKey, loaded, fully ticked and passed to EqSend. EqSend reads gKey, so gKey has to be
    ''' assigned before each call. Any visit that returns False turns the final message into the
    ''' partial one.
    ''' </summary>
    Private Sub 일괄채혈()
        With sprLabReceipt_채혈대기
            Dim keys = New List(Of modEMRLab.GdKey)
            For row As Integer = 0 To .RowCount - 1
                If Not .Cells(row, .Columns("C").Index).Value Then
                    Continue For
                End If

                Dim gd_key = New modEMRLab.GdKey
                If modEMRLab.selectedGdKey(sprLabReceipt, row, gd_key, 0) Then
                    keys.Add(gd_key)
                End If
            Next

            If keys.Count = 0 Then
                Msg("일괄 채혈할 환자를 선택하세요.", MessageBoxButtons.OK, 1, "")
                Return
            End If

            Dim barX = New CsProgressBarXController(ProgressIndicator)
            barX.Visible(True)
            Dim allDone As Boolean = True

            For Each key In keys
                gKey = key

                barX.SetValue(keys.Count)
                barX.SetText($"{barX.per}%")

                ' LaCall is expected to redraw sprInList for the current gKey, so the checkboxes
                ' ticked next belong to this visit.
                LaCall(0, True)

                SetAllChecked_SprInList()

                If Not EqSend(True) Then allDone = False
            Next

            BlClear()
            ListRead()

            If allDone Then
                Msg("일괄 채혈처리되었습니다.", MessageBoxButtons.OK, 1, "")
            Else
                Msg("일부 환자는 채혈처리되지 않았습니다.", MessageBoxButtons.OK, 1, "")
            End If
            barX.Visible(False)

        End With
    End Sub

    Private Sub SetAllChecked_SprInList()
        With sprInList_Sheet1
            For Row As Integer = 0 To .RowCount - 1
                ' Only rows whose first cell is a checkbox are ticked, which selects every barcode
                ' of the visit.
                If TypeOf .Cells(Row, 0).CellType Is CheckBoxCellType Then
                    .Cells(Row, 0).Value = True
                End If
            Next
        End With
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Print needs print permission, a non-empty test list and a selected visit. Unlike EqSend, it
    ''' goes ahead even when no collector is chosen.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim ChauTbl As String
        Dim LaTblx As String

        If Trim(LUsrR.aPrint) <> "1" Then
            Msg(LUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If sprInList.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then
            Msg("채혈할 대기자를 선택하시고 작업하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Trim(gKey.Chart) = "" Then
            Msg("채혈할 대기자를 선택하시고 작업하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim sBloder = Trim(cmbBlooder.Text)

        ChauTbl = "ch" & Microsoft.VisualBasic.Left(gKey.Ymd, 6)
        LaTblx = "la" & Microsoft.VisualBasic.Left(gKey.Ymd, 6)


        bloodPrint(gKey, ChauTbl, LaTblx, sBloder)

    End Sub

    Private Sub dtpTDBDate_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpTDBDate.ValueChanged

        ' YmdPicker is the collection date that BlWaitSave reads, so it is realigned with the list
        ' date each time the list date changes.
        YmdPicker.Value = dtpTDBDate.Value
        Makecal_Dic(sprCal.Sheets(0), dtpTDBDate.Value)
        ListRead()

    End Sub

    Private Sub optAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optAll.CheckedChanged, optWe.CheckedChanged, optIB.CheckedChanged

        ' Each option change also raises the event for the option being unchecked. Acting only on
        ' the newly checked sender keeps the list from loading twice.
        If sTabChk = False Then Exit Sub

        If CType(sender, DevComponents.DotNetBar.Controls.CheckBoxX).Checked Then
            With sprLabReceipt.ActiveSheet
                Dim 병실병동 = If(sTabLabList.SelectedTabIndex = 0, "병실", "병동")

                ' The room column is named 병실 on tab 0 and 병동 on other tabs. It is hidden while
                ' optWe is checked.
                .Columns(병실병동).Visible = Not optWe.Checked

                ListRead()
            End With
        End If
    End Sub

    Private Sub SprCal_CellDoubleClick(ByVal sender As Object, ByVal e As CellClickEventArgs) Handles sprCal.CellDoubleClick

        Dim col As Integer

        ' An even column moves to the next odd column, where the date Tag is kept: column 2
        ' becomes 3, and column 3 stays 3.
        col = IIf(e.Column Mod 2 = 0, e.Column + 1, e.Column)

        With sprCal.Sheets(0)
            e.Cancel = True
            .SetActiveCell(.ActiveRowIndex, col)
        End With

        With sprCal.Sheets(0)
            If TypeOf .Cells(.ActiveRowIndex, col).Tag Is Date Then
                BlClear()
                ' Setting dtpTDBDate raises its ValueChanged handler, which rebuilds the calendar
                ' and reloads the list.
                dtpTDBDate.Value = .Cells(.ActiveRowIndex, col).Tag
            End If
        End With

    End Sub

    Private Sub sprInList_CellClick(ByVal sender As Object, ByVal e As CellClickEventArgs) Handles sprInList.CellClick

        ' On tab 0 the selection menu is shown. On other tabs the cancel menu appears only over a
        ' checkbox row, and 채혈취소 is enabled only when that row is ticked.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            If sTabLabList.SelectedTabIndex = 0 Then
                MenuBar.SetContextMenuEx(sprInList, 채혈선택)
            Else

                With sprInList.Sheets(sprInList.ActiveSheetIndex)

                    If .Cells(e.Row, 0).CellType.ToString = "CheckBoxCellType" Then
                        If .Cells(e.Row, 0).Value = True Then 채혈취소.Enabled = True Else 채혈취소.Enabled = False

                        MenuBar.SetContextMenuEx(sprInList, 채혈취소업무)
                    End If

                End With

            End If

        End If

    End Sub
End Class
