' Prints medication dispensing sheets for the form code in prtR.inForm, sending each form to a
' laser, roll, Bixolon or dot-matrix routine. inPrinting sets MaxLine, the number of item rows per
' page, and stores the record in the module field PrintOptions. For the dot forms it then calls
' PrintDocument.Print once per page. The PrintPage handlers inPrint_Dot1 and inPrint_Dot2 read
' Inx, injGubun and chpInx from that shared field to find the patient record, the item array and
' the first row to draw. Each handler draws one page and moves chpInx forward by up to MaxLine, so
' the caller resets chpInx to 0 before each array.
Imports System.Drawing.Printing
Imports cspModCommon.modCommon

Partial Module modEMRYakGuk

    Friend Function inPrinting(prtR As PrintOptionRecord, CmbMaesu As Integer) As Boolean

        Dim HerbFlag As Boolean = IIf(prtR.inForm = "6", True, False)


        ' MaxLine is the number of medication rows per page and drives both the page count here
        ' and the row loop in the handlers. Form codes not listed keep the incoming MaxLine.
        Select Case UCase(prtR.inForm)
            Case "1", "3", "4", "6", "A" : prtR.MaxLine = 12
            Case "2" : prtR.MaxLine = 15
            Case "5", "9", "H" : prtR.MaxLine = 25
            Case "8", "I" : prtR.MaxLine = 18
            Case "G" : prtR.MaxLine = 60
        End Select

        prtR.NowMaesu = 1
        ' TotalMaesu is the copy count only when ChartPrint is 1; otherwise it is one.
        prtR.TotalMaesu = IIf(prtR.ChartPrint = 1, CmbMaesu, 1)

        Select Case UCase(prtR.inForm)
            Case "5", "8", "9", "G", "H", "I"

                ' The laser PrintPage handler reads its data from the shared PrintOptions during
                ' Print(), so the record is assigned before the call and cleared afterwards.
                PrintOptions = prtR

                With PrintDocumentSetting("", prtR)

                    AddHandler .PrintPage, AddressOf inPrint_Laser

                    .Print()

                    RemoveHandler .PrintPage, AddressOf inPrint_Laser

                End With

                PrintOptions = Nothing

            Case "7"

                ' A name that starts with a double backslash is kept as given, and any other name
                ' is resolved through GetPrinterName. Because IIf evaluates both branches,
                ' GetPrinterName is called in either case, but its result is used only for the
                ' non-backslash case.
                prtR.inPrintName = IIf(Mid(Trim(prtR.inPrintName), 1, 2) = "\\", prtR.inPrintName, GetPrinterName(prtR.inPrintName, True))

                inPrint_Roll(prtR, CmbMaesu)

            Case "B", "C", "D", "E", "F" : inPrint_Bixolon(prtR, CmbMaesu)

            Case "1", "3", "4", "6", "A"
                With PrintDocumentSetting("", prtR)

                    .PrinterSettings.Copies = 1

                    Dim new_setting As New My.MySettings
                    ' The persisted paper index cycles 0, 1, 2 across pages and across runs, so
                    ' the height sequence continues where the last job stopped.
                    Dim dot_paper_index As Integer = new_setting.YakGuk_DotIndex


                    PrintOptions = prtR

                    AddHandler .PrintPage, AddressOf inPrint_Dot1


                    For k As Integer = 1 To CmbMaesu


                        For i = 0 To UBound(PrintOptions.gdpR)


                            PrintOptions.Inx = i

                            For ii As Integer = 0 To 1

                                ' Pass 0 prints the chp03R items and pass 1 prints the chp04R
                                ' items. A patient with no items in one of these arrays skips that
                                ' pass.
                                Dim chpR = IIf(ii = 0, PrintOptions.gdpR(i).chp03R, PrintOptions.gdpR(i).chp04R)

                                If chpR Is Nothing Then Continue For

                                ' Each item array starts at row 0. The handler moves chpInx
                                ' forward, so it must be reset here and not per page.
                                PrintOptions.chpInx = 0

                                PrintOptions.injGubun = IIf(ii = 0, False, True)

                                ' This runs UBound\MaxLine+1 pages, one Print() each. For example,
                                ' 26 items (UBound 25) with MaxLine 12 give 25\12=2, so pages
                                ' j=0..2 draw items 0-11, 12-23 and 24-25.
                                For j As Integer = 0 To UBound(chpR) \ PrintOptions.MaxLine
                                    ' Sizes are in hundredths of an inch: 8.27 wide and 3.66 tall,
                                    ' or 3.67 tall when the index is 2. Over three pages the
                                    ' heights are 366, 366 and 367.
                                    .DefaultPageSettings.PaperSize = New PaperSize("", 827, IIf(dot_paper_index = 2, 367,
                                                                                              366))
                                    .Print()
                                    If dot_paper_index = 2 Then dot_paper_index = 0 Else dot_paper_index += 1

                                Next

                            Next

                        Next

                        ' The index is saved after each copy, so an interrupted run still resumes
                        ' the height cycle at the right step.
                        new_setting.YakGuk_DotIndex = dot_paper_index
                        new_setting.Save()
                    Next

                End With
            Case "2"
                With PrintDocumentSetting("", prtR)

                    .PrinterSettings.Copies = 1

                    PrintOptions = prtR


                    ' Form 2 uses one fixed 8.27 by 6.00 inch page for all pages, with no height
                    ' cycling.
                    .DefaultPageSettings.PaperSize = New PaperSize("", 827, 600)

                    AddHandler .PrintPage, AddressOf inPrint_Dot2

                    For k As Integer = 1 To CmbMaesu

                        For i = 0 To UBound(PrintOptions.gdpR)

                            PrintOptions.Inx = i
                            For ii As Integer = 0 To 1

                                Dim chpR = IIf(ii = 0, PrintOptions.gdpR(i).chp03R, PrintOptions.gdpR(i).chp04R)

                                If chpR Is Nothing Then Continue For

                                PrintOptions.chpInx = 0

                                PrintOptions.injGubun = IIf(ii = 0, False, True)
                                For j As Integer = 0 To UBound(chpR) \ PrintOptions.MaxLine
                                    .Print()
                                Next
                            Next

                        Next
                    Next

                End With

        End Select


        ' The result is True for every form code, including codes that match no case.
        Return True
    End Function

    ''' <summary>
    ''' Draws one dot-matrix page for form codes 1, 3, 4, 6 and A. It uses the patient record at
    ''' PrintOptions.Inx and the array chosen by injGubun, starting at chpInx.
    ''' </summary>
    Private Sub inPrint_Dot1(sender As Object, e As PrintPageEventArgs)

        Dim rp As New rptFunc(e)

        Dim wkPrintAry As chPrtRecord() = IIf(PrintOptions.injGubun = False, PrintOptions.gdpR(PrintOptions.Inx).chp03R, PrintOptions.gdpR(PrintOptions.Inx).chp04R)
        Dim wkChpCount As Integer = UBound(wkPrintAry)

        ' This is the page number shown in the header. For example, with chpInx 12 and MaxLine 12
        ' the page prints as 2 of wkPageCount.
        Dim wkPageCount As Integer = wkChpCount \ PrintOptions.MaxLine + 1

        Dim chpPageCount As Integer = PrintOptions.chpInx \ PrintOptions.MaxLine + 1
        Dim add As Integer = 0

        With PrintOptions.gdpR(PrintOptions.Inx)
            rp.prnData("차트번호: " & .Chart & " - " & .Yuhyung, 22, 1)
            rp.prnData("수진자명: " & .Suname, 255, 1)
            rp.prnData("성별/나이: " & .Sex & "/" & .Nai & " 세", 430, 1)

            Select Case PrintOptions.inForm
                Case "6", "A"
                    rp.prnData("조제일자: " & Format(Now, "yyyy-MM-dd"), 626, 1)
                Case "1", "3"
                    rp.prnData("출력시간: " & Format(Now, "yyyy-MM-dd HH:mm"), 578, 1)
                Case "4"
                    rp.prnData("출력시간: " & Format(Now, "HH:mm"), 676, 1)
                    ' Form 4 prints a column caption row at row 4. add then moves every later row
                    ' down by one, and the period row moves up by one so it stays above the
                    ' captions.
                    add = 1
            End Select
            If add = 1 Then
                rp.prnData("DC", 10, 4)
                rp.prnData("코     드", 40, 4)
                rp.prnData("명     칭", 210, 4)
                rp.prnData(If(PrintOptions.Change_ilto_Toyak, "1회", "일투"), 410, 4)
                rp.prnData("D", 450, 4)
                rp.prnData("총투", 465, 4)
                rp.prnData("용     법", 605, 4)
            End If
            ' The eight-digit dates are formatted as four digits, slash, two, slash, two. Bscode
            ' is split the same way as 3/4/2 digits, and a zero code prints blank.
            rp.prnData("기간: " & Format(Val(.sYmd), "0000/00/00") & "~" & Format(Val(.eYmd), "0000/00/00"), 53, 3 - add)
            If .Weibgu = "1" Then
                rp.prnData("병실: " & IIf(Val(.Bscode) = 0, "", Format(Val(.Bscode), "000/0000/00")), 285, 3 - add)
            Else
                rp.prnData("외/입: 외 래", 235, 3 - add)
            End If
            rp.prnData("진료과목: " & .KwaMyung & "(" & .JinMyung & ")", 438, 3 - add)
            rp.prnData("# page :" & chpPageCount & "/" & wkPageCount, 705, 3 - add)
            rp.prnData("--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------", 0, 4 - add)
            If PrintOptions.inForm = "4" Then
                rp.prnData("--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------", 0, 5)
            End If
        End With

        Dim cntX As Integer = 0

        ' The shared chpInx is the loop counter, so when this page ends it already points at the
        ' first item of the next page for the next Print() call. It ends at start+MaxLine, or at
        ' wkChpCount+1 on the last page.
        For PrintOptions.chpInx = PrintOptions.chpInx To PrintOptions.chpInx + PrintOptions.MaxLine - 1

            If PrintOptions.chpInx > wkChpCount Then Exit For

            With wkPrintAry(PrintOptions.chpInx)

                If PrintOptions.Change_ilto_Toyak Then
                    ' This writes Toyak into the record's Ilto field itself, so the change stays
                    ' in the data after this page is printed.
                    .Ilto = .Toyak
                End If

                ' After six items a separator takes one row. Items 0-5 fall on rows 5-10, the
                ' separator on row 11, and the seventh item on row 12. With add 0, twelve items
                ' end at row 17, just above the footer rule on row 18.
                If cntX = 6 Then
                    rp.prnData("--------------------------------------------------------------------------------------------------------------", 100, 11 + add)
                    cntX = cntX + 1
                End If

                If .OutData Then  '조제후 변경한 약품일 경우 표시
                    rp.prnData("조제후 변경 = = = = = = = = = = =>", 115, (cntX + 5 + add))
                Else
                    ' An empty Dc is filled with a star when pojang is "1". This is stored in the
                    ' record, so later copies see the filled value.
                    If .Dc = "" Then .Dc = If(.pojang = "1", "★", "")

                    rp.prnData(.Dc, 10, cntX + 5 + add)
                    rp.prnData(.ysCode, 35, cntX + 5 + add)
                    ' An item dated differently from the prescription's start date gets its own
                    ' date as a prefix to the name before it is shortened to DotNameCount.
                    If PrintOptions.gdpR(PrintOptions.Inx).sYmd <> .Ymd Then
                        rp.prnData(HLeft("(" & Format(Val(.Ymd), "0000/00/00") & ")" & .ysMyung, PrintOptions.DotNameCount, False), 115, cntX + 5 + add)
                    Else
                        rp.prnData(HLeft(.ysMyung, PrintOptions.DotNameCount, False), 115, cntX + 5 + add)
                    End If
                    rp.prnData(HLeft(.Chamgo, 36, False), 500, cntX + 5 + add)
                End If
                rp.prnData(RSet(If(PrintOptions.Change_ilto_Toyak, .Toyak, .Ilto), 5), 402, cntX + 5 + add)
                rp.prnData(RSet(.Haesu, 1), 451, cntX + 5 + add)
                rp.prnData(RSet(.Chongto, 2), 472, cntX + 5 + add)

                cntX = cntX + 1


            End With

        Next

        rp.prnData("--------------------------------------------------------------------------------------------------------------------------------------------------------------------------------", 0, 18 + add)

        '병원정보-사업장이름
        rp.prnData("병원명: " & WKSREC(PrintOptions.gdpR(PrintOptions.Inx).Saup).SangHo, 45, 19 + add)
        ' With no pharmacist name set, an underline is printed where the name should be written by
        ' hand.
        rp.prnData("약 사 :  " & IIf(PrintOptions.YaksaName <> "", PrintOptions.YaksaName, "___________________") & " ( 인 )", 527, 19 + add)

    End Sub

    ''' <summary>
    ''' Draws one page of form 2 in a 10-point font, using the same shared index and paging logic as
    ''' inPrint_Dot1 with different column positions.
    ''' </summary>
    Private Sub inPrint_Dot2(sender As Object, e As PrintPageEventArgs)

        Dim rp As New rptFunc(e) With {
            .rFont = New Drawing.Font("굴림", 10)
        }

        Dim wkPrintAry As chPrtRecord() = IIf(PrintOptions.injGubun = False, PrintOptions.gdpR(PrintOptions.Inx).chp03R, PrintOptions.gdpR(PrintOptions.Inx).chp04R)
        Dim wkChpCount As Integer = UBound(wkPrintAry)

        Dim wkPageCount As Integer = wkChpCount \ PrintOptions.MaxLine + 1

        Dim chpPageCount As Integer = PrintOptions.chpInx \ PrintOptions.MaxLine + 1

        With PrintOptions.gdpR(PrintOptions.Inx)

            If .Weibgu = "1" Then
                rp.prnData("병실: " & IIf(Val(.Bscode) = 0, "", Format(Val(.Bscode), "000/0000/00")), 290, 4)
            End If

            rp.prnData("# Page: " & chpPageCount & "/" & wkPageCount, 528, 4)
            rp.prnData(.Chart & " - " & .Yuhyung, 80, 6)
            rp.prnData(.Kwamok, 280, 6)
            ' The check mark position shows inpatient (Weibgu "1", x 392) or outpatient (x 440).
            rp.prnData("√", IIf(.Weibgu = "1", 392, 440), 6)

            ' The larger bold font applies only to the patient name. The lines after it restore
            ' the body font.
            Dim bodyFont As Drawing.Font = rp.rFont
            rp.rFont = New Drawing.Font("굴림", 14, FontStyle.Bold)
            rp.prnData(.Suname, 88, 8)
            ' The bold font is created and disposed here, so the body font is restored afterwards
            ' and stays usable for the rows that follow.
            rp.rFont.Dispose()
            rp.rFont = bodyFont

            rp.prnData(.Sex & "/" & .Nai, 280, 8)
            rp.prnData(.Jinchal & " " & .JinMyung, 500, 8)

        End With

        Dim cntX As Integer = 0

        For PrintOptions.chpInx = PrintOptions.chpInx To PrintOptions.chpInx + PrintOptions.MaxLine - 1

            If PrintOptions.chpInx > wkChpCount Then Exit For

            With wkPrintAry(PrintOptions.chpInx)


                If cntX = 6 Then
                    ' Item rows start at 12. Items 0-5 go on rows 12-17, the separator on row 18
                    ' and the seventh item on row 19. With MaxLine 15 the last row is 27, below
                    ' the date at row 30.
                    rp.prnData("------------------------------------------------------", 100, cntX + 12)
                    cntX = cntX + 1
                End If

                If .OutData Then
                    rp.prnData("조제후 변경 = = = = = = = = = = =>", 104, (cntX + 12))
                Else
                    If .Dc = "" Then .Dc = If(.pojang = "1", "★", "")

                    rp.prnData(.Dc, 0, cntX + 12)
                    rp.prnData(.ysCode, 32, cntX + 12)
                    If PrintOptions.gdpR(PrintOptions.Inx).sYmd <> .Ymd Then
                        rp.prnData(HLeft("(" & Format(Val(.Ymd), "0000/00/00") & ")" & .ysMyung, PrintOptions.DotNameCount, False), 104, cntX + 12)
                    Else
                        rp.prnData(HLeft(.ysMyung, PrintOptions.DotNameCount, False), 104, cntX + 12)
                    End If

                    rp.prnData(HLeft(.Chamgo, 40, False), 530, cntX + 12)
                End If
                rp.prnData(RSet(If(PrintOptions.Change_ilto_Toyak, .Toyak, .Ilto), 5), 410, cntX + 12)
                rp.prnData(RSet(.Chongto, 2), 485, cntX + 12)

                cntX = cntX + 1

            End With

        Next

        '조제일자
        rp.prnData(Mid(PrintOptions.gdpR(PrintOptions.Inx).sYmd, 1, 4), 195, 30)
        ' The start date is printed as separate year, month and day fields, taken from character
        ' positions 1-4, 5-6 and 7-8.
        rp.prnData(Mid(PrintOptions.gdpR(PrintOptions.Inx).sYmd, 5, 2), 267, 30)
        rp.prnData(Mid(PrintOptions.gdpR(PrintOptions.Inx).sYmd, 7, 2), 331, 30)
        ' This disposes the 10-point font created for this page, which the rptFunc instance owns
        ' only for this one event.
        rp.rFont.Dispose()

    End Sub

End Module
