' Loads one patient's visit into this EMR form, prints the visit's Neyong item list as raw text to
' a printer in two layouts, and handles the history grid and toolbar buttons. GumsaWJCHQuery fills
' the header controls from CurrentRecord and then reloads the dependent grids. DPrint and DPrint2
' each work out a page count from UBound(Neyong) and then call their DirectPrint routine once per
' page with that page's first index. The routines share CurrentRecord, injuk and the Neyong array,
' and printing pads Neyong in place. cmdPrint_Click sets CurrentRecord.Gubun, which btnOk_Click
' later passes to ChRead.
Imports cspCalculateStructure
Imports cspControls
Imports cspModCommon
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient

Partial Public Class frmhEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Fills the header from CurrentRecord and the arguments, then reloads the grids, in a fixed
    ''' order. With an empty CurrentRecord.Chart nothing at all is changed, so the previous
    ''' patient's values stay on screen.
    ''' </summary>
    Public Sub GumsaWJCHQuery(ByVal Suname As String, ByVal Jumin As String, ByVal Tel As String, ByVal Juso As String, Optional Display As Boolean = False)
        Dim Nai As String
        Dim Sdate As String = ""
        Dim Ihwan As String = ""
        If CurrentRecord.Chart = "" Then
        Else
            ' For inpatients (Weibgu "1") a discharge found before the visit date only raises a
            ' warning; loading still continues.
            If CurrentRecord.Weibgu = "1" Then
                If CheckAdmissionDischarge(Sdate) = False Then
                    Msg(Format(Val(Sdate), "0000년 00월 00일") & "에 이미 퇴원했거나 입퇴원 미등록 환자입니다.!!!", MessageBoxButtons.OK, 1, "")
                End If
            End If


            Dim SDepart As String
            If CurrentRecord.Jinchal = "" Then
            Else
                SDepart = ""
                JinchalMyung(myCon, CurrentRecord.Jinchal, SDepart, CurrentRecord.Ymd)
                cmbJinchal.Text = CurrentRecord.Jinchal & " " & SDepart
            End If
            txtMemo.Text = CurrentRecord.Chamgo
            txtChartNum.Text = CurrentRecord.Chart
            txtJuso.Text = Juso
            If CurrentRecord.Sex = "F" Then
                txtSex.Text = "여"
            ElseIf CurrentRecord.Sex = "M" Then
                txtSex.Text = "남"
            End If

            ' Only codes 04 to 09 set cmbYuhyung; "01" and any code not listed leave its current
            ' text unchanged.
            Select Case CurrentRecord.Yuhyung
                Case "01"
                Case "04"
                    cmbYuhyung.Text = "04  보 험"
                Case "05"
                    cmbYuhyung.Text = "05  급 여"
                Case "06"
                    cmbYuhyung.Text = "06  일 반"
                Case "07"
                    cmbYuhyung.Text = "07  자 보"
                Case "08"
                    cmbYuhyung.Text = "08  산 재"
                Case "09"
                    cmbYuhyung.Text = "09  100%"
            End Select


            txtSuname.Text = Suname
            ' Age is shown only for a 13-character Jumin, using the first three characters of
            ' NaiGaesan's result for the visit date.
            If Len(Jumin) = 13 Then
                Nai = Val(Strings.Left(NaiGaesan(CurrentRecord.Ymd, Jumin), 3))
                txtNai.Text = Nai
            End If
            Dim Jik As String = ""
            '핸드폰

            injukSeek(CurrentRecord.Chart, CurrentRecord.Jinchal, CurrentRecord.Jumin, CurrentRecord.Post, CurrentRecord.Juso, "", CurrentRecord.Tel, Ihwan, Jik, "", CurrentRecord.birthDay, CurrentRecord.HpTel)
            txtTel.Text = CurrentRecord.Tel
            txtHpTel.Text = CurrentRecord.HpTel
            txtJuso.Text = CurrentRecord.Juso
            TkiSetting(txtTki, Ihwan, Jik)
            txtMemo.Text = CurrentRecord.Chamgo


            ' These reloads run after the header fields are set and use CurrentRecord's chart and
            ' Ymd; SkQuery fills sprSk.
            Jujung()
            Dayjung()
            SkQuery(sprSk, CurrentRecord, CurrentRecord.Ymd, True)
            Chquery(CurrentRecord.Chart, CurrentRecord.Ymd)

            ChamgoQuery()
            CheckChartCalendar(dtpTDBDate.Value)

        End If

    End Sub

    ''' <summary>
    ''' Returns False and sets TeYmd only when the latest admission on or before the visit date has
    ''' a non-empty discharge date earlier than the visit date. Example: admitted 20240101,
    ''' discharged 20240110, visit 20240115 gives False and TeYmd "20240110". With no admission row
    ''' it returns True, and an exception is logged and also returns True.
    ''' </summary>
    Function CheckAdmissionDischarge(ByRef TeYmd As String) As Boolean
        Dim Ds As DataTable = Nothing
        Dim SQL As String
        Dim Row As DataRow
        Dim Ibymd As String
        CheckAdmissionDischarge = True
        Try
            SQL = " SELECT it_ibymd FROM it "
            SQL = SQL & " WHERE it_chart = '" & MySqlHelper.EscapeString(CurrentRecord.Chart & "") & "'  "
            ' Dates are compared as strings, which orders correctly only for fixed-width yyyymmdd
            ' values like the ones Ymd holds.
            SQL = SQL & " AND it_ibymd <= '" & MySqlHelper.EscapeString(CurrentRecord.Ymd & "") & "'  "
            SQL = SQL & " ORDER BY it_ibymd DESC "
            Ds = My_SELECT(myCon, SQL, WSREC.DBDir)
            If Ds.Rows.Count > 0 Then
                ' Rows are sorted descending, so row 0 is the most recent admission not after the
                ' visit date.
                Ibymd = Trim(Ds.Rows(0)("it_ibymd") & "")
                SQL = " SELECT it_teymd FROM it "
                SQL = SQL & " WHERE it_chart = '" & MySqlHelper.EscapeString(CurrentRecord.Chart & "") & "' "
                SQL = SQL & " AND it_ibymd = '" & MySqlHelper.EscapeString(Ibymd & "") & "' "
                SQL = SQL & " AND it_teymd <> '' AND  it_teymd < '" & MySqlHelper.EscapeString(CurrentRecord.Ymd & "") & "' "
                Dim Ds1 As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
                If Ds1.Rows.Count > 0 Then
                    CheckAdmissionDischarge = False 'it_ibymd가 존재하고 퇴원정보가 있는경우 퇴원일 <  CurrentRecord.Ymd면
                    TeYmd = Trim(Ds1.Rows(0)("it_teymd") & "")
                End If
            End If
            Ds = Nothing
        Catch ex As Exception
            Ds = Nothing
            ErrLog2(ex.ToString, True)
        End Try
    End Function
    Private Sub sprHis_KeyDown(sender As Object, e As KeyEventArgs) Handles HistorySpread.KeyDown
        ' Passes KeyDown through as a DialogKey event, so Enter and Delete behave the same
        ' whichever event the grid raises.
        sprHis_DialogKey(sender, New DialogKeyEventArgs(e.KeyCode, False))
        Return
    End Sub

    Private Sub sprHis_DialogKey(sender As Object, e As DialogKeyEventArgs) Handles HistorySpread.DialogKey
        Dim sh As SheetView = HistorySpread.ActiveSheet
        If e.KeyCode = Keys.Return Then
            Select Case sh.ActiveColumnIndex
                ' Enter moves between the two editable columns: 7 goes to 8, and 8 goes to column
                ' 7 of the next row.
                Case 7
                    sh.SetActiveCell(sh.ActiveRowIndex, 8)
                Case 8
                    sh.SetActiveCell(sh.ActiveRowIndex + 1, 7)
                    '치료구분 자동체크
                    If Trim(sh.Cells(sh.ActiveRowIndex - 1, 7).Value) = "" Then
                    ElseIf Trim(sh.Cells(sh.ActiveRowIndex - 1, 8).Value) = "" Then
                    Else
                        sh.Cells(sh.ActiveRowIndex - 1, 0).Value = True
                    End If

            End Select
        ElseIf e.KeyCode = Keys.Delete Then
            Select Case sh.ActiveColumnIndex
                ' Delete blanks only columns 7 and 8; other columns are left alone.
                Case 7, 8
                    sh.Cells(sh.ActiveRowIndex, sh.ActiveColumnIndex).Value = ""
            End Select
        End If
        sh = Nothing
    End Sub

    ''' <summary>
    ''' Loads more history rows when the first sheet scrolls near its end.
    ''' </summary>
    Private Sub sprHis_TopChange(sender As Object, e As TopChangeEventArgs) Handles HistorySpread.TopChange
        If HistorySpread.ActiveSheetIndex <> 0 Then
            Return
        End If
        Dim Ho As String
        Dim ROW As Integer
        Dim Chart As String
        Dim H1, H2
        With HistorySpread.Sheets(0)
            ROW = .RowCount - 1
            ' Fires only on sheets with more than 28 rows, when the new top row is within the last
            ' 28 rows. Example: RowCount 100 gives ROW 99, which triggers for NewTop 72 to 99.
            If e.NewTop >= ROW - 27 And e.NewTop <= ROW And HistorySpread.ActiveSheetIndex = 0 And ROW > 27 Then
                Chart = txtChartNum.Text
                ' The last row's column 13 value and its index are passed on to ChHisQuery.
                Ho = Trim(.Cells(ROW, 13).Value)
                Dim First As Boolean = True

                ChHisQuery(First, Chart, Ho, ROW)
            End If
        End With
    End Sub
    Public Sub DPrint()
        Dim Page As Integer
        Dim I As Integer
        Dim LineCount As Integer = 12
        PageCount(Page)
        If Page > 1 Then
            DirectPrint(1, 1)
            For I = 2 To Page
                DirectPrint(((I - 1) * LineCount) + I, I)
            Next
        Else
            DirectPrint(1, 1)
        End If

    End Sub


    ''' <summary>
    ''' Page count is the ceiling of UBound(Neyong)/13, with an empty array (UBound 0) giving 0.
    ''' Example: UBound 30 gives Quot 2 and Remind 4, so 3 pages.
    ''' </summary>
    Private Sub PageCount(ByRef Page As Integer)
        Dim DataCount As Integer
        Dim Quot As Integer
        Dim Remind As Integer
        Dim LineCount As Integer = 13
        DataCount = UBound(Neyong)
        If DataCount = 0 Then
            Page = 0
        Else
            Remind = DataCount Mod LineCount
            Quot = DataCount \ LineCount
            If Quot = 0 Then
                Page = 1
            Else
                If Remind > 0 And Quot >= 1 Then
                    Page = Quot + 1
                ElseIf Remind = 0 Then
                    Page = Quot
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes one page as plain text lines with embedded ESC sequences straight to the printer
    ''' opened as an output file. Each line is one Neyong entry.
    ''' </summary>
    Private Sub DirectPrint(ByVal MinData As Integer, ByVal CurPage As Integer)
        Dim I, J, k, Rtn As Integer
        Dim wPrinter As String = Format(Date.Now, "HH:mm")
        Dim PrinterName As String
        Dim FN As Integer
        Dim tao As Object   '타호출위한 Local Object
        Dim Lines As Integer
        Dim vTmpVar() As Object
        Dim MaxRows As Integer = 12 '한페제에 12줄
        Dim Speed As String
        Dim sgn As String
        Dim BoIndex As Integer
        Dim 입력일자 As String


        ' The printer name is IhakPrt from its fifth character on; if that is blank, the system
        ' default printer is used. Either way it is first made the default through the COM object.
        PrinterName = Mid(WSREC.IhakPrt, 5)
        FN = FreeFile()
        tao = CreateObject("prjDftPrinter.clsDftPrinter")

        If Trim(PrinterName) <> "" Then '인턴트 폼으로 설정시 
            tao.SetPrinterAsDefault(PrinterName)
            FileOpen(FN, PrinterName, OpenMode.Output)
        Else
            Dim Printers As New System.Drawing.Printing.PrinterSettings
            PrinterName = Printers.PrinterName
            tao.SetPrinterAsDefault(PrinterName)
            FileOpen(FN, PrinterName, OpenMode.Output)
        End If

        Try
        ' The first character of Setup109, if numeric, sets how many times the whole page block is
        ' written; otherwise it is written once.
        If IsNumeric(Strings.Left(WSREC.Setup109, 1)) Then
            Lines = Strings.Left(WSREC.Setup109, 1)   '용지당 라인수 설정...
        Else
            Lines = 1
        End If


        For K = 1 To Lines
            With injuk
                Dim RoomNo As String = ""
                ' A room number is looked up and formatted only for inpatients; otherwise the room
                ' field prints empty.
                If CurrentRecord.Weibgu = "1" Then
                    ItChk(.Chart, RoomNo)
                    RoomNo = Format(RoomNo, "000-0000-00")
                End If
                PrintLine(FN, "")
                PrintLine(FN, Space(3) & "차트번호: " & .Chart & "-" & .Yuhyung & Space(5) & "수진자명: " & .Suname & Chr(27) & "t055성별/나이: " & Trim(.Sex) & "/" & Trim(.Nai) & " 세" & Chr(27) & "t079출력시간: " & wPrinter)
                PrintLine(FN, "")
                PrintLine(FN, Space(3) & "진료일자: " & Format(Val(.Ymd), "####/##/##") & Chr(27) & "t032병실: " & RoomNo & Chr(27) & "t055진료과목:" & .Kwamok & Chr(27) & "t085# page: " & CStr(CurPage))
                Dim SkLine As Integer
                SkLine = 12
                PrintLine(FN, Space(1) & "-----------------------------------------------------------------------------------------------")
                For I = MinData To MinData + SkLine '12줄인자지만...
                    ' Indexes past the end grow Neyong with blank entries so the last page prints
                    ' empty lines. The padding stays in the shared array, so a later page count
                    ' sees a larger UBound.
                    If I > UBound(Neyong) Then
                        ReDim Preserve Neyong(I)
                        Neyong(I).Chongto = ""
                        Neyong(I).Code = ""
                        Neyong(I).Haesu = ""
                        Neyong(I).Ilto = ""
                        Neyong(I).Myung = ""
                        Neyong(I).Yongbup = ""
                    End If
                    With Neyong(I)
                        PrintLine(FN, Space(1) & .Chk & " " & .Code & Chr(27) & "t012" & .BrCode & Chr(27) & "t019" & .Myung & Chr(27) & "t054" & .Ilto & Chr(27) & "t063" & .Haesu & Chr(27) & "t067" & .Chongto & Chr(27) & "t071" & Trim(.Yongbup))
                    End With
                Next I
                For I = 1 To 4
                    PrintLine(FN, "")
                Next
            End With
        Next K

        Finally
            ' The printer file is closed even if writing fails, so the file number is released.
            FileClose(FN)
        End Try
    End Sub

    Public Sub DPrint2()
        Dim Page As Integer
        Dim I As Integer
        Dim LineCount As Integer = 15
        PageCount2(Page)
        If Page > 1 Then
            DirectPrint2(1, 1)
            For I = 2 To Page
                DirectPrint2(((I - 1) * LineCount) + I, I)
            Next
        Else
            DirectPrint2(1, 1)
        End If

    End Sub


    ''' <summary>
    ''' Ceiling of UBound(Neyong)/16, except that 0 entries still give 1 page. Example: UBound 40
    ''' gives Quot 2 and Remind 8, so 3 pages, with entries 41 to 48 printed as blank padding.
    ''' </summary>
    Private Sub PageCount2(ByRef Page As Integer)
        Dim Quot As Integer
        Dim Remind As Integer
        Dim LineCount As Integer = 16
        Dim DataCount As Integer = UBound(Neyong)
        Remind = DataCount Mod LineCount
        Quot = DataCount \ LineCount
        If Quot = 0 Then
            Page = 1
        ElseIf Remind > 0 And Quot >= 1 Then
            Page = Quot + 1
        ElseIf Remind = 0 Then
            Page = Quot
        End If
    End Sub

    ''' <summary>
    ''' Prints the second layout, with a header placed by tab escapes, up to 16 item lines and the
    ''' visit date split into year, month and day fields. It writes to the fixed file number 1
    ''' instead of FreeFile.
    ''' </summary>
    Private Sub DirectPrint2(ByVal MinData As Integer, ByVal CurPage As Integer)
        Dim I, J, k, Rtn As Integer
        Dim PrinterName As String
        Dim wPrinter As String
        Dim tao As Object   '타호출위한 Local Object
        Dim Lines As Integer
        Dim RoomNo As String
        Dim vTmpVar() As Object
        Dim ArrMyungSu As Integer
        Dim MoveLine As Byte
        wPrinter = Mid(WSREC.IhakPrt, 5)

        tao = CreateObject("prjDftPrinter.clsDftPrinter")

        If Trim(wPrinter) <> "" Then '인턴트 폼으로 설정시 
            tao.SetPrinterAsDefault(wPrinter)
            FileOpen(1, wPrinter, OpenMode.Output)
        Else
            Dim Printers As New System.Drawing.Printing.PrinterSettings
            PrinterName = Printers.PrinterName
            tao.SetPrinterAsDefault(PrinterName)
            FileOpen(1, PrinterName, OpenMode.Output)
        End If
        Try
        If IsNumeric(Strings.Left(WSREC.Setup109, 1)) Then
            Lines = Strings.Left(WSREC.Setup109, 1)   '용지당 라인수 설정...
        Else
            Lines = 1
        End If

        For K = 1 To Lines
            With injuk
                RoomNo = ""
                If CurrentRecord.Weibgu = "1" Then
                    ItChk(.Chart, RoomNo)
                    RoomNo = Format(RoomNo, "000-0000-00")
                End If
                For I = 1 To 4
                    PrintLine(1, "")
                Next
                If CurrentRecord.Weibgu = "1" Then
                    PrintLine(1, Chr(27) & "t029병실: " & RoomNo & Chr(27) & "t066# page: " & CStr(CurPage))
                Else

                    PrintLine(1, Chr(27) & "t066# page: " & CStr(CurPage))
                End If

                PrintLine(1, "")
                PrintLine(1, Chr(27) & "t010" & .Chart & " - " & .Yuhyung)
                PrintLine(1, Chr(27) & "t035" & .Kwamok)

                ' The check mark goes to a different tab position for Weibgu "1" and "2"; any
                ' other value prints no mark.
                If CurrentRecord.Weibgu = "1" Then
                    PrintLine(1, Chr(27) & "t049√")
                ElseIf CurrentRecord.Weibgu = "2" Then
                    PrintLine(1, Chr(27) & "t055√")
                End If

                PrintLine(1, "")
                PrintLine(1, Chr(27) & "t010" & Chr(27) & "W1" & .Suname & Chr(27) & "W0" & Chr(27) & "t035" & .Sex & " / " & .Nai & Chr(27) & "t062" & Me.cmbJinchal.Text)
                PrintLine(1, "")
                PrintLine(1, "")
                PrintLine(1, "")


                Dim SkLine As Integer
                SkLine = 15
                For I = MinData To MinData + SkLine

                    ' Padding here also clears Result and Jungsang, which the first layout does
                    ' not touch.
                    If I > UBound(Neyong) Then
                        ReDim Preserve Neyong(I)
                        Neyong(I).Chongto = ""
                        Neyong(I).Code = ""
                        Neyong(I).Haesu = ""
                        Neyong(I).Ilto = ""
                        Neyong(I).Myung = ""
                        Neyong(I).Yongbup = ""
                        Neyong(I).Result = ""
                        Neyong(I).Jungsang = ""
                    End If
                    With Neyong(I)
                        PrintLine(1, .Chk & Chr(27) & "t001" & .Code & Chr(27) & "t010" & .Myung & Chr(27) & "t047" & .Ilto & Chr(27) & "t059" & .Chongto & Chr(27) & "t066" & Trim(.Yongbup))
                    End With

                Next I

                PrintLine(1, "")
                PrintLine(1, "")
                ' Ymd is assumed to be yyyymmdd: characters 1-4, 5-6 and 7-8 print at separate
                ' positions.
                PrintLine(1, Chr(27) & "t024" & Strings.Left(.Ymd, 4) & Chr(27) & "t033" & Mid(.Ymd, 5, 2) & Chr(27) & "t041" & Mid(.Ymd, 7, 2))

                For I = 1 To 5
                    PrintLine(1, "")
                Next

            End With
        Next K

        Finally
            FileClose(1)
        End Try

    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click

        Dim GallevelPrintForm As New FrmGallevelPrint
        GallevelPrintForm.Hanbang = True

        ' Sets Gubun on the shared CurrentRecord, not a copy, so a later btnOk_Click passes "02"
        ' to ChRead.
        CurrentRecord.Gubun = "02"
        GallevelPrintForm.Gd = CurrentRecord
        GallevelPrintForm.tUsrR = hmUsrR
        GallevelPrintForm.Show()
    End Sub

    Private Sub btnForm_Click(sender As Object, e As EventArgs) Handles btnForm.Click
        ' Hands the menu the current patient and visit context along with the auto-sign setting.
        EmrFormContextMenuStrip1.Show(hmUsrR, CurrentRecord.Saup, CurrentRecord.Chart, CurrentRecord.Ymd, CurrentRecord.Weibgu, CurrentRecord.Yuhyung, CurrentRecord.Jinchal, EMRSignAuto)
    End Sub

    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click

        Dim fChd As New FrmGumsaJo
        Dim JupYmd As String = ""
        ' Nothing runs unless the user passes the "s" permission check for this department.
        If AuthChk(hmUsrR, "한방물리치료실", "s", True) = False Then
            Return
        End If
        ' JupYmd is derived from the date picker and, together with Gubun, selects the record that
        ' ChRead looks for.
        Call modEMRGallevel.JupYmd(dtpTDBDate, JupYmd)
        With fChd
            .GumsaData = CurrentRecord
            ' When a record exists, the detail form opens and the patient list, EMR viewer and
            ' popup are synced to CurrentRecord. Otherwise only a no-data message is shown.
            If .ChRead(CurrentRecord.Gubun, JupYmd, "hgd") = True Then '이미등록된 
                .DataQuery("날짜")
                CHshow(fChd, 200, 200)
                Me.PatientList1.Weibgu = CurrentRecord.Weibgu '변경된 입외구분 실시간 반영
                Me.PatientList1.ActiveSheetIndex = 1

                cls열람.EMRViewerLoad(hmUsrR, CurrentRecord.Chart, Nothing, True, Nothing, CurrentRecord.Ymd, Nothing, CurrentRecord.Weibgu)
                Call PopUp_WjBunryu(CurrentRecord.Chart, CurrentRecord.Ymd)
            Else
                Msg("자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End With

    End Sub
End Class
