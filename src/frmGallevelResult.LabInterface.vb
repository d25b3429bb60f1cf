' Fills the first sheet of spr_GamsaResult (on-screen grid) and its third sheet (print copy) with
' lab results for the exam's chart. LabInterface loads the visit records and writes one header row
' per visit, holding the date, the inpatient/outpatient label and the note text. It then fetches
' that visit's chart/lab pairs and passes them to InsertDataIntoSheet once for each sheet.
' InsertDataIntoSheet appends one row per pair and colours abnormal values; on the print sheet it
' wraps long results over extra rows, using SetWhiteBorderExcludingTags to hide the borders
' between those rows.
Option Explicit On
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports cspModels.Cs2002
Imports cspModCommon

Partial Public Class frmGallevelResult
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' gubun, termTrue, symd, eymd and ymd go unchanged to the repository query; chk_His.Checked is
    ''' read here as a further filter for that query.
    ''' </summary>
    Private Sub LabInterface(ByVal ymd As String, ByVal gubun As String, Optional ByVal termTrue As Boolean = False, Optional ByVal symd As String = "", Optional ByVal eymd As String = "")


        SyncColumnWidths()
        Dim sv As SheetView = spr_GamsaResult.Sheets(0)
        Dim svPrint As SheetView = spr_GamsaResult.Sheets(2)

        ' The Pre* values hold the last value written, so a repeated date, label or code is left
        ' blank. Each sheet has its own code tracker because InsertDataIntoSheet updates it ByRef;
        ' with one shared tracker, the print pass would see the code the screen pass had just set
        ' and blank it.
        Dim BeforeTable As String = ""
        Dim PreYmd As String = ""
        Dim PreGubun As String = ""
        Dim PreSvCode As String = ""
        Dim PrePrintSvCode As String = ""
        ' Both counters start at -1 so the first increment addresses row 0; they drift apart once
        ' the print sheet adds wrap rows.
        Dim Row As Integer = -1
        Dim PrintRow As Integer = -1

        ' Both sheets are cleared before the query, so an empty result leaves them empty.
        sv.RowCount = 0
        svPrint.RowCount = 0

        Dim result As List(Of VisitRecord) = GdRepository.GetGdDetails(ExamInfo.Chart, gubun, ExamInfo.Saup, Hanbang, symd, eymd, termTrue, ymd, chk_His.Checked).ToList()

        If result.Count <= 0 Then Exit Sub

        For Each gd As VisitRecord In result

            DoEvents(50)

            Row += 1
            sv.RowCount += 1
            PrintRow += 1
            svPrint.RowCount += 1

            ' Table names use the first six characters of Ymd; TableCreate runs only when that
            ' prefix differs from the previous record's, so it runs once per run of consecutive
            ' records sharing a prefix.
            Dim thisChTable = "ch" & Strings.Left(gd.Ymd, 6)
            Dim thisLaTable = "la" & Strings.Left(gd.Ymd, 6)

            If BeforeTable <> Strings.Left(gd.Ymd, 6) Then
                TableCreate(myCon, "support", WSREC.DBDir, thisChTable)
                TableCreate(myCon, "support", WSREC.DBDir, thisLaTable)
                BeforeTable = Strings.Left(gd.Ymd, 6)
            End If

            Dim formatDate As String = sFormat(gd.Ymd, "0000-00-00")

            ' A new date also resets PreGubun, so the 외입 label shows again on the first row of
            ' each date.
            If PreYmd <> gd.Ymd Then
                sv.Cells(Row, sv.Columns("처방일자").Index).Value = formatDate
                svPrint.Cells(PrintRow, svPrint.Columns("처방일자").Index).Value = formatDate
                PreYmd = gd.Ymd
                PreGubun = ""
            End If

            If PreGubun <> gd.Weibgu Then
                ' Weibgu "1" shows 입원; any other value, including blank, shows 외래.
                sv.Cells(Row, sv.Columns("외입").Index).Value = If(gd.Weibgu = "1", "입원", "외래")
                svPrint.Cells(PrintRow, sv.Columns("외입").Index).Value = If(gd.Weibgu = "1", "입원", "외래")
                PreGubun = gd.Weibgu
            End If

            sv.Cells(Row, sv.Columns("검사명").Index).Text = "참고사항"
            svPrint.Cells(PrintRow, svPrint.Columns("검사명").Index).Text = "참고사항"
            ' The else branch appends the note on a new line after the text read from column index
            ' 6 of the same row.
            If Trim(sv.Cells(Row, sv.Columns("결과치").Index).Value) = "" Then
                sv.Cells(Row, sv.Columns("결과치").Index).Value = gd.Chamgo
                svPrint.Cells(PrintRow, svPrint.Columns("결과치").Index).Value = gd.Chamgo
            Else
                sv.Cells(Row, sv.Columns("결과치").Index).Value = sv.Cells(Row, 6).Value & vbCrLf & gd.Chamgo
                svPrint.Cells(PrintRow, svPrint.Columns("결과치").Index).Value = svPrint.Cells(PrintRow, 6).Value & vbCrLf & gd.Chamgo
            End If

            ' The pairs are fetched once and reused for both sheets.
            Dim joinList As List(Of ChLaModel) = ChRepository.GetChAndLa(gd, gubun)

            InsertDataIntoSheet(sv, joinList, Row, gd, gubun, PreSvCode)
            Application.DoEvents()
            InsertDataIntoSheet(svPrint, joinList, PrintRow, gd, gubun, PrePrintSvCode, True)
            Application.DoEvents()
        Next

    End Sub

    ''' <summary>
    ''' On entry Row is the visit's header row; on exit it is the last row written, which the caller
    ''' uses as its next position. svCode also persists across calls for the same sheet.
    ''' </summary>
    Private Sub InsertDataIntoSheet(ByVal sv As SheetView, ByVal joinList As List(Of ChLaModel), ByRef Row As Integer, ByVal gd As VisitRecord, ByVal gubun As String, ByRef svCode As String, Optional isPrint As Boolean = False)


        Dim chTable As ChartRecord
        Dim laTable As LabResult
        Dim lam As LaRec
        Dim Abnormal As String
        Dim Gb As String
        Dim PreChk As String
        Dim carHeight As Integer

        ' The row takes 110% of its preferred height, capped at 150: a preferred height of 20
        ' gives 22, while 140 gives 154 and is capped to 150.
        carHeight = sv.Rows(Row).GetPreferredHeight() * 1.1
        sv.Rows(Row).Height = If(carHeight > 150, 150, carHeight)

        ' A null or empty list appends nothing, leaving only the header row.
        If joinList?.Count > 0 Then
            For Each item As ChLaModel In joinList
                chTable = item.Chart ' 첫 번째 값
                laTable = item.Lab ' 두 번째 값
                Abnormal = ""
                ' The lab check flag drives the "C" checkbox only when the chart row's Chk is "1";
                ' otherwise it is forced to "0".
                PreChk = laTable?.Chk
                If chTable.Chk <> "1" Then PreChk = "0"
                ' Only checked rows with numeric values get a range check, keyed by chart code,
                ' sub code and Etc5. The patient's age comes from Val(gd.Nai), and the outcome
                ' overwrites laTable.Abnormal.
                If Trim(chTable.Chk) = "1" And NumericCheck(laTable?.Values) Then
                    lam = normalRangeCheck(chTable.YsCode, laTable?.SubCode, laTable?.Etc5)
                    laTable.Abnormal = abNormalCheck(Val(gd.Nai), gd.Sex, laTable?.Values, lam.maleHigh, lam.maleLow, lam.femaleHigh, lam.femaleLow, lam.childHigh, lam.childLow, Abnormal)
                End If

                sv.RowCount += 1
                Row += 1
                ' Code and name appear only on the first row of a run with the same YsCode.
                If svCode <> chTable.YsCode Then
                    sv.Cells(Row, sv.Columns("코드").Index).Value = chTable.YsCode
                    sv.Cells(Row, sv.Columns("명칭").Index).Value = chTable.Myung
                    svCode = chTable.YsCode
                End If
                If Trim(PreChk) = "1" Then sv.Cells(Row, sv.Columns("C").Index).Value = True
                sv.Cells(Row, sv.Columns("검사명").Index).Value = laTable?.SubMyung
                sv.Cells(Row, sv.Columns("단위").Index).Value = laTable?.Danwi
                sv.Cells(Row, sv.Columns("정상범위").Index).Value = laTable?.Jungsang
                ' The test date is the first eight characters of OpDate, falling back to FinishYmd
                ' when blank. Eight digits are formatted as 0000-00-00, and any value that does
                ' not give a valid date leaves the cell empty.
                Gb = Strings.Left(laTable?.OpDate, 8)
                If Trim(Gb) = "" Then Gb = laTable?.FinishYmd
                If IsDate(Format(Val(Gb), "0000-00-00")) Then
                    sv.Cells(Row, sv.Columns("검사일자").Index).Value = Format(Val(Gb), "0000-00-00")
                End If
                ' Etc10 "1" marks a retest with ○ on a light blue background.
                If (laTable?.Etc10) = "1" Then
                    sv.Cells(Row, sv.Columns("재검여부").Index).Value = "○"
                    sv.Cells(Row, sv.Columns("재검여부").Index).BackColor = Color.LightBlue
                End If
                sv.Cells(Row, sv.Columns("검체").Index).Value = LabBaseNameSeek("B", laTable?.SampleType)
                sv.Cells(Row, sv.Columns("검사코드").Index).Value = laTable?.SubCode
                sv.Cells(Row, sv.Columns("검사코드").Index).Tag = chTable.YsCode
                sv.Cells(Row, sv.Columns("진").Index).Value = gd.Jinchal
                sv.Cells(Row, sv.Columns("구").Index).Value = gd.SebuGubun
                If Trim(laTable?.Etc2) = "1" Then sv.Cells(Row, sv.Columns("위탁").Index).Value = "위탁"
                sv.Cells(Row, sv.Columns("USER").Index).Value = laTable?.UserName
                sv.Cells(Row, sv.Columns("검사담당").Index).Value = laTable?.Etc3
                sv.Cells(Row, sv.Columns("AccessionNum").Index).Value = laTable?.Etc9
                sv.Cells(Row, sv.Columns("equipNo").Index).Value = laTable?.EquipNo
                ' These cells hold the visit, chart and lab record identifiers, plus the lab Key
                ' in a Tag, next to the displayed fields.
                sv.Cells(Row, sv.Columns("gdAuto").Index).Value = gd.Auto
                sv.Cells(Row, sv.Columns("laAuto").Index).Value = chTable.Auto
                sv.Cells(Row, sv.Columns("laChk").Index).Value = laTable?.Auto
                sv.Cells(Row, sv.Columns("laChk").Index).Tag = laTable?.Key
                sv.Cells(Row, sv.Columns("ysCode").Index).Value = chTable.YsCode
                ' MCodeGubun "M" (either case) tints the whole row from 코드 to the last column.
                If UCase(chTable.MCodeGubun) = "M" Then
                    sv.Cells(Row, sv.Columns("코드").Index, Row, sv.ColumnCount - 1).BackColor = Color.FromArgb(255, 224, 192)
                End If
                ' Results show only for checked chart rows; unchecked rows get an empty result
                ' cell.
                If Trim(chTable.Chk) = "1" Then
                    If isPrint Then
                        sv.Cells(Row, sv.Columns("결과치").Index).Tag = laTable?.Values
                        ' The wrap width is the column width minus 25, clamped to 200..9999. A
                        ' width of 180 gives 155, clamped to 200; a width of 400 gives 375.
                        Dim lineArray As List(Of String) = CsString.SplitWidth(laTable?.Values, spr_GamsaResult.Font, Clamp(sv.Columns("결과치").Width - 25.0F, 200.0F, 9999.0F))
                        ' Only results that need two or more lines are split; a single line falls
                        ' through to the plain write below.
                        If lineArray.Count - 1 > 0 Then
                            For i = 0 To lineArray.Count - 1
                                Dim lineStr As String = Trim(lineArray(i))
                                Dim hasBottomBorder As String = lineArray(i).LastOrDefault()
                                ' Every line except the last gets white bottom borders, so the
                                ' stacked rows read as one cell.
                                If lineArray.Count - 1 <> i Then
                                    SetWhiteBorderExcludingTags(sv, Row)
                                End If
                                ' An empty trailing line is skipped so it adds no blank row.
                                If lineArray.Count - 1 <> i OrElse Not String.IsNullOrEmpty(lineStr) Then
                                    ' The first line reuses the current row. Each later line adds
                                    ' a 14-high row whose "C" cell becomes a text cell holding a
                                    ' space in place of the checkbox.
                                    If i <> 0 Then
                                        Row += 1
                                        sv.RowCount += 1
                                        sv.Cells(Row, sv.Columns("C").Index).CellType = New TextCellType()
                                        sv.Cells(Row, sv.Columns("C").Index).Value = " "
                                        sv.Rows(Row).Height = 14
                                    End If
                                    sv.Cells(Row, sv.Columns("결과치").Index).Value = lineStr
                                    If Trim(laTable?.Abnormal) = "1" Then
                                        sv.Cells(Row, sv.Columns("결과치").Index).ForeColor = GetLabResultColor(Abnormal)
                                        sv.Cells(Row, sv.Columns("결과치").Index).Value = GetLabResult(Abnormal, laTable?.Values)
                                    End If
                                End If
                            Next
                        Else
                            sv.Cells(Row, sv.Columns("결과치").Index).Value = laTable?.Values
                            sv.Cells(Row, sv.Columns("결과치").Index).Tag = laTable?.Values
                            If Trim(laTable?.Abnormal) = "1" Then
                                sv.Cells(Row, sv.Columns("결과치").Index).ForeColor = GetLabResultColor(Abnormal)
                                sv.Cells(Row, sv.Columns("결과치").Index).Value = GetLabResult(Abnormal, laTable?.Values)
                            End If
                        End If
                    Else
                        sv.Cells(Row, sv.Columns("결과치").Index).Value = laTable?.Values
                        sv.Cells(Row, sv.Columns("결과치").Index).Tag = laTable?.Values
                        If Trim(laTable?.Abnormal) = "1" Then
                            sv.Cells(Row, sv.Columns("결과치").Index).ForeColor = GetLabResultColor(Abnormal)
                            sv.Cells(Row, sv.Columns("결과치").Index).Value = GetLabResult(Abnormal, laTable?.Values)
                        End If
                    End If
                Else
                    sv.Cells(Row, sv.Columns("결과치").Index).Value = ""
                End If
                ' Rows with an Etc9 value and equipment number 78 turn the result cell into a
                ' "Viewer" button.
                If Trim(laTable?.Etc9) <> "" Then
                    If laTable?.EquipNo = 78 Then
                        Dim bcell As New ButtonCellType()
                        bcell.Text = "Viewer"
                        sv.Cells(Row, sv.Columns("결과치").Index).CellType = bcell
                    End If
                End If
                ' The height is computed again after all content and wrapping, using the same
                ' 110%-and-cap rule as the header row.
                carHeight = sv.Rows(Row).GetPreferredHeight() * 1.1
                sv.Rows(Row).Height = If(carHeight > 150, 150, carHeight)
            Next
        End If

    End Sub

    ''' <summary>
    ''' Hides the bottom border of one row for the listed columns by painting it white, keyed by
    ''' column Tag. Every column must have a non-null Tag, or ToString throws.
    ''' </summary>
    Private Sub SetWhiteBorderExcludingTags(sv As SheetView, Row As Integer)
        Dim whiteSide As New ComplexBorderSide(Color.White, 1)
        Dim excludeTags As New List(Of String)() From {"처방일자", "외입", "C", "검사명", "단위", "검사일자", "검체", "재검여부", "검사코드", "진", "위탁", "USER", "검사담당", "코드", "명칭"}
        Dim isPurpleTheme As Boolean

        For c As Integer = 0 To sv.Columns.Count - 1
            Dim tag As String = sv.Columns(c).Tag.ToString()
            If excludeTags.Contains(tag) Then
                sv.Cells(Row, c, Row, c).Border = New ComplexBorder(Nothing, Nothing, Nothing, whiteSide)
            End If
        Next

        ' When Setup108 is "Y" (either case), 정상범위 and 결과치 use theme colours instead of white.
        isPurpleTheme = UCase(WSREC.Setup108) = "Y"
        sv.Cells(Row, sv.Columns("정상범위").Index, Row, sv.Columns("정상범위").Index).Border = New ComplexBorder(Nothing, Nothing, Nothing, New ComplexBorderSide(If(isPurpleTheme, Color.FromArgb(120, 192, 212), Color.White), 1))
        sv.Cells(Row, sv.Columns("결과치").Index, Row, sv.Columns("결과치").Index).Border = New ComplexBorder(Nothing, Nothing, Nothing, New ComplexBorderSide(If(isPurpleTheme, Color.FromArgb(210, 234, 240), Color.White), 1))
    End Sub
End Class
