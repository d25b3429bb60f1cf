' Serves the treatment-diet nutrition ledger form: its buttons, grid clicks, right-click menu,
' settings flyout and a summary sheet built from grouped meal counts. Toolbar clicks hand off to
' manageClear, manageSave, ListLoad, spreadToPrint and the Excel export, and the toolbar is
' disabled while ListLoad runs. Right-click menu items on the list sheet route to oneChecked,
' blockChecked or allChecked depending on whether a range is selected. displayOfCode reads counts
' grouped by date, name, meal and served flag and writes them to sheet 1, using one foodCount for
' the running day and one for the grand total. The settings panel stores print colour, copy count
' and font size, and a font-size change resizes every sheet's rows.
Option Explicit On
Imports cspModCommon
Imports cspModComSpread
Imports MySql.Data.MySqlClient

Partial Public Class FrmFoodmanagement
    Inherits DevComponents.DotNetBar.OfficeForm
    '전자의무기록 ▶ 영양관리 ▶ 치료식영양관리대장

    Private Structure foodCodeRecord 'foodcode 테이블의 정보를 담기 위함
        Public Chk As String
        Public Gubun As String
        Public bName As String
        Public bGubun As String
        Public bbName As String
    End Structure
    Private Structure foodListRecord
        Public Auto As Double
        Public Saup As String
        Public Chart As String
        Public Ymd As String
        Public Yuhyung As String
        Public YuhyungName As String
        Public Suname As String
        Public bsCode As String
        Public bsCodeName As String
        Public Sex As String
        Public Age As String
        Public yCheck As String
        Public yBohoja As String
        Public yUser As String
        Public yDate As String
        Public yMemo As String
        Public oyCheck As String
        Public oyUser As String
        Public oyDate As String
        Public oyMemo As String
        Public oyBohoja As String
        Public yChanged As Integer
        Public Jinchal As String
        Public fcR() As foodCodeRecord
    End Structure
    Private Structure FoodSumRecord
        Public Saup As String
        Public Chart As String
        Public Ymd As String
        Public BLD As String
        Public Gubun As String
        Public bName As String
        Public Chk As String
        Public Yuhyung As String
        Public YuhyungName As String
        Public Suname As String
        Public bsCode As String
        Public bsCodeName As String
        Public Sex As String
        Public Age As String
        Public lGubun As String
        Public lGubunName As String
    End Structure
    ''' <summary>
    ''' Serving counts per meal. The b, l, d and k pairs take meal codes 1 to 4 in displayOfCode,
    ''' End holds rows whose fs_chk is "1", and tEnd/tNotEnd hold the sum over all four meals.
    ''' </summary>
    Private Structure foodCount
        Public bEnd As Integer
        Public bNotEnd As Integer
        Public lEnd As Integer
        Public lNotEnd As Integer
        Public dEnd As Integer
        Public dNotEnd As Integer
        Public kEnd As Integer
        Public kNotEnd As Integer
        Public tEnd As Integer
        Public tNotEnd As Integer
    End Structure
    ''' <summary>
    ''' Looks up the patient-type code of the admission record for Chart that is active on Ymd, and
    ''' returns its label through YuhyungName. Dates are compared as strings, so Ymd must use the
    ''' same fixed-width format as the stored columns.
    ''' </summary>
    Private Function yuhyungSeek(ByVal Chart As String, ByVal Ymd As String, ByRef YuhyungName As String) As String
        Dim ds As DataTable = Nothing
        Dim strSql As String = ""
        Chart = MySqlHelper.EscapeString(If(Chart, ""))
        Ymd = MySqlHelper.EscapeString(If(Ymd, ""))
        Try
            strSql = " SELECT ch_yuhyung FROM ich "
            strSql += " WHERE ch_chart = '" & Chart & "' "
            strSql += " AND ch_ibymd <= '" & Ymd & "' "
            strSql += " AND ch_startymd <= '" & Ymd & "' "
            ' An empty ch_endymd counts as an open-ended stay, so it matches any Ymd.
            strSql += " AND ( ch_endymd = '' OR ch_endymd >= '" & Ymd & "' ) "
            strSql += " AND ch_jabo < '1' "
            ds = modCommon.My_SELECT(modCommon.myCon, strSql, WSREC.DBDir)
        Catch exSQL As Exception
            ErrLog2(strSql, True)
            ' Returning here skips the reset below, so on a query failure the caller's YuhyungName
            ' keeps whatever value it had.
            Return ""
        End Try
        Dim Yuhyung As String
        If ds.Rows.Count = 0 Then
            Yuhyung = ""
        Else
            ' When several records match, only the first row returned is used.
            Yuhyung = Trim(ds.Rows(0)("ch_yuhyung") & "")
        End If
        ds = Nothing
        ' Codes not in the list below leave the label empty while still returning the code itself.
        YuhyungName = ""

        Select Case Trim(Yuhyung)
            Case "04" : YuhyungName = "보험"
            Case "05" : YuhyungName = "의급"
            Case "06" : YuhyungName = "일반"
            Case "07" : YuhyungName = "자보"
            Case "08" : YuhyungName = "산재"
            Case "09" : YuhyungName = "보험100%"
        End Select
        Return Yuhyung
    End Function

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        manageClear()
    End Sub

    Private Sub cmdExcel_Click(sender As Object, e As EventArgs) Handles cmdExcel.Click
        modComSpread.SaveExcel("치료식영양관리대장", sprList, True)
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Dispose()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        spreadToPrint(False)
    End Sub
    Private Sub cmdPrinter_Click(sender As Object, e As EventArgs) Handles cmdPrinter.Click
        flyPnlSetting.ShowBeakForm()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        ' The form is cleared only when the save reports success, so a failed save keeps the
        ' user's edits on screen.
        If manageSave() = True Then manageClear()
    End Sub

    Private Sub cmdStart_Click(sender As Object, e As EventArgs) Handles cmdStart.Click
        ' Disabling the toolbar while ListLoad runs blocks a second load or a save from starting
        ' before the first finishes.
        ControlEnabled(False)
        ListLoad()
        ControlEnabled(True)
    End Sub
    Private Sub sprList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprList.CellClick
        With sprList.Sheets(0)
            If .RowCount < 0 Then Exit Sub
            If e.Row < 0 Or e.Column < 0 Then Exit Sub
            ' A header click on the check column toggles every row, and header clicks on other
            ' columns do nothing.
            If e.ColumnHeader = True Then
                If e.Column = .Columns("치료식C").Index Then
                    modComSpread.CheckAll_SpreadHeader(sprList, e)
                End If
            Else
                ' Right-click first moves the active cell to the clicked cell, so the menu
                ' commands act on that row. Menu items 2–4 show for both diet columns, while items
                ' 5–6 show only on the content column.
                If e.Button = System.Windows.Forms.MouseButtons.Right Then
                    modComSpread.SetActiveCell_RClick(DirectCast(sender, FarPoint.Win.Spread.FpSpread), e)
                    Select Case e.Column
                        Case .Columns("치료식C").Index, .Columns("치료식내용").Index
                            mnuFoodMenu.Items(2).Visible = True
                            mnuFoodMenu.Items(3).Visible = True
                            mnuFoodMenu.Items(4).Visible = True
                            If e.Column = .Columns("치료식내용").Index Then
                                mnuFoodMenu.Items(5).Visible = True
                                mnuFoodMenu.Items(6).Visible = True
                            Else
                                mnuFoodMenu.Items(5).Visible = False
                                mnuFoodMenu.Items(6).Visible = False
                            End If
                            mnuFoodMenu.Show(MousePosition, Windows.Forms.ToolStripDropDownDirection.BelowRight)
                    End Select
                Else
                    ' A left click on the content column prepares that cell's memo combo list.
                    If e.Column = .Columns("치료식내용").Index Then memoComboSet(e.Row, e.Column)
                End If
            End If
        End With
    End Sub
    Private Sub txtChart_GotFocus(sender As Object, e As EventArgs) Handles txtChart.GotFocus
        txtChart.SelectionStart = 0
        ' Selects the first eight characters on focus, so typing replaces the existing chart
        ' number.
        txtChart.SelectionLength = 8
    End Sub
    Private Sub txtChart_TextChanged(sender As Object, e As EventArgs) Handles txtChart.TextChanged
        If IsNumeric(txtChart.Text) = False Then
            ' A non-numeric entry is undone by sending a backspace, which removes the last typed
            ' character and raises TextChanged again.
            SendKeys.Send("{BS}")
        End If
    End Sub
#Region "-- 체크 처리 --"
    Private Sub 선택_Click(sender As Object, e As EventArgs) Handles 선택.Click
        Dim rngSelection As FarPoint.Win.Spread.Model.CellRange = Nothing
        Dim row As Integer
        Dim blnChecked As Boolean = True

        With sprList.Sheets(0)
            ' With no selection range, only the active row is checked. Otherwise the whole
            ' selected block is checked.
            rngSelection = .GetSelection(0)
            If rngSelection Is Nothing Then
                row = .ActiveRowIndex
                oneChecked(row, blnChecked)
            Else
                If rngSelection.RowCount <= 0 Then Exit Sub
                blockChecked(blnChecked)
            End If
        End With
    End Sub
    Private Sub 선택취소_Click(sender As Object, e As EventArgs) Handles 선택취소.Click
        Dim rngSelection As FarPoint.Win.Spread.Model.CellRange = Nothing
        Dim row As Integer
        Dim blnChecked As Boolean = False

        With sprList.Sheets(0)
            ' Same routing as 선택_Click, but with blnChecked False so the rows are unchecked.
            rngSelection = .GetSelection(0)
            If rngSelection Is Nothing Then
                row = .ActiveRowIndex
                oneChecked(row, blnChecked)
            Else
                If rngSelection.RowCount <= 0 Then Exit Sub
                blockChecked(blnChecked)
            End If
        End With
    End Sub

    Private Sub 영양관리참고사항등록_Click(sender As Object, e As EventArgs) Handles 영양관리참고사항등록.Click
        foodMemoAdd()
    End Sub

    Private Sub 전체선택_Click(sender As Object, e As EventArgs) Handles 전체선택.Click
        allChecked(True)
    End Sub
    Private Sub 전체선택취소_Click(sender As Object, e As EventArgs) Handles 전체선택취소.Click
        allChecked(False)
    End Sub
#End Region
    ''' <summary>
    ''' Fills sheet 1 with served and unserved counts per date and name. The ORDER BY groups rows by
    ''' date and then name, which this loop relies on to detect breaks, and fs_chk DESC places the
    ''' served "1" row before the unserved one within each meal. Each date gets a block of rows
    ''' ended by a blue daily total, and a red grand total closes the sheet.
    ''' </summary>
    Private Sub displayOfCode()
        Dim ds As DataTable = Nothing
        Dim rInx As Integer : Dim rCnt As Integer = 0 : Dim fsCnt As Integer
        Dim strSql As String = ""
        Dim gwaYmd As String
        Dim gwaName As String
        Dim gwaBLD As String
        Dim gwaCHK As String
        Dim SpreadRow As Integer
        Dim FSinxHold As String = ""
        Dim NameHold As String = ""
        Dim ArrowN As Integer = 0
        Dim fcCur As New foodCount
        Dim fcNow As foodCount
        Dim FSName As String = "fs" & COMNAME
        sprList.Sheets(1).RowCount = 0
        ' Bar runs from 0 to 100 as the share of grouped rows processed so far.
        Bar.Value = 0

        Try
            strSql = " SELECT fs_ymd AS fsinx, fs_name, fs_bld, fs_chk, COUNT(*) AS cnt FROM `" & FSName & "` "
            strSql += " GROUP BY fsinx, fs_name, fs_bld, fs_chk "
            strSql += " ORDER BY fsinx, fs_name, fs_bld, fs_chk DESC "
            ds = modCommon.My_SELECT(modCommon.myCon, strSql, "test")
        Catch exSQL As Exception
            ErrLog2(strSql, True)
            Exit Sub
        End Try
        ' With no rows, the sheet stays empty and no total rows are written.
        If ds.Rows.Count = 0 Then
            ds = Nothing
            Exit Sub
        End If
        ' fcCur is cleared once and spans every date. fcNow is cleared at each date change.
        foodCountClear(fcCur)

        fsCnt = ds.Rows.Count() : SpreadRow = -1

        With sprList.Sheets(1)
            For Each dr As DataRow In ds.Rows
                rInx += 1
                '로우 제어 순서 유지가 중요!!!
                gwaYmd = Trim(dr("FSInx") & "")
                gwaName = Trim(dr("fs_name") & "")
                gwaBLD = Trim(dr("fs_bld") & "")
                gwaCHK = Trim(dr("fs_chk") & "")

                Dim CNTVal As Integer = 0
                ' A missing count is treated as 0.
                If String.IsNullOrEmpty(dr("cnt")) = False Then CNTVal = CInt(dr("cnt"))

                ' On a date change, the previous date's totals are written from fcNow before it is
                ' cleared. The first date has no previous date, so no total row is written for it.
                If Trim(NameHold) <> Trim(gwaYmd) Then '일자가 변경
                    If Trim(NameHold) <> "" Then
                        SpreadRow += 1 '한줄 추가
                        If .RowCount <= SpreadRow Then .RowCount += 100
                        rowInsert("일 합 계 ======>", Color.Blue, SpreadRow, fcNow)  '기존로우의 합산추가
                    End If
                    SpreadRow += 1 '한줄 추가
                    ' Rows are added in blocks of 100 and trimmed to the exact count after the
                    ' loop.
                    If .RowCount <= SpreadRow Then .RowCount += 100
                    If ArrowN = 0 Then
                        ' An eight-digit numeric date such as 12345678 is shown as 1234-56-78.
                        .Cells(SpreadRow, 0).Value = Format$(Val(gwaYmd), "0000-00-00")
                    Else
                        .Cells(SpreadRow, 0).Value = gwaYmd
                    End If

                    foodCountClear(fcNow)
                    NameHold = Trim(gwaYmd)
                    ' Resetting the name holder makes the first name of a new date reuse the date
                    ' row instead of adding a row.
                    FSinxHold = ""
                End If
                If Trim(FSinxHold) <> Trim(gwaName) Then
                    If Trim(FSinxHold) <> "" Then
                        SpreadRow += 1 '한줄 추가
                        If .RowCount <= SpreadRow Then .RowCount += 100
                    End If
                    If ArrowN = 0 Then
                        .Cells(SpreadRow, 0).Value = Format$(Val(gwaYmd), "0000-00-00")
                    Else
                        .Cells(SpreadRow, 0).Value = gwaYmd
                    End If
                    .Cells(SpreadRow, 1).Value = Trim(gwaName)
                    FSinxHold = Trim(gwaName)
                End If

                ' Meal code selects the column pair: 1 gives columns 2/3, 2 gives 4/5, 3 gives 6/7
                ' and 4 gives 8/9. The even column is used when fs_chk is "1". For example, meal 2
                ' with fs_chk "1" and cnt 5 goes to column 4 and adds 5 to lEnd and tEnd.
                Select Case Trim(gwaBLD)
                    Case "1" '조식
                        rCnt = 3
                        If Trim(gwaCHK) = "1" Then
                            rCnt = 2
                            fcCur.bEnd += CNTVal
                            fcCur.tEnd += CNTVal
                            fcNow.bEnd += CNTVal
                            fcNow.tEnd += CNTVal
                        Else
                            fcCur.bNotEnd += CNTVal
                            fcCur.tNotEnd += CNTVal
                            fcNow.bNotEnd += CNTVal
                            fcNow.tNotEnd += CNTVal
                        End If
                    Case "2" '중식
                        rCnt = 5
                        If Trim(gwaCHK) = "1" Then
                            rCnt = 4
                            fcCur.lEnd += CNTVal
                            fcCur.tEnd += CNTVal
                            fcNow.lEnd += CNTVal
                            fcNow.tEnd += CNTVal
                        Else
                            fcCur.lNotEnd += CNTVal
                            fcCur.tNotEnd += CNTVal
                            fcNow.lNotEnd += CNTVal
                            fcNow.tNotEnd += CNTVal
                        End If
                    Case "3" '석식
                        rCnt = 7
                        If Trim(gwaCHK) = "1" Then
                            rCnt = 6
                            fcCur.dEnd += CNTVal
                            fcCur.tEnd += CNTVal
                            fcNow.dEnd += CNTVal
                            fcNow.tEnd += CNTVal
                        Else
                            fcCur.dNotEnd += CNTVal
                            fcCur.tNotEnd += CNTVal
                            fcNow.dNotEnd += CNTVal
                            fcNow.tNotEnd += CNTVal
                        End If
                    Case "4" '심야식
                        rCnt = 9
                        If Trim(gwaCHK) = "1" Then
                            rCnt = 8
                            fcCur.kEnd += CNTVal
                            fcCur.tEnd += CNTVal
                            fcNow.kEnd += CNTVal
                            fcNow.tEnd += CNTVal
                        Else
                            fcCur.kNotEnd += CNTVal
                            fcCur.tNotEnd += CNTVal
                            fcNow.kNotEnd += CNTVal
                            fcNow.tNotEnd += CNTVal
                        End If
                End Select

                ' Even (served) columns add into the column-10 total and odd (unserved) columns
                ' into column 11, so on one row both meals' counts build up per name.
                Dim colsum As Integer = 10

                If rCnt Mod 2 <> 0 Then
                    colsum = 11
                End If

                ' The ### pattern shows 0 as an empty cell. An empty total cell is not numeric, so
                ' it restarts at CNTVal.
                .Cells(SpreadRow, rCnt).Value = Format$(Val(CNTVal), "###,###,###")
                If IsNumeric(.Cells(SpreadRow, colsum).Value) = True Then
                    .Cells(SpreadRow, colsum).Value = Format$(Val(.Cells(SpreadRow, colsum).Value + CNTVal), "###,###,###")
                Else
                    .Cells(SpreadRow, colsum).Value = Format$(Val(CNTVal), "###,###,###")
                End If
                Bar.Value = CInt((rInx / fsCnt) * 100.0)
                .Cells(SpreadRow, .Columns("합계배식").Index).BackColor = Color.FromArgb(222, 253, 206)
                .Cells(SpreadRow, .Columns("합계미배식").Index).BackColor = Color.FromArgb(222, 253, 206)
            Next
            ' After the loop, the last date's total still has to be written, because no later date
            ' change triggers it. The grand total follows on the next row.
            SpreadRow += 1
            .RowCount = SpreadRow + 1
            rowInsert("일 합 계 ======>", Color.Blue, SpreadRow, fcNow) '일자 변경이안되고 마무리
            SpreadRow += 1
            .RowCount = SpreadRow + 1
            rowInsert("총 합 계 =====>", Color.Red, SpreadRow, fcCur, True)
        End With

        ds = Nothing
    End Sub
    ''' <summary>
    ''' Resets every counter of the passed structure by reference, so both the daily and grand-total
    ''' accumulators can reuse it.
    ''' </summary>
    Private Sub foodCountClear(ByRef foodC As foodCount)
        foodC.bEnd = 0
        foodC.bNotEnd = 0
        foodC.lEnd = 0
        foodC.lNotEnd = 0
        foodC.dEnd = 0
        foodC.dNotEnd = 0
        foodC.kEnd = 0
        foodC.kNotEnd = 0
        foodC.tEnd = 0
        foodC.tNotEnd = 0
    End Sub

    ''' <summary>
    ''' Writes one total row using the same column order as displayOfCode (2–9 for meal pairs, 10–11
    ''' for all meals). Zero counts appear blank because of the ### pattern. AllTongGe picks a
    ''' different background that marks the grand-total row.
    ''' </summary>
    Private Sub rowInsert(ByVal tMsg As String, ByVal tColor As Color, ByVal Row As Integer, ByVal foodC As foodCount, Optional ByVal AllTongGe As Boolean = False)
        With sprList.Sheets(1)
            .Cells(Row, 1).Value = tMsg
            .Cells(Row, 2).Value = Format$(Val(foodC.bEnd), "###,###,###")
            .Cells(Row, 3).Value = Format$(Val(foodC.bNotEnd), "###,###,###")
            .Cells(Row, 4).Value = Format$(Val(foodC.lEnd), "###,###,###")
            .Cells(Row, 5).Value = Format$(Val(foodC.lNotEnd), "###,###,###")
            .Cells(Row, 6).Value = Format$(Val(foodC.dEnd), "###,###,###")
            .Cells(Row, 7).Value = Format$(Val(foodC.dNotEnd), "###,###,###")
            .Cells(Row, 8).Value = Format$(Val(foodC.kEnd), "###,###,###")
            .Cells(Row, 9).Value = Format$(Val(foodC.kNotEnd), "###,###,###")
            .Cells(Row, 10).Value = Format$(Val(foodC.tEnd), "###,###,###")
            .Cells(Row, 11).Value = Format$(Val(foodC.tNotEnd), "###,###,###")
            ' Text colour covers the full row width, including the label and date columns.
            .Cells(Row, 0, Row, .ColumnCount - 1).ForeColor = tColor
            Dim bgColor As Color
            If AllTongGe = True Then
                bgColor = Color.FromArgb(206, 253, 212)
            Else
                bgColor = Color.FromArgb(222, 253, 206)
            End If
            For i As Integer = 0 To .ColumnCount - 1
                .Cells(Row, i).BackColor = bgColor
            Next
        End With
    End Sub
    Private Sub ControlEnabled(ByVal Enabled As Boolean)
        cmdCancel.Enabled = Enabled
        cmdExcel.Enabled = Enabled
        cmdPrint.Enabled = Enabled
        cmdPrinter.Enabled = Enabled
        cmdSave.Enabled = Enabled
        cmdStart.Enabled = Enabled
    End Sub

    Private Sub sprList_ActiveSheetChanged(sender As Object, e As EventArgs) Handles sprList.ActiveSheetChanged
        ' Sheet 1 is the summary that displayOfCode fills. The processing panel is hidden only
        ' while that sheet is active.
        Select Case sprList.ActiveSheetIndex
            Case 1 : PnlProcess.Visible = False
            Case Else : PnlProcess.Visible = True
        End Select
    End Sub

    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        SaveLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        Call ClearLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub btnSettingSave_Click(sender As Object, e As EventArgs) Handles btnSettingSave.Click
        If SettingSave() = True Then
            DevComponents.DotNetBar.ToastNotification.Show(Me.flyPnlSetting, "설정이 저장되었습니다.", DevComponents.DotNetBar.eToastPosition.MiddleCenter)
            flyPnlSetting.HideBeakForm()
        End If
    End Sub

    ''' <summary>
    ''' Returns False and resets the field to a default when the copy count or font size is not
    ''' numeric, which keeps the flyout open. The print-colour flag is stored before validation, so
    ''' it is kept even when the save fails.
    ''' </summary>
    Private Function SettingSave() As Boolean
        '설정 변수에 체크된 항목을 담는다.
        SettingsBool.영양실_치료식출력컬러 = chkPrintcolor.Checked

        If String.IsNullOrEmpty(txtPrintCnt.Text) OrElse Not IsNumeric(txtPrintCnt.Text) Then
            txtPrintCnt.Text = 1.ToString()
            Return False
        End If

        ' The numeric text is converted implicitly to the integer setting.
        SettingsInt.영양실_치료식출력매수 = txtPrintCnt.Text
        If Not IsNumeric(cmbFontSize.Text) Then
            cmbFontSize.Text = 9.ToString()
            Return False
        End If

        SettingsInt.영양실_치료식FontSize = Val(cmbFontSize.Text)
        Return True
    End Function
    Private Sub cmbFontSize_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFontSize.SelectedIndexChanged
        ' _isLoaded keeps items being added during form load from changing the setting and
        ' refonting the grid.
        If _isLoaded AndAlso IsNumeric(cmbFontSize.Text) Then
            SettingsInt.영양실_치료식FontSize = Val(cmbFontSize.Text)
            SetSpreadFont()
        End If
    End Sub

    Private Sub AddComboBoxitems()
        cmbFontSize.Items.AddRange(New Object() {9, 10, 11, 12, 13, 14})
    End Sub
    Private Sub SetSpreadFont()
        ' The size is clamped to 7–99 regardless of what was typed into the combo.
        Dim fontSize = Clamp(Val(cmbFontSize.Text), 7, 99)
        sprList.Font = New Font("돋움", fontSize)
        ' 행 높이 설정
        Dim ReadjustSpreadRowHeight = Sub(spread As FarPoint.Win.Spread.FpSpread)
                                          For i As Integer = 0 To spread.Sheets.Count - 1
                                              With spread.Sheets(i)
                                                  ' Only rows up to the last data row on each sheet
                                                  ' are resized, to 1.1 times their preferred height
                                                  ' for the new font. An empty sheet gets no resizing.
                                                  For r As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                                                      .Rows(r).Height = .GetPreferredRowHeight(r, False, False) * 1.1
                                                  Next
                                              End With
                                          Next
                                      End Sub
        ReadjustSpreadRowHeight(sprList)
    End Sub

End Class
