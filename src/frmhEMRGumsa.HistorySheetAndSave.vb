' Handles the history grid (HistorySheet), saving of the check record, and loading patient details
' into the form. Sheet 0 holds result rows: column 0 is a check box, column 7 is the entered
' result, and other columns carry codes, reference ranges and earlier dosing values. Sheets 1 and
' 2 are filled on demand when the user switches tabs. Saves run through AuthChk and then
' Transaction on myCon. Loading a patient (CHshow, then GumsaWJCHQuery) depends on GdInfo being
' filled first, because every later query reads its fields.
Option Strict Off
Option Explicit On
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports System.Math
Imports DevComponents.Editors.DateTimeAdv
Imports MySql.Data.MySqlClient

Partial Public Class frmhEMRGumsa
    Inherits DevComponents.DotNetBar.OfficeForm

    Private Sub sprHis_ActiveSheetChanged(sender As Object, e As EventArgs) Handles HistorySheet.ActiveSheetChanged
        Dim YYCHK As String = ""
        ' Tab changes during form load are ignored; sheet 0 needs no query here, while sheets 1
        ' and 2 are re-queried on every switch to them.
        If FormLoadChk = True Then
            If Trim(GdInfo.Chart) <> "" Then
                ' YYCHK is passed to JupYmd with the date picker and then handed to DCQuery for
                ' sheet 2.
                JupYmd(dtpTDBDate, YYCHK)
                Select Case HistorySheet.ActiveSheetIndex
                    Case 0
                    Case 1
                        ChHisQuery()
                    Case 2
                        Call DCQuery(GdInfo.Chart, YYCHK)
                End Select
            End If
        End If
    End Sub

    Private Sub sprHis_CellClick(sender As Object, e As CellClickEventArgs) Handles HistorySheet.CellClick
        Dim frm As frmRltSeek = Nothing
        Dim YsCode As String
        Dim SubCode As String
        Dim LaName As String
        Dim abNormal As String = ""
        Dim OldResult As String
        ' Both click paths work only on sheet 0, the result sheet.
        If HistorySheet.ActiveSheetIndex <> 0 Then Return

        If e.Button = MouseButtons.Right Then
            SetActiveCell_Rclick(sender, e)
            With HistorySheet.Sheets(0)
                Select Case e.Column
                    ' Right-click on the result column opens the result picker, keyed by columns
                    ' 22 and 4 and labelled with column 5. Without both codes nothing opens.
                    Case 7
                        YsCode = Trim(.GetValue(e.Row, 22))
                        SubCode = Trim(.GetValue(e.Row, 4))
                        LaName = Trim(.GetValue(e.Row, 5))
                        If YsCode <> "" And SubCode <> "" Then
                            ReturnResult = ""
                            frm = New miteNo.frmRltSeek
                            With frm
                                .lblLaName.Text = Trim(LaName)
                                .lblYsCode.Text = Trim(YsCode)
                                .lblSubCode.Text = Trim(SubCode)
                                ' The dialog is shown only when ComboSet reports success;
                                ' otherwise ReturnResult stays empty and the row is left
                                ' untouched.
                                If .ComboSet = True Then
                                    .ShowDialog()
                                    ReturnResult = .ResultString
                                    abNormal = .abNormal
                                End If
                            End With
                            frm.Dispose()

                            If Trim(ReturnResult) <> "" Then
                                OldResult = Trim(.GetValue(e.Row, 7))
                                ' A picked result is appended on a new line below any existing
                                ' text, not put in its place.
                                If OldResult <> "" Then
                                    ReturnResult = OldResult & vbCrLf & ReturnResult
                                End If
                                .Cells(e.Row, 7).Value = ReturnResult
                                ' abNormal "1" from the picker paints the result red; any other
                                ' value paints it black.
                                If Trim(abNormal) = "1" Then
                                    .Cells(e.Row, 7).ForeColor = Color.Red
                                Else
                                    .Cells(e.Row, 7).ForeColor = Color.Black
                                End If
                                ' A row that gets a result is checked so that it is included in
                                ' the next save.
                                .Cells(e.Row, 0).Value = True
                            End If
                            ReturnResult = ""
                        End If
                    Case Else
                        ' The menu is detached and then reattached so each right-click shows
                        ' btnHisRclick fresh. The block items are enabled only when the first
                        ' selection spans more than one row.
                        ContextMenuBar1.SetContextMenuEx(HistorySheet, Nothing)
                        ContextMenuBar1.SetContextMenuEx(HistorySheet, btnHisRclick)
                        If .SelectionCount > 0 Then
                            If .GetSelection(0).RowCount > 1 Then
                                블럭선택.Enabled = True
                                블럭선택해제.Enabled = True
                            Else
                                블럭선택.Enabled = False
                                블럭선택해제.Enabled = False
                            End If
                        Else
                            블럭선택.Enabled = False
                            블럭선택해제.Enabled = False
                        End If
                End Select

            End With
        Else
            If HistorySheet.ActiveSheetIndex = 0 Then
                With HistorySheet.Sheets(0)
                    ' Clicking the column-0 header toggles every data row. The header Tag "1"
                    ' records that all rows are checked. The Tag is set inside the loop, so on a
                    ' sheet with no data it keeps its old state.
                    If e.ColumnHeader And e.Column = 0 Then
                        If .ColumnHeader.Cells(0, 0).Tag = "1" Then
                            For row As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                                .ColumnHeader.Cells(0, 0).Tag = ""
                                .Cells(row, 0).Value = False
                            Next
                        Else
                            For row As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                                .ColumnHeader.Cells(0, 0).Tag = "1"
                                .Cells(row, 0).Value = True
                            Next
                        End If
                    End If
                End With
            End If
        End If
    End Sub


    Private Sub 모두선택_Click(sender As Object, e As EventArgs) Handles 모두선택.Click
        SelectedSeek(HistorySheet, "all", True)
    End Sub

    Private Sub 모두선택해제_Click(sender As Object, e As EventArgs) Handles 모두선택해제.Click
        SelectedSeek(HistorySheet, "all", False)
    End Sub

    Private Sub 해당코드선택_Click(sender As Object, e As EventArgs) Handles 해당코드선택.Click
        SelectedSeek(HistorySheet, "one", True)
    End Sub

    Private Sub 해당코드해제_Click(sender As Object, e As EventArgs) Handles 해당코드해제.Click
        SelectedSeek(HistorySheet, "one", False)
    End Sub

    Private Sub 블럭선택_Click(sender As Object, e As EventArgs) Handles 블럭선택.Click
        SelectedSeek(HistorySheet, "blocked", True)
    End Sub

    Private Sub 블럭선택해제_Click(sender As Object, e As EventArgs) Handles 블럭선택해제.Click
        SelectedSeek(HistorySheet, "blocked", False)
    End Sub

    ''' <summary>
    ''' SelGubun is matched case-insensitively. "one" sets only the active row and returns at once.
    ''' "all" sets every row up to the last one holding data. "blocked" sets the rows inside the
    ''' first selection when it covers more than one row.
    ''' </summary>
    Private Sub SelectedSeek(sprObj As FarPoint.Win.Spread.FpSpread, SelGubun As String, inChecked As Boolean)
        With sprObj.Sheets(0)
            If UCase(SelGubun) = "ONE" Then
                .Cells(.ActiveRowIndex, 0).Value = inChecked
                Exit Sub
            End If
            For row As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Select Case UCase(SelGubun)
                    Case "ALL"
                        .Cells(row, 0).Value = inChecked
                    Case "BLOCKED"
                        If .SelectionCount > 0 Then
                            If .GetSelection(0).RowCount > 1 Then
                                ' Membership is tested against the selection's first column, so
                                ' any row crossing the block counts.
                                If .IsSelected(row, .GetSelection(0).Column) Then
                                    .Cells(row, 0).Value = inChecked
                                End If
                            End If
                        End If
                End Select
            Next
        End With
    End Sub
    Private Sub sprHis_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles HistorySheet.CellDoubleClick
        ' A double-click on sheet 2 copies column 1 of the active row into the memo box.
        If HistorySheet.ActiveSheetIndex = 2 Then
            With HistorySheet.Sheets(2)
                If .RowCount > 0 Then
                    txtMemo.Text = .GetValue(.ActiveRowIndex, 1)
                End If
            End With
        End If
    End Sub

    Private Sub sprHis_TextTipFetch1(sender As Object, e As TextTipFetchEventArgs) Handles HistorySheet.TextTipFetch
        Dim YJin As String = "", YHoi As String = "", YUsage As String = ""
        Dim tYjin As String = "", tYhoi As String = "", tYusage As String = ""

        Dim Msg2 As String = ""

        '-----------------------------------------------------------------------------------
        e.View.TextTipAppearance = New FarPoint.Win.Spread.TipAppearance(Color.FromArgb(255, 255, 192), Color.Navy, New System.Drawing.Font("돋움", 10.0!))
        ' The tip always reads sheet 0, comparing the current usage and the two dose values
        ' (columns 2, 24, 25) with the earlier ones (27, 28, 29).
        With HistorySheet.Sheets(0)

            If e.ColumnHeader = True Or .GetLastNonEmptyRow(NonEmptyItemFlag.Data) < 0 Then Exit Sub

            YUsage = .Cells(e.Row, 2).Text
            YJin = .Cells(e.Row, 24).Text
            YHoi = .Cells(e.Row, 25).Text

            tYusage = .Cells(e.Row, 27).Text
            tYjin = .Cells(e.Row, 28).Text
            tYhoi = .Cells(e.Row, 29).Text
        End With


        '---용법변경
        If Trim(tYusage) <> "" And YUsage <> tYusage Then
            Msg2 = "♣ 용법 변경 : " & tYusage & " → " & YUsage
        End If

        '--일투변경
        If Trim(tYjin) <> "0" And YJin <> tYjin Then
            If Trim(Msg2) <> "" Then Msg2 = Msg2 & vbCrLf
            Msg2 = Msg2 & "♣ 일투 변경 : " & tYjin & " → " & YJin
        End If

        '--회수변경
        If Trim(tYhoi) <> "0" And YHoi <> tYhoi Then
            If Trim(Msg2) <> "" Then Msg2 = Msg2 & vbCrLf
            Msg2 = Msg2 & "♣ 횟수 변경 : " & tYhoi & " → " & YHoi
        End If


        ' ShowTip is only set while sheet 0 is active; on other sheets the event's default is left
        ' in place.
        If HistorySheet.ActiveSheetIndex = 0 Then
            If Trim(Msg2) = "" Then
                e.ShowTip = False
            Else
                e.ShowTip = True
                e.TipText = Msg2
            End If
        End If
    End Sub

    Private Sub sprHis_DialogKey(sender As Object, e As DialogKeyEventArgs) Handles HistorySheet.DialogKey
        '---검사 결과 이상유무 조회
        Dim ActiveRow As Integer
        Dim Sex_Age As String = ""
        If HistorySheet.ActiveSheetIndex <> 0 Then Exit Sub
        If e.KeyCode = Keys.Enter Then
            With HistorySheet.Sheets(0)
                ActiveRow = .ActiveRowIndex
                Dim ActiveSheet As Integer = HistorySheet.ActiveSheetIndex
                ' Sex_Age picks the reference range: "1" for M, "2" for F, and "3" for an age
                ' under 8, which overrides sex. An unknown sex falls to the default columns.
                If UCase(GdInfo.Sex) = "M" Then
                    Sex_Age = "1"
                ElseIf UCase(GdInfo.Sex) = "F" Then
                    Sex_Age = "2"
                End If

                If Int(GdInfo.Nai) < 8 Then Sex_Age = "3"

                Dim JongCode As String = .GetText(ActiveRow, 1)
                Dim SubCode As String = .GetText(ActiveRow, 4)
                Dim Result As String = CStr(.Cells(ActiveRow, 7).Value)

                ' The base colour is blue when column 13 is "J" and dark grey otherwise. A numeric
                ' result outside its range is then turned red.
                If UCase(.GetText(ActiveRow, 13)) = "J" Then
                    .Cells(ActiveRow, 7).ForeColor = Color.Blue
                Else
                    .Cells(ActiveRow, 7).ForeColor = Color.FromArgb(64, 64, 64)
                End If

                If Result <> "" Then
                    .Cells(ActiveRow, 0).Value = True
                    If IsNumeric(Result) Then
                        Dim HoHi As String
                        Dim LoHi As String
                        Dim Checked As Boolean = False

                        ' Range columns are 18/19 for women, 20/21 for children under 8, and 16/17
                        ' otherwise, each as high then low.
                        Select Case Trim(Sex_Age)
                            Case "2"
                                HoHi = .GetText(ActiveRow, 18)
                                LoHi = .GetText(ActiveRow, 19)
                            Case "3"
                                HoHi = .GetText(ActiveRow, 20)
                                LoHi = .GetText(ActiveRow, 21)
                            Case Else
                                HoHi = .GetText(ActiveRow, 16)
                                LoHi = .GetText(ActiveRow, 17)
                        End Select

                        ' With no bounds filled, every numeric result counts as normal. Example:
                        ' low 3.5, high 5.0 and a result of 6 fails the high test, so the cell
                        ' turns red.
                        Checked = True

                        If Trim(HoHi) <> "" Or Trim(LoHi) <> "" Then
                            Dim HHi As Single = Val(HoHi)
                            Dim LHi As Single = Val(LoHi)
                            ' With only one bound filled, the blank side is left open, so a low
                            ' of 5 and a blank high flags only results below 5.
                            If (Trim(LoHi) = "" Or Val(Result) >= Val(LHi)) And (Trim(HoHi) = "" Or Val(Result) <= Val(HHi)) Then
                                Checked = True
                            Else
                                Checked = False
                            End If
                        End If
                        If Checked = True Then
                            If UCase(.GetText(ActiveRow, 13)) = "J" Then
                                .Cells(ActiveRow, 7).ForeColor = Color.Blue
                            Else
                                .Cells(ActiveRow, 7).ForeColor = Color.FromArgb(64, 64, 64)
                            End If
                        Else
                            .Cells(ActiveRow, 7).ForeColor = Color.Red
                        End If
                    End If
                    ' The cursor moves only when a result was entered, and it skips the next row
                    ' when that row's column 13 is "M".
                    If UCase(.GetText(ActiveRow + 1, 13)) = "M" Then
                        .SetActiveCell(ActiveRow + 2, 7)
                    Else
                        .SetActiveCell(ActiveRow + 1, 7)
                    End If
                End If
            End With
        End If
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        ' Without the "s" right, the save is dropped before any database work starts.
        If AuthChk(hgUsrR, "한방검사실", "s", True) <> True Then Exit Sub
        Call Transaction(myCon, Sub() Save())
    End Sub

    Private Sub cmdNext_Click(sender As Object, e As EventArgs) Handles cmdNext.Click
        If AuthChk(hgUsrR, "한방검사실", "s", True) <> True Then Exit Sub
        Call Transaction(myCon, Sub() NextSave())
    End Sub

    Private Sub Save()
        ' Save and NextSave differ in Ch1Save's second argument. Each refreshes the day and month
        ' counts for hgd03 afterwards, inside the same Transaction call.
        Call Ch1Save(False, True, False, True)
        Call InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "hgd03", dtpTDBDate.Value, "")
    End Sub

    Private Sub NextSave()
        ' NextCHk is "1" only while this save runs, letting code called from Ch1Save tell the two
        ' save paths apart.
        NextCHk = "1"

        If Trim(txtChartNum.Text) <> "" Then
            Call Ch1Save(False, False, False, True)
            Call InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "hgd03", dtpTDBDate.Value, "")
        End If
        NextCHk = ""
    End Sub

    ''' <summary>
    ''' gdChk "1" with okChk "2" is the completed case: it also stamps the check date, time, user
    ''' and sign. Every other pair updates only the flags and memo. Both paths reset gd_jinryochk to
    ''' '0'.
    ''' </summary>
    Public Sub SaveChartCheck(gdAuto As Double, Ymd As String, gdChk As String, okChk As String, Optional Sign As String = "")
        Dim Sql As String = ""
        Dim totChk As String
        Dim Chamgo As String
        ' Time is written as six digits, hour-minute-second, in 24-hour form.
        Dim curTime As String = Format(Date.Now, "HHmmss")

        ' GdInfo.Ymd is overwritten first because the jd update below matches on it.
        GdInfo.Ymd = Ymd
        Chamgo = Trim(txtMemo.Text)

        Try
            If gdChk = "1" And okChk = "2" Then
                Sql = " UPDATE hgd03 SET "
                Sql = Sql & " gd_chk = '" & gdChk & "', "
                Sql = Sql & " gd_okchk = '" & okChk & "', "
                Sql = Sql & " gd_cymd = '" & SqlText(GdInfo.Gumymd) & "', "
                Sql = Sql & " gd_ctime = '" & curTime & "', "
                Sql = Sql & " gd_chamgo = '" & MySqlHelper.EscapeString(Chamgo) & "', "
                Sql = Sql & " gd_cusername = '" & SqlText(hgUsrR.ID) & "', "
                Sql = Sql & " gd_jinryochk = '0', "
                Sql = Sql & " gd_opdate =  DATE_FORMAT(Now(), '%Y%m%d%H%i%s'), "
                Sql = Sql & " gd_opuser = '" & SqlText(hgUsrR.ID) & "', "
                Sql = Sql & " gd_opsign = '" & SqlText(EMRSignAuto) & "', "
                Sql = Sql & " gd_opcert = ' ' "
                ' gdAuto is a Double and is placed in the SQL without escaping.
                Sql = Sql & " WHERE gd_auto = '" & gdAuto & "'"
                My_EXECUTE(myCon, Sql, WSREC.DBDir)
            Else
                Sql = " UPDATE hgd03 SET "
                Sql = Sql & " gd_chk = '" & gdChk & "', "
                Sql = Sql & " gd_okchk = '" & okChk & "', "
                Sql = Sql & " gd_chamgo = '" & MySqlHelper.EscapeString(Chamgo) & "', "
                Sql = Sql & " gd_jinryochk = '0' "
                Sql = Sql & " WHERE gd_auto = '" & gdAuto & "'"
                My_EXECUTE(myCon, Sql, WSREC.DBDir)
            End If

            ' Only when Weibgu is "2" and okChk is "1" or "2" is the jd row updated, with jd_sayu
            ' set to one of two labels chosen by okChk.
            If GdInfo.Weibgu = "2" And (Trim(okChk) = "1" Or Trim(okChk) = "2") Then
                If Trim(okChk) = "2" Then
                    totChk = "검사완료"
                Else
                    totChk = "부분완료"
                End If

                Sql = " UPDATE jd SET "
                Sql = Sql & " jd_check = '0', "
                Sql = Sql & " jd_boryu = '0', "
                Sql = Sql & " jd_etc7 = '1', "
                Sql = Sql & " jd_sayu = '" & totChk & "' "
                Sql = Sql & " WHERE jd_saup = '" & SqlText(GdInfo.Saup) & "' "
                Sql = Sql & " AND jd_chart = '" & SqlText(GdInfo.Chart) & "' "
                Sql = Sql & " AND jd_ymd = '" & SqlText(GdInfo.Ymd) & "' "
                Sql = Sql & " AND jd_yuhyung = '" & SqlText(GdInfo.Yuhyung) & "' "
                Sql = Sql & " AND jd_jinchal = '" & SqlText(GdInfo.Jinchal) & "' "

                Call My_EXECUTE(myCon, Sql, WSREC.DBDir)
            End If

        Catch ex As Exception
            ' Errors are logged and rethrown, so the caller's Transaction sees a failed update.
            ErrLog2(ex.ToString, True)
            Throw
        End Try
    End Sub

    Private Shared Function SqlText(value As String) As String
        ' Appending "" turns Nothing into an empty string before escaping.
        Return MySqlHelper.EscapeString(value & "")
    End Function

    ''' <summary>
    ''' Right-click moves the active cell to the clicked cell unless a selection spans several rows
    ''' or there are several selections, so a block made before the right-click survives for the
    ''' block menu items.
    ''' </summary>
    Public Sub SetActiveCell_Rclick(Spread As FarPoint.Win.Spread.FpSpread, e As FarPoint.Win.Spread.CellClickEventArgs)
        If e.Button = MouseButtons.Right And e.ColumnHeader = False Then
            With Spread.ActiveSheet
                If .GetSelections().Count <= 1 Then
                    If .SelectionCount = 0 Then
                        .SetActiveCell(e.Row, e.Column)
                    Else
                        If .GetSelection(0).RowCount = 1 Then
                            .SetActiveCell(e.Row, e.Column)
                        End If
                    End If
                End If
            End With
        End If
    End Sub
    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Gubun is set to "03" before Jinryochk0 runs on close.
        GdInfo.Gubun = "03"
        Call Jinryochk0("")
        Me.Close()
    End Sub

    ''' <summary>
    ''' The lookup dialog is modal, so GdInfo is replaced only after it closes. Init and the queries
    ''' must follow that assignment because they read GdInfo.
    ''' </summary>
    Public Sub CHshow(FrmGumsaJo As FrmGumsaJo)
        With FrmGumsaJo
            .Location = New System.Drawing.Point(200, 200)
            .ShowDialog()
            GdInfo = .GumsaData
        End With
        Init(True)
        lblChkChk.Text = "N"
        Call GumsaWJCHQuery(GdInfo.Suname, GdInfo.Jumin, GdInfo.Tel, GdInfo.Juso, True)
        Call JinryoChkQuery()
    End Sub

    ''' <summary>
    ''' Returns True unless the latest admission on or before GdInfo.Ymd has a non-empty discharge
    ''' date earlier than GdInfo.Ymd. In that case it returns False and passes the discharge date
    ''' back in TeYmd.
    ''' </summary>
    Public Function CheckPriorDischarge(ByRef TeYmd As String) As Boolean
        Dim Sql As String
        Dim dt As DataTable = Nothing
        ' No admission row, or any error (logged, not rethrown), leaves the result True.
        CheckPriorDischarge = True

        Try
            '입원여부 확인
            Sql = " SELECT it_ibymd FROM it "
            Sql = Sql & " WHERE it_chart = '" & SqlText(GdInfo.Chart) & "'  "
            Sql = Sql & " AND it_ibymd <= '" & SqlText(GdInfo.Ymd) & "'  "
            ' Descending order makes row 0 the most recent admission not after the visit date.
            Sql = Sql & " ORDER BY it_ibymd DESC "
            dt = My_SELECT(myCon, Sql, WSREC.DBDir)
            If dt.Rows.Count > 0 Then
                Dim IbYmd As String = Trim(dt.Rows(0)("it_ibymd") & "")
                '퇴원 확인
                Sql = " SELECT it_teymd FROM it "
                Sql = Sql & " WHERE it_chart = '" & SqlText(GdInfo.Chart) & "' "
                Sql = Sql & " AND it_ibymd = '" & SqlText(IbYmd) & "' "
                Sql = Sql & " AND it_teymd <> '' AND  it_teymd < '" & SqlText(GdInfo.Ymd) & "' "
                Dim dtT As DataTable = My_SELECT(myCon, Sql, WSREC.DBDir)
                If dtT.Rows.Count > 0 Then
                    CheckPriorDischarge = False
                    TeYmd = Trim(dtT.Rows(0)("it_teymd") & "")
                End If
                dtT = Nothing
            End If
            dt = Nothing

        Catch ex As Exception
            dt = Nothing
            ErrLog2(ex.ToString, True)
        End Try
    End Function

    Public Sub GumsaWJCHQuery(Suname As String, _
                              Jumin As String, _
                              Tel As String, Juso As String, Optional Display As Boolean = False)
        Dim Nai As String
        Dim TkiYukubun As String = "", Tki As String = ""
        Dim XrayNo As String = "", ErNo As String = ""

        Dim TeYmd As String = ""

        ' With no chart loaded, every field keeps its previous contents.
        If GdInfo.Chart = "" Then Exit Sub

        If GdInfo.Weibgu = "1" Then
            If CheckPriorDischarge(TeYmd) = False Then
                ' The discharge date is turned into a number and shown in year, month and day
                ' segments of four, two and two digits.
                Msg(Format(Val(TeYmd), "0000년 00월 00일") & "에 이미 퇴원했거나 입퇴원 미등록 환자입니다.!!!", MessageBoxButtons.OK, 1, "")
            End If
        End If

        '-진찰분류
        If GdInfo.Jinchal <> "" Then
            Dim JinchalMy As String = ""
            JinchalMyung(myCon, GdInfo.Jinchal, JinchalMy, GdInfo.Ymd)
            cmbJinchal.Text = GdInfo.Jinchal & " " & JinchalMy
        End If

        txtMemo.Text = GdInfo.Chamgo
        txtChartNum.Text = GdInfo.Chart

        txtJuso.Text = Juso

        If GdInfo.Sex = "F" Then
            txtSex.Text = "여"
        ElseIf GdInfo.Sex = "M" Then
            txtSex.Text = "남"
        End If

        Select Case GdInfo.Yuhyung
            ' Codes "01" and "04" both display as 04.
            Case "01", "04"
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
            Case Else
        End Select

        txtSuname.Text = Suname

        ' Age is computed only for a 13-character Jumin; the first three characters of NaiGaesan's
        ' result are taken as the number.
        If Len(Jumin) = 13 Then
            Nai = NaiGaesan(GdInfo.Ymd, Jumin)
            txtNai.Text = Val(Strings.Left(Nai, 3))
        End If

        '-주객환자정보 조회
        injukSeek(GdInfo.Chart, GdInfo.Jinchal, GdInfo.Jumin, GdInfo.Post, GdInfo.Juso, XrayNo, GdInfo.Tel, TkiYukubun, Tki, ErNo, GdInfo.birthDay, GdInfo.HpTel)

        ' These boxes are filled from GdInfo after injukSeek, not from the Tel and Juso
        ' parameters, so the earlier txtJuso value is replaced here.
        txtTel.Text = GdInfo.Tel
        txtHpTel.Text = GdInfo.HpTel

        txtJuso.Text = GdInfo.Juso
        Call TkiSetting(txtTki, TkiYukubun, Tki)

        txtMemo.Text = GdInfo.Chamgo

        '-중증
        Call Jujung()

        '-전신현상
        Call Dayjung()

        '-환자 주상병 조회
        Call SkQuery(sprSk, GdInfo, GdInfo.Ymd, False)
        Call Chquery(GdInfo.Chart, GdInfo.Ymd)
        '-환자정보 메모 조회
        Call MemoDisplay()

        Call ApplyCalendarColors(dtpTDBDate.Value)
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        ' The print form opens modelessly with GdInfo and the current user. Gubun is set to "03"
        ' before the hand-over.
        Dim frm As FrmGallevelPrint = New FrmGallevelPrint With {
            .Hanbang = True
        }
        GdInfo.Gubun = "03"
        frm.Gd = GdInfo
        frm.tUsrR = hgUsrR
        frm.Show()
    End Sub

    Private Sub btnForm_Click(sender As Object, e As EventArgs) Handles btnForm.Click
        ' The EMR form menu opens with the current patient, visit and sign, taken from GdInfo and
        ' EMRSignAuto at the time of the click.
        EmrFormContextMenuStrip1.Show(hgUsrR, GdInfo.Saup, GdInfo.Chart, GdInfo.Ymd, GdInfo.Weibgu, GdInfo.Yuhyung, GdInfo.Jinchal, EMRSignAuto)
    End Sub
End Class
