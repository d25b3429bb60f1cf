' Event handlers and lookup helpers for the FrmEMRJusa form. They react to clicks on two spread
' grids, search dialogs and toolbar buttons. The handlers share form state: ListGdData holds the
' selected patient records, FormLoadChk gates handlers while combos are being refilled, and Batch
' chooses between chQuery and DataLoad. Opening sheet 1 of sprOrder fills it with prescription
' history in pages of five earlier dates. The "more" button at the bottom of that sheet carries
' the date where the next page starts. Database lookups build SQL text and read it through
' My_SELECT on myCon.
Imports ComPublic
Imports cspCalculateStructure
Imports cspControls.Classes
Imports cspDrawPrint.cspPdfPrint
Imports cspModels
Imports cspModCommon
Imports cspModComRecord
Imports cspModComSpread
Imports cspRefInterface
Imports cspVarSetup
Imports DevExpress.CodeParser
Imports DevExpress.Utils
Imports DevComponents.DotNetBar
Imports DevComponents.Editors.DateTimeAdv
Imports System.Collections.Concurrent
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType


Partial Public Class FrmEMRJusa
    Inherits DevComponents.DotNetBar.OfficeForm


    ''' <summary>
    ''' Fills gdpR.sYmd and gdpR.eYmd from the newest row of table it for this chart whose it_ibymd
    ''' is on or before Ymd. Dates are yyyyMMdd strings, so text order matches date order. For
    ''' example, with starts 20240101 and 20240301 and Ymd 20240215, only 20240101 qualifies and is
    ''' taken. When no row matches, both fields are set to empty strings.
    ''' </summary>
    Private Sub itReadPGuide(ByVal Chart As String, ByVal Ymd As String, ByRef gdpR As modEMRYakGuk.gdPrtRecord)
        ''기간별복약지도 관리에서
        ''처방시작일자 기준으로 해당 기간에 최근 시작일지를 구한다.
        Dim iSQL As String
        Dim dt As DataTable
        iSQL = "SELECT it_ibymd, it_teymd FROM it "
        ' Backslashes are doubled before quotes are doubled, so each character of the value stays
        ' inside the quoted literal; the same escaping is used in every query in this file.
        iSQL = iSQL & " WHERE it_chart = '" & Replace(Replace(Chart, "\", "\\"), "'", "''") & "' "
        iSQL = iSQL & " AND it_ibymd <='" & Replace(Replace(Ymd, "\", "\\"), "'", "''") & "' "
        iSQL = iSQL & " ORDER BY it_ibymd DESC "
        dt = My_SELECT(myCon, iSQL, WSREC.DBDir)
        ' Only row 0 is read, and it is the latest start date because of the DESC order.
        If dt.Rows.Count > 0 Then
            gdpR.sYmd = Trim(dt.Rows(0)("it_ibymd") & "")
            gdpR.eYmd = Trim(dt.Rows(0)("it_teymd") & "")
        Else
            gdpR.sYmd = ""
            gdpR.eYmd = ""
        End If
        dt = Nothing
    End Sub

    ''' <summary>
    ''' Returns jk_ycode from the jk row with the latest jk_ymd on or before Ymd for this ys code,
    ''' and passes ys_yakgu back through the ByRef Yakgu. When nothing matches, both the return
    ''' value and Yakgu are empty strings, so callers can test for "" instead of Nothing.
    ''' </summary>
    Public Function YCodeSearch(ByVal ysCode As String, ByVal Ymd As String, Optional ByRef Yakgu As String = "") As String
        Dim iSql As String
        Dim Dt As DataTable
        Dim YCode As String

        iSql = " SELECT jk_ycode, ys_yakgu FROM ys, jk "
        iSql = iSql & " WHERE ys_code = jk_code "
        iSql = iSql & " AND ys_code = '" & Replace(Replace(ysCode, "\", "\\"), "'", "''") & "'"
        iSql = iSql & " And jk_ymd <= '" & Replace(Replace(Ymd, "\", "\\"), "'", "''") & "' "
        ' LIMIT 1 with DESC keeps only the row in effect on Ymd when several jk dates exist for
        ' the code.
        iSql = iSql & " ORDER BY jk_ymd DESC LIMIT 1 "
        Dt = My_SELECT(myCon, iSql, WSREC.DBDir)

        If Dt.Rows.Count = 0 Then
            YCode = ""
            Yakgu = ""
        Else
            YCode = Trim(Dt.Rows(0)("jk_ycode") & "")
            Yakgu = Trim(Dt.Rows(0)("ys_yakgu") & "")
        End If
        Dt = Nothing

        Return YCode
    End Function

    ''' <summary>
    ''' AllCheckSeek runs on sheet 0 for every click, before the sheet, header or row-count checks
    ''' below.
    ''' </summary>
    Private Sub sprOrder_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprOrder.CellClick

        AllCheckSeek(sprOrder.Sheets(0), e, 1)


        With sprOrder
            If .ActiveSheetIndex = 0 Then
                With .Sheets(0)
                    If .RowCount = 0 Then Exit Sub
                    If e.ColumnHeader Then Exit Sub
                    If e.Button = MouseButtons.Right Then
                        ' The clicked cell is made active first so the context menu acts on the
                        ' row under the mouse.
                        .SetActiveCell(e.Row, e.Column)
                        ' The data-send menu item is shown only while Ctrl, Alt and Shift are all
                        ' held during the right click. Otherwise it is hidden on each right click.
                        If My.Computer.Keyboard.CtrlKeyDown And My.Computer.Keyboard.AltKeyDown And My.Computer.Keyboard.ShiftKeyDown Then
                            조제보고에데이터전송.Visible = True
                        Else
                            조제보고에데이터전송.Visible = False
                        End If
                        ctmsOrder.Show(Cursor.Position)
                    ElseIf e.Button = MouseButtons.Left Then
                        If TypeOf .Cells(e.Row, 0).Tag Is String Then
                            Dim itmp As String
                            itmp = Trim(CType(.Cells(e.Row, 0).Tag, String))
                            ' Rows whose column-0 tag starts with "그룹" are group rows. For those
                            ' rows, the tag in column 1 acts as a toggle flag.
                            If Strings.Left(itmp, 2) = "그룹" Then
                                Dim Pos As Integer
                                Dim Seqno As Integer
                                Dim sPos As String
                                Dim chk As String
                                Dim smu As String
                                sPos = Mid(itmp, 3, 8)
                                chk = Trim(CType(.Cells(e.Row, 1).Tag, String))
                                Dim isave As EnabledAction(Of Boolean)

                                isave = Sub(check As Boolean)
                                        End Sub

                                ' An empty tag becomes "1" and "1" becomes empty, so repeated left
                                ' clicks flip the group row between the two states.
                                If chk = "" Then
                                    isave(True)
                                    .Cells(e.Row, 1).Tag = "1"
                                Else
                                    isave(False)
                                    .Cells(e.Row, 1).Tag = ""
                                End If

                            End If
                        End If
                    End If

                End With
            End If
        End With
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        chQuery()
    End Sub

    ''' <summary>
    ''' A right click on a column header sorts by that column and opens SprSearchShow. A right click
    ''' on a cell may show the barcode menu. Any other click goes to AllCheckSeek with column 0.
    ''' </summary>
    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        With sprList
            '20231121 우클릭메뉴 추가
            If e.Button = MouseButtons.Right Then
                If e.ColumnHeader = True Then
                    '20231121 차트순,수납순,환자순,시간순 우측클릭시 정렬되도록 변경
                    With .ActiveSheet
                        ' Column 0 is never sorted, but SprSearchShow is still called for it with
                        ' that header's caption.
                        If e.Column > 0 Then
                            .SortRows(e.Column, True, False)
                        End If
                        SprSearchShow(sprList, sprList.ActiveSheetIndex, e.Column, .ColumnHeader.Cells(0, e.Column).Value)
                    End With
                Else
                    With .ActiveSheet

                        SetActiveCell_RClick(sender, e)

                        ' The barcode menu depends on the first character of WSREC.Setup225 being
                        ' "Y". The row must also have a chart number and be either "외래" in the
                        ' 수납여부 column or on a form whose WardCode is "2".
                        If Mid(WSREC.Setup225, 1, 1) = "Y" Then
                            Dim chart = Trim(.Cells(e.Row, .Columns("차트번호").Index).Value & "")
                            Dim Suname = Trim(.Cells(e.Row, .Columns("수납여부").Index).Value & "")
                            If chart <> "" And (Suname = "외래" Or WardCode = "2") Then
                                ctmsbarcode.Show(Cursor.Position)
                            End If
                        End If
                    End With
                End If
            Else
                AllCheckSeek(.ActiveSheet, e, 0)
            End If
        End With
    End Sub


    ''' <summary>
    ''' History is loaded only after the form is loaded and only when exactly one record is
    ''' selected. The sheet is emptied first so ChHisQuery appends to a clean sheet.
    ''' </summary>
    Private Sub sprOrder_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprOrder.ActiveSheetChanged
        If FormLoadChk = False Then
        Else
            With sprOrder
                If .ActiveSheetIndex = 1 Then
                    If ListGdData.Count = 1 Then
                        .Sheets(1).RowCount = 0
                        ChHisQuery(ListGdData(0))
                    End If
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Appends to sprOrder sheet 1 up to five earlier visit dates of gdR's chart and Yuhyung. Each
    ''' date gets a blue header row and then its orders. Only dates strictly before Ymd are read,
    ''' with Ymd defaulting to DateYmdInput. Passing the date stored on the "more" button therefore
    ''' continues from where the last page ended.
    ''' </summary>
    Private Sub ChHisQuery(ByVal gdR As modComRecord.gdRecord, Optional ByVal Ymd As String = "")
        Dim iSQL As String
        Dim dt As DataTable
        Dim dt2 As DataTable
        Dim dtloop As Integer
        Dim dt2Row As Integer
        Dim pYmd As String

        If Ymd = "" Then
            Ymd = Format(DateYmdInput.Value, "yyyyMMdd")
        End If

        ''해당 환자가 입력하거나 입력업무권한
        ''gd02에 자료가 있는 날자순으로 5개를 구한다.
        iSQL = " SELECT gd_ymd FROM gd02 "
        iSQL = iSQL & " WHERE gd_chk = '1' "
        iSQL = iSQL & " AND gd_chart = '" & Replace(Replace(gdR.Chart, "\", "\\"), "'", "''") & "' "
        iSQL = iSQL & " AND gd_yuhyung = '" & Replace(Replace(gdR.Yuhyung, "\", "\\"), "'", "''") & "' "

        ' Unless btnAll is checked, gd_weibgu is limited to "2" when btnWe is checked and to "1"
        ' otherwise.
        If btnAll.Checked = False Then
            iSQL = iSQL & " AND gd_weibgu = '" & CType(IIf(btnWe.Checked, "2", "1"), String) & "' "
        End If

        iSQL = iSQL & " AND gd_ymd <'" & Replace(Replace(Ymd, "\", "\\"), "'", "''") & "' "

        ' cls열람.MakeQuery appends a further condition on gd_ymd for the current user jUsrR and
        ' this chart.
        iSQL = iSQL & cls열람.MakeQuery("gd_ymd", jUsrR, gdR.Chart, gdR.Weibgu)
        iSQL = iSQL & " ORDER BY gd_ymd DESC LIMIT 5 "

        dt = My_SELECT(myCon, iSQL, WSREC.DBDir)

        ' The message also appears when the "more" button is pressed and no earlier dates remain.
        If dt.Rows.Count = 0 Then
            Msg("데이터가 존재하지 않습니다.", MessageBoxButtons.OK, 1, "")
            dt = Nothing
            Exit Sub
        End If

        For dtloop = 0 To dt.Rows.Count - 1
            ' Val drops any text after the digits, then the mask adds dashes: "20240215" becomes
            ' 2024-02-15. IsDate then skips values that are not real dates.
            pYmd = Format(Val(dt.Rows(dtloop)(0) & ""), "0000-00-00")
            If IsDate(pYmd) Then
                iSQL = chQuerySql(gdR, pYmd, pYmd, "")

                If Trim(iSQL) <> "" Then
                    dt2 = My_SELECT(myCon, iSQL, WSREC.DBDir)

                    If dt2.Rows.Count > 0 Then
                        With sprOrder.Sheets(1)
                            ' New rows always go after the last row holding data, so each date
                            ' block follows the previous one.
                            dt2Row = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                            .RowCount = dt2Row + 1
                            .Cells(dt2Row, 0).Value = Format(Val(dt2.Rows(0)("ch_ymd")), "0000년 00월 00일")
                            .Cells(dt2Row, 0).Font = New Font("돋움", 11, FontStyle.Bold)
                            .Cells(dt2Row, 0).ForeColor = Color.Blue
                            .Cells(dt2Row, 0).HorizontalAlignment = CellHorizontalAlignment.Center
                            ' The date header spans from column 0 across ColumnCount - 1 columns.
                            .AddSpanCell(dt2Row, 0, 1, .ColumnCount - 1)
                            Dim YaName As New List(Of String)
                            YaName.Add(gdR.Chart)
                            chDisplay(sprOrder, 1, dt2, False, False, False, False, "01", True, Nothing, False)

                            ' The button row is added at the fifth date only, and its tag keeps
                            ' that date. As a result, the button also appears when exactly five
                            ' dates exist, and pressing it then shows the no-data message.
                            If dtloop = 4 Then
                                dt2Row = .GetLastNonEmptyRow(NonEmptyItemFlag.Data) + 1
                                .RowCount = dt2Row + 1
                                Dim bt As New ButtonCellType
                                bt.Text = "↓↓↓  더 보기  ↓↓↓"
                                .Cells(dt2Row, 0).CellType = bt
                                .Cells(dt2Row, 0).Tag = Trim(dt2.Rows(0)("ch_ymd") & "")
                                .AddSpanCell(dt2Row, 0, 1, 15)
                            End If
                        End With
                    End If
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Acts only on sheet 1 with exactly one selected record, and only for a button cell in the
    ''' last row. The button row is removed before ChHisQuery appends the next five dates after it.
    ''' </summary>
    Private Sub sprOrder_Sheets1_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprOrder.ButtonClicked
        If sprOrder.ActiveSheetIndex <> 1 Then Exit Sub
        If ListGdData.Count <> 1 Then Exit Sub

        Dim Ymd As String = ""

        With sprOrder.Sheets(1)
            If e.Row = .RowCount - 1 Then
                If TypeOf (.Cells(e.Row, e.Column).CellType) Is ButtonCellType Then
                    Ymd = CType(.Cells(e.Row, e.Column).Tag, String)
                End If
            End If
            If Ymd <> "" Then
                .RowCount -= 1
                ChHisQuery(ListGdData(0), Ymd)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Opens frmGdSearch over gd02 entries for the date in DateYmdInput. If a chart was chosen, its
    ''' record is copied into a new gdRecord and appended to ListGdData without clearing it. sprList
    ''' then switches to sheet 1 before DataLoad runs, followed by the viewer and popup for that
    ''' chart and date.
    ''' </summary>
    Private Sub sTabRecordSearch_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        Dim frm As New frmGdSearch
        Dim pYmd As String
        Dim gdR As modComRecord.gdRecord

        pYmd = Format(DateYmdInput.Value, "yyyyMMdd")

        With frm
            If .ListLoad("gd02", "02", pYmd, True) Then
                .ShowDialog()
                If Trim(.Gd.Chart) <> "" Then
                    gdR = New modComRecord.gdRecord
                    gdR.Chart = .Gd.Chart
                    gdR.Saup = .Gd.Saup
                    gdR.Weibgu = .Gd.Weibgu
                    gdR.Yuhyung = .Gd.Yuhyung
                    gdR.Ymd = .Gd.Ymd
                    gdR.sebuGubun = .Gd.SebuGubun
                    gdR.Suname = .Gd.Suname
                    gdR.Sex = .Gd.Sex
                    gdR.Nai = .Gd.Nai
                    gdR.Jinchal = .Gd.Jinchal

                    If Trim(gdR.Chart) = "" Then
                        Init()
                        Exit Sub
                    Else
                        ' Clicking btnWe or btnIb makes the outpatient/inpatient buttons match the
                        ' chosen record's Weibgu before data is loaded.
                        If gdR.Weibgu = "2" Then
                            btnWe.PerformClick()
                        ElseIf gdR.Weibgu = "1" Then
                            btnIb.PerformClick()
                        End If
                    End If

                    ListGdData.Add(gdR)
                    sprList.ActiveSheetIndex = 1
                    sprList.Sheets(1).SetActiveCell(0, 0)
                    ' Batch is set to False so later filter clicks reload through DataLoad for the
                    ' chosen record instead of chQuery.
                    Batch = False
                    DataLoad()

                    Call cls열람.EMRViewerLoad(jUsrR, gdR.Chart, Nothing, True, Nothing, gdR.Ymd, Nothing, gdR.Weibgu)
                    PopUp_WjBunryu(gdR.Chart, gdR.Ymd)
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same flow as btnOk, but the search list is loaded with False. ListGdData is cleared first,
    ''' so it ends up holding only the chosen record, and sprList uses sheet 0. An empty chart
    ''' resets the form through Init, and an empty search list shows a message instead.
    ''' </summary>
    Private Sub stabNRecordSearch_Click(sender As Object, e As EventArgs) Handles btnNot.Click
        Dim frm As New frmGdSearch
        Dim pYmd As String
        Dim gdR As modComRecord.gdRecord

        pYmd = Format(DateYmdInput.Value, "yyyyMMdd")

        With frm
            If .ListLoad("gd02", "02", pYmd, False) Then
                .ShowDialog()
                .Gd.Gubun = "02"

                gdR = New modComRecord.gdRecord
                gdR.Chart = .Gd.Chart
                gdR.Saup = .Gd.Saup
                gdR.Weibgu = .Gd.Weibgu
                gdR.Yuhyung = .Gd.Yuhyung
                gdR.Ymd = .Gd.Ymd
                gdR.sebuGubun = .Gd.SebuGubun
                gdR.Suname = .Gd.Suname
                gdR.Sex = .Gd.Sex
                gdR.Nai = .Gd.Nai
                gdR.Jinchal = .Gd.Jinchal

                ListGdData.Clear()
                If Trim(gdR.Chart) = "" Then
                    Init()
                    Exit Sub
                Else
                    If gdR.Weibgu = "2" Then
                        btnWe.PerformClick()
                    ElseIf gdR.Weibgu = "1" Then
                        btnIb.PerformClick()
                    End If
                End If

                ListGdData.Add(gdR)
                sprList.ActiveSheetIndex = 0
                sprList.Sheets(0).SetActiveCell(0, 0)
                Batch = False
                DataLoad()

                Call cls열람.EMRViewerLoad(jUsrR, gdR.Chart, Nothing, True, Nothing, gdR.Ymd, Nothing, gdR.Weibgu)
                PopUp_WjBunryu(gdR.Chart, gdR.Ymd)
            Else
                Msg("자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                Exit Sub

            End If
        End With


    End Sub

    ''' <summary>
    ''' Shared by both date inputs; sender tells which control to set to the current date and time.
    ''' </summary>
    Private Sub dti_ButtonCustomClick(sender As Object, e As EventArgs) Handles dtiEymd.ButtonCustomClick, DateYmdInput.ButtonCustomClick
        '' 달력 버튼
        CType(sender, DateTimeInput).Value = DateTime.Now
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' FormLoadChk is held False while JinComboset refills cmbJin. Meanwhile, handlers in this file
    ''' that test FormLoadChk skip their work; it is restored to True afterwards.
    ''' </summary>
    Private Sub cmbJin_Enter(sender As Object, e As EventArgs) Handles cmbJin.Enter
        FormLoadChk = False
        JinComboset(cmbJin, Format(DateYmdInput.Value, "yyyyMMdd"), False)
        FormLoadChk = True
    End Sub

    Private Sub stabiGae_Click(sender As Object, e As EventArgs) Handles btnGae.Click
        Dim frm As GallevelForm
        frm = New GallevelForm

        frm.Grid.Gubun = "02"
        frm.CurrentUser = jUsrR
        frm.Show()
    End Sub

    ''' <summary>
    ''' Enables or disables the next, save, print, print-setup and cancel buttons together.
    ''' </summary>
    Private Sub ButtonEnabled(ByVal bool As Boolean)
        btnNext.Enabled = bool
        btnSave.Enabled = bool
        btnPrint.Enabled = bool
        btnPrtset.Enabled = bool
        btnCancel.Enabled = bool
    End Sub

    Private Sub chkOrderDay_CheckedChanged(sender As Object, e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles chkOrderDay.CheckedChanged
        If FormLoadChk Then ListLoad()
    End Sub

    ''' <summary>
    ''' The cspBojo class is loaded by name at run time and called late-bound, so a misspelled
    ''' member fails only when the call runs.
    ''' </summary>
    Private Sub btnMsg_Click(sender As Object, e As EventArgs) Handles btnMsg.Click
        '2022-10-06 공통팝업창
        Dim obj = DllReflection("cspBojo.dll", "clsBojo")
        obj.clickmessageShow(True, jUsrR.ID)
    End Sub


    Private Sub btnForm_Click(sender As Object, e As EventArgs) Handles btnForm.Click
        Dim gdR = [get](ListGdData, 0)
        EmrFormContextMenuStrip1.Show(jUsrR, gdR.Saup, gdR.Chart, gdR.Ymd, gdR.Weibgu, gdR.Yuhyung, gdR.Jinchal, EMRSignAuto)
    End Sub

    Private Sub txtBatchCnt_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtBatchCnt.KeyPress
        CheckNum(e)
    End Sub

    Private Sub btnBatchCntSave_Click(sender As Object, e As EventArgs) Handles btnBatchCntSave.Click
        ' Val reads leading digits only: "12abc" gives 12, while "abc" gives 0 and is rejected. So
        ' is "40", since only 1 to 31 is accepted.
        Dim BatchCnt = CInt(Val(txtBatchCnt.Text))
        If BatchCnt > 31 Or BatchCnt < 1 Then
            ToastNotification.Show(pnlPrintOption_1, "일괄처리 검색일수는 1~31 사이값만 입력이 가능합니다.", eToastPosition.MiddleCenter)
            Exit Sub
        End If
        ' Batch count and print-date option go to user settings; the default Weibgu is stored as
        ' the checked index turned into a string.
        With New My.MySettings
            .Jusa_BatchCnt = BatchCnt
            .Jusa_UsePrintYmd = chkUsePrintYmd.Checked
            .Save()
        End With
        SettingUtils.JusaDefaultWeibgu = CStr(defaultWeibControl.CheckedIndex)
        ToastNotification.Show(pnlPrintOption_1, "저장되었습니다.", eToastPosition.MiddleCenter)
    End Sub


    Private Sub btnOrder_Click(sender As Object, e As EventArgs) Handles btnOrder.Click
        '2022-09-26 제증명발행 및 기록지수정발생 팝업 추가
        Dim obj = DllReflection("cspBojo.dll", "clsBojo")
        obj.OrderChangeInquiry(jUsrR)
    End Sub

    Private Sub sprList_TextTipFetch(sender As Object, e As FarPoint.Win.Spread.TextTipFetchEventArgs) Handles sprList.TextTipFetch
        ' Reads the active sheet. A tip appears only when the row tag is a gdRecord.
        With sprList.ActiveSheet
            If .RowCount = 0 Then Exit Sub
            If TypeOf .Cells(e.Row, 0).Tag Is gdRecord Then
                e.TipText = "차트번호: " + CType(.Cells(e.Row, 0).Tag, gdRecord).Chart
                e.ShowTip = True
            End If
        End With
    End Sub

    ''' <summary>
    ''' Opens FrmGallevelPrint for the first selected record. With no selection, every field except
    ''' Gubun "02" is empty.
    ''' </summary>
    Private Sub 지원실출력_Click(sender As Object, e As EventArgs) Handles 지원실출력.Click
        Dim frm = New FrmGallevelPrint
        Dim Gd = New GdStruct
        If ListGdData.Count > 0 Then
            Gd.Gubun = "02"
            Gd.Saup = ListGdData(0).Saup
            Gd.Weibgu = ListGdData(0).Weibgu
            Gd.Chart = ListGdData(0).Chart
            Gd.Ymd = ListGdData(0).Ymd
        Else
            Gd.Gubun = "02"
            Gd.Saup = ""
            Gd.Weibgu = ""
            Gd.Chart = ""
            Gd.Ymd = ""
        End If

        frm.tUsrR = jUsrR
        frm.Gd = Gd
        frm.Show()

    End Sub

    ''' <summary>
    ''' Shared by the four filter buttons. ListLoad rebuilds the list first, then Batch picks
    ''' chQuery for batch mode or DataLoad for the selected records.
    ''' </summary>
    Private Sub stabiAll_Click(sender As Object, e As EventArgs) Handles stabiAll.Click, stabiOrder.Click, stabiDC.Click, stabiAdd.Click
        '' DC, 처방, 변경, 추가처방 조건 검색
        '화면상에서 해당 구분에 해당하는 Chart list를작성하여 자료 검색후 처방 Setting
        ListLoad()
        If Batch Then
            chQuery()
        Else
            DataLoad()
        End If
    End Sub

End Class
