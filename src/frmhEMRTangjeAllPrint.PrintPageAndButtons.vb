' Draws prescription sheets for the decoction room, two halves per physical sheet, and handles the
' controls that start bulk printing or reprinting, print or export the result list, choose the
' printer and copy count, and look up a patient by chart number. The page handler keeps all of its
' progress in the shared PrintOptions object. There, apR holds the prescriptions, Inx the current
' one, nPage the page within it and inOdd the half just drawn. Those fields persist between
' PrintPage events, so each event resumes where the previous one stopped. The bulk buttons run
' InAllPrint inside Transaction on myCon.
Imports cspModCommon.modCommon
Imports cspModComSpread.modComSpread

Partial Public Class frmhEMRTangjeAllPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' The loop toggles inOdd on each pass. A pass that sets it True draws the top half at topY 15
    ''' and loops again. A pass that sets it False draws the bottom half at topY 222 and ends the
    ''' sheet. One half holds at most MaxLine item rows of one prescription, and a longer
    ''' prescription continues on the next half with nPage advanced.
    ''' </summary>
    Private Sub inPrint5(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs) Handles pDoc.PrintPage
        Dim lstr As String
        Dim wS As String = ""
        Dim layout As DashLineDrawer
        Dim dx As Integer
        Dim cPos As Integer
        Dim inLine As Integer
        Dim dashLine As MinusTermAction(Of Integer)
        Dim aPrint As Boolean

        '마진설정(가로, 세로)
        layout = New DashLineDrawer(Nothing)
        layout._drawer = New cspDrawPrint.clsDrawPrint
        layout._drawer.Set_Position(e, 100, 430, 0, 0)

        Do
            With PrintOptions.apR(PrintOptions.Inx)
                lblInfo.Text = "처방전 출력중....(" & (PrintOptions.Inx + 1) & "/" & PrintOptions.apR.Length & ") " &
                        .Suname & "(" & .Chart & ")"
            End With
            ' inCnt is the upper bound of aplR, and rows are read from index 1, so element 0 is
            ' never printed. inPages is the ceiling of inCnt / MaxLine: 25 rows with MaxLine 12
            ' gives 25 \ 12 = 2, plus 1 for the remainder, so 3 pages.
            PrintOptions.inCnt = UBound(PrintOptions.apR(PrintOptions.Inx).aplR)
            PrintOptions.inPages = CInt(PrintOptions.inCnt \ PrintOptions.MaxLine) : If (PrintOptions.inCnt Mod PrintOptions.MaxLine) > 0 Then PrintOptions.inPages += 1
            PrintOptions.nPage += 1
            ' inLine is the index just before this page's first row, so page 2 with MaxLine 12
            ' starts at row 13.
            inLine = (PrintOptions.nPage - 1) * PrintOptions.MaxLine
            If PrintOptions.inOdd Then : PrintOptions.inOdd = False : Else : PrintOptions.inOdd = True : End If


            ' Row height is 6 units for form "5" and 8 otherwise, and every printed row advances
            ' topY by this amount.
            If PrintOptions.inForm = "5" Then layout._offsetY = 6 Else layout._offsetY = 8
            ' In a single-line If, every statement after Else belongs to Else, so the dashed cut
            ' line at y 209 is drawn only for the bottom half.
            If PrintOptions.inOdd Then layout._topY = 15 Else layout._topY = 222 : layout._drawer.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Dash) : layout._drawer.myDrawBox(0, 209, 100, 209)

            wS = PrintOptions.nPage & "/" & PrintOptions.inPages
            layout._drawer.Font("돋움", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
            layout._drawer.myCelText("Page :" & wS, 79, layout._topY - 12, 96, layout._topY, "R", , , , , , 0.45)

            With PrintOptions.apR(PrintOptions.Inx)
                ' The birthDaySeek result is passed through Val and shown in the 0000-00-00
                ' pattern.
                Dim birthY As String = birthDaySeek(.Jumin)

                layout._drawer.Font("돋움", 11, FontStyle.Bold, GraphicsUnit.Point, 1)
                layout._drawer.myCelText("차트번호 :", 4, layout._topY, 14, layout._topY + 6, "R", , , , , , 0.45)
                layout._drawer.myCelText(.Chart & "-" & .Yuhyung, 14, layout._topY, 26, layout._topY + 6, , , , , , , 0.45)

                layout._drawer.myCelText("수진자명 :", 27, layout._topY, 36, layout._topY + 6, "R", , , , , , 0.45)
                layout._drawer.myCelText(.Suname, 36, layout._topY, 48, layout._topY + 6, , , , , , , 0.45)

                layout._drawer.myCelText("성별/나이 :", 48, layout._topY, 59, layout._topY + 6, "R", , , , , , 0.45)
                layout._drawer.myCelText(.Sex & "/" & .Nai & "(" & Format(Val(birthY), "0000-00-00") & ")", 59, layout._topY, 79, layout._topY + 6, , , , , , , 0.45)

                layout._drawer.myCelText("출력시간 :", 79, layout._topY, 89, layout._topY + 6, "R", , , , , , 0.45)
                layout._drawer.myCelText(Format(Date.Now, "HH:mm"), 89, layout._topY, 96, layout._topY + 6, , , , , , , 0.45)

                layout._drawer.myCelText("처방기간 :", 4, layout._topY + 6, 14, layout._topY + 12, "R", , , , , , 0.45)
                layout._drawer.myCelText(Format(Val(.Symd), "0000/00/00") & " ~ " & Format(Val(.Eymd), "0000/00/00"), 14, layout._topY + 6, 50, layout._topY + 12, , , , , , , 0.45)

                layout._drawer.myCelText("진료 과목 :", 48, layout._topY + 6, 59, layout._topY + 12, "R", , , , , , 0.45)
                layout._drawer.myCelText(.Kwamyung & "(" & .JinMyung & ")", 59, layout._topY + 6, 75, layout._topY + 12, , , , , , , 0.45)

                ' Weibgu "1" prints the room code in the 000/0000/00 pattern, and any other value
                ' prints the outpatient label instead.
                If .Weibgu = "1" Then
                    layout._drawer.myCelText("병실 :", 75, layout._topY + 6, 83, layout._topY + 12, "R", , , , , , 0.45)
                    layout._drawer.myCelText(Format(Val(.bsCode), "000/0000/00"), 83, layout._topY + 6, 96, layout._topY + 12, "L", , , , , , 0.45)
                Else
                    layout._drawer.myCelText("외/입 : 외 래", 75, layout._topY + 6, 96, layout._topY + 12, "R", , , , , , 0.45)

                End If

                'Header 그리기
                layout._drawer.Font("돋움", 10, FontStyle.Bold, GraphicsUnit.Point, 1)
                layout._drawer.Pen(Brushes.Black, 2, Drawing2D.DashStyle.Solid)
                ' The header rule sits at topY+15 with labels between +15 and +21, and item rows
                ' start at topY+24.
                layout._drawer.myDrawBox(5, layout._topY + 15, 95, layout._topY + 15)
                layout._drawer.myCelText("DC", 5, layout._topY + 15, 10, layout._topY + 21, "C", , , , , , 0.45)
                layout._drawer.myCelText("코 드", 10, layout._topY + 15, 20, layout._topY + 21, "C", , , , , , 0.45)
                layout._drawer.myCelText("명 칭", 20, layout._topY + 15, 55, layout._topY + 21, "C", , , , , , 0.45)
                layout._drawer.myCelText("일투", 60, layout._topY + 15, 73, layout._topY + 21, "C", , , , , , 0.45)
                layout._drawer.myCelText("횟수", 70, layout._topY + 15, 76, layout._topY + 21, "C", , , , , , 0.45)
                layout._drawer.myCelText("총투", 75, layout._topY + 15, 81, layout._topY + 21, "C", , , , , , 0.45)
                layout._drawer.myCelText("용 법", 80, layout._topY + 15, 92, layout._topY + 21, "C", , , , , , 0.45)

                '자료 출력
                lstr = "" : dashLine = New MinusTermAction(Of Integer)(AddressOf layout.DrawDashLine)
                For dx = 1 To PrintOptions.MaxLine
                    cPos = inLine + dx
                    ' Exit For leaves cPos at inCnt + 1, which the check after the loop relies on.
                    If cPos > PrintOptions.inCnt Then Exit For
                    With PrintOptions.apR(PrintOptions.Inx).aplR(cPos)
                        aPrint = False
                        layout._drawer.Font("돋움", 10, FontStyle.Regular, GraphicsUnit.Point, 1)
                        ' With Chang "1" every row is treated as kind 1, so no change banners
                        ' print and separators fall between all rows.
                        If PrintOptions.Chang = "1" Then .Gubun = "1"
                        ' And binds tighter than Or. A line is drawn when both the previous and
                        ' the current row have Gubun 1 or less, or when the previous row was a
                        ' banner (2 or 3). A regular row followed by a banner gets no line, so the
                        ' banner stays joined to the row above and is closed off from the row
                        ' below.
                        If (Trim(lstr) <> "" And Val(lstr) <= 1) And Val(.Gubun) <= 1 Or (lstr = "2" Or lstr = "3") Then
                            dashLine(layout._offsetY)
                        End If

                        ' Gubun 2 and 3 rows print a banner ("change before dispensing" or "change
                        ' after dispensing") in place of DC, code and name. They also set aPrint,
                        ' so this row's dose columns print in 11 pt bold.
                        If .Gubun = "2" Then
                            layout._drawer.Font("돋움", 10, FontStyle.Bold, GraphicsUnit.Point, 1)
                            layout._drawer.myCelText("조제전 변경 ＝＝＝＝＝＝＝＝＝＝＝⇒ ", 20, layout._topY + 24, 60, layout._topY + 24 + layout._offsetY, "L", , , , , , 0.45)
                            aPrint = True
                        ElseIf .Gubun = "3" Then
                            layout._drawer.Font("돋움", 10, FontStyle.Bold, GraphicsUnit.Point, 1)
                            layout._drawer.myCelText("조제후 변경 ＝＝＝＝＝＝＝＝＝＝＝⇒ ", 20, layout._topY + 24, 60, layout._topY + 24 + layout._offsetY, "L", , , , , , 0.45)
                            aPrint = True
                        Else
                            layout._drawer.myCelText(.Dc, 5, layout._topY + 24, 10, layout._topY + 24 + layout._offsetY, "C", , , , , , 0.45)
                            layout._drawer.myCelText(.ysCode, 10, layout._topY + 24, 20, layout._topY + 24 + layout._offsetY, "L", , , , , , 0.45)
                            ' The item's own start date is shown in parentheses only when it is
                            ' later than the prescription's. The test compares trimmed strings,
                            ' which orders correctly only for digit strings of equal length.
                            If Trim(PrintOptions.apR(PrintOptions.Inx).Symd) < Trim(.Symd) Then
                                layout._drawer.myCelText("(" & Format(Val(.Symd), "0000/00/00") & ")" & .ysMyung, 20, layout._topY + 24, 60, layout._topY + 24 + layout._offsetY, "L", , , , , , 0.45)
                            Else
                                layout._drawer.myCelText(.ysMyung, 20, layout._topY + 24, 60, layout._topY + 24 + layout._offsetY, "L", , , , , , 0.45)
                            End If
                        End If
                        If aPrint = True Then layout._drawer.Font("돋움", 11, FontStyle.Bold, GraphicsUnit.Point, 1)

                        ' Rows whose MCodegubun is "M" leave the daily-dose, frequency, total and
                        ' usage columns blank.
                        If Trim(.MCodegubun) <> "M" Then
                            layout._drawer.myCelText(.tIlto, 60, layout._topY + 24, 70, layout._topY + 24 + layout._offsetY, "R", , , , , , 0.45)
                            layout._drawer.myCelText(.tHaesu, 70, layout._topY + 24, 75, layout._topY + 24 + layout._offsetY, "R", , , , , , 0.45)
                            layout._drawer.myCelText(.tChongto, 75, layout._topY + 24, 80, layout._topY + 24 + layout._offsetY, "R", , , , , , 0.45)
                            layout._drawer.myCelText(.Chamgo, 80, layout._topY + 24, 95, layout._topY + 24 + layout._offsetY, , , , , , , 0.45)
                        End If

                        lstr = .Gubun
                        layout._topY += layout._offsetY
                    End With
                Next
                ' cPos >= inCnt means this prescription's rows are exhausted, either because the
                ' last row was printed or because of Exit For, so the closing line is drawn.
                ' Otherwise the row that opens the following half is tested with the same rule as
                ' above, because that half starts with lstr blank and will not draw the line
                ' itself.
                If cPos >= PrintOptions.inCnt Then
                    dashLine(layout._offsetY)
                Else
                    With PrintOptions.apR(PrintOptions.Inx).aplR(cPos + 1)
                        If (Val(lstr) <= 1 And Val(.Gubun) <= 1) Or (lstr = "2" Or lstr = "3") Then
                            dashLine(layout._offsetY)
                        End If
                    End With
                End If
            End With

            'Footer 그리기
            layout._drawer.Font("돋움", 12, FontStyle.Bold, GraphicsUnit.Point, 1)
            layout._drawer.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Solid)
            Dim c As Integer = 0
            ' The footer box spans y 192 to 204 and is shifted down by 210 on the bottom half.
            If PrintOptions.inOdd = False Then c = 210
            layout._drawer.myDrawBox(5, 192 + c, 95, 204 + c)    '출력자리
            layout._drawer.myDrawBox(15, 192 + c, 15, 204 + c)   '상단칸
            layout._drawer.myDrawBox(65, 192 + c, 65, 204 + c)   '상단칸
            layout._drawer.myDrawBox(75, 192 + c, 75, 204 + c)   '상단칸
            layout._drawer.myCelText("병원명", 5, 192 + c, 15, 204 + c, "C", , , , , , 0.45)
            ' The hospital name comes from the WKSREC entry selected by the prescription's Saup.
            layout._drawer.myCelText(WKSREC(PrintOptions.apR(PrintOptions.Inx).Saup).SangHo, 15, 192 + c, 65, 204 + c, , , , , , , 0.45)
            layout._drawer.myCelText("약  사", 65, 192 + c, 75, 204 + c, "C", , , , , , 0.45)
            layout._drawer.myCelText("( 인 )", 90, 192 + c, 95, 204 + c, "R", , , , , , 0.45)

            'Page 다음으로 넘긴다.
            If PrintOptions.inPages <= PrintOptions.nPage Then
                PrintOptions.nPage = 0
                If PrintOptions.Inx < UBound(PrintOptions.apR) Then
                    PrintOptions.Inx += 1
                    If PrintOptions.ChartPrint = 1 Then
                        PrintOptions.NewPrint = True
                        Exit Sub
                    Else
                        If PrintOptions.inOdd = False Then e.HasMorePages = True : Exit Sub
                    End If
                Else
                    ' After the last prescription, Inx goes back to 0 and the job ends, even if
                    ' only the top half of this sheet was used.
                    PrintOptions.Inx = 0
                    e.HasMorePages = False
                    Exit Sub
                End If
            End If
            ' Only a bottom half ends the sheet; after a top half the loop draws again on the same
            ' sheet.
            If PrintOptions.inOdd = False Then Exit Do
        Loop
        e.HasMorePages = True
    End Sub

    ''' <summary>
    ''' Both bulk buttons require the "p" right for 탕제실 and a Yes confirmation. They differ only in
    ''' the first argument to InAllPrint: False here, True for the reprint button.
    ''' </summary>
    Private Sub cmdAllPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAllPrint.Click
        If Not AuthChk(htUsrR, "탕제실", "p", True) Then Exit Sub
        If Msg("탕제실 처방전을 일괄출력 하시겠습니까?", MessageBoxButtons.YesNo) = vbNo Then
            Return
        End If
        Transaction(myCon, Function() InAllPrint(False, False, True))
    End Sub

    Private Sub cmdAllREPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAllREPrint.Click
        If Not AuthChk(htUsrR, "탕제실", "p", True) Then Exit Sub
        If Msg("탕제실 처방전을 `재출력` 하시겠습니까?", MessageBoxButtons.YesNo) = vbNo Then
            Return
        End If
        Transaction(myCon, Function() InAllPrint(True, False, True))
    End Sub

    Private Sub cmdListPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdListPrint.Click
        Dim sGijun As String
        Dim sBdong As String
        Dim sChart As String = "전체"
        Dim sGubun As String = "미처리"
        ' There is one width per list column, applied in order to columns 0 through 17.
        Dim nWidth() As Integer = {20, 100, 70, 80, 80, 80, 20, 20, 25, 80, 200, 15, 35, 20, 25, 100, 80, 80}

        sGijun = Format(dtpSymd.Value, "yyyy-MM-dd") & " ~ " & Format(dtpEymd.Value, "yyyy-MM-dd")
        ' Mid from position 2 drops the first character of the ward text.
        sBdong = Trim(Mid(cmbBD.Text, 2))

        ' The patient label replaces "전체" only when a single chart is chosen, that is, when
        ' neither chkAll nor chkChart is ticked.
        If chkAll.Checked = False And chkChart.Checked = False Then
            sChart = Trim(lblSuname.Text) & "(" & Trim(txtChart.Text) & ")"
        End If

        If optInFinished1.Checked Then sGubun = "전체"
        sprList.ActiveSheet.PrintInfo.Printer = PrinterName

        ' The column widths are set between the two set_PrtWidth calls, and PrtSet runs before the
        ' second one.
        Call set_PrtWidth(sprList, True)
        For Inx As Integer = 0 To UBound(nWidth)
            sprList.Sheets(0).SetColumnWidth(Inx, nWidth(Inx))
        Next
        PrtSet(sprList, "탕제실 일괄출력 리스트", "기간: " & sGijun & "   병동: " & sBdong & "   차트번호: " & sChart & "   출력구분: " & sGubun)
        Call set_PrtWidth(sprList, False)
    End Sub

    Private Sub chkAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAll.CheckedChanged
        ' Ignored until FormLoadChk is True. After that, any change empties the result grid.
        If FormLoadChk = False Then Exit Sub
        sprList.Sheets(0).RowCount = 0
        If chkAll.Checked = True Then
            txtChart.Text = "" : lblSuname.Text = ""
            pnlChart.Enabled = False
        Else
            pnlChart.Enabled = True : chkChart.Checked = False
        End If
    End Sub


    Private Sub cmdExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExcel.Click
        If AuthChk(htUsrR, "탕제실", "p", True) Then
            SaveExcel("약국일괄출력리스트(" & Format(dtpSymd.Value, "yyyyMMdd") & "-" & Format(dtpEymd.Value, "yyyyMMdd") & ")", sprList)
        End If
    End Sub

    Private Sub cmbMaesu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMaesu.SelectedIndexChanged
        ' Takes the number before the first space: "2 매" gives 2 and shows chkChartPrint, while
        ' empty text gives 0. The box is unticked either way.
        If Val((Split(cmbMaesu.Text, " "))(0)) > 1 Then
            chkChartPrint.Visible = True : chkChartPrint.Checked = False
        Else
            chkChartPrint.Visible = False : chkChartPrint.Checked = False
        End If
    End Sub
    Private Sub cmdPrintSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrintSetting.Click
        Dim prtDialog As New PrintDialog()
        ' A stored PrinterName takes priority, and TangjePrt_Printer is used only while it is
        ' empty. Copies are preset only when the combo holds a positive number. On OK, the chosen
        ' copies are written back in the "N 매" form that this method and
        ' cmbMaesu_SelectedIndexChanged parse.
        If PrinterName = "" Then
            prtDialog.PrinterSettings.PrinterName = WSREC.TangjePrt_Printer
        Else
            prtDialog.PrinterSettings.PrinterName = PrinterName
        End If

        Dim nPrintmaesu As Integer = Val((Split(cmbMaesu.Text, " "))(0))
        If nPrintmaesu > 0 Then prtDialog.PrinterSettings.Copies = nPrintmaesu

        If prtDialog.ShowDialog() = DialogResult.OK Then
            cmbMaesu.Text = prtDialog.PrinterSettings.Copies & " 매"
            PrinterName = prtDialog.PrinterSettings.PrinterName
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    Private Sub cmdSeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSeek.Click
        ' clsSeek is late bound through reflection, and InjukSearch leaves its result in inCars.
        ' The first 8 characters are taken as the chart number and the text from position 11 as
        ' the name.
        Dim clsSeek As Object = DllReflection("cspSeek.dll", "clsSeek")
        Dim inCars As String = ""
        clsSeek.InjukSearch(WSREC, myCon, "수진자명", inCars)
        txtChart.Text = Strings.Left(inCars, 8) : lblSuname.Text = Mid(inCars, 11)
    End Sub

    Private Sub txtChart_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtChart.KeyDown
        ' Numeric input is zero-padded to 8 digits, so "1234" becomes "00001234"; non-numeric text
        ' is looked up as typed. A miss clears the box, and a hit moves focus to cmdStart.
        If e.KeyCode = Keys.Enter Then
            Dim tmppno As String = Trim(txtChart.Text)
            If Trim(tmppno) <> "" Then
                If IsNumeric(tmppno) Then
                    tmppno = Format(Val(tmppno), "00000000")
                End If
                txtChart.Text = tmppno

                If WjSeek(tmppno) Then
                    cmdStart.Focus()
                Else
                    txtChart.Text = ""
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up the chart in wj, with the value escaped by MySqlHelper.EscapeString. On a hit it
    ''' also writes the chart and the patient name into the form, so callers need only the Boolean
    ''' result.
    ''' </summary>
    Private Function WjSeek(Chart As String) As Boolean
        Dim sql As String
        Dim dt As DataTable = Nothing

        sql = " SELECT wj_suname FROM wj "
        sql = sql & " WHERE wj_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(Chart) & "' "
        dt = My_SELECT(myCon, sql, WSREC.DBDir)

        If dt.Rows.Count = 0 Then
            WjSeek = False
        Else
            txtChart.Text = Trim(Chart)
            ' Appending "" turns a DBNull name into an empty string before Trim.
            lblSuname.Text = Trim(dt.Rows(0).Item("wj_suname") & "")
            WjSeek = True
        End If
        dt = Nothing
    End Function


End Class
