' Fills the lab result sheet for a date range. Visit records from GdRepository become navy header
' rows, each visit's orders from its monthly ch table become order rows, and each order's results
' from the monthly la table are written onto and below that order row. Header cells (date, ward,
' chart, type, in/outpatient, room) are written only when they differ from the previous visit, and
' each level clears the trackers of the levels below it, unless chkOverlap is checked. Each visit
' that has orders is also added to _resultInfo, Bar tracks progress per visit, and
' PrintLabInterface runs once after the last row.
Option Strict Off
Option Explicit On

Imports cspControls
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModels
Imports cspModels.Cs2002
Imports FarPoint.Win

Partial Public Class FrmLabResultList
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub LabInterface(sWeibgu As String, tJinchal As String, Station As String, Symd As String, Eymd As String, nProcess As String)

        ' strYm and the sPre/spre strings hold the last header values written; comparing each
        ' visit against them is what leaves repeated date, ward, chart, type and room cells empty.
        Dim strYm As String = ""
        Dim sPreCh As String = ""
        Dim spreBscode As String = ""
        Dim spreYults As String = ""
        Dim sPreWeibgu As String = ""
        Dim sPreJinchal As String = ""

        ' 셀에 지정된 외곽선 지정
        Dim ComplexBorder As ComplexBorder = New ComplexBorder(
            New ComplexBorderSide(ComplexBorderSideStyle.None),
            New ComplexBorderSide(ComplexBorderSideStyle.DoubleLine, Color.Blue),
            New ComplexBorderSide(ComplexBorderSideStyle.None),
            New ComplexBorderSide(ComplexBorderSideStyle.None),
            New ComplexBorderSide(ComplexBorderSideStyle.None),
            False,
            False)

        ' When checked, every header comparison below is true, so each visit repeats all of its
        ' header cells.
        Dim bDate As Boolean = chkOverlap.Checked

        Dim SearchYults As List(Of String) = ddYsSearch.GetValues()

        SetCellType()

        Bar.Value = 0
        ' Rows, progress and _resultInfo start empty, so each call replaces the previous listing
        ' instead of appending to it.
        ResultSheet.RowCount = 0
        _resultInfo.Clear()

        Dim listGd As List(Of VisitRecord) = GdRepository.GetLabResultData(Symd, Eymd, sWeibgu, tJinchal, Station, nProcess)

        ' With no visits, progress shows complete and PrintLabInterface is not reached.
        If listGd.Count = 0 Then
            Bar.Value = 100
            Exit Sub
        End If

        Dim CntPatient As Long = listGd.Count
        Dim cntSayu As Long = 0
        ' Line is the index of the last written row; starting at -1 puts the first header on row
        ' 0, and RowCount is kept at Line + 1 as rows are added.
        Dim Line As Long = -1
        Dim tableName As String
        Dim tableNameLa As String
        For Each visit As VisitRecord In listGd
            Dim resultItem As New ResultInfoModel With {.Gd = visit}
            Application.DoEvents()
            cntSayu += 1

            ' Orders and results live in per-month tables named from the first six characters of
            ' Ymd, so a visit whose Ymd begins yyyyMM reads chyyyyMM and layyyyMM.
            tableName = String.Format("ch{0}", Strings.Left(visit.Ymd, 6))
            tableNameLa = String.Format("la{0}", Strings.Left(visit.Ymd, 6))
            Line += 1
            ResultSheet.RowCount = Line + 1

            ResultSheet.Cells(Line, ResultSheet.Columns("처방일자").Index).Value = vbFormat(visit.Ymd, "0000-00-00")
            ResultSheet.Cells(Line, ResultSheet.Columns("처방일자").Index, Line, ResultSheet.Columns("병동").Index).BackColor = Color.FromArgb(45, 53, 111)
            ResultSheet.Cells(Line, ResultSheet.Columns("처방일자").Index, Line, ResultSheet.Columns("병동").Index).ForeColor = Color.White

            ResultSheet.Cells(Line, ResultSheet.Columns("병동").Index).Value = CodeUtility.GetBsCodeStr_Setting(visit.Bscode)

            ResultSheet.Cells(Line, ResultSheet.Columns("병동").Index, Line, ResultSheet.Columns("차트번호").Index).BackColor = Color.FromArgb(45, 53, 111)
            ResultSheet.Cells(Line, ResultSheet.Columns("병동").Index, Line, ResultSheet.Columns("차트번호").Index).ForeColor = Color.White

            If Trim(strYm) <> Trim(visit.Ymd) Or bDate = True Then

                ' Both monthly tables are checked only when the month part changes, and again
                ' after a dropped visit because strYm is reset to empty.
                If Strings.Left(strYm, 6) <> Strings.Left(visit.Ymd, 6) Then
                    Call TableExist(myCon, "support", WSREC.DBDir, tableName, True)
                    Call TableExist(myCon, "support", WSREC.DBDir, tableNameLa, True)
                End If

                ResultSheet.Cells(Line, ResultSheet.Columns("처방일자").Index).Value = vbFormat(visit.Ymd, "0000-00-00")
                ResultSheet.Cells(Line, ResultSheet.Columns("처방일자").Index, Line, ResultSheet.Columns("병동").Index).BackColor = Color.FromArgb(45, 53, 111)
                ResultSheet.Cells(Line, ResultSheet.Columns("처방일자").Index, Line, ResultSheet.Columns("병동").Index).ForeColor = Color.White
                ResultSheet.Cells(Line, 0, Line, ResultSheet.ColumnCount - 1).Border = ComplexBorder

                strYm = Trim(visit.Ymd)

                spreBscode = ""
                spreYults = ""
                sPreWeibgu = ""
                sPreJinchal = ""
                sPreCh = ""
            End If

            ' A ward change clears every lower level but leaves the date tracker alone.
            If Trim(spreBscode) <> Trim(visit.Bscode) Or bDate = True Then
                ResultSheet.Cells(Line, ResultSheet.Columns("병동").Index).Value = CodeUtility.GetBsCodeStr_Setting(visit.Bscode)
                ResultSheet.Cells(Line, ResultSheet.Columns("병동").Index, Line, ResultSheet.Columns("차트번호").Index).BackColor = Color.FromArgb(45, 53, 111)
                ResultSheet.Cells(Line, ResultSheet.Columns("병동").Index, Line, ResultSheet.Columns("차트번호").Index).ForeColor = Color.White
                spreBscode = visit.Bscode

                sPreWeibgu = ""
                spreYults = ""
                sPreJinchal = ""
                sPreCh = ""
            End If

            ' Sex and age are written only together with the chart number, so repeated rows for
            ' the same patient leave them blank.
            If Trim(sPreCh) <> Trim(visit.Chart) Or bDate = True Then
                ResultSheet.Cells(Line, ResultSheet.Columns("차트번호").Index).Value = visit.Chart
                ResultSheet.Cells(Line, ResultSheet.Columns("차트번호").Index, Line, ResultSheet.Columns("진료실").Index).BackColor = Color.FromArgb(45, 53, 111)
                ResultSheet.Cells(Line, ResultSheet.Columns("차트번호").Index, Line, ResultSheet.Columns("진료실").Index).ForeColor = Color.White
                ResultSheet.Cells(Line, ResultSheet.Columns("차트번호").Index, Line, ResultSheet.ColumnCount - 1).Border = ComplexBorder

                ResultSheet.Cells(Line, ResultSheet.Columns("성").Index).Value = visit.Sex
                ResultSheet.Cells(Line, ResultSheet.Columns("나이").Index).Value = visit.Nai
                sPreCh = visit.Chart
                spreYults = ""
                sPreJinchal = ""
                sPreWeibgu = ""
            End If

            '< 유형 >
            If Trim(spreYults) <> Trim(visit.Yuhyung) Or bDate = True Then
                ResultSheet.Cells(Line, ResultSheet.Columns("유형").Index).Value = cspModCommon.modCommon.CodeMyungSeek("유형", visit.Yuhyung, False, "", False)
                ResultSheet.Cells(Line, ResultSheet.Columns("수진자명").Index).Value = visit.Suname
                spreYults = visit.Yuhyung
                sPreJinchal = ""
                sPreWeibgu = ""
            End If

            If Trim(sPreWeibgu) <> Trim(visit.Weibgu) Or bDate = True Then
                ' Weibgu "1" shows 입원; any other value, including empty, shows 외래.
                ResultSheet.Cells(Line, ResultSheet.Columns("외/입").Index).Value = If(visit.Weibgu = "1", "입원", "외래")
                sPreWeibgu = visit.Weibgu
                sPreJinchal = ""
            End If

            If Trim(sPreJinchal) <> Trim(visit.Jinchal) Or bDate = True Then
                ResultSheet.Cells(Line, ResultSheet.Columns("진료실").Index).Value = visit.Jinchal
                sPreJinchal = visit.Jinchal
            End If

            ' The header row's result columns carry the visit's note, and the row height is fitted
            ' to its text.
            ResultSheet.Cells(Line, ResultSheet.Columns("검사명칭").Index).Value = "참고사항"
            ResultSheet.Cells(Line, ResultSheet.Columns("결과치").Index).Value = Trim(visit.Chamgo)
            ResultSheet.SetRowHeight(Line, ResultSheet.GetPreferredRowHeight(Line))
            Dim chModel = New ChListModel()
            Dim chItems = ChRepository.GetChData(tableName, visit, SearchYults, nProcess)
            chModel.Chlist = chItems
            ' A visit with no orders loses its header row and clears every tracker, so the next
            ' visit writes its full header rather than relying on cells just removed; such a visit
            ' is also left out of _resultInfo.
            If chItems.Count = 0 Then
                ResultSheet.RemoveRows(Line, 1)
                Line -= 1
                strYm = ""
                spreBscode = ""
                sPreCh = ""
                spreYults = ""
                sPreWeibgu = ""
                sPreJinchal = ""

                ' Progress is the share of visits done, e.g. 3 of 8 gives 37.5, which CLng rounds
                ' to 38.
                Bar.Value = CLng(cntSayu / CntPatient * 100)
                Continue For
            End If
            For Each ch As ChartRecord In chItems

                ' Receipt time takes the first non-blank of Etc4, AcDate and InDate.
                Dim AcceptDate As String = ch.Etc4
                If String.IsNullOrWhiteSpace(AcceptDate) Then
                    AcceptDate = ch.AcDate
                End If
                If String.IsNullOrWhiteSpace(AcceptDate) Then
                    AcceptDate = ch.InDate
                End If

                Line += 1
                ResultSheet.RowCount = Line + 1

                LeftFontColor()
                ResultSheet.Cells(Line, ResultSheet.Columns("처방코드").Index).Value = Trim(ch.YsCode)
                ResultSheet.Cells(Line, ResultSheet.Columns("약수가명칭").Index).Value = Trim(ch.Myung)

                '< 마이크로 번호 색상 입력 >
                If Trim(ch.MCodeGubun) = "M" Then
                    ' Orders marked "M" are colored orange to the last column and skip the result
                    ' lookup, so they never get result rows.
                    ResultSheet.Cells(Line, ResultSheet.Columns("처방코드").Index, Line, ResultSheet.ColumnCount - 1).ForeColor = Color.FromArgb(255, 128, 0)
                Else
                    ' 검사이력 조회
                    Dim strDup As String = $"{Trim(visit.Saup)},{Trim(visit.Weibgu)},{Trim(visit.Chart)},{Trim(visit.Yuhyung)},{Trim(visit.Jinchal)},{Trim(visit.Ymd)},{Trim(visit.Gubun)},{Trim(visit.SebuGubun)},{ch.Dup1}"
                    Dim LaLists = LaRepository.GetLaData(tableNameLa, strDup, ch)

                    ' Stepping Line back makes the first result land on the order's own row beside
                    ' its code and name; later results get new rows, and an order with no results
                    ' keeps its row alone.
                    If LaLists?.Count > 0 Then
                        Line -= 1
                        For Each la As LabResult In LaLists
                            chModel.LaList.Add(la)
                            Dim nHour As Long = 0
                            Dim nMin As Long = 0

                            '< 검사결과 정상/이상 구별 >
                            Dim sChk As String = ""
                            Dim laInOutTime As String = ""
                            Dim laOutTime As String = ""

                            ' Only results with Chk "1" get the abnormal check, formatted times
                            ' and duration; others show empty times and an unchecked C box.
                            If Trim(la.Chk) = "1" Then

                                Dim sChamgo As String = la.Etc5
                                Dim rangeRec = modEMRLab.normalRangeCheck(ch.YsCode, la.SubCode, sChamgo)

                                ' Non-numeric values skip the range check, so their Abnormal flag
                                ' is left as loaded; numeric text is normalized through CSng
                                ' before comparison.
                                If IsNumeric(la.Values) Then
                                    la.Abnormal = modEMRLab.abNormalCheck(
                                        resultItem.Gd.Nai, resultItem.Gd.Sex, CStr(CSng(la.Values)),
                                        rangeRec.maleHigh, rangeRec.maleLow, rangeRec.femaleHigh, rangeRec.femaleLow,
                                        rangeRec.childHigh, rangeRec.childLow, sChk)
                                End If

                                ' Stamps of 12 digits stop at minutes, so "00" seconds are
                                ' appended to fill the 14-digit date-time mask.
                                If la.AcDate.Length = 12 Then la.AcDate += "00"
                                If la.OpDate.Length = 12 Then la.OpDate += "00"

                                laInOutTime = vbFormat(la.AcDate, "0000-00-00 00:00:00")
                                laOutTime = vbFormat(la.OpDate, "0000-00-00 00:00:00")

                                ' This runs after the times are formatted, so the fallback receipt
                                ' time does not reach the 접수시간 cell.
                                If String.IsNullOrWhiteSpace(la.AcDate) Then la.AcDate = AcceptDate

                                '< 소요시간 계산 >
                                If IsDate(laInOutTime) And IsDate(laOutTime) Then
                                    ' Whole minutes are truncated, e.g. received 09:30:00 and
                                    ' reported 11:05:40 gives 95.67, floored to 95, so nHour 1 and
                                    ' nMin 35.
                                    Dim diff = CLng(Math.Floor((CDate(laOutTime) - CDate(laInOutTime)).TotalMinutes))
                                    nHour = diff \ 60
                                    nMin = diff Mod 60
                                End If
                            End If

                            Line += 1
                            ResultSheet.RowCount = Line + 1
                            LeftFontColor()
                            If Trim(la.Chk) = "1" Then
                                ResultSheet.Cells(Line, ResultSheet.Columns("C").Index).Value = True
                            Else
                                ResultSheet.Cells(Line, ResultSheet.Columns("C").Index).Value = False
                            End If
                            ResultSheet.Cells(Line, ResultSheet.Columns("검사명칭").Index).Value = Trim(la.SubMyung)
                            ResultSheet.Cells(Line, ResultSheet.Columns("결과치").Index).Value = Trim(la.Values)

                            '< 정상 범위 밖의 결과치는 붉은색 >
                            If Trim(la.Abnormal) = "1" Then
                                ' 셀에 글자색상 지정하기
                                ResultSheet.Cells(Line, ResultSheet.Columns("결과치").Index).ForeColor = GetLabResultColor(sChk)
                                ' sChk is the same variable handed to abNormalCheck, and it picks
                                ' both the color and the displayed form of the value.
                                ResultSheet.Cells(Line, ResultSheet.Columns("결과치").Index).Value = GetLabResult(sChk, la.Values)
                            End If
                            ResultSheet.Cells(Line, ResultSheet.Columns("단위").Index).Value = Trim(la.Danwi)
                            ResultSheet.Cells(Line, ResultSheet.Columns("정상범위").Index).Value = Trim(la.Jungsang)
                            ResultSheet.Cells(Line, ResultSheet.Columns("검사일자").Index).Value = vbFormat(la.BeginYmd, "0000-00-00")
                            ResultSheet.Cells(Line, ResultSheet.Columns("검체").Index).Value = LabBaseNameSeek("B", Trim(la.SampleType))
                            ResultSheet.Cells(Line, ResultSheet.Columns("검사코드").Index).Value = Trim(la.SubCode)

                            ' Only Etc2 "1" fills the 위탁 cell; otherwise the cell is left
                            ' untouched.
                            If Trim(la.Etc2) = "1" Then ResultSheet.Cells(Line, ResultSheet.Columns("위탁").Index).Value = "위탁"

                            ResultSheet.Cells(Line, ResultSheet.Columns("User").Index).Value = Trim(la.UserName)
                            ResultSheet.Cells(Line, ResultSheet.Columns("검사담당").Index).Value = Trim(la.Etc3)
                            ResultSheet.Cells(Line, ResultSheet.Columns("접수시간").Index).Value = laInOutTime
                            ResultSheet.Cells(Line, ResultSheet.Columns("보고시간").Index).Value = laOutTime

                            ' 95 minutes shows "1:35"; valid times under a minute show "1분 미만" on
                            ' pink; when either time is not a date, or the report precedes receipt
                            ' (e.g. -1 gives nHour 0, nMin -1), the cell stays blank.
                            If nHour > 0 Or nMin > 0 Then
                                ResultSheet.Cells(Line, ResultSheet.Columns("소요시간").Index).Value = vbFormat(CStr(nHour), "#,##0") & ":" & vbFormat(CStr(nMin), "00")
                            ElseIf IsDate(laInOutTime) And IsDate(laOutTime) And nHour = 0 And nMin = 0 Then
                                ResultSheet.Cells(Line, ResultSheet.Columns("소요시간").Index).Value = "1분 미만"
                                ResultSheet.Cells(Line, ResultSheet.Columns("소요시간").Index).BackColor = Color.LightPink
                            End If
                            ResultSheet.SetRowHeight(Line, ResultSheet.GetPreferredRowHeight(Line))
                        Next
                    End If
                End If
            Next

            ' The visit's order model is kept even when none of its orders had results.
            resultItem.List.Add(chModel)
            _resultInfo.Add(resultItem)
            Bar.Value = CLng(cntSayu / CntPatient * 100)
        Next

        ' RowCount is set to the last written row before printing.
        ResultSheet.RowCount = Line + 1
        PrintLabInterface()
    End Sub

End Class
