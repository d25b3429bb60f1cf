' Handles the events of the meal-serving form and prints patient labels from the sprFood grid.
' Most buttons first check the user's permission flags, then hand off to ListLoad, SaveTop,
' PrintSet or SaveExcel. The newEAT flag picks between two paths throughout: which count form
' opens, which print mode is used, and which label page handler runs. LabelSpool fills the shared
' LabelSetting (start row, layout, which name pass) and attaches newLabelPrint or LabelPrint to a
' PrintDocument. Each page handler walks the active sheet from LabelSetting.svRow and stores the
' next row there when a page fills, so the next PrintPage call resumes at that row.
Imports FarPoint.Win.Spread
Imports System.Drawing.Printing
Imports cspModComSpread.modComSpread
Imports miteNo.modEMRGallevel
Imports cspModCommon.modCommon

Partial Public Class FrmEMRBesik
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Opens the count window: FrmNewBesikCount wired to a BesikCountController when newEAT is set,
    ''' otherwise FrmBesikCount. When FormActing reports the named form as active, the method exits
    ''' without showing the instance it just created.
    ''' </summary>
    Private Sub btnNewCount_Click(sender As Object, e As EventArgs) Handles btnNewCount.Click
        Dim ChgFrmN As FrmNewBesikCount

        If newEAT = True Then
            ChgFrmN = New FrmNewBesikCount
            ' The controller is built around the new form before the form is shown.
            Dim countController As New miteNo.영양실.Controller.BesikCountController(ChgFrmN)

            If FormActing("FrmNewCount") = True Then
                ChgFrmN.WindowState = FormWindowState.Normal
                Exit Sub
            Else
                ChgFrmN.Show()
                ChgFrmN = Nothing
            End If
        Else
            Dim ChgFrm As New FrmBesikCount

            If FormActing("FrmCount") = True Then
                ChgFrm.WindowState = FormWindowState.Normal
                Exit Sub
            Else
                ChgFrm.Show()
                ChgFrm = Nothing
            End If
        End If

    End Sub

    ''' <summary>
    ''' Clearing the ward selection reloads the list with the same ListLoad(False) call as changing
    ''' it.
    ''' </summary>
    Private Sub cmbBs_Set_ButtonClearClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WardComboBox.Set_ButtonClearClick
        Call ListLoad(False)

    End Sub

    Private Sub cmbBs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles WardComboBox.Set_SelectedIndexChanged
        Call ListLoad(False)

    End Sub

    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click
        ' The print flag must be exactly "1" after trimming; blank or any other value stops the
        ' export and shows the no-permission message.
        If Trim(eUsrR.aPrint) <> "1" Then
            Msg(eUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The file name is built from the picked date as "yyyy년 MM월 dd일" plus the selected meal
        ' tab's caption.
        Call SaveExcel("배식명단(" & Format(DatePicker.Value, "yyyy년 MM월 dd일") & "_" & tabFood.SelectedTab.Text & ")", sprFood, True)

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()

    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        If Trim(eUsrR.aPrint) <> "1" Then
            Msg(eUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' The selected tab index picks the meal, and the second argument is the inverse of newEAT.
        If newEAT Then
            PrintSet(tabFood.SelectedTabIndex, False)
        Else
            PrintSet(tabFood.SelectedTabIndex, True)
        End If

    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        ' Saving needs the insert flag to be "1", in the same way printing needs aPrint.
        If Trim(eUsrR.aInsert) <> "1" Then
            Msg(eUsrR.Name & "님은 `입력`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Call SaveTop()

    End Sub

    Private Sub dtpYmd_PopupClose(sender As Object, e As EventArgs) Handles DatePicker.PopupClose
        Call ListLoad(False)

    End Sub
    Private Sub dtpYmd_ValueChanged(sender As Object, e As EventArgs) Handles DatePicker.ValueChanged
        ' ValueChanged can fire while the form is still initialising, so FormLoadChk holds back
        ' the reload until loading is done; PopupClose reloads without that check.
        If FormLoadChk = True Then
            Call ListLoad(False)
        End If

    End Sub

    Private Sub sprFood_CellClick(sender As Object, e As CellClickEventArgs) Handles sprFood.CellClick
        With sprFood.ActiveSheet
            If .RowCount >= 0 Then
                ' The active cell is moved to the clicked cell before any header handling, so
                ' right-click menus act on the clicked row.
                Call SetActiveCell_RClick(sprFood, e)

                If e.Button = MouseButtons.Left Then        '마우스 왼쪽
                    If e.ColumnHeader = True Then       '칼럼해더 클릭
                        ' Clicking the header of column 0 toggles every row's check box, and any
                        ' other header sorts by that column.
                        If e.Column = 0 Then
                            Call CheckAll_SpreadHeader(sprFood, e)
                        Else
                            Call SpreadSort(sprFood, e)
                        End If
                    End If
                End If
            End If
        End With

    End Sub

    Private Sub sprFoodAll_CellClick(sender As Object, e As CellClickEventArgs) Handles sprFoodAll.CellClick
        Call SetActiveCell_RClick(sprFoodAll, e)

    End Sub

    Private Sub sprFood_TextTipFetch(sender As Object, e As TextTipFetchEventArgs) Handles sprFood.TextTipFetch
        With sprFood.ActiveSheet
            ' The tips read the room, note and previous-diet columns of the besiklist sheets; the fd (구) sheets have none.
            If .RowCount = 0 Or Not newEAT Then Exit Sub
            Dim TT As String
            ' The tip is switched off first, so every early exit below leaves no tip shown.
            e.ShowTip = False

            Select Case e.Column
                Case .Columns("병실").Index
                    Dim vTag As String = Trim(.Cells(e.Row, e.Column).Tag)
                    ' A room cell with an empty Tag jumps into the previous-diet branch, so that
                    ' column falls back to the previous-diet tip.
                    If vTag = "" Then GoTo PrevDiet
                    TT = vTag
                Case .Columns("참고사항").Index
                    TT = Trim(.GetText(e.Row, .Columns("참고사항").Index))
                Case Else
PrevDiet:
                    ' Only rows whose 변경 column is "1" or "2" get a previous-diet tip; for
                    ' example, a row with 변경 = "" shows nothing.
                    If Trim(.GetText(e.Row, .Columns("변경").Index)) <> "1" And Trim(.GetText(e.Row, .Columns("변경").Index)) <> "2" Then Exit Sub

                    TT = Trim(.GetText(e.Row, .Columns("이전식이").Index))
            End Select
            ' An empty room tag, note or previous diet also shows no tip.
            If TT = "" Then Exit Sub

            e.TipText = TT
            e.ShowTip = True
        End With

    End Sub

    Private Sub sprFoodAll_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprFoodAll.ActiveSheetChanged
        If FormLoadChk = True Then
            Call foodCaculate(sprFoodAll.ActiveSheetIndex)
        End If

    End Sub

    Private Sub tabFood_SelectedTabChanged1(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles tabFood.SelectedTabChanged
        If FormLoadChk = True Then
            Call ListLoad(False)
        End If

    End Sub

    Private Sub tmrFood_Tick(sender As Object, e As EventArgs) Handles tmrFood.Tick
        ' yyyyMMdd strings compare in date order, so the ordinary string comparison below works as
        ' a date comparison.
        Dim entryYmd As String = Format(DatePicker.Value, "yyyyMMdd")

        ' The auto-refresh runs only while Setup202 is "Y" (any case) and the picked date is on or
        ' after Setup203; otherwise the timer is stopped and disposed, and it stays off for the
        ' rest of the form's life.
        If UCase(WSREC.Setup202) = "Y" And entryYmd >= Trim(WSREC.Setup203) Then
            ' The timer is paused while the list is read and redrawn, then re-enabled, so the next
            ' interval counts from the end of the refresh.
            tmrFood.Enabled = False
            ' The grid is reloaded only when entryListRead returns True.
            If entryListRead(entryYmd) = True Then
                Call ListLoad(False)
            End If
            tmrFood.Enabled = True
        Else
            tmrFood.Stop()
            tmrFood.Dispose()
        End If

    End Sub

    Private Sub txtBarcode_GotFocus(sender As Object, e As EventArgs) Handles txtBarcode.GotFocus
        ' Selecting all the text lets the next scan replace the old value instead of being
        ' appended to it.
        txtBarcode.SelectionStart = 0
        txtBarcode.SelectionLength = Len(txtBarcode.Text)

    End Sub

    Private Sub txtBarcode_KeyDown(sender As Object, e As KeyEventArgs) Handles txtBarcode.KeyDown
        Dim yBS As String = ""

        Select Case e.KeyCode
            Case Keys.Enter
                ' Line feeds from the scanner are removed, and the box is emptied before
                ' validation, so rejected input is cleared too.
                Dim ChartOrBarcord As String = Replace(txtBarcode.Text, vbLf, "")       '차트 또는 바코드
                txtBarcode.Text = ""

                ' Only 8-character numeric input goes on; for example, "00012345" passes and
                ' "12345" is ignored.
                If IsNumeric(ChartOrBarcord) = False Or Not Len(ChartOrBarcord) = 8 Then Exit Sub

                Dim yYmd As String = Format(DatePicker.Value, "yyyyMMdd")

                ' barCodeInput runs only when patientTripInsert succeeds, and it receives the same
                ' yBS variable that was passed to patientTripInsert.
                If patientTripInsert(ChartOrBarcord, "FD", "영양실", COMNAME, yBS, eUsrR.ID) = True Then
                    Call barCodeInput(ChartOrBarcord, yYmd, yBS)
                End If
        End Select

    End Sub

    Private Sub txtChart_KeyDown(sender As Object, e As KeyEventArgs) Handles txtChart.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                Dim chartNo As String = Trim(txtChart.Text)

                ' Pressing Enter while the watermark caption is the text does nothing.
                If Trim(chartNo) = "차트번호" Then Exit Sub

                ' Numeric input is padded to 8 digits before the search, so "123" becomes
                ' "00000123"; the search runs on column 2 of the active sheet.
                If IsNumeric(chartNo) Then chartNo = Format(Val(chartNo), "00000000")
                Call spreadSeek(sprFood, sprFood.ActiveSheetIndex, 2, chartNo)
        End Select

    End Sub

    Private Sub txtChart_Leave(sender As Object, e As EventArgs) Handles txtChart.Leave
        txtChart.Text = ""
        txtChart.WatermarkText = "차트번호"

    End Sub

    Private Sub txtChart_TextChanged(sender As Object, e As EventArgs) Handles txtChart.TextChanged
        ' Any character that makes the text non-numeric is removed by sending a backspace
        ' keystroke, so the box only ever holds digits.
        If txtChart.Text <> "" AndAlso IsNumeric(txtChart.Text) = False Then
            SendKeys.Send("{BS}")
        End If

    End Sub

    Private Sub txtSuname_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSuname.KeyDown
        Dim seekStr As String
        Select Case e.KeyCode
            Case Keys.Enter
                seekStr = Trim(txtSuname.Text)
                ' The watermark caption is ignored here as well, and the name search runs on the
                ' 수진자 column.
                If Trim(seekStr) = "수진자명" Then Exit Sub

                Call spreadSeek(sprFood, sprFood.ActiveSheetIndex, sprFood.ActiveSheet.Columns("수진자").Index, seekStr)
        End Select

    End Sub

    Private Sub txtSuname_Leave(sender As Object, e As EventArgs) Handles txtSuname.Leave
        txtSuname.WatermarkText = "수진자명"

    End Sub

    Private Sub 집계출력_Click(sender As Object, e As EventArgs) Handles 집계출력.Click
        Call newCountPrint()

    End Sub

    Private Sub 처리완료_Click(sender As Object, e As EventArgs) Handles 처리완료.Click
        Call SpreadCheckedEvent(True)

    End Sub

    Private Sub 배식완료취소_Click(sender As Object, e As EventArgs) Handles 배식완료취소.Click
        Call SpreadCheckedEvent(False)

    End Sub

    ''' <summary>
    ''' Sets the check box in column 0 for the current selection. More than one selected range, or
    ''' one range spanning several rows, goes through blockChecked; otherwise only the active row
    ''' changes.
    ''' </summary>
    Private Sub SpreadCheckedEvent(Checked As Boolean)
        With sprFood.ActiveSheet
            If .SelectionCount > 0 Then
                If .SelectionCount > 1 Or .GetSelection(0).RowCount > 1 Then
                    Call blockChecked(Checked)
                    Exit Sub
                End If
            End If

            .Cells(.ActiveRowIndex, 0).Value = Checked
        End With

    End Sub

    ''' <summary>
    ''' Walks every row and sets column 0 where the row is selected in the active column. A row
    ''' selected only in other columns is left unchanged; for example, rows 2–5 selected in column 3
    ''' with column 3 active sets rows 2 to 5.
    ''' </summary>
    Private Sub blockChecked(Optional Checked As Boolean = False)
        Dim yRow As Integer
        With sprFood.ActiveSheet
            Dim yCol As Integer = .ActiveColumnIndex

            For yRow = 0 To .RowCount - 1
                If .IsSelected(yRow, yCol) = True Then
                    .Cells(yRow, 0).Value = Checked
                End If
            Next
        End With

    End Sub

    Private Sub sprFood_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprFood.ActiveSheetChanged
        If FormLoadChk = True Then
            ListLoad(False)
        End If

    End Sub

    Private Sub btnLabelPrint_Click(sender As Object, e As EventArgs) Handles btnLabelPrint.Click
        If Trim(eUsrR.aPrint) <> "1" Then
            Msg(eUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' yForm "0" gives newLabelPrint its 3-across by 8-down layout, 1 gives 3 by 6, and 2 gives
        ' 2 by 6; the integers become "1" and "2" through the String parameter.
        Call LabelSpool("0")

    End Sub

    Private Sub btnLabel3x6_Click(sender As Object, e As EventArgs) Handles btnLabel3x6.Click
        If Trim(eUsrR.aPrint) <> "1" Then
            Msg(eUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Call LabelSpool(1)

    End Sub

    Private Sub btnLabel2x6_Click(sender As Object, e As EventArgs) Handles btnLabel2x6.Click
        If Trim(eUsrR.aPrint) <> "1" Then
            Msg(eUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Call LabelSpool(2)

    End Sub
    ''' <summary>
    ''' Asks for confirmation, then prints or previews the labels for the selected meal tab. Both
    ''' the document and the dialog are disposed in the Finally block, including on the early exits.
    ''' </summary>
    Private Sub LabelSpool(Optional yForm As String = "0")
        Dim mtitle As String = ""
        Dim yLabelTitle As String = Format(DatePicker.Value, "yyyy 년  MM 월  dd일  ")
        Dim pd As New PrintDocument
        Dim ppv As New PrintPreviewDialog
        Dim PrevCheck As Boolean = chkPreview.Checked
        ppv.Document = pd

        Try
        ' A fresh LabelPrintSetting per run keeps no start row or pass from an earlier print.
        LabelSetting = New LabelPrintSetting
        ' The label mode is the first character of cmbLabel's text. Non-digit text gives 0, and
        ' values outside 0–4 are reset to "0"; for example, "3…" gives 3.
        LabelSetting.LabelIndex = CInt(Val(Strings.Left(cmbLabel.Text, 1)))
        If Val(LabelSetting.LabelIndex) < 0 Or Val(LabelSetting.LabelIndex) > 4 Then LabelSetting.LabelIndex = "0"

        Select Case tabFood.SelectedTabIndex
            Case 0
                mtitle &= "아침"
            Case 1
                mtitle &= "점심"
            Case 2
                mtitle &= "저녁"
            Case 3
                mtitle &= "기타"
        End Select
        ' At least one row with data is needed; otherwise the no-data message is shown.
        If sprFood.ActiveSheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data) > -1 Then
            If Msg(yLabelTitle & mtitle & "라벨을 출력하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

            If newEAT = True Then
                LabelSetting.svRow = 0
                LabelSetting.yForm = yForm
                LabelSetting.ChartPrint = chkChart.Checked
                ' Mode 3 prints two passes through the same handler. Pass 1 prints rows with a
                ' Name. Pass 2 runs only when yForm isn't "0" and some row has a bName. svRow is
                ' reset before each pass because the handler advances it.
                If LabelSetting.LabelIndex = "3" Then
                    AddHandler pd.PrintPage, AddressOf newLabelPrint
                    LabelSetting.svRow = 0
                    LabelSetting.LabelIndex = 1
                    If PrevCheck = True Then
                        ppv.ShowDialog()
                    Else
                        pd.Print()
                    End If

                    If LabelSetting.yForm <> "0" Then
                        If BoNameCheck() = True Then
                            LabelSetting.svRow = 0
                            LabelSetting.LabelIndex = 2
                            If PrevCheck = True Then
                                ppv.ShowDialog()
                            Else
                                pd.Print()
                            End If
                        End If
                    End If
                    RemoveHandler pd.PrintPage, AddressOf newLabelPrint
                Else
                    ' Mode 2 needs at least one row with a bName. The other modes (0, 1 and 4) go
                    ' straight to a single pass.
                    If LabelSetting.LabelIndex = "2" And BoNameCheck() = False Then
                        Msg("출력할 자료가 없습니다.", MessageBoxButtons.OK, 1, "")
                    Else
                        AddHandler pd.PrintPage, AddressOf newLabelPrint
                        LabelSetting.svRow = 0
                        If PrevCheck = True Then
                            ppv.ShowDialog()
                        Else
                            pd.Print()
                        End If
                        RemoveHandler pd.PrintPage, AddressOf newLabelPrint
                    End If
                End If
            Else
                ' The older path always uses LabelPrint and its fixed 3×8 grid, whatever yForm and
                ' LabelIndex are set to.
                AddHandler pd.PrintPage, AddressOf LabelPrint
                LabelSetting.svRow = 0
                If PrevCheck = True Then
                    ppv.ShowDialog()
                Else
                    pd.Print()
                End If
                RemoveHandler pd.PrintPage, AddressOf LabelPrint
                Exit Sub
            End If
        Else
            Msg("출력할 자료가 없습니다.", MessageBoxButtons.OK, 1, "")
        End If
        Finally
            ppv.Dispose()
            pd.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Returns True as soon as any row's column-0 Tag holds a blRecord with a non-empty bName. Rows
    ''' without such a Tag are checked against a new blRecord instead.
    ''' </summary>
    Private Function BoNameCheck() As Boolean
        BoNameCheck = False
        With sprFood.ActiveSheet
            For yRow As Integer = 0 To .RowCount - 1
                Dim sRec As New miteNo.영양실.Model.blRecord
                If TypeOf .Cells(yRow, 0).Tag Is miteNo.영양실.Model.blRecord Then
                    sRec = .Cells(yRow, 0).Tag
                End If
                If sRec.bName <> "" Then
                    BoNameCheck = True
                    Exit For
                End If
            Next
        End With

    End Function

    ''' <summary>
    ''' Tabs 0 to 2 map to breakfast, lunch and dinner; any other index gives "(기타)".
    ''' </summary>
    Private ReadOnly Property TimeToEat As String
        Get
            Dim yResult As String

            Select Case tabFood.SelectedTabIndex
                Case Is = 0
                    yResult = "(아침)"
                Case Is = 1
                    yResult = "(점심)"
                Case Is = 2
                    yResult = "(저녁)"
                Case Else
                    yResult = "(기타)"
            End Select

            Return yResult
        End Get

    End Property

    ''' <summary>
    ''' Draws one page of labels starting at LabelSetting.svRow. NowRow, NowCol and NowNum are
    ''' locals, so each page starts filling from the top-left slot.
    ''' </summary>
    Private Sub newLabelPrint(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim yStatus As String = String.Format("  {0}", TimeToEat)

        Dim pl As New cspDrawPrint.clsDrawPrint
        Dim MaxRow As Integer
        Dim MaxCol As Integer
        Dim NowRow As Integer
        Dim NowCol As Integer
        Dim tTop As Integer
        Dim tLeft As Integer
        Dim NowNum As Integer
        Dim mWidth As Integer
        Dim mHeight As Integer
        Dim mTopMargin As Integer
        Dim mSideMargin As Integer

        ' MaxRow is the number of labels across and MaxCol the number of label rows down: "1" fits
        ' 18 per page, "2" fits 12, and any other value fits 24.
        Dim yform_ As String = Trim(LabelSetting.yForm)
        Select Case yform_
            Case "1"
                MaxRow = 3
                MaxCol = 6
                mWidth = 19
                mHeight = 19
                mSideMargin = 1
                mTopMargin = 2
            Case "2"
                MaxRow = 2
                MaxCol = 6
                mWidth = 27
                mHeight = 18
                mSideMargin = 2
                mTopMargin = 3
            Case Else
                MaxRow = 3
                MaxCol = 8
                mWidth = 19
                mHeight = 15
                mSideMargin = 1
                mTopMargin = 1
        End Select

        ' cmbMargin's numeric value is added to the second position argument; non-numeric text
        ' adds 0.
        pl.Set_Position(e, 60, 128 + Val(cmbMargin.Text), 0, 0)
        pl.Font("굴림", 18, FontStyle.Regular, GraphicsUnit.Point, 1, False)

        With sprFood.ActiveSheet
            For iRow As Integer = LabelSetting.svRow To .RowCount - 1
                Dim sRec As New miteNo.영양실.Model.blRecord
                If TypeOf .Cells(iRow, 0).Tag Is miteNo.영양실.Model.blRecord Then
                    sRec = .Cells(iRow, 0).Tag
                End If

                ' Rows without a chart number are skipped and don't use up a label slot.
                If sRec.Chart <> "" Then

                    ' Mode 1 keeps only rows with a Name and drops bName. Mode 2 keeps only rows
                    ' with a bName and clears Name, except on layout "0", where bName is moved
                    ' into the Name line. Other modes print every charted row.
                    Select Case Trim(LabelSetting.LabelIndex)
                        Case "1"
                            If sRec.Name = "" Then
                                Continue For
                            Else
                                sRec.bName = ""
                            End If
                        Case "2"
                            If sRec.bName = "" Then
                                Continue For
                            Else
                                sRec.Name = ""
                                If LabelSetting.yForm = "0" Then sRec.Name = sRec.bName
                            End If
                    End Select
                    ' Layout "0" never prints the (보) line, which is drawn 15 to 18 units below
                    ' the label top, while that layout's boxes are only 15 high.
                    If LabelSetting.yForm = "0" Then sRec.bName = ""

                    NowRow += 1
                    ' NowCol cycles 1..MaxRow across the page. With MaxRow 2, remainder 0 maps to
                    ' column 2 and Case 2 is never reached.
                    Select Case NowRow Mod MaxRow
                        Case 1
                            NowCol = 1
                        Case 2
                            NowCol = 2
                        Case 0
                            NowCol = MaxRow
                    End Select
                    If NowCol = 1 Then NowNum = NowNum + 1
                    ' For layout "1" (width 19, margin 1), column 3 gives tLeft = 2*19 + 2*1 + 1 =
                    ' 41. Label row 2 (height 19, margin 2) gives tTop = 19 + 2 + 1 = 22.
                    tLeft = (NowCol - 1) * mWidth + (NowCol - 1) * mSideMargin + 1
                    tTop = (NowNum - 1) * mHeight + (NowNum - 1) * mTopMargin + 1
                    pl.myDrawBox(tLeft, tTop, tLeft + mWidth, tTop + mHeight)
                    ' With chart printing on, the first line holds date, code and meal and the
                    ' second holds chart, name and sex. Otherwise code and meal are bold, and the
                    ' date is placed at the right of the name line.
                    If LabelSetting.ChartPrint = True Then
                        pl.Font("굴림", 16, FontStyle.Regular, GraphicsUnit.Point, 1, False)
                        pl.myText_ForVB(Format(DatePicker.Value, "MM-dd") & ", " & BsCodeStr(sRec.BsCode) & yStatus, tTop, tTop + 4, tLeft, tLeft + mWidth, "L", 0, 0, Nothing, 0, False, 0.45F)
                        pl.Font("굴림", 18, FontStyle.Regular, GraphicsUnit.Point, 1, False)
                        pl.myText_ForVB(sRec.Chart & ", " & sRec.Suname & " (" & sRec.Sex & ")", tTop + 4, tTop + 8, tLeft, tLeft + mWidth, "L", 0, 0, Nothing, 0, False, 0.45F)
                    Else
                        pl.Font("굴림", 18, FontStyle.Bold, GraphicsUnit.Point, 1, False)
                        pl.myCelText_ForVB(BsCodeStr(sRec.BsCode) & yStatus, tTop, tTop + 4, tLeft, tLeft + mWidth, "L", 0, 0, Nothing, -1, False, 0.45F)
                        pl.myCelText_ForVB(sRec.Suname & " (" & sRec.Sex & ")", tTop + 4, tTop + 8, tLeft, tLeft + mWidth, "L", 0, 0, Nothing, -1, False, 0.45F)
                        pl.Font("굴림", 18, FontStyle.Regular, GraphicsUnit.Point, 1, False)
                        pl.myCelText_ForVB(Format(DatePicker.Value, "MM-dd"), tTop + 4, tTop + 8, tLeft + 11, tLeft + 19, "L", 0, 0, Nothing, -1, False, 0.45F)

                    End If
                    pl.Font("굴림", 18, FontStyle.Bold, GraphicsUnit.Point, 1, False)

                    If sRec.Name <> "" Then pl.myCelText_ForVB(sRec.Name, tTop + 8, tTop + 12, tLeft, tLeft + mWidth, "L", 0, 0, Nothing, 0, False, 0.45F)
                    pl.Font("굴림", 16, FontStyle.Bold, GraphicsUnit.Point, 1, False)
                    pl.myCelText_ForVB(sRec.Memo, tTop + 12, tTop + 15, tLeft, tLeft + mWidth, "L", 0, 0, Nothing, 0, False, 0.45F)
                    If Trim(sRec.bName) <> "" Then pl.myCelText_ForVB("(보) " & sRec.bName, tTop + 15, tTop + 18, tLeft, tLeft + mWidth, "L", 0, 0, Nothing, 0, False, 0.45F)

                    ' The page is full after the last slot of the last label row. svRow is stored
                    ' so the PrintDocument raises PrintPage again and this handler resumes at the
                    ' next row.
                    If NowNum >= MaxCol And NowCol = MaxRow Then
                        e.HasMorePages = True
                        NowNum = 0
                        LabelSetting.svRow = iRow + 1
                        Exit Sub
                    Else
                        ' Any label that doesn't end a page resets HasMorePages, so a run that
                        ' ends part-way down a page finishes the document.
                        e.HasMorePages = False
                    End If
                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' A 9-character code becomes its first three characters, a slash and characters 4–7, so
    ''' "123456789" gives "123/4567". Any other length gives an empty string.
    ''' </summary>
    Private Function BsCodeStr(bsCode As String) As String
        If Len(bsCode) = 9 Then
            BsCodeStr = Strings.Left(bsCode, 3) & "/" & Mid(bsCode, 4, 4)
        Else
            BsCodeStr = ""
        End If

    End Function

    ''' <summary>
    ''' Draws the older labels on a fixed 3-across by 8-down grid of 19×15 boxes, with no margin
    ''' offset from cmbMargin. The meal suffix comes from TabFoodIndex, and an index outside 0–3
    ''' leaves it empty.
    ''' </summary>
    Private Sub LabelPrint(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim vLeft As Integer
        Dim vTop As Integer
        Dim nowCol As Integer = 1
        Dim nowIdx As Integer = 0
        Dim pData As String

        Dim pl As New cspDrawPrint.clsDrawPrint

        Dim yEat As String = ""
        Select Case TabFoodIndex
            Case 0
                yEat = "  (아침)"
            Case 1
                yEat = "  (점심)"
            Case 2
                yEat = "  (저녁)"
            Case 3
                yEat = "  (기타)"
        End Select

        pl.Set_Position(e, 60, 128, 0, 0)
        pl.Font("굴림", 18, FontStyle.Regular, GraphicsUnit.Point, 1, False)
        With sprFood.ActiveSheet
            For iRow As Integer = LabelSetting.svRow To .RowCount - 1

                Dim sRec As New miteNo.영양실.Model.blRecord
                If TypeOf .Cells(iRow, 0).Tag Is miteNo.영양실.Model.blRecord Then
                    sRec = .Cells(iRow, 0).Tag
                End If

                If sRec.Chart <> "" Then
                    ' The first 8 characters of BsCode are printed with the meal suffix.
                    pData = Strings.Left(sRec.BsCode, 8) & yEat

                    ' nowIdx mod 3 picks the column at left 1, 21 or 41, and nowCol picks the row
                    ' top, which steps by 16 from 1.
                    Select Case (nowIdx Mod 3)     '칼럼 1, 2, 3열
                        Case 0
                            vLeft = 1
                        Case 1
                            vLeft = 21
                        Case 2
                            vLeft = 41
                    End Select
                    Select Case nowCol
                        Case 1
                            vTop = 1
                        Case 2
                            vTop = 17
                        Case 3
                            vTop = 33
                        Case 4
                            vTop = 49
                        Case 5
                            vTop = 65
                        Case 6
                            vTop = 81
                        Case 7
                            vTop = 97
                        Case 8
                            vTop = 113
                    End Select

                    pl.myDrawBox(vLeft, vTop, vLeft + 19, vTop + 15)
                    pl.myCelText_ForVB(pData, vTop, vTop + 5, vLeft, vLeft + 19, "L", 0, 0, Nothing, -1, False, 0.45F)
                    pl.myCelText_ForVB(sRec.Suname & " (" & sRec.Sex & ")", vTop + 5, vTop + 10, vLeft, vLeft + 19, "L", 0, 0, Nothing, -1, False, 0.45F)
                    pl.myCelText_ForVB(sRec.Name, vTop + 10, vTop + 15, vLeft, vLeft + 19, "L", 0, 0, Nothing, 0, False, 0.45F)

                    ' Only the third column moves the next label down a row.
                    If vLeft = 41 Then
                        nowCol += 1
                    End If
                    nowIdx += 1

                    ' The last grid row ends the document. Otherwise, once a 9th row would be
                    ' needed (after 24 labels), svRow is saved and another page is requested.
                    If iRow = .RowCount - 1 Then
                        e.HasMorePages = False
                        Exit Sub
                    Else
                        If nowCol > 8 Then
                            LabelSetting.svRow = iRow + 1
                            e.HasMorePages = True
                            Exit Sub
                        End If
                    End If
                End If
            Next
        End With
    End Sub

End Class
