' Manages two spreadsheet controls on the form: a six-week calendar marked with the patient's
' hgd01 records, and a history spread whose first sheet shows orders and whose second sheet lists
' past prescriptions. Double-clicking a calendar cell or pressing a key on it moves dtpTDBDate and
' GdState.Ymd to that cell's date. Switching history sheets reloads the newly active sheet for
' GdState.Chart and the date in dtpTDBDate. On the first history sheet, clicks toggle row checks
' or open a detail view, and tooltips show changed values. CHshow takes a chart from a modal
' dialog into GdState, then reinitializes the form and runs queries.
Imports cspControls.User_ResizeControl.cspSize
Imports CefSharp
Imports CefSharp.WinForms
Imports cspCalculateStructure.clsCalculateStructure
Imports cspCalculateStructure.clsCalculateStructure.hCheopDataRecord
Imports cspChPrint
Imports cspModCommon
Imports cspModCommon.cls매칭
Imports cspModCommon.cls열람
Imports cspModCommon.HerbsRxModel
Imports cspModCommon.JsonKeyValueBase
Imports cspModCommon.modCommon
Imports cspModCommonBase
Imports cspModComRecord.clsComRec
Imports cspModComRecord.modComRecord
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CalcEngine
Imports FarPoint.Win.Spread.CRMSDefine
Imports FarPoint.Win.Spread.DrawingSpace
Imports FarPoint.Win.Spread.Model
Imports cspControls

Partial Public Class frmhEMRTangJe
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Colors each calendar cell that has a non-DC hgd01 record with gd_gubun "01" for the chart,
    ''' writes P/D/I flags into the cell to its left, then highlights the selected date. An empty
    ''' chart leaves the calendar untouched.
    ''' </summary>
    Private Sub MarkCalendarDays(ByVal gdChart As String, ByVal DateYmd As Date)
        Dim myCommand As Data.DataTable
        Dim sSQL As String = ""
        Dim gdCheckData As DataRow

        Dim firstDay, startDay, lastDay As Date
        Dim arrsdates() As Integer
        Dim ActSheet As SheetView
        Dim dictionarySheetDT1 As Dictionary(Of String, Integer())

        If gdChart = "" Then
            Exit Sub
        End If

        ' The window starts on the Sunday on or before the 1st of the month. If the 1st is a
        ' Wednesday, Weekday returns 4 and AddDays(-3) reaches the prior Sunday. The window then
        ' spans 42 days, or six full weeks.
        firstDay = Format(DateYmd, "yyyy-MM-01")
        startDay = firstDay.AddDays(0 - Weekday(firstDay, FirstDayOfWeek.Sunday) + 1)
        lastDay = startDay.AddDays(41) '최종검색 일자

        ' Gives the array two slots for row and column; TryGetValue replaces it with the
        ' dictionary's own array on each hit.
        ReDim arrsdates(1)

        ' Makecal_Dic is given the sheet and dtpTDBDate.Value, and the sheet's Tag is then read as
        ' a map from yyyyMMdd keys to {row, column} of the date cell.
        Makecal_Dic(CalendarSheet.Sheets(0), dtpTDBDate.Value)

        ActSheet = CalendarSheet.Sheets(0)
        dictionarySheetDT1 = DirectCast(CalendarSheet.Sheets(0).Tag, Dictionary(Of String, Integer()))  '달력딕

        sSQL = "SELECT gd_ymd, gd_chk, gd_yakgubun FROM hgd01 "

        sSQL += " WHERE gd_chart = '" & SqlText(gdChart) & "' "
        sSQL += " AND gd_gubun = '" & "01" & "' "
        sSQL += " AND gd_ymd >= '" & Format(startDay, "yyyyMMdd") & "' "
        sSQL += " AND gd_ymd <= '" & Format(lastDay, "yyyyMMdd") & "' "
        sSQL += " AND gd_dc <> '1' "

        myCommand = My_SELECT(myCon, sSQL, WSREC.DBDir)
        If myCommand.Rows.Count > 0 Then
            For Each gdCheckData In myCommand.Rows
                Dim cKey As String = Trim(gdCheckData(0) & "")
                ' Records whose date has no cell in the dictionary are skipped.
                If dictionarySheetDT1.TryGetValue(cKey, arrsdates) = True Then
                    ' Characters 5-6 of the key are its month. Days of the shown month get the
                    ' stronger tint, and spill-over days from neighbouring months get the paler
                    ' one. In both tints, gd_chk "1" is green and anything else is gray.
                    If Format(DateYmd, "MM") = Mid(cKey, 5, 2) Then
                        ActSheet.Cells(arrsdates(0), arrsdates(1)).BackColor = IIf(Trim(gdCheckData(1) & "") = "1", Color.FromArgb(192, 255, 192), Color.FromArgb(192, 192, 192))
                    Else
                        ActSheet.Cells(arrsdates(0), arrsdates(1)).BackColor = IIf(Trim(gdCheckData(1) & "") = "1", Color.FromArgb(220, 255, 220), Color.FromArgb(220, 220, 220))
                    End If
                    Dim cellTxt As String = Trim(gdCheckData(2) & "")
                    Dim cellTxt2 As String = ""
                    ' Characters 2, 3 and 4 of gd_yakgubun each add a letter when they are "1", so
                    ' "0101" yields "PI".
                    cellTxt2 = IIf(Mid(cellTxt, 2, 1) = "1", "P", "")
                    cellTxt2 &= IIf(Mid(cellTxt, 3, 1) = "1", "D", "")
                    cellTxt2 &= IIf(Mid(cellTxt, 4, 1) = "1", "I", "")
                    ActSheet.Cells(arrsdates(0), arrsdates(1) - 1).Value() = cellTxt2
                    ActSheet.Cells(arrsdates(0), arrsdates(1) - 1).HorizontalAlignment = CellHorizontalAlignment.Left
                End If
            Next
        End If
        myCommand = Nothing
        ' Runs after the record loop, so the selected date's pink overrides any record color.
        If dictionarySheetDT1.TryGetValue(Format(dtpTDBDate.Value, "yyyyMMdd"), arrsdates) = True Then
            ActSheet.Cells(arrsdates(0), arrsdates(1)).BackColor = Color.FromArgb(255, 192, 255)
        End If
        ActSheet = Nothing
    End Sub

#Region "처방내역 스프레드 이벤트 처리"

    ''' <summary>
    ''' Ignored until FormLoadChk is set and a chart is loaded. Sheet 0 reloads via ChQuery for the
    ''' date taken by JupYmd; sheet 1 reloads the full history via ChHisQuery.
    ''' </summary>
    Private Sub sprHis_ActiveSheetChanged(sender As Object, e As EventArgs) Handles HistorySheet.ActiveSheetChanged
        Dim ymd As String = ""
        If FormLoadChk = False Then
            Exit Sub
        End If
        If GdState.Chart = "" Then
            Exit Sub
        End If
        JupYmd(dtpTDBDate, ymd)
        Select Case HistorySheet.ActiveSheetIndex
            Case 0
                ChQuery(GdState.Chart, ymd)
            Case 1
                ChHisQuery()
        End Select
    End Sub

    ''' <summary>
    ''' A fresh ToggleState and ColumnToggle are built on each click, bound to history sheet 0.
    ''' Clicks on other sheets do nothing.
    ''' </summary>
    Private Sub sprHis_CellClick(sender As Object, e As CellClickEventArgs) Handles HistorySheet.CellClick
        Dim state As ToggleState = New ToggleState(Nothing)
        ContextMenuBar1.SetContextMenuEx(HistorySheet, Nothing)
        Dim ps As ColumnToggle = New ColumnToggle(Nothing)

        With ps
            .State = state
            .Sheet = HistorySheet.Sheets(0)
        End With
        With ps
            If HistorySheet.ActiveSheetIndex = 0 Then
                If e.ColumnHeader Then
                    Select Case e.Column
                        Case 0
                            ' The column-0 header toggles the state, then writes True when
                            ' State.Value is 1 (False otherwise) into every data row's column-0
                            ' cell. Text-type cells are skipped, and so are rows whose column-1
                            ' background is the peach color.
                            Call New ColumnAction(Of Integer)(AddressOf .ToggleColumn).Invoke(0)
                            For nrow As Integer = 0 To .Sheet.GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                                If TypeOf .Sheet.Cells(nrow, 0).CellType Is CellType.TextCellType Then Continue For
                                If .Sheet.Cells(nrow, 1).BackColor <> Color.FromArgb(255, 224, 192) Then
                                    .Sheet.Cells(nrow, 0).Value = IIf(.State.Value = 1, True, False)
                                End If
                            Next
                            Exit Sub
                    End Select
                Else
                    If e.Button = MouseButtons.Left Then
                        ' Rows marked DC open nothing.
                        If Trim(.Sheet.Cells(e.Row, .Sheet.Columns("DC").Index).Value) = "DC" Then Exit Sub
                        ' The 약수가명칭 cell's Tag chooses the viewer. An hCheopDataRecord opens
                        ' CheopDataView and a HerbsRxModel opens CheopDataViewSibeom; any other
                        ' Tag does nothing.
                        If Not TypeOf (.Sheet.Cells(e.Row, .Sheet.Columns("약수가명칭").Index).Tag) Is hCheopDataRecord Then
                            If TypeOf (.Sheet.Cells(e.Row, .Sheet.Columns("약수가명칭").Index).Tag) Is cspModCommon.HerbsRxModel Then
                                CheopDataViewSibeom(.Sheet.Cells(e.Row, .Sheet.Columns("약수가명칭").Index).Tag)
                                Exit Sub
                            End If
                            Exit Sub
                        End If
                        CheopDataView(.Sheet.Cells(e.Row, .Sheet.Columns("약수가명칭").Index).Tag)
                        Exit Sub
                    End If
                End If
            End If
        End With
    End Sub
#End Region

    Private Sub sprCal_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles CalendarSheet.CellDoubleClick
        ' Calendar columns come in pairs, with the even column being the flag cell left of the
        ' date cell, so a click on column 4 maps to date column 5.
        Dim nCol As Integer = IIf(e.Column Mod 2 = 0, e.Column + 1, e.Column)
        With CalendarSheet.Sheets(0)
            ' Cancelling stops the double-click from entering edit mode on the cell.
            e.Cancel = True
            .SetActiveCell(.ActiveRowIndex, nCol)
            With CalendarSheet.Sheets(0)
                ' Only cells whose Tag holds a Date move the picker; GdState.Ymd is set from the
                ' picker so both stay in the same yyyyMMdd form.
                If TypeOf .Cells(.ActiveRowIndex, nCol).Tag Is Date Then
                    dtpTDBDate.Value = .Cells(.ActiveRowIndex, nCol).Tag
                    GdState.Ymd = Format(CDate(dtpTDBDate.Value), "yyyyMMdd")
                End If
            End With
        End With
    End Sub

    ''' <summary>
    ''' Loads gd_auto for one chart and date into GdState.Auto as a Double. An empty argument or no
    ''' matching row leaves GdState.Auto unchanged. Errors, such as a null gd_auto failing CDbl, are
    ''' logged and swallowed.
    ''' </summary>
    Private Sub GdAutoSearch(ByVal Chart As String, ByVal Ymd As String)
        Dim SQL As String
        Dim Rec As DataTable = Nothing

        If Chart = "" Or Ymd = "" Then
            Exit Sub
        End If

        Try
            SQL = " SELECT gd_auto FROM hgd01 "
            SQL += " WHERE gd_chart = " & "'" & SqlText(Chart) & "' "
            SQL += " AND gd_ymd = " & "'" & SqlText(Ymd) & "' "

            Rec = My_SELECT(myCon, SQL, WSREC.DBDir)

            If Rec.Rows.Count > 0 Then    '해당건 조회
                GdState.Auto = CDbl(Rec.Rows(0).Item("gd_auto"))
            End If
            Rec = Nothing

        Catch ex As Exception
            ErrLog2(ex.ToString, True)
        End Try
    End Sub

    Private Sub sprCal_KeyDown(sender As Object, e As KeyEventArgs) Handles CalendarSheet.KeyDown
        With CalendarSheet.Sheets(0)
            ' Every key press replays a left double-click on the active cell as it stands when the
            ' key goes down.
            Call sprCal_CellDoubleClick(sender, New FarPoint.Win.Spread.CellClickEventArgs(CalendarSheet.GetRootWorkbook, .ActiveRowIndex, .ActiveColumnIndex, 0, 0, Windows.Forms.MouseButtons.Left, False, False))
        End With
    End Sub

    ''' <summary>
    ''' On history sheet 0, builds a tooltip comparing current values in columns 4, 8 and 9 with the
    ''' previous ones in columns 17, 18 and 19, one line per change.
    ''' </summary>
    Private Sub sprHis_TextTipFetch1(sender As Object, e As TextTipFetchEventArgs) Handles HistorySheet.TextTipFetch
        Dim cRec As String = ""
        Dim cRec1, cRec1_B, cRec2, cRec2_B, cRec3, cRec3_B As String
        If HistorySheet.ActiveSheetIndex <> 0 Then Exit Sub
        e.View.TextTipAppearance = New TipAppearance(Color.FromArgb(255, 255, 192), Color.Navy, New System.Drawing.Font("돋움", 10))
        With HistorySheet.Sheets(0)
            ' Header cells and an empty sheet get no tip; the text-tip appearance is already set
            ' by then.
            If e.ColumnHeader Or .GetLastNonEmptyRow(NonEmptyItemFlag.Data) < 0 Then Exit Sub
            cRec1 = .Cells(e.Row, 4).Text
            cRec1_B = .Cells(e.Row, 17).Text
            cRec2 = .Cells(e.Row, 8).Text
            cRec2_B = .Cells(e.Row, 18).Text
            cRec3 = .Cells(e.Row, 9).Text
            cRec3_B = .Cells(e.Row, 19).Text
        End With
        ' A blank previous usage means there is nothing to compare. For the two counts, a previous
        ' value of "0" is treated the same way.
        If Trim(cRec1_B) <> "" And cRec1 <> cRec1_B Then
            cRec = "♣ 용법 변경 : " & cRec1_B & " → " & cRec1
        End If
        If Trim(cRec2_B) <> "0" And cRec2 <> cRec2_B Then
            If Trim(cRec) <> "" Then cRec &= vbNewLine
            cRec &= "♣ 일투 변경 : " & cRec2_B & " → " & cRec2
        End If
        If Trim(cRec3_B) <> "0" And cRec3 <> cRec3_B Then
            If Trim(cRec) <> "" Then cRec &= vbNewLine
            cRec &= "♣ 횟수 변경 : " & cRec3_B & " → " & cRec3
        End If
        If HistorySheet.ActiveSheetIndex = 0 Then
            If Trim(cRec) = "" Then
                ' With no differences the tip is suppressed explicitly rather than left at its
                ' default.
                e.ShowTip = False
                Exit Sub
            End If
            e.ShowTip = True
            e.TipText = cRec
        End If

    End Sub

#Region "처방내역 스프레드 데이터 처리"

    ''' <summary>
    ''' Fills history sheet 1 with every prescription for the chart in txtChartNum. It goes newest
    ''' date first, across all hgd01 dates with gd_chk other than "0" that pass the 열람 permission
    ''' filter. An empty chart or date leaves the sheet as it is.
    ''' </summary>
    Private Sub ChHisQuery()
        Dim myCommand As Data.DataTable = Nothing
        Dim chTable As Data.DataTable
        Dim Chart As String
        Dim SQL As String
        Dim Ymd As String
        Dim pDate As String

        Dim chRec As cspModComRecord.modComRecord.chRecord 'Chart 처방
        Dim Jrow As Integer
        Ymd = ""
        JupYmd(dtpTDBDate, Ymd)
        Chart = txtChartNum.Text
        pnlCheop.Visible = False

        If Chart = "" Then
            Exit Sub
        End If
        If Ymd = "" Then
            Exit Sub
        End If
        Try
            SQL = " SELECT gd_ymd, gd_cusername FROM hgd01 "
            SQL += " WHERE gd_chk <> '0' "
            SQL += " AND gd_chart = '" & SqlText(Chart) & "' "

            SQL += cls열람.MakeQuery("gd_ymd", htUsrR, Chart, GdState.Weibgu)   '열람권한 추가 '2017-06-09

            SQL += " ORDER BY gd_ymd DESC "
            myCommand = My_SELECT(myCon, SQL, WSREC.DBDir)
            Dim Sh As SheetView = HistorySheet.Sheets(1)
            ' With no dates found, the sheet keeps whatever rows it already had.
            If myCommand.Rows.Count = 0 Then
                myCommand = Nothing
                Exit Sub
            End If
            Jrow = -1
            For Each myData As DataRow In myCommand.Rows

                pDate = Trim(myData.Item("gd_ymd") & "")

                ' Prescriptions live in monthly tables named hch plus the yyyyMM taken from the
                ' first six characters of the date. Dates with no rows there are skipped.
                SQL = " SELECT * FROM hch" & Strings.Left(pDate, 6) & " "
                SQL += " WHERE  ch_ymd = " & "'" & pDate & "' "
                SQL += " AND ch_chart = '" & SqlText(Chart) & "' "
                SQL += " AND ch_gubun = " & "'00' "
                SQL += " ORDER BY  ch_dup1, ch_dup "
                chTable = My_SELECT(myCon, SQL, WSREC.DBDir)
                If chTable.Rows.Count = 0 Then
                    chTable = Nothing
                    Continue For
                End If

                '2015-04-24 처방일자와 접수(조제)일자를 처방일자 기준으로 통합
                Ymd = 1

                For Each chData As DataRow In chTable.Rows
                    chRec = Nothing   '2013-07-29

                    chRec.DC = Trim(chData("ch_dc") & "")    'DC사인
                    chRec.Ymd = chData("ch_ymd")                          '처방일자
                    chRec.Gumymd = Trim(chData("ch_gumymd") & "")   '조제일자
                    chRec.Myung = Trim(chData("ch_myung") & "")
                    chRec.Ilto = Trim(chData("ch_ilto") & "")
                    chRec.Haesu = Trim(chData("ch_haesu") & "")
                    chRec.ysCode = Trim(chData("ch_yscode") & "")
                    chRec.Values = Trim(chData("ch_values") & "")
                    chRec.Chamgo = Trim(chData("ch_chamgo") & "")
                    chRec.subCode = Trim(chData("ch_subcode") & "")
                    chRec.Chongto = Trim(chData("ch_chongto") & "")
                    chRec.Yongbup = Trim(chData("ch_yongbup") & "")
                    chRec.Jungsang = Trim(chData("ch_jungsang") & "")
                    chRec.Username = Trim(chData("ch_username") & "")

                    chRec.mCodeGubun = Trim(chData("ch_mcodegubun") & "")

                    Jrow += 1
                    ' Rows are added in blocks of 100 only when the write position reaches the
                    ' current row count.
                    If Jrow >= Sh.RowCount Then
                        Sh.RowCount += 100
                    End If

                    ' Only the first row of a date carries the prescription and dispensing dates;
                    ' later rows of the same date leave those columns blank.
                    If Ymd <> chRec.Ymd Then
                        Sh.Cells(Jrow, 0).Value = Format(CDbl(Val(chRec.Ymd)), "0000-00-00")
                        Sh.Cells(Jrow, 1).Value = sFormat(CDbl(Val(chRec.Gumymd)), "0000-00-00")
                    End If

                    If chRec.DC = "1" Then    'DC사인
                        Sh.Cells(Jrow, 2).Value = "DC"
                    Else
                        Sh.Cells(Jrow, 2).Value = ""
                    End If

                    Ymd = chRec.Ymd

                    Sh.Cells(Jrow, 3).Value = chRec.ysCode '약품분리, 코드, 병원코드
                    Sh.Cells(Jrow, 4).Value = chRec.Myung   '수가명칭
                    Sh.Cells(Jrow, 5).Value = chRec.Yongbup
                    Sh.Cells(Jrow, 6).Value = JungsangStr(chRec.Jungsang)
                    Sh.Cells(Jrow, 7).Value = chRec.Values '금액
                    ' The one-dose amount in column 8 is filled only when GdState.Gubun is "01".
                    If GdState.Gubun = "01" Then '주사
                        Sh.Cells(Jrow, 8).Value = chRec.subCode    '1회투약량
                    End If
                    Sh.Cells(Jrow, 9).Value = chRec.Ilto  '일투
                    Sh.Cells(Jrow, 10).Value = chRec.Haesu  '횟수
                    Sh.Cells(Jrow, 11).Value = chRec.Chongto  '총투
                    Sh.Cells(Jrow, 12).Value = chRec.Chamgo  '약제부서 참고사항
                    Sh.Cells(Jrow, 13).Value = chRec.Username  '처방입력자ID
                    If Not IsDBNull(myData("gd_cusername")) Then
                        Sh.Cells(Jrow, 14).Value = Trim(CStr(myData("gd_cusername"))) '처방입력자
                    End If
                    ' A null ch_mcodegubun leaves the row uncolored. "M" and "J" pass through, and
                    ' any other value is colored as "G".
                    If Not IsDBNull(chData("ch_mcodegubun")) Then
                        Select Case chRec.mCodeGubun
                            Case "M"
                                ColorFont(1, Jrow, "M", 2)
                            Case "J"
                                ColorFont(1, Jrow, "J", 2)
                            Case Else
                                ColorFont(1, Jrow, "G", 2)
                        End Select
                    End If

                Next
            Next
            Sh = Nothing
            myCommand = Nothing

        Catch ex As Exception
            myCommand = Nothing
            ErrLog2(ex.ToString, True)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Resets the form through Init(False).
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Init(False)
    End Sub

    ''' <summary>
    ''' The dialog is modal, so GumsaData is read only after it closes. GdState is replaced before
    ''' Init(True) runs, and GumsaWJCHQuery then searches by that record's name, Jumin, phone and
    ''' address before JinryoChkQuery runs.
    ''' </summary>
    Public Sub CHshow(ByVal FrmGumsaJo As FrmGumsaJo)
        With FrmGumsaJo

            .Location = New Point(200, 200)

            .ShowDialog()

            Me.GdState = .GumsaData
        End With

        Init(True) '변수 초기화
        GumsaWJCHQuery(Me.GdState.Suname, Me.GdState.Jumin, Me.GdState.Tel, Me.GdState.Juso, True)
        JinryoChkQuery()
    End Sub

    ''' <summary>
    ''' Passes the date straight through with the fixed code "00"; a missing date stays Nothing.
    ''' </summary>
    Friend Sub ListLoad(Optional ByVal ymd As String = Nothing)
        PatientList1.ListLoad(ymd, "00", Nothing)
    End Sub

End Class
