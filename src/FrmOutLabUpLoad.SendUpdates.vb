Imports System.Data.Odbc
Imports cspModComSpread.clsSpreadPrint
Imports cspModCommon.modCommon
Imports cspModels
Imports cspModels.Models

Partial Public Class FrmOutLabUpLoad
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IOutLabUpload

    ''' <summary>
    ''' Controller assigned by SetController. GetSendLabsFromSCL calls its UpdateDurNumber for every
    ''' selected row, so it must be set before that method runs or the call fails with a null
    ''' reference.
    ''' </summary>
    Private _cont As OutLabUploadController

#Region "위탁검사송신취소 => oneSendCancel()"
    ''' <summary>
    ''' Undoes a send for one grid row. It first asks olCancel to cancel on the remote side. Only if
    ''' that returns True does it clear ch_savechk back to '0' in the month table for the row's
    ''' date.
    ''' </summary>
    Private Sub oneSendCancel(ByVal Row As Integer)
        Dim LV_Chart As String
        Dim LV_Auto As Double
        Dim LV_Ymd As String
        Dim SQL As String = ""
        Dim TableChar As String
        Dim SutakCode As String = ""
        Dim Sabun As String = ""
        Dim SName As String = ""
        Dim SutakKiho As String

        ' Only the first eight characters of the combo text are taken as the institution code. An
        ' empty code shows a message, moves focus to the combo and stops before any lookup or
        ' database work.
        SutakKiho = Trim(Microsoft.VisualBasic.Left(cmbSutakKiho.Text, 8))
        If Trim(SutakKiho) = "" Then
            Call Msg("위탁검사의뢰기관을 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            cmbSutakKiho.Focus()
            Exit Sub
        End If

        '의료기관코드로 검색
        Dim yoyangKiho As String = ""
        ' The yoyangKiho produced by this lookup is the value handed to olCancel below.
        Call SutakKihoSeek(SutakKiho, yoyangKiho, SutakCode, Sabun, "", "", "", SName, "0")

        With sprOutLab.ActiveSheet
            LV_Chart = Trim(.GetText(Row, .Columns("차트번호").Index))
            LV_Ymd = Trim(.GetText(Row, .Columns("진료일자").Index))
            ' A non-numeric or empty Auto cell leaves LV_Auto at 0. That, like an empty chart
            ' number, makes the row a no-op.
            LV_Auto = 0
            If IsNumeric(.GetText(Row, .Columns("Auto").Index)) = True Then
                LV_Auto = .GetText(Row, .Columns("Auto").Index)
            End If

            If Not (Trim(LV_Chart) = "" Or LV_Auto = 0) Then
                '검사별로 송신
                If Not olCancel(CInt(LV_Auto), yoyangKiho) Then Exit Sub
                ' Month tables are named by a prefix plus the first six characters of the date, so
                ' a date YYYYMMDD maps to table chYYYYMM. Rows whose ch_dc is '1' are left
                ' unchanged.
                TableChar = "ch" & Microsoft.VisualBasic.Left(LV_Ymd, 6)
                SQL = " UPDATE " & TableChar & " SET "
                SQL = SQL & vbLf & " ch_savechk = '0' "
                SQL = SQL & vbLf & " WHERE ch_auto = " & LV_Auto & " "
                SQL = SQL & vbLf & " AND ch_chart = '" & LV_Chart & "' "
                SQL = SQL & vbLf & " AND ch_ymd = '" & LV_Ymd & "' "
                SQL = SQL & vbLf & " AND ch_dc <> '1' "
                My_EXECUTE(myCon, SQL, WSREC.DBDir)
            End If
        End With
    End Sub
#End Region

#Region "위탁검사송신체크 => OneSendCheck(Row Intege, nChecked Boolean)"
    ''' <summary>
    ''' Sets or clears the checkbox in column 2. This is the column the upload and send-complete
    ''' methods read to decide which rows are selected.
    ''' </summary>
    Private Sub oneSendCheck(ByVal Row As Integer, ByVal nChecked As Boolean)
        With sprOutLab.ActiveSheet
            If nChecked = True Then
                .Cells(Row, 2).Value = True
            Else
                .Cells(Row, 2).Value = False
            End If
        End With
    End Sub
#End Region

#Region "위탁검사의뢰 전체에대한 LOAD 각검사별 접수일은 실시일로 정한다."
    ''' <summary>
    ''' Walks month by month from the month of Symd to the month of Eymd. For each month it works
    ''' out the day range to read and the ch, la and jy table names, then hands them to
    ''' bizLabListLoad when uIndex is "3" or to LabListLoad otherwise. Months whose ch table does
    ''' not exist are skipped. The grid is emptied first, so rows from every month accumulate in one
    ''' fresh sheet.
    ''' </summary>
    Private Function OutLabLoad(ByVal sutakKiho As String, ByVal Ymd As String, ByVal Symd As String, ByVal Eymd As String, ByVal Ending As String, ByVal sYoyangkiho As String, ByVal uIndex As String, Optional ByVal sSaup As String = "", Optional ByVal uMethod As String = "") As Boolean
        Dim Tyear As Integer
        Dim TMonth As Integer
        Dim TableChar As String
        Dim TableLaChar As String
        Dim TableJyChar As String
        Dim DurDate As String
        Dim uTable As String
        Dim uTable2 As String

        '데이터를 읽기전 스프레드 클리어
        sprOutLab.ActiveSheet.RowCount = 0

        Dim retVal As Boolean = True
        DurDate = Microsoft.VisualBasic.Left(Symd, 6)
        ' DurDate is a YYYYMM string. The text comparison orders months correctly because both
        ' sides are six digits.
        Do While Trim(DurDate) <= Microsoft.VisualBasic.Left(Eymd, 6)
            Tyear = Microsoft.VisualBasic.Left(DurDate, 4)
            TMonth = Mid(DurDate, 5, 2)
            ' Each month gets a day range. The first month starts at Symd and the last ends at
            ' Eymd; every other bound is either day 01 or the day returned by NalsuGaesan2 for
            ' that month. For a range from mid-January to mid-March, January runs from Symd to its
            ' end day, February from 01 to its end day, and March from 01 to Eymd. When Symd and
            ' Eymd share a month, both bounds come straight from them.
            If Trim(DurDate) = Microsoft.VisualBasic.Left(Symd, 6) Then
                uTable = Trim(Symd)
                If Trim(DurDate) = Microsoft.VisualBasic.Left(Eymd, 6) Then
                    uTable2 = Trim(Eymd)
                Else
                    uTable2 = $"{Trim(DurDate)}{NalsuGaesan2(Microsoft.VisualBasic.Left(DurDate, 4), Mid(DurDate, 5, 2))}"
                End If
            ElseIf Trim(DurDate) = Microsoft.VisualBasic.Left(Eymd, 6) Then
                uTable = Trim(DurDate) & "01"
                uTable2 = Trim(Eymd)
            Else
                uTable = Trim(DurDate) & "01"
                uTable2 = $"{Trim(DurDate)}{NalsuGaesan2(Microsoft.VisualBasic.Left(DurDate, 4), Mid(DurDate, 5, 2))}"
            End If

            ' All three table names share the same YYYYMM suffix, so a month's rows always come
            ' from matching tables.
            TableChar = "ch" & Microsoft.VisualBasic.Left(DurDate, 6)
            TableLaChar = "la" & Microsoft.VisualBasic.Left(DurDate, 6)
            TableJyChar = "jy" & Microsoft.VisualBasic.Left(DurDate, 6)

            If TableExist(myCon, "support", WSREC.DBDir, TableChar, False) = True Then
                '파일이 존재한다면....
                '탁송파일이 반송이면 LA파일이 존재하므로 제외 한다. 
                Select Case Trim(sYoyangkiho)
                    ' For these two requesting-institution codes, a month is read only when its la
                    ' table also exists. Otherwise control jumps straight to the month increment.
                    Case "41303059", "36335347"
                        If TableExist(myCon, "support", WSREC.DBDir, TableLaChar, False) = False Then
                            GoTo tagNEXT
                        End If
                End Select
                '2018년 1월 30일 스크린 구분이 Trim(Form_Index) And Form_Index = "3" Then 인경우는 업무별 분류에 사용
                If Trim(uIndex) = "3" Then
                    '업무별 분류 리스트업...2019년 12월 30일....
                    If bizLabListLoad(sutakKiho, Ymd, uTable, uTable2, TableChar, TableJyChar, Ending, sYoyangkiho, TableLaChar, uIndex, sSaup) = True Then
                        '1건이라도 있다면....True
                        retVal = True
                    End If
                Else
                    If LabListLoad(sutakKiho, uTable, uTable2, TableChar, TableJyChar, Ending, sYoyangkiho, TableLaChar, uIndex, uMethod) = True Then
                        '1건이라도 있다면....True
                        retVal = True
                    End If
                End If
            End If

' The label sits before the increment, so a skipped month still advances the loop; without that
' the same month would repeat forever.
tagNEXT:
            ' Month rollover turns month 12 into month 1 of the next year. The string is then
            ' rebuilt zero-padded, so year Y month 12 becomes (Y+1) followed by 01.
            TMonth += 1
            If TMonth > 12 Then
                Tyear += 1
                TMonth = 1
            End If
            DurDate = vbFormat(CStr(Tyear), "0000") & vbFormat(CStr(TMonth), "00")
        Loop

        If retVal = False Then
            Call Msg("위탁검사가 없습니다.!!", MessageBoxButtons.OK, 1, "")
        Else
            Call Msg("조회가 완료되었습니다.!!", MessageBoxButtons.OK, 1, "")
        End If

        OutLabLoad = retVal
    End Function
#End Region

#Region "위탁검사송신 결과 프린트 => OutLabPrint()"

    ''' <summary>
    ''' Does nothing on an empty grid. prtDiaglog is passed through, so the setup button can show
    ''' the print dialog while the print button prints directly.
    ''' </summary>
    Private Sub OutLabPrint(Optional prtDiaglog As Boolean = False)
        '인쇄시
        If sprOutLab.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) = -1 Then Exit Sub

        ' The helper columns are hidden and the row height changed only for the duration of the
        ' print call, then restored. The two SettingOnPrint calls must bracket SpreadEasyPrint.
        SettingOnPrint(True)
        SpreadEasyPrint(sprOutLab, sprOutLab.ActiveSheetIndex, "위 탁 검 사 전 송", prtDiaglog, $"출력일자 : {DateTime.Now:yyyy-MM-dd}", $"접수일자 : {dtpYmd.Value:yyyy년 MM월 dd일}", "Page: /p///pc", True, FarPoint.Win.Spread.PrintHeader.Show, FarPoint.Win.Spread.PrintHeader.Show, False)
        SettingOnPrint(False)
    End Sub

#End Region


    ''' <summary>
    ''' Switches the first sheet between print and screen layout. The listed internal columns get
    ''' Visible = Not startPrint, so they are hidden while printing and shown again afterwards.
    ''' </summary>
    Private Sub SettingOnPrint(startPrint As Boolean)
        Dim ssheet As FarPoint.Win.Spread.SheetView = sprOutLab.Sheets(0)
        Array.ForEach(New String() {"Auto", "사업", "요양기호", "병원이름", "gdAuto", "외/입", "laAuto"}, Sub(column)
                                                                                                      '인쇄시에는 컬럼을 숨겨야 함.
                                                                                                      ssheet.Columns(column).Visible = False Or Not startPrint
                                                                                                  End Sub)

        ' While printing, row height comes from iiPrintRowsHeight clamped to 20..100, so a value
        ' of 150 prints at 100 and a value of 10 at 20. Otherwise the height goes back to 20.
        sprOutLab.Sheets(0).Rows(-1).Height = If(startPrint, Clamp(iiPrintRowsHeight.Value, 20, 100), 20)

    End Sub

#Region "실시 미완료 자료 세로에 공백일때 실시자료가 존재하지 않을 경우 잔류자료 셋팅 => BlWaitSave(ByVal LKey As GdKey, ByVal Blooder As String)"
    ''' <summary>
    ''' For one chart/date key, looks up the distinct barcodes in the month la table for the key's
    ''' gdAuto. Each barcode is passed to FrmLabReceipt.blWaitAdd with the same joined key, the
    ''' blood-taker and the current HHmmss time. The jy and ji names are prefixed with JinryoDir and
    ''' the Saup code, while la and ch stay unqualified.
    ''' </summary>
    Private Sub BlWaitSave(ByVal LKey As GdKey, ByVal Blooder As String)
        Dim SQL As String = String.Empty
        Dim SQL2 As String = String.Empty
        Dim Row As System.Data.DataRow
        Dim sBarNO As String

        '2019-06-11
        Dim Ymd As String
        Dim qJY As String
        Dim qJI As String
        Dim qLA As String
        Dim qCH As String
        Dim nKey As String
        Ymd = LKey.Ymd
        qJY = WSREC.JinryoDir & LKey.Saup & ".jy" & Microsoft.VisualBasic.Left(LKey.Ymd, 6)
        qJI = WSREC.JinryoDir & LKey.Saup & ".ji" & Microsoft.VisualBasic.Left(LKey.Ymd, 6)
        qLA = "la" & Microsoft.VisualBasic.Left(LKey.Ymd, 6)
        qCH = "ch" & Microsoft.VisualBasic.Left(LKey.Ymd, 6)
        ' nKey joins the eight trimmed key fields with commas in a fixed order, and blWaitAdd
        ' receives it unchanged.
        nKey = Trim(LKey.Saup) & "," & Trim(LKey.Weibgu) & "," & Trim(LKey.Chart) & "," & Trim(LKey.Yuhyung) & "," & Trim(LKey.Jinchal) & "," & Trim(LKey.Ymd) & "," & Trim(LKey.Gubun) & "," & Trim(LKey.SebuGubun)

        Dim isLaExist As Boolean = False  '2019-07-30
        Dim dt As DataTable
        SQL = " SELECT DISTINCT la_barno FROM " & qLA
        SQL = SQL & " WHERE la_gdauto = " & LKey.gdAuto & " "
        ' Chart and date are matched by position inside la_key: eight characters from position 6
        ' and eight characters from position 21.
        SQL = SQL & " AND MID(la_key, 6, 8) = '" & LKey.Chart & "' "
        SQL = SQL & " AND MID(la_key, 21, 8) = '" & LKey.Ymd & "' "
        SQL = SQL & " AND la_etc4 <> '1' "
        SQL = SQL & " AND la_dc <> '1' "
        SQL = SQL & " ORDER BY la_barno ASC "
        '2019-06-11
        dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count > 0 Then
            For Each Row In dt.Rows
                sBarNO = Trim(Row(0) & "")
                Call FrmLabReceipt.blWaitAdd(LKey, sBarNO, nKey, Blooder, Ymd, Format(Now, "HHmmss"), qCH, qLA, qJY, qJI, False, False)
            Next
        Else
            ' Despite its name, this flag becomes True only when no barcode was found. So
            ' JupChkUpdate below runs only when at least one la row matched.
            isLaExist = True
        End If
        dt.Dispose()

        If isLaExist = False Then  '2019-07-31 Add IF
            '2019-06-11, LA가 존재하면 LA외에 따로 존재하는 자료의 JUP_CHK 및 JUP_ID를 강제로 변경한다....ㅠㅠ
            Call FrmLabReceipt.JupChkUpdate(qLA, CInt(LKey.gdAuto), Ymd, Blooder, LKey.Ymd)    '2019년 8월 30일
        End If
    End Sub
#End Region


    ''' <summary>
    ''' 병합검사 + 1차2차병원 => 검사주체번호 ---- 2021년 11월 10일
    ''' </summary>
    ''' <returns></returns>
    Private Function GetSendLabsFromSCL() As List(Of SendLab) Implements IOutLabUpload.GetSendLabsFromSCL
        ' Collects checked rows as SendLab records. Consecutive rows with the same chart and date
        ' share one BarNO taken from OutLabMaxSeqSeek, and each new chart/date pair gets a fresh
        ' number. Grouping follows row order, so the same patient and date separated by another
        ' row get two numbers. Each record goes through the controller's UpdateDurNumber before it
        ' is added.
        Dim sSheetView = sprOutLab.ActiveSheet
        Dim lastKey As String = ""
        Dim lastBarno As String = ""
        Dim retlst As New List(Of SendLab)
        Dim slab As SendLab

        For i = 0 To sSheetView.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            ' A row counts only when the column 2 cell has no cell type of its own or a checkbox
            ' type, and its value is True.
            If sSheetView.Cells(i, 2).CellType Is Nothing OrElse sSheetView.Cells(i, 2).CellType.ToString = "CheckBoxCellType" Then
                If sSheetView.Cells(i, 2).Value = True Then
                    '2021년 11월 10일 /수 - 검사주체번호를 MAX+1 혹은 차트+처방일자+순번
                    slab = SpreadToType(i, False, True, True)

                    If (lastKey = "" Or lastKey <> slab.Chart & slab.Ymd) Then
                        slab.BarNO = OutLabMaxSeqSeek(slab.Ymd)
                        lastBarno = slab.BarNO
                        lastKey = slab.Chart & slab.Ymd
                    Else
                        slab.BarNO = lastBarno
                    End If

                    _cont.UpdateDurNumber(slab)

                    retlst.Add(slab)

                End If
            End If
        Next

        Return retlst
    End Function

#Region "위탁검사 송신여부 탁송테이블 기준 체크 => OutLabSutakCheck(ByVal jrAuto As Double, ByVal jyAuto As Double, ByVal gKey As GdKey, ByVal sutakKiho As String, ByVal JyTable As String) As Boolean"
    ''' <summary>
    ''' Reports whether the jy table under the key's Saup holds a row for this jyAuto and these key
    ''' fields with dpgubun '01' and dpcode equal to sutakKiho. A query error is logged and treated
    ''' like no row, returning False.
    ''' </summary>
    Private Function OutLabSutakCheck(ByVal jrAuto As Double, ByVal jyAuto As Double, ByVal gKey As GdKey, ByVal sutakKiho As String, ByVal JyTable As String) As Boolean
        Dim SQL As String = ""
        Dim Row As System.Data.DataRow
        Dim EMR_CNF As Boolean
        Dim dt As DataTable = Nothing
        Dim jyChan As String

        jyChan = WSREC.JinryoDir & gKey.Saup & "." & JyTable

        '존재하지 않으면 리턴...
        Try
            SQL = " SELECT jy_changeymd FROM " & jyChan & " "
            SQL = SQL & " WHERE jy_auto = " & jyAuto & " "
            SQL = SQL & " AND jy_saup = '" & gKey.Saup & "' "
            SQL = SQL & " AND jy_weibgu = '" & gKey.Weibgu & "' "
            SQL = SQL & " AND jy_chart = '" & gKey.Chart & "' "
            SQL = SQL & " AND jy_yuhyung = '" & gKey.Yuhyung & "' "
            SQL = SQL & " AND jy_jinchal = '" & gKey.Jinchal & "' "
            SQL = SQL & " AND jy_ymd = '" & gKey.Ymd & "' "
            SQL = SQL & " AND jy_dpgubun = '01' "
            SQL = SQL & " AND jy_dpcode = '" & sutakKiho & "' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            EMR_CNF = False
            GoTo NextPoint
        End Try

        '존재하지 않으면 리턴...
        If dt.Rows.Count = 0 Then
            EMR_CNF = False
        Else
            EMR_CNF = True
        End If
        dt = Nothing

NextPoint:

        OutLabSutakCheck = EMR_CNF

    End Function
#End Region

#Region "사업자콤보세팅 => SaupComboSet()"
    ''' <summary>
    ''' Fills cmbSaup with each distinct doctor_saup whose kwamok is below '80', compared as text,
    ''' with a fixed suffix added. On a query error or an empty result the combo stays empty and
    ''' nothing is selected. With only one entry the combo is disabled, since there is nothing to
    ''' choose.
    ''' </summary>
    Private Sub SaupComboSet()

        Dim SQL As String = ""
        Dim dt As DataTable = Nothing
        Dim Row As DataRow

        cmbSaup.Items.Clear()

        Try
            SQL = " SELECT DISTINCT doctor_saup FROM doctor "
            SQL += " WHERE doctor_kwamok < '80' "
            SQL += " ORDER BY doctor_saup ASC "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Catch ex As Exception
            ErrLog2(SQL, True)
            Exit Sub
        End Try

        If dt.Rows.Count = 0 Then
            dt = Nothing
            Exit Sub
        Else
            For Each Row In dt.Rows
                cmbSaup.Items.Add(Trim(Row("doctor_saup") & "") & " 사업자")
            Next
        End If
        dt = Nothing

        cmbSaup.SelectedIndex = 0

        If cmbSaup.Items.Count < 2 Then
            cmbSaup.Enabled = False
        End If

    End Sub
#End Region

#Region "전송완료=>SendingEnd()"
    ''' <summary>
    ''' Marks each checked row as sent in its month ch table through sendingEndUpdate. Returns False
    ''' on an empty grid or at the first failed update, and rows updated before the failure keep
    ''' their flag.
    ''' </summary>
    Private Function SendingEnd() As Boolean
        Dim Row As Integer
        Dim sendLab As SendLab
        Dim LastRow As Integer
        LastRow = sprOutLab.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
        If LastRow = -1 Then
            '선택된 Row가 없다면 종료...
            SendingEnd = False
            Exit Function
        End If

        With sprOutLab.ActiveSheet
            For Row = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                If .Cells(Row, 2).Value = True Then
                    '선택된 Row라면...
                    sendLab = SpreadToType(Row, True, True, True)

                    '전송완료 플래그 업데이트
                    If sendingEndUpdate(sendLab) = False Then
                        SendingEnd = False
                        Exit Function
                    End If
                End If
            Next
        End With

        SendingEnd = True
    End Function
#End Region

#Region "전송완료 플래그 업데이트 => sendingEndUpdate(ByVal sLab As SendLab) As Boolean"
    ''' <summary>
    ''' Sets ch_savechk to '1' for the row's chAuto, chart and date in chYYYYMM, skipping rows whose
    ''' ch_dc is '1'. Returns False only when the update throws, in which case the SQL is logged.
    ''' </summary>
    Private Function sendingEndUpdate(ByVal sLab As SendLab) As Boolean
        Dim LV_Chart As String
        Dim SQL As String = ""
        Dim TableChar As String
        TableChar = "ch" & Microsoft.VisualBasic.Left(sLab.Ymd, 6)
        Try
            SQL = " UPDATE " & TableChar & " SET "
            SQL = SQL & vbLf & " ch_savechk = '1' "
            SQL = SQL & vbLf & " WHERE ch_auto = " & sLab.chAuto & " "
            SQL = SQL & vbLf & " AND ch_chart = '" & Trim(sLab.Chart) & "' "
            SQL = SQL & vbLf & " AND ch_ymd = '" & sLab.Ymd & "' "
            SQL = SQL & vbLf & " AND ch_dc <> '1' "
            My_EXECUTE(myCon, SQL, WSREC.DBDir)
            sendingEndUpdate = True
        Catch ex As Exception
            ErrLog2(SQL, True)
            sendingEndUpdate = False
        End Try
    End Function
#End Region

    ''' <summary>
    ''' For each entry of bclR, writes ch_savechk '1' and stores OrderNumber as ch_durnumber.
    ''' WardNumber serves as the date for both the table suffix and ch_ymd.
    ''' </summary>
    Private Sub SendUpdate(ByVal bzlR As bizListRecord)
        Dim Loop1 As Integer
        Dim TableChar As String
        Dim SQL As String = ""
        With bzlR
            ' The loop starts at index 1, so element 0 of bclR is never written. The first failing
            ' update ends the loop, and entries written before it stay written.
            For Loop1 = 1 To UBound(.bclR)
                With .bclR(Loop1)
                    TableChar = "ch" & Microsoft.VisualBasic.Left(.WardNumber, 6)
                    Try
                        SQL = " UPDATE " & TableChar & " SET "
                        SQL = SQL & vbLf & " ch_savechk = '1' "
                        SQL = SQL & vbLf & " , ch_durnumber = '" & .OrderNumber & "' "
                        SQL = SQL & vbLf & " WHERE ch_auto = " & .chAuto & " "
                        SQL = SQL & vbLf & " AND ch_chart = '" & .ChartNumber & "' "
                        SQL = SQL & vbLf & " AND ch_ymd = '" & .WardNumber & "' "
                        SQL = SQL & vbLf & " AND ch_dc <> '1' "
                        My_EXECUTE(myCon, SQL, WSREC.DBDir)
                    Catch ex As Exception
                        ErrLog2(SQL, True)
                        Exit For
                    End Try
                End With '.bclR(Loop1)
            Next 'Loop1
        End With '.bclR
    End Sub
    ''' <summary>
    ''' Checks the remote CLICKTESTRSLT table for a row with the same institution code, date,
    ''' barcode and test code. A query failure is logged and returns False, which the upload treats
    ''' as not existing.
    ''' </summary>
    Private Function sinwonExist(ByVal tCon As System.Data.Odbc.OdbcConnection, ByVal sLab As SendLab) As Boolean
        Dim SQL As String = ""
        Dim dt As DataTable = Nothing

        Try
            SQL = " SELECT * FROM CLICKTESTRSLT "
            SQL = SQL & " WHERE hosnum = ? "
            SQL = SQL & " AND extrdd = ? "
            SQL = SQL & " AND extrno = ? "
            SQL = SQL & " AND examcd = ? "
            ' Values are bound by position to the ? markers, so their order must match the WHERE
            ' clause.
            Using cmd As OdbcCommand = CreateOdbcCommand(tCon, SQL, sLab.yoyangKiho & "", sLab.Ymd & "", sLab.BarNO & "", sLab.ysCode & "")
                dt = New DataTable
                Using da As New OdbcDataAdapter(cmd)
                    da.Fill(dt)
                End Using
            End Using
        Catch ex As Exception
            ErrLog2(SQL, True)
            sinwonExist = False
            GoTo EndPoint
        End Try

        If dt.Rows.Count = 0 Then
            sinwonExist = False
        Else
            sinwonExist = True
        End If
        dt = Nothing

EndPoint:
    End Function
    ''' <summary>
    ''' Builds an ODBC command whose ? markers are bound, in order, to the given strings as VarChar.
    ''' A Nothing value is sent as an empty string. The caller owns the command and must dispose it.
    ''' </summary>
    Private Shared Function CreateOdbcCommand(ByVal tCon As OdbcConnection, ByVal sql As String, ByVal ParamArray values() As String) As OdbcCommand
        Dim cmd As New OdbcCommand(sql, tCon)
        For Each v As String In values
            cmd.Parameters.Add("?", OdbcType.VarChar).Value = If(v, "")
        Next
        Return cmd
    End Function
    ''' <summary>
    ''' Runs a parameterized non-query and disposes the command afterwards; any exception reaches
    ''' the caller.
    ''' </summary>
    Private Shared Sub ExecuteOdbc(ByVal tCon As OdbcConnection, ByVal sql As String, ByVal ParamArray values() As String)
        Using cmd As OdbcCommand = CreateOdbcCommand(tCon, sql, values)
            cmd.ExecuteNonQuery()
        End Using
    End Sub
    ''' <summary>
    ''' Produces a new accept number for a date from the largest ch_durnumber among that date's
    ''' ch_gubun '03' rows. If the maximum is above zero it returns the maximum plus one; otherwise
    ''' it returns the date followed by 00001, so YYYYMMDD becomes YYYYMMDD00001. Nothing is written
    ''' here, so two calls before any save return the same number.
    ''' </summary>
    Private Function OutLabMaxSeqSeek(ByVal Ymd As String) As String
        Dim nText As String
        Dim Tbl_Char As String
        Tbl_Char = "ch" & Microsoft.VisualBasic.Left(Ymd, 6)
        nText = " SELECT MAX(IFNULL(ch_durnumber,0)) as maxSeq FROM " & Tbl_Char & ""
        nText = nText + vbLf & " WHERE ch_gubun = '03' "
        nText = nText + vbLf & " AND ch_ymd = '" & Ymd & "' "
        Dim dt As System.Data.DataTable = My_SELECT(myCon, nText, "")
        If dt.Rows.Count > 0 Then
            If Val(dt.Rows(0)("maxseq")) > 0 Then
                OutLabMaxSeqSeek = dt.Rows(0)("maxseq") + 1
            Else
                OutLabMaxSeqSeek = Ymd & "00001"
            End If
        Else
            OutLabMaxSeqSeek = ""
        End If
    End Function
    ''' <summary>
    ''' Reuses the ch_durnumber already stored for this chart and date among ch_gubun '03' rows, so
    ''' repeated sends keep one number. Only when none is stored does it fall back to a new number
    ''' from OutLabMaxSeqSeek.
    ''' </summary>
    Private Function outLabSeqSeek(ByVal Chart As String, ByVal Ymd As String) As String
        Dim nText As String
        Dim Tbl_Char As String
        Tbl_Char = "ch" & Microsoft.VisualBasic.Left(Ymd, 6)
        nText = " SELECT ch_durnumber FROM " & Tbl_Char & ""
        nText = nText + vbLf & " WHERE ch_gubun = '03' "
        nText = nText + vbLf & " AND ch_chart = '" & Chart & "' "
        nText = nText + vbLf & " AND ch_ymd = '" & Ymd & "' "
        nText = nText + vbLf & " AND ch_durnumber <> '' "
        Dim dt As System.Data.DataTable = My_SELECT(myCon, nText, "")
        If dt.Rows.Count < 1 Then
            outLabSeqSeek = OutLabMaxSeqSeek(Ymd)
        Else
            outLabSeqSeek = Trim(dt.Rows(0)("ch_durnumber") & "")
        End If
        dt.Dispose()
        dt = Nothing
    End Function
#Region "신원의학연구소 DB로 위탁검사의뢰 데이터 전송(sinwon)"


    ''' <summary>
    ''' Sends checked rows to a remote database over ODBC. For each new consecutive chart/date pair
    ''' it fetches the accept number with outLabSeqSeek and writes one CLICKACPTINFO header with
    ''' REPLACE. Each row then gets a CLICKTESTRSLT line unless sinwonExist already finds one; after
    ''' that SendUpdateEtc runs and the local ch_savechk is set to '1'. Returns True only when at
    ''' least one row was checked and no step failed.
    ''' </summary>
    Private Function sinwonUpLoad(ByVal Ymd As String, ByVal uURL As String, ByVal uSite As String, ByVal uID As String, ByVal uPassword As String) As Boolean
        '동일한 건이 존재하면 SKIP해야함...

        Dim Scon As System.Data.Odbc.OdbcConnection = Nothing
        Dim Row1 As Integer
        Dim sLab As SendLab = Nothing
        Dim chChar As String
        Dim SQL As String = ""
        Dim TestYmdChart As String
        Dim ChartYmdBefore As String = ""
        Dim EmTrOK As Boolean
        Dim sSendDate As String = Nothing
        Dim sAcptNO As String = ""

        If sprOutLab.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) = -1 Then
            sinwonUpLoad = False : Exit Function
        End If
        If myConLoad(Scon, My.Settings.Gumsa_SinwonServer, "33060", "OCSCLICK", "labuser", "YOUR_PASSWORD") = False Then
            sinwonUpLoad = False
            Msg("신원의학연구소 서버에 연결할 수 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Function
        End If

        EmTrOK = False

        With sprOutLab.ActiveSheet
            For Row1 = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

                If .Cells(Row1, 2).CellType Is Nothing OrElse .Cells(Row1, 2).CellType.ToString = "CheckBoxCellType" Then

                    If .Cells(Row1, 2).Value = False Then

                    Else
                        EmTrOK = True
                        sLab = SpreadToType(Row1, False, True, True)
                        chChar = "ch" & Microsoft.VisualBasic.Left(sLab.Ymd, 6)
                        TestYmdChart = Trim(sLab.Ymd) & Trim(sLab.Chart)
                        ' ChartYmdBefore remembers the last date+chart pair, so only the first row
                        ' of a run writes the header. Later rows in the run reuse sAcptNO.
                        If Trim(ChartYmdBefore) <> Trim(TestYmdChart) Then
                            sAcptNO = outLabSeqSeek(Trim(sLab.Chart), Trim(sLab.Ymd))
                            '<code>'신원이요청했음...접수테이블을 전송하되 접수일자 차트번호 로 KEY를 삼는다...          
                            sLab.BarNO = sAcptNO
                            SQL = " REPLACE INTO CLICKACPTINFO "
                            SQL = SQL & vbLf & " ( hosnum, extrdd, extrno, chartno, nm, rgstno, age, sex, emrkey )  "
                            SQL = SQL & vbLf & " VALUES ( "
                            SQL = SQL & vbLf & " ?, ?, ?, ?, ?, ?, "
                            SQL = SQL & vbLf & " ?, ?, ? ) "
                            ' The accept number is written to both extrno and emrkey of the header
                            ' row.
                            ExecuteOdbc(Scon, SQL, sLab.yoyangKiho & "", sLab.Ymd & "", Trim(sLab.BarNO), sLab.Chart & "", Trim(sLab.Suname), Trim(sLab.Jumin),
                                        sLab.Nai & "", sLab.Sex & "", Trim(sLab.BarNO))

                            ChartYmdBefore = Trim(TestYmdChart)

                        Else
                            sLab.BarNO = sAcptNO
                        End If

                        ' An existing result line is not sent again, but the local sent flag below
                        ' is still set for the row.
                        If sinwonExist(Scon, sLab) = False Then
                            Try
                                SQL = " REPLACE INTO CLICKTESTRSLT "
                                SQL = SQL & vbLf & " ( hosnum, extrdd, extrno, examcd, slipcode, contestnum, testcd, acptdd, acptno, rslt, rslttype, judg, rval, unit, regdt, regyn, cnfmdt, cnfmstr, resultdt, "
                                SQL = SQL & vbLf & " senddt, teststatus, remark, emrkey )  "
                                SQL = SQL & vbLf & " VALUES ( "
                                SQL = SQL & vbLf & " ?, ?, ?, ?, '', 0, '', '', '', '', '', '', '', '', '', '', '', '', '', "
                                SQL = SQL & vbLf & " ?, '10', '', ? ) "

                                ' The emrkey of each test line is the trimmed date followed by
                                ' chAuto, giving one key per chart row.
                                ExecuteOdbc(Scon, SQL, sLab.yoyangKiho & "", sLab.Ymd & "", Trim(sLab.BarNO), sLab.ysCode & "",
                                            sSendDate & "", Trim(sLab.Ymd) & sLab.chAuto)
                            Catch ex As Exception
                                ErrLog2(SQL, True)
                                ' On any failure the remote connection is closed and False is
                                ' returned. Rows processed earlier keep their remote and local
                                ' changes.
                                If Scon.State = ConnectionState.Open Then Scon.Close()
                                sinwonUpLoad = False : Exit Function
                            End Try
                        End If

                        '차트테이블 업데이트 (전송플래그)
                        Try


                            Call SendUpdateEtc(sLab)


                            SQL = " UPDATE " & chChar & " SET "
                            SQL = SQL & vbLf & " ch_savechk = '1' "
                            SQL = SQL & vbLf & " WHERE ch_auto = " & sLab.chAuto & " "
                            SQL = SQL & vbLf & " AND ch_chart = '" & Trim(sLab.Chart) & "' "
                            SQL = SQL & vbLf & " AND ch_ymd = '" & sLab.Ymd & "' "
                            SQL = SQL & vbLf & " AND ch_dc <> '1' "
                            My_EXECUTE(myCon, SQL, WSREC.DBDir)
                        Catch ex As Exception
                            ErrLog2(SQL, True)
                            If Scon.State = ConnectionState.Open Then Scon.Close()
                            sinwonUpLoad = False : Exit Function
                        End Try
                    End If
                End If
            Next
        End With

        sinwonUpLoad = EmTrOK

        If Scon.State = ConnectionState.Open Then
            Scon.Close()
        End If
        Scon = Nothing
    End Function
#End Region

End Class
