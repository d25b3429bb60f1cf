' Prints the lab results shown in sprInResult and recalculates a row's abnormal flag as results
' are typed in. LabPrint copies the patient header and every grid row into the shared pRec record.
' It then attaches a PrintPage handler chosen by the paper-type character of WSREC.GumsasilPrt and
' starts the print job. Each handler draws one page per call and uses pRec.nPage as its running
' page counter, so pRec must be rebuilt with nPage = 0 before Print is called. PrintType4or5 lists
' 34 entries per page; PrintType6 lists 30 per page in two side-by-side columns of 15. Enter in
' the result column, arriving through DialogKey or KeyDown, runs KeyDownEvent, which re-evaluates
' the row through NormalValue and then moves down a row.
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports FarPoint.Win.Spread.CellType
Imports miteNo.modEMRLab
Imports cspModComRecord
Imports cspModCommon
Imports cspModComSpread

Partial Public Class frmLabInResult
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Does nothing unless a chart is loaded and GumsasilPrt starts with Y or y. The setting is
    ''' read by position: character 3 picks the layout, and everything from character 5 on, trimmed,
    ''' names the printer. For example, "Y 6 LabPrinter" gives layout 6 on LabPrinter.
    ''' </summary>
    Private Sub LabPrint()

        Dim i As Integer
        Dim mPRTGumsasil As String
        Dim PrtName As String

        If Trim(gKey.Chart) <> "" Then
            If UCase(Strings.Left(modCommon.WSREC.GumsasilPrt, 1)) = "Y" Then
                '검체 출력 및 프린터 선택
                mPRTGumsasil = Mid(modCommon.WSREC.GumsasilPrt, 3, 1)  '용지종류
                PrtName = Trim(Mid(modCommon.WSREC.GumsasilPrt, 5))    '설정 프린터명칭
                Dim PrtData As New System.Drawing.Printing.PrintDocument

                ' With no configured name, the PrintDocument keeps its default printer.
                If PrtName <> "" Then
                    PrtData.PrinterSettings.PrinterName = PrtName
                End If

                ' pRec is the shared record the PrintPage handlers read page by page. It is
                ' replaced before the confirmation prompt, so answering No still leaves the new
                ' record in place.
                pRec = New modEMRLab.PrtRec

                If Msg(gKey.Suname & "님의 " & modEMRLab.vbFormat(gKey.Ymd, "0000년 00월 00일") & "검사결과를 출력하시겠습니까?", System.Windows.Forms.MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then
                    Exit Sub
                End If

                With pRec
                    ' Each handler increments nPage before drawing. Starting at 0 makes the first
                    ' call draw page 1 from entry 0.
                    .nPage = 0
                    .Weibgu = IIf(gKey.Weibgu = "1", "입원", "외래")
                    .Chart = Trim(gKey.Chart)
                    .Yuhyung = Trim(gKey.Yuhyung)
                    .Suname = Trim(gKey.Suname)
                    .Sex = Trim(gKey.Sex)
                    .Nai = Val(gKey.Nai)
                    .Byungsil = gKey.Byungsil
                    .Ymd = gKey.Ymd
                    .Doctor = Trim(txtJinchalMyung.Text)
                    .Kwamok = Trim(txtKwamokMyung.Text)
                    ' The test date is stored as digits only so PrintType6 can apply the
                    ' 0000-00-00 mask to it.
                    .Gymd = Replace(txtTestYmd.Text, "-", "")
                    .Chamgo = Trim(txtChamgo.Text)
                    .Tester = Trim(cmbTester.Text)
                End With

                With sprInResult.Sheets(0)
                    If .RowCount = 0 Then
                        Exit Sub
                    End If

                    ' PLine gets LastRow + 1 entries, one per grid row up to the last row holding
                    ' data, so grid row i always maps to PLine(i). A row whose column-0 tag is not
                    ' a laRecord keeps an empty entry and prints as a blank line.
                    Dim LastRow As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                    ReDim pRec.PLine(LastRow)

                    For i = 0 To LastRow
                        Dim iLab As New laRecord

                        If TypeOf .Cells(i, 0).Tag Is laRecord Then
                            iLab = CType(.Cells(i, 0).Tag, laRecord)
                            Dim HeadTag = Function(tagName As String) .Columns(tagName).Index

                            ' A row without a barNo carries only its Labs text in subMyung and
                            ' leaves ysCode empty. PrintType6 draws entries with an empty ysCode
                            ' as bold, underlined headings.
                            If iLab.barNo = "" Then
                                pRec.PLine(i).subMyung = iLab.Labs
                            Else
                                pRec.PLine(i).ysCode = iLab.ysCode
                                pRec.PLine(i).ysMyung = ""
                                pRec.PLine(i).Sutak = ""
                                pRec.PLine(i).subMyung = iLab.subMyung
                                pRec.PLine(i).SampleType = iLab.sampleType
                                ' Multi-line results are flattened onto one printed line. For
                                ' example, "3.2", a line break, then "H" becomes "3.2/H".
                                pRec.PLine(i).Values = Replace(Trim(.Cells(i, HeadTag("결과")).Value), vbNewLine, "/")
                                pRec.PLine(i).Danwi = iLab.Danwi
                                pRec.PLine(i).Jungsang = iLab.Jungsang
                                ' Only an abNormal value of exactly "1" prints the star; any other
                                ' value prints nothing.
                                pRec.PLine(i).abNormal = IIf(iLab.abNormal = "1", "★", "")
                            End If
                        End If
                    Next
                End With

                ' Only layouts 4, 5 and 6 print; any other character ends without printing. Print
                ' raises PrintPage repeatedly until the handler sets HasMorePages to False.
                Select Case Trim(mPRTGumsasil)
                    Case "4", "5"
                        AddHandler PrtData.PrintPage, AddressOf PrintType4or5
                        PrtData.Print()
                    Case "6"
                        AddHandler PrtData.PrintPage, AddressOf PrintType6
                        PrtData.Print()
                    Case Else
                        Exit Sub
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each call draws one page: the visit and page line, the patient block, the column titles, up
    ''' to 34 entries starting at index (page − 1) × 34, and a closing rule at row 40.
    ''' </summary>
    Private Sub PrintType4or5(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim nLine As Integer
        Dim nPage As Integer
        Dim nRow As Integer
        Dim FontSize As Single

        Dim i As Integer

        Dim oDraw As New cspDrawPrint.clsDrawPrint

        nLine = UBound(pRec.PLine)
        ' Page count is the entry count (nLine + 1) divided by 34, rounded up. For example, a last
        ' index of 40 gives 41 \ 34 = 1, plus 1 for the remainder, so 2 pages.
        nPage = (nLine + 1) \ 34
        ' nRow is incremented before each entry is drawn, so the first entry lands on row 6 and
        ' the 34th on row 39, just above the closing rule.
        nRow = 5
        FontSize = 0.45

        If (nLine + 1) Mod 34 > 0 Then
            nPage = nPage + 1
        End If

        ' After this increment, pRec.nPage is the number of the page this call draws.
        pRec.nPage = pRec.nPage + 1

        oDraw.Set_Position(e, 52, 59, 0, 0)

        With pRec
            oDraw.Font("돋움", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 1, False)
            oDraw.myCelText_ForVB("외래/입원 : " + .Weibgu, 1, 2, 7, 15, "L", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myCelText_ForVB("진료 일자 : " + .Ymd, 1, 2, 21, 31, "L", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myCelText_ForVB("페이지 : " & .nPage, 1, 2, 39, 44, "L", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myDrawBox(1, 2, 52, 2)

            oDraw.myCelText_ForVB("차트번호", 2, 3, 7, 13, "C", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myCelText_ForVB("수진자명", 2, 3, 14, 20, "C", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myCelText_ForVB("성/나이", 2, 3, 21, 25, "C", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myCelText_ForVB("병실", 2, 3, 26, 32, "C", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myCelText_ForVB("담당의사", 2, 3, 33, 38, "C", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myCelText_ForVB("진료과목", 2, 3, 39, 44, "C", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myDrawBox(1, 3, 52, 3)

            oDraw.myCelText_ForVB(.Chart + "-" + .Yuhyung, 3, 4, 7, 13, "L", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myCelText_ForVB(.Suname, 3, 4, 14, 20, "L", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myCelText_ForVB(.Sex & "/" & .Nai, 3, 4, 21, 25, "C", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myCelText_ForVB(modEMRLab.vbFormat(.Byungsil, "000/0000/00"), 3, 4, 26, 32, "C", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myCelText_ForVB(.Doctor, 3, 4, 33, 38, "L", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myCelText_ForVB(.Kwamok, 3, 4, 39, 44, "L", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myDrawBox(1, 5, 52, 5)

            oDraw.myCelText_ForVB("코드", 5, 6, 7, 11, "C", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myCelText_ForVB("명칭", 5, 6, 11, 20, "C", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myCelText_ForVB("검사명칭", 5, 6, 20, 25, "C", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myCelText_ForVB("검체", 5, 6, 25, 27, "C", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myCelText_ForVB("결과", 5, 6, 27, 34, "C", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myCelText_ForVB("단위", 5, 6, 34, 37, "C", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myCelText_ForVB("정상범위", 5, 6, 37, 42, "C", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myCelText_ForVB("위탁", 5, 6, 42, 44, "C", 0, 0, Nothing, 0, False, FontSize)
            oDraw.myDrawBox(1, 6, 52, 6)
            oDraw.Font("돋움", 9, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 1, False)

            ' The start index (nPage − 1) × 33 + (nPage − 1) equals (nPage − 1) × 34, and the
            ' range spans 34 indices. For example, page 2 covers entries 34 to 67. The loop stops
            ' early once it passes the last entry.
            For i = ((.nPage - 1) * 33 + (.nPage - 1)) To ((.nPage - 1) * 33 + (.nPage - 1)) + 33
                If i > nLine Then
                    Exit For
                End If

                nRow = nRow + 1

                oDraw.myCelText_ForVB(.PLine(i).ysCode, nRow, nRow + 1, 7, 11, "L", 0, 0, Nothing, 0, False, FontSize)
                oDraw.myCelText_ForVB(.PLine(i).ysMyung, nRow, nRow + 1, 11, 20, "L", 0, 0, Nothing, 0, False, FontSize)
                oDraw.myCelText_ForVB(.PLine(i).subMyung, nRow, nRow + 1, 20, 25, "L", 0, 0, Nothing, 0, False, FontSize)
                oDraw.myCelText_ForVB(.PLine(i).SampleType, nRow, nRow + 1, 25, 28, "L", 0, 0, Nothing, 0, False, FontSize)
                oDraw.myCelText_ForVB(.PLine(i).Values, nRow, nRow + 1, 28, 35, "L", 0, 0, Nothing, 0, False, FontSize)
                oDraw.myCelText_ForVB(.PLine(i).Danwi, nRow, nRow + 1, 35, 38, "L", 0, 0, Nothing, 0, False, FontSize)
                oDraw.myCelText_ForVB(.PLine(i).Jungsang, nRow, nRow + 1, 38, 43, "L", 0, 0, Nothing, 0, False, FontSize)
                oDraw.myCelText_ForVB(.PLine(i).Sutak, nRow, nRow + 1, 43, 45, "L", 0, 0, Nothing, 0, False, FontSize)
            Next

            oDraw.myDrawBox(1, 40, 52, 40)
        End With

        ' This decides whether the print job calls again. With 41 entries, the second call sees a
        ' counter of 2 against 2 pages and ends the job.
        If pRec.nPage >= nPage Then
            e.HasMorePages = False
        Else
            e.HasMorePages = True
        End If

        oDraw = Nothing
    End Sub

    ''' <summary>
    ''' Each call draws one page: a title built with LabMidMyung, a patient and institution block,
    ''' two side-by-side result columns, and a footer with the remarks, the settings text and the
    ''' reporter.
    ''' </summary>
    Private Sub PrintType6(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim nLine As Integer
        Dim nPage As Integer
        Dim FontSize As Single

        Dim i As Integer

        Dim oDraw As New cspDrawPrint.clsDrawPrint

        nLine = UBound(pRec.PLine)
        ' The page count rounds up as in layout 4/5, but at 30 entries per page. For example, 31
        ' entries give 31 \ 30 = 1, plus 1 for the remainder, so 2 pages.
        nPage = (nLine + 1) \ 30
        FontSize = 0.45

        If (nLine + 1) Mod 30 > 0 Then
            nPage = nPage + 1
        End If

        pRec.nPage = pRec.nPage + 1

        oDraw.Set_Position(e, 42, 60, 0, 0)

        With pRec
            oDraw.Font("돋움", 14, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 1, False)
            oDraw.myCelText_ForVB("【" & LabMidMyung & " 검 사 결 과 지 】", 1, 2, 1, 40, "C", 0, 0, Nothing, -1, False, FontSize)
            oDraw.Font("돋움", 10, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 1, False)

            oDraw.myCelText_ForVB("차 트 번 호 :", 3, 4, 1, 6, "L", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB(.Chart & "-" & .Yuhyung, 3, 4, 6, 20, "L", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB("환 자 성 명 :", 3, 4, 20, 25, "L", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB(.Suname, 3, 4, 25, 40, "L", 0, 0, Nothing, -1, False, FontSize)

            oDraw.myCelText_ForVB("성  /  나 이 :", 4, 5, 1, 6, "L", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB(.Sex & "/" & Val(.Nai), 4, 5, 6, 20, "L", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB("병 실 코 드 :", 4, 5, 20, 25, "L", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB(modEMRLab.vbFormat(.Byungsil, "000/0000/00"), 4, 5, 25, 40, "L", 0, 0, Nothing, -1, False, FontSize)

            oDraw.myCelText_ForVB("담 당 의 사 :", 5, 6, 1, 6, "L", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB(.Doctor, 5, 6, 6, 20, "L", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB("진 료 과 목 :", 5, 6, 20, 25, "L", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB(.Kwamok, 5, 6, 25, 40, "L", 0, 0, Nothing, -1, False, FontSize)

            oDraw.myCelText_ForVB("진 료 일 자 :", 6, 7, 1, 6, "L", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB(modEMRLab.vbFormat(.Ymd, "0000-00-00"), 6, 7, 6, 20, "L", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB("검 사 일 자 :", 6, 7, 20, 25, "L", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB(modEMRLab.vbFormat(.Gymd, "0000-00-00"), 6, 7, 25, 40, "L", 0, 0, Nothing, -1, False, FontSize)

            oDraw.myCelText_ForVB("의 뢰 기 관 :", 7, 8, 1, 6, "L", 0, 0, Nothing, -1, False, FontSize)
            ' gKey.Saup must convert to an integer that indexes WKSREC; the SangHo of that entry
            ' prints as the requesting institution.
            oDraw.myCelText_ForVB(modCommon.WKSREC(CInt(gKey.Saup)).SangHo, 7, 8, 6, 20, "L", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB("페   이   지 :", 7, 8, 20, 25, "L", 0, 0, Nothing, -1, False, FontSize)
            ' The page cell shows the counter already advanced for this call.
            oDraw.myCelText_ForVB(.nPage, 7, 8, 25, 40, "L", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myDrawBox(1, 8, 40, 8)
            oDraw.myCelText_ForVB("검사명칭", 8, 9, 1, 7, "C", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB("검사결과", 8, 9, 8, 13, "C", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB("단위", 8, 9, 13, 16, "C", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB("정상범위", 8, 9, 16, 20, "C", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB("검사명칭", 8, 9, 21, 27, "C", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB("검사결과", 8, 9, 28, 33, "C", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB("단위", 8, 9, 33, 36, "C", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB("정상범위", 8, 9, 36, 40, "C", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myDrawBox(1, 9, 40, 9)
            oDraw.Font("돋움", 9, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 1, False)

            ' ROW starts on the column-title row and is incremented before each draw, so each
            ' column's first entry lands on row 9. A Col of 0 places cells in the left half; 20
            ' places them in the right half.
            Dim ROW As Integer = 8
            Dim Col As Integer = 0
            Dim Colname As Integer = 0

            ' Page p covers entries (p − 1) × 30 through (p − 1) × 30 + 29. For example, page 2
            ' covers entries 30 to 59.
            For i = ((.nPage - 1) * 30) To ((.nPage - 1) * 30) + 29
                If i > nLine Then
                    Exit For
                End If
                Colname += 1
                ' The 16th entry on a page moves to the right half and restarts at row 9. Both
                ' halves then use rows 9 to 23, clear of the rule at row 24.
                If Colname = 16 Then
                    ROW = 8
                    Col = 20
                End If
                ROW += 1

                ' An entry with an empty ysCode is a heading row from LabPrint. It is drawn bold,
                ' underlined and at 10 pt across the whole half, Col + 1 to Col + 20.
                If UCase(.PLine(i).ysCode) = "" Then
                    oDraw.Font("돋움", 10, System.Drawing.FontStyle.Regular Or System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, 1, False)
                    oDraw.myCelText_ForVB(Trim(.PLine(i).subMyung), ROW, ROW + 1, Col + 1, Col + 20, "L", 0, 0, Nothing, -1, False, FontSize)
                Else
                    ' The font is set back to regular 9 pt for every data entry, because a
                    ' preceding heading entry may have changed it.
                    oDraw.Font("돋움", 9, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, 1, False)
                    oDraw.myCelText_ForVB(Trim(.PLine(i).subMyung), ROW, ROW + 1, Col + 1, Col + 7, "L", 0, 0, Nothing, -1, False, FontSize)
                    ' The star flag gets its own narrow cell between the test name and the result.
                    oDraw.myCelText_ForVB(Trim(.PLine(i).abNormal), ROW, ROW + 1, Col + 7, Col + 8, "L", 0, 0, Nothing, -1, False, FontSize)
                    oDraw.myCelText_ForVB(Trim(.PLine(i).Values), ROW, ROW + 1, Col + 8, Col + 13, "L", 0, 0, Nothing, -1, False, FontSize)
                    oDraw.myCelText_ForVB(Trim(.PLine(i).Danwi), ROW, ROW + 1, Col + 13, Col + 16, "L", 0, 0, Nothing, -1, False, FontSize)
                    oDraw.myCelText_ForVB(Trim(.PLine(i).Jungsang), ROW, ROW + 1, Col + 16, Col + 20, "L", 0, 0, Nothing, -1, False, FontSize)
                End If
            Next

            ' The footer is drawn at fixed rows 24 to 26 whatever the number of entries on the
            ' page.
            oDraw.Font("돋움", 10, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, 1, False)
            oDraw.myDrawBox(1, 24, 40, 24)
            oDraw.myCelText_ForVB("참고사항 : ", 24, 25, 1, 6, "L", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB(Trim(.Chamgo), 24, 25, 6, 40, "L", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myDrawBox(1, 25, 40, 25)
            ' The address, phone and department lines come from the WSREC settings Setup139,
            ' Setup140 and Setup138. The reporter comes from cmbTester, copied in LabPrint.
            oDraw.myCelText_ForVB("주소 : " & Trim(modCommon.WSREC.Setup139), 25, 26, 1, 20, "L", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB("전화번호 : " & Trim(modCommon.WSREC.Setup140), 25, 26, 20, 30, "L", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB("보고자 : " & Trim(.Tester), 25, 26, 30, 40, "L", 0, 0, Nothing, -1, False, FontSize)
            oDraw.myCelText_ForVB(Trim(modCommon.WSREC.Setup138) & " 진단검사의학과", 26, 27, 1, 40, "C", 0, 0, Nothing, -1, False, FontSize)
        End With

        ' The end test is the same as in layout 4/5; the counter reaching the computed page count
        ' stops the job.
        If pRec.nPage >= nPage Then
            e.HasMorePages = False
        Else
            e.HasMorePages = True
        End If

    End Sub

    ''' 정상값과 비교하여 비정상 기호표시
    Private Function NormalValue(ByVal gKey As modEMRLab.GdKey, _
                                       ByVal Row As Long, _
                                       ByVal Col As Long, _
                                       ByVal Values As String, _
                                       ByVal sprObj As FarPoint.Win.Spread.FpSpread, _
                                        ByVal abNormal As String, _
                                            ByRef oSign As String) As String

        ' Reads six range cells from Row, in the columns named 남저, 남고, 여저, 여고, 소아저 and 소아고. Only
        ' when Values is numeric does it replace abNormal with the result of abNormalCheck for the
        ' patient's age and sex. A blank or non-numeric result returns the incoming abNormal
        ' unchanged, and oSign is handed on to abNormalCheck.
        Dim sSajung As String
        Dim sMiman As String
        Dim sManStart As String
        Dim sManEnd As String
        Dim sGeolsu As String
        Dim sEusung As String

        With sprObj.Sheets(0)
            sMiman = Trim(.Cells(Row, .Columns("남저").Index).Value)
            sSajung = Trim(.Cells(Row, .Columns("남고").Index).Value)
            sManStart = Trim(.Cells(Row, .Columns("여저").Index).Value)
            sManEnd = Trim(.Cells(Row, .Columns("여고").Index).Value)
            sGeolsu = Trim(.Cells(Row, .Columns("소아저").Index).Value)
            sEusung = Trim(.Cells(Row, .Columns("소아고").Index).Value)

            ' The ranges go to abNormalCheck as 남고, 남저, 여고, 여저, 소아고, 소아저: the high bound before
            ' the low bound in each pair. Swapping the variables above changes which bound
            ' abNormalCheck receives.
            If IsNumeric(Values) Then
                abNormal = modEMRLab.abNormalCheck(gKey.Nai, gKey.Sex, CSng(Values), _
                                        sSajung, sMiman, sManEnd, sManStart, _
                             sEusung, sGeolsu, oSign)
            End If
        End With

        NormalValue = abNormal
    End Function

    ''' <summary>
    ''' e is typed Object and read late-bound, so both DialogKeyEventArgs and KeyEventArgs can be
    ''' passed in through their KeyCode. Nothing happens unless the key is Enter and the active
    ''' column is 결과.
    ''' </summary>
    Private Sub KeyDownEvent(ByVal e As Object)

        If e.KeyCode = Keys.Enter Then
            With sprInResult.Sheets(0)

                If .ActiveColumnIndex = .Columns("결과").Index Then

                        Dim Values As String
                        Dim abNormal As String
                        Dim oSign As String

                        ' Cells are addressed by column tag through CellX, so reordering the grid
                        ' columns does not affect this lookup.
                        Values = Trim(CellX(sprInResult.Sheets(0), .ActiveRowIndex, "결과").Value)
                        abNormal = Trim(CellX(sprInResult.Sheets(0), .ActiveRowIndex, "abNormal").Value)
                        oSign = ""
                        ' The recomputed flag overwrites the row's abNormal cell; a non-numeric
                        ' result keeps the flag already in the cell.
                        abNormal = NormalValue(gKey, .ActiveRowIndex, .ActiveColumnIndex, _
                                               Values, sprInResult, abNormal, oSign)

                        CellX(sprInResult.Sheets(0), .ActiveRowIndex, "abNormal").Value = abNormal

                        ' Column "C" becomes True when a result is present and False when the
                        ' result is cleared.
                        CellX(sprInResult.Sheets(0), .ActiveRowIndex, "C").Value = (Trim(Values) <> "")

                        ' The 계산항목 cell must convert to Boolean. Only a true flag together with a
                        ' numeric result calls autoItemCalculate, with the value as a Double and
                        ' False.
                        If Trim(If(CBool(CellX(sprInResult.Sheets(0), .ActiveRowIndex, "계산항목").Value), "1", "0")) = "1" And IsNumeric(Values) Then
                            autoItemCalculate(CDbl(Values), gKey, False)
                        End If

                        ' Moves down one row in the same column so results can be keyed in one
                        ' after another.
                        ' On the last row the cursor stays where it is.
                        If .ActiveRowIndex + 1 < .RowCount Then
                            .SetActiveCell(.ActiveRowIndex + 1, .ActiveColumnIndex)
                        End If
                End If

            End With
        End If
    End Sub

    ''' <summary>
    ''' Both grid key events route to KeyDownEvent, so Enter is handled through whichever event the
    ''' grid raises for it.
    ''' </summary>
    Private Sub sprInResult_DialogKey(sender As Object, e As DialogKeyEventArgs) Handles sprInResult.DialogKey
        KeyDownEvent(e)
    End Sub

    Private Sub sprInResult_KeyDown(sender As Object, e As KeyEventArgs) Handles sprInResult.KeyDown
        KeyDownEvent(e)
    End Sub

End Class
