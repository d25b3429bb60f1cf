' Loads a patient's recent physical-therapy history into a spreadsheet, lets the user tick rows
' and stamp times, and saves treatment status. ChHisQuery finds the patient's checked hgd02 visits
' from the 14 days up to the chosen date. For each visit it reads the treatment rows from a
' month-named hch table and writes them to HistorySpread's second sheet, adding grid rows when
' hptlist holds time entries for a treatment. Click handlers toggle check boxes and set or clear
' times in columns 7 and 8 of the first sheet. Save and NextSave run inside Transaction only after
' AuthChk passes, and Gdchksave updates the hgd02 row picked by CurrentRecord.Auto.
Imports System.Data.OleDb
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports cspModCommon.cls열람
Imports cspModCommon.modCommon
Imports cspModComRecord.modComRecord
Imports cspModComSpread.modComSpread
Imports ComPublic
Imports cspChPrint.frmchPrintCert
Imports cspDrawPrint.frmImagePrint
Imports cspControls.ComFunc
Imports cspModels
Partial Public Class frmhEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' With RSeek True, the chart, date and first grid row come from the arguments, so rows can be
    ''' written from iRow onward; otherwise they come from the date picker and chart box and writing
    ''' starts at row 0.
    ''' </summary>
    Private Sub ChHisQuery(Optional RSeek As Boolean = False, Optional cChart As String = "", Optional Cymd As String = "", Optional iRow As Integer = 0)
        Dim SQL As String
        Dim ChMy As DataTable = Nothing
        Dim Rno As Long
        Dim MaxRno As Integer
        Dim ChartInTime As String
        Dim ChartStartTime As String
        Dim ChartOutTime As String
        Dim cEmrGroup As String

        Dim ldate As String = ""
        Dim Chart As String
        Dim TempYmd As String


        If RSeek Then
            ldate = Cymd
            Chart = cChart
        Else
            ' JupYmd fills ldate by reference from the date picker; the date arithmetic below
            ' treats it as an eight-digit yyyymmdd value.
            JupYmd(dtpTDBDate, ldate)
            Chart = txtChartNum.Text
        End If

        ' A missing chart number or date leaves the grid untouched.
        If Chart = "" Or ldate = "" Then
            Exit Sub
        End If
        Try
            SQL = " SELECT gd_ymd, gd_cusername FROM hgd02 "
            SQL = SQL & " WHERE gd_chk <> '0' "
            SQL = SQL & " AND gd_chart = '" & MySqlHelper.EscapeString(Chart) & "' "
            SQL = SQL & " AND gd_weibgu = '" & CurrentRecord.Weibgu & "' "
            If CurrentRecord.SebuGubun <> "" Then SQL = SQL & " AND gd_sebugubun = '" & CurrentRecord.SebuGubun & "' "

            SQL = SQL & " AND gd_ymd <= '" & ldate & "' "
            ' The lower bound is ldate moved back 14 days, so the window spans 15 calendar days
            ' including ldate.
            SQL = SQL & " AND gd_ymd >= '" & Replace(DateAdd("d", -14, Format(Val(ldate), "0000-00-00")), "-", "") & "' "

            SQL = SQL & " AND gd_dc <> '1' "
            SQL = SQL & MakeQuery("gd_ymd", hmUsrR, Chart, CurrentRecord.Weibgu)
            ' Newest visit first, so recent treatments fill the top rows.
            SQL = SQL & " ORDER BY gd_ymd DESC "

            ChMy = My_SELECT(myCon, SQL, WSREC.DBDir)

            With HistorySpread.Sheets(1)


                If RSeek Then Rno = iRow Else Rno = 0

                ' No visits means the grid and its RowCount are left as they were.
                If ChMy.Rows.Count = 0 Then
                    ChMy = Nothing
                    Exit Sub
                End If

                For Each rrowRec As DataRow In ChMy.Rows
                    ' Treatment rows are stored per month: the table name is hch followed by the
                    ' first six characters (yyyymm) of the visit date.
                    cEmrGroup = Microsoft.VisualBasic.Left(rrowRec("gd_ymd"), 6)
                    TempYmd = Trim(rrowRec("gd_ymd") & "")
                    SQL = " SELECT * FROM hch" & cEmrGroup
                    SQL = SQL & " WHERE ch_ymd = '" & TempYmd & "' AND ch_chart = '" & MySqlHelper.EscapeString(Chart) & "' "
                    SQL = SQL & " AND ch_gubun = '02'"
                    SQL = SQL & " AND ch_weibgu = '" & CurrentRecord.Weibgu & "' "
                    SQL = SQL & " AND ch_dc <> '1' "
                    SQL = SQL & " ORDER BY  ch_dup1  asc , " & _
                                " ch_dup  asc "
                    Dim ChXMy As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)
                    If ChXMy.Rows.Count = 0 Then Continue For

                    ' ChartInTime holds the previous treatment's date, so columns 0 and 1 are
                    ' filled only on the first row of each date; the starting value 1 never equals
                    ' a real date, so the first row always gets them.
                    ChartInTime = 1
                    For Each rchRec As DataRow In ChXMy.Rows
                        Dim ChRec As New chRecord
                        With ChRec
                            .Ymd = rchRec("ch_ymd") & ""
                            .Gumymd = Trim(rchRec("ch_gumymd") & "")
                            .ysCode = Trim(rchRec("ch_yscode") & "")
                            .Yongbup = Trim(rchRec("ch_yongbup") & "")
                            .Myung = Trim(rchRec("ch_myung") & "")
                            .Ilto = Trim(rchRec("ch_ilto") & "")
                            .Haesu = Trim(rchRec("ch_haesu") & "")
                            .Auto = rchRec("ch_auto")
                            .Values = Trim(rchRec("ch_values") & "")
                            .Username = Trim(rchRec("ch_username") & "")
                            .Chamgo = Trim(rchRec("ch_chamgo") & "")
                            .mCodeGubun = Trim(rchRec("ch_mcodegubun") & "")
                        End With

                        If ChartInTime <> ChRec.Ymd Then
                            .Cells(Rno, 0).Value = Format(Val(ChRec.Ymd), "0000-00-00")
                            .Cells(Rno, 1).Value = Format(Val(ChRec.Gumymd), "0000-00-00")
                        End If

                        ChartInTime = ChRec.Ymd


                        .Cells(Rno, 2).Value = ChRec.ysCode
                        .Cells(Rno, 3).Value = ChRec.Yongbup
                        .Cells(Rno, 4).Value = ChRec.Myung
                        .Cells(Rno, 5).Value = ChRec.Ilto
                        .Cells(Rno, 6).Value = ChRec.Haesu

                        SQL = " SELECT * FROM hptlist "
                        SQL = SQL & " WHERE pl_chauto = " & ChRec.Auto
                        SQL = SQL & " AND pl_ymd = '" & TempYmd & "' "
                        Dim ChPhyMy As DataTable = My_SELECT(myCon, SQL, WSREC.DBDir)

                        ' With no hptlist entries, the times come from ch_values: its first five
                        ' characters go to column 8 and the rest, from character 6, to column 9,
                        ' so "09:3010:10" shows 09:30 and 10:10.
                        If ChPhyMy.Rows.Count = 0 Then
                            .Cells(Rno, 8).Value = Trim(Microsoft.VisualBasic.Left(ChRec.Values, 5))
                            .Cells(Rno, 9).Value = Trim(Microsoft.VisualBasic.Mid(ChRec.Values, 6))
                        Else
                            ' Each hptlist entry takes its own grid row starting at Rno, so one
                            ' treatment can span several rows; after the loop MaxRno points at the
                            ' last row written.
                            MaxRno = Rno
                            For Each rPhyRec As DataRow In ChPhyMy.Rows

                                .Cells(MaxRno, 7).Value = Trim(rPhyRec("pl_dup") & "")

                                If IsDBNull(rPhyRec("pl_stime")) = False And Trim(rPhyRec("pl_stime") & "") <> "" Then
                                    ' Characters 9 to 12 of the stored value are read as HHMM; Val
                                    ' turns "0930" into 930, and the "00:00" format shows it as
                                    ' 09:30.
                                    ChartStartTime = Microsoft.VisualBasic.Mid(Trim(rPhyRec("pl_stime") & ""), 9, 4)
                                    If Trim(ChartStartTime) <> "" Then .Cells(MaxRno, 8).Value = Format(Val(ChartStartTime), "00:00")
                                End If

                                If IsDBNull(rPhyRec("pl_etime")) = False And Trim(rPhyRec("pl_etime") & "") <> "" Then
                                    ChartOutTime = Microsoft.VisualBasic.Mid(Trim(rPhyRec("pl_etime") & ""), 9, 4)
                                    If Trim(ChartOutTime) <> "" Then .Cells(MaxRno, 9).Value = Format(Val(ChartOutTime), "00:00")
                                End If

                                MaxRno = MaxRno + 1
                            Next
                            MaxRno = MaxRno - 1

                        End If

                        ' The memo and user columns go only on the treatment's first row, even
                        ' when hptlist entries spread it over several rows.
                        .Cells(Rno, 10).Value = ChRec.Chamgo
                        .Cells(Rno, 11).Value = ChRec.Username
                        .Cells(Rno, 12).Value = Trim(rrowRec("gd_cusername") & "")

                        ' Code M blanks the time columns of the first row, which removes times
                        ' written just above, and every code gets its own coloring through
                        ' ColorFont.
                        Select Case UCase(ChRec.mCodeGubun)
                            Case "M"
                                .Cells(Rno, 8, Rno, 9).Value = ""
                                ColorFont(1, Rno, "M", 2)
                            Case "J"
                                ColorFont(1, Rno, "J", 2)
                            Case Else
                                ColorFont(1, Rno, "G", 2)

                        End Select

                        ' Moves past any rows used by hptlist entries, so the next treatment
                        ' starts below them.
                        If Rno < MaxRno Then Rno = MaxRno
                        Rno = Rno + 1

                    Next

                Next

                ChMy = Nothing
                ' Cuts the sheet to the rows written, removing rows left over from an earlier,
                ' longer fill.
                .RowCount = Rno

            End With
        Catch ex As Exception
            ' The error is logged; rows already written stay in the grid.
            ChMy = Nothing
            ErrLog2(ex.ToString, True)

        End Try

    End Sub

    ''' <summary>
    ''' SelGubun is compared without regard to case: "one" sets column 0 of the active row only,
    ''' "all" sets it on every row up to the last with data, and any other value changes nothing.
    ''' </summary>
    Private Sub SelectedSeek(sprObj As FarPoint.Win.Spread.FpSpread, SelGubun As String, inChecked As Boolean)
        With sprObj.Sheets(0)

            Select Case UCase(SelGubun)
                Case "ONE"
                    .Cells(.ActiveRowIndex, 0).Value = inChecked
                Case Else
                    For Rno As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                        Select Case UCase(SelGubun)
                            Case "ALL"
                                .Cells(Rno, 0).Value = inChecked
                        End Select
                    Next
            End Select

        End With
    End Sub

    Private Sub 모두선택_Click(sender As Object, e As EventArgs) Handles 모두선택.Click
        SelectedSeek(HistorySpread, "all", True)
    End Sub

    Private Sub 모두선택해제_Click(sender As Object, e As EventArgs) Handles 모두선택해제.Click
        SelectedSeek(HistorySpread, "all", False)
    End Sub

    Private Sub 해당코드선택_Click(sender As Object, e As EventArgs) Handles 해당코드선택.Click
        SelectedSeek(HistorySpread, "one", True)
    End Sub

    Private Sub 해당코드해제_Click(sender As Object, e As EventArgs) Handles 해당코드해제.Click
        SelectedSeek(HistorySpread, "one", False)
    End Sub

    ''' <summary>
    ''' The context menu is detached on every click and attached again only for a right click in the
    ''' body of the first sheet, so it never appears over headers or other sheets.
    ''' </summary>
    Private Sub sprHis_CellClick(sender As Object, e As CellClickEventArgs) Handles HistorySpread.CellClick
        Dim ToggleValue As Boolean

        ContextMenuBar1.SetContextMenuEx(HistorySpread, Nothing)

        With HistorySpread.Sheets(0)
            ' The header cell's Tag remembers the last toggle state for its column; each header
            ' click flips it, and an unset Tag counts as not True, so the first click gives True.
            Dim ToggleColumn = Sub(col As Integer)
                                   ToggleValue = Not Equals(.ColumnHeader.Cells(0, col).Tag, True)
                                   .ColumnHeader.Cells(0, col).Tag = ToggleValue
                               End Sub
            Dim FormatTime = Function() If(ToggleValue, Format(Now, "HH:mm"), "")

            If HistorySpread.ActiveSheetIndex = 0 Then
                If e.ColumnHeader = True Then
                    Select Case e.Column
                        Case 0
                            ToggleColumn(0)
                            For Rno As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                                ' Rows whose column 1 has the (255, 224, 192) background are left
                                ' out of bulk toggles.
                                If .Cells(Rno, 1).BackColor = Color.FromArgb(255, 224, 192) Then
                                Else
                                    .Cells(Rno, 0).Value = ToggleValue
                                End If
                            Next

                        ' A header click on column 7 or 8 writes the current HH:mm into that
                        ' column of every eligible row and ticks the row; the next click clears
                        ' the times and unticks the rows.
                        Case 7, 8
                            If .GetLastNonEmptyRow(NonEmptyItemFlag.Data) >= 0 Then
                                ToggleColumn(e.Column)
                                For Rno As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                                    If .Cells(Rno, 1).BackColor = Color.FromArgb(255, 224, 192) Then
                                    Else
                                        .Cells(Rno, e.Column).Value = FormatTime()
                                        .Cells(Rno, 0).Value = ToggleValue
                                    End If
                                Next
                            End If
                    End Select
                Else
                    If e.Button = MouseButtons.Right Then
                        ContextMenuBar1.SetContextMenuEx(HistorySpread, btnHisRclick)
                    End If
                End If

            End If
        End With

    End Sub

    Private Sub 시간삭제_Click(sender As Object, e As EventArgs) Handles 시간삭제.Click
        With HistorySpread.Sheets(0)
            ' Clears a time only when the first sheet is showing, has data, and the active cell is
            ' in column 7 or 8.
            If HistorySpread.ActiveSheetIndex = 0 And .GetLastNonEmptyRow(NonEmptyItemFlag.Data) > -1 And (.ActiveColumnIndex = 7 Or .ActiveColumnIndex = 8) And .ActiveRowIndex >= 0 Then
                .Cells(.ActiveRowIndex, .ActiveColumnIndex).Value = ""
            End If
        End With
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        ' The save runs only when AuthChk grants the "i" right, and Transaction runs Save on
        ' myCon.
        If AuthChk(hmUsrR, "한방물리치료실", "i", True) = True Then
            Transaction(myCon, AddressOf Save)
        End If
    End Sub

    Private Sub cmdNext_Click(sender As Object, e As EventArgs) Handles cmdNext.Click
        If AuthChk(hmUsrR, "한방물리치료실", "i", True) = True Then
            Transaction(myCon, AddressOf NextSave)
        End If
    End Sub

    ''' <summary>
    ''' Checks the first sheet's time cells: colons are removed and the text padded to four
    ''' characters, then the start needs a two-character hour and minute, so "9:3" becomes "93  "
    ''' and fails. The end is checked only when a start is present. The first failure shows a
    ''' message, stops the scan and makes the function return False.
    ''' </summary>
    Private Function Timechk() As Boolean

        Dim FChk As Boolean = True
        Dim i As Integer
        Dim StartTime As String
        Dim EndTime As String
        Dim StartHH As String
        Dim StartMM As String
        Dim EndHH As String
        Dim EndMM As String

        With HistorySpread.Sheets(0)

            If HistorySpread.ActiveSheetIndex = 0 Then
                For i = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                    StartTime = LSet(Replace(.Cells(i, 7).Text, ":", ""), 4)
                    EndTime = LSet(Replace(.Cells(i, 8).Text, ":", ""), 4)
                    ' Rows where both times are blank are skipped, and checking continues with the
                    ' rows below.
                    If Trim(StartTime & EndTime) = "" Then
                        Continue For
                    Else
                        If Trim(StartTime) <> "" Then
                            StartHH = Microsoft.VisualBasic.Left(StartTime, 2)
                            StartMM = Microsoft.VisualBasic.Mid(StartTime, 3, 2)
                            If Not (Len(Trim(StartHH)) = 2 And Len(Trim(StartMM)) = 2) Then
                                FChk = False
                            End If

                            If Trim(EndTime) <> "" Then
                                EndHH = Microsoft.VisualBasic.Left(EndTime, 2)
                                EndMM = Microsoft.VisualBasic.Mid(EndTime, 3, 2)
                                If Not (Len(Trim(EndHH)) = 2 And Len(Trim(EndMM)) = 2) Then
                                    FChk = False
                                End If
                            End If
                        End If
                    End If

                    If FChk = False Then
                        Msg("물리치료 치료시간이 잘못되었습니다.", MessageBoxButtons.OK, 1, "")
                        Exit For
                    End If
                Next
            End If

        End With

        Return FChk

    End Function

    ''' <summary>
    ''' Blanks the six text fields of Neyong(i); i must be a valid index into Neyong.
    ''' </summary>
    Public Sub PrintClear(i As Integer)
        With Neyong(i)
            .Chongto = ""
            .Code = ""
            .Haesu = ""
            .Ilto = ""
            .Myung = ""
            .Yongbup = ""
        End With
    End Sub

    Private Sub Save()

        ' Save passes True as Ch1Save's second argument where NextSave passes False; both then
        ' refresh the day and month counters with InwonCount.
        Ch1Save(False, True, False, True)
        InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "hgd02", dtpTDBDate.Value, Jakup)
    End Sub

    Private Sub NextSave()

        ' NextCHk is "1" only while this save runs. Afterwards the first patient-list row is
        ' opened by a simulated double-click, even when no chart was loaded.
        NextCHk = "1"
        If Trim(txtChartNum.Text) <> "" Then
            Ch1Save(False, False, False, True)
            InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "hgd02", dtpTDBDate.Value, Jakup)
            ListLoad(Nothing)
        End If
        NextCHk = ""
        PatientList1.CallCellDoubleClick(0)
    End Sub

    Public Sub Gdchksave(Ymd As String, Chk As String, Optional NowSheet As Integer = 0, Optional Sign As String = "")
        Dim SQL As String
        Dim Chamgo As String

        Dim cTime As String = Format(Date.Now, "HHmmss")
        ' CurrentRecord.Ymd is overwritten here, but both updates pick the row by
        ' CurrentRecord.Auto, not by date.
        CurrentRecord.Ymd = Ymd

        Chamgo = MySqlHelper.EscapeString(Trim(txtMemo.Text))

        Try
            ' Chk "1" marks the row complete: okchk becomes 1, and the completion date (from
            ' Gumymd), time (HHmmss), user and signer are recorded. Any other Chk sets okchk to 0
            ' and keeps those fields. Both branches save the memo and reset gd_jinryochk to 0.
            If Chk = "1" Then
                SQL = " UPDATE hgd02 SET "
                SQL = SQL & " gd_chk =  '" & Chk & "', "
                SQL = SQL & " gd_okchk =  '1', "
                SQL = SQL & " gd_cymd = '" & CurrentRecord.Gumymd & "', "
                SQL = SQL & " gd_ctime = '" & cTime & "', "
                SQL = SQL & " gd_chamgo = '" & Chamgo & "', "
                SQL = SQL & " gd_cusername = '" & hmUsrR.ID & "', "
                SQL = SQL & " gd_jinryochk= '0', "
                SQL = SQL & " gd_opuser = '" & hmUsrR.ID & "', "
                SQL = SQL & " gd_opdate = DATE_FORMAT(Now(), '%Y%m%d%H%i%s'),  "
                SQL = SQL & " gd_opsign = '" & EMRSignAuto & "', "
                SQL = SQL & " gd_opcert = ' ' "
                SQL = SQL & " WHERE gd_auto = '" & CurrentRecord.Auto & "'"
                My_EXECUTE(myCon, SQL, WSREC.DBDir)
            Else
                SQL = " UPDATE hgd02 SET "
                SQL = SQL & " gd_chk =  '" & Chk & "', "
                SQL = SQL & " gd_okchk =  '0', "
                SQL = SQL & " gd_chamgo = '" & Chamgo & "', "
                SQL = SQL & " gd_jinryochk= '0'"
                SQL = SQL & " WHERE gd_auto = '" & CurrentRecord.Auto & "'"

                My_EXECUTE(myCon, SQL, WSREC.DBDir)

            End If


        Catch ex As Exception
            ErrLog2(ex.ToString, True)
        End Try



    End Sub

    ''' <summary>
    ''' Cuts by bytes, not characters. LSet pads or trims src to byteCount characters, the text is
    ''' encoded with the system default code page, and only the first byteCount bytes are decoded
    ''' back. On a code page where Hangul takes two bytes, a character split at the boundary decodes
    ''' from its single remaining byte.
    ''' </summary>
    Public Function hLeft(src As String, byteCount As Integer) As String
        Dim strTmp As String = LSet(src, byteCount)
        Dim b() As Byte = System.Text.Encoding.Default.GetBytes(strTmp)
        Return System.Text.Encoding.Default.GetString(b, 0, byteCount)
    End Function


    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Gubun is set to "02" before JinryochkSeek runs for the current date and the form closes.
        CurrentRecord.Gubun = "02"
        JinryochkSeek(CurrentRecord.Ymd, Jakup)
        Me.Close()
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the search dialog closes. CurrentRecord is then replaced by its
    ''' GumsaData before Init and the two queries run, so they reload for the chosen patient.
    ''' </summary>
    Public Sub CHshow(FrmGumsaJo As FrmGumsaJo, GLeft As Integer, GTop As Integer)
        With FrmGumsaJo
            .Location = New Point(GLeft, GTop)
            .ShowDialog()
            CurrentRecord = .GumsaData
        End With
        Init(True)

        GumsaWJCHQuery(CurrentRecord.Suname, CurrentRecord.Jumin, CurrentRecord.Tel, CurrentRecord.Juso, True)
        JinryoChkQuery()

    End Sub

End Class
