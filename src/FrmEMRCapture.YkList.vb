' Drives the reservation list beside the capture screen. Yklist reads rows of the endo table,
' filtered by completion flag and search word, into SprYkList. Double-clicking a row loads that
' reservation into CapR and refreshes the capture, note, history and doctor views. The tab handler
' sets EndoCompleteGubun, which decides both which flag value Yklist lists and which way
' BtnComplete moves it. EndoCheckRead and EndoCheckSave read and write endo_check by endo_ykauto,
' "0" meaning pending and "1" complete, and every completion saves the current capture through
' CaptureSave before the flag is written.
Imports cspCalculateStructure
Imports cspDrawPrint
Imports cspModCommon
Imports cspModComRecord
Imports cspModComSpread
Imports cspVarSetup.clsVarSetup
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports Newtonsoft.Json

Partial Public Class FrmEMRCapture
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Before switching to another patient's row, offers to finish the reservation still loaded,
    ''' then loads the chosen row by its chart number and hidden ykauto column.
    ''' </summary>
    Private Sub SprYkList_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles SprYkList.CellDoubleClick

        ' Only left-button double-clicks on data cells load a reservation.
        If e.Button <> MouseButtons.Left Or e.ColumnHeader = True Then Exit Sub
        ' An empty list has no row to load, because Yklist clears every cell before filling.
        If SprYkList.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) = -1 Then Exit Sub

        With SprYkList.ActiveSheet

            ' Column 1 holds the eight-digit chart number written by Yklist, so double-clicking a
            ' row of the patient already loaded skips the completion prompt.
            If .Cells(.ActiveRowIndex, 1).Value <> txtChartNum.Text Then
                If Trim(TxtYkAuto.Text & "") <> "" Then
                    ' EndoCheckRead is True only while the loaded reservation is still pending,
                    ' and the prompt appears only when SprCap1 has its first capture cell filled.
                    If EndoCheckRead(TxtYkAuto.Text) Then
                        If SprCap1.Sheets(0).Cells(0, 0).Value IsNot Nothing Then
                            If Msg("환자의 캡쳐를 완료처리하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.Yes Then
                                ' Captures are saved before the flag is set to "1", the same order
                                ' BtnComplete_Click uses.
                                CaptureSave(False)
                                EndoCheckSave(TxtYkAuto.Text, True)
                            End If
                        End If
                    End If
                End If
            End If

        End With

        Dim SQL As String
        Dim dt As DataTable

        With SprCap2.Sheets(0)
            ' Empties the second capture grid so images of the previous patient are not left while
            ' the new one loads.
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)
        End With

        Dim YkAuto As Integer
        Dim ENDO_Chart As String
        Dim ENDO_Yuhyung As String
        Dim ENDO_Jinchal As String

        With SprYkList.ActiveSheet
            YkAuto = .Cells(.ActiveRowIndex, .Columns("ykauto").Index).Value
            ENDO_Chart = .Cells(.ActiveRowIndex, 1).Value
        End With

        If ENDO_Chart <> "" Then
            ' The chart text is escaped for MySQL, and YkAuto is an Integer, so only digits reach
            ' the query from it.
            SQL = " SELECT * FROM endo WHERE endo_chart = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(ENDO_Chart) & "' AND endo_ykauto = '" & YkAuto & "' "
            dt = My_SELECT(myCon, SQL, WSREC.DBDir)
            ' If no endo row matches, nothing else on the form changes beyond SprCap2 having been
            ' cleared.
            If dt.Rows.Count > 0 Then
                ENDO_Yuhyung = dt.Rows(0)("endo_yuhyung")
                ENDO_Jinchal = dt.Rows(0)("endo_jinchal")

                With CapR
                    .Chart = ENDO_Chart
                    .Yuhyung = ENDO_Yuhyung
                    .Jinchal = ENDO_Jinchal
                    ' The capture date is today rather than the reservation date shown in the
                    ' list, so captures are filed under the day they are taken.
                    .Ymd = Format(Now, "yyyyMMdd")
                End With

                MakeDir()

                If CapR.Ymd <> "" Then
                    ' The yyyyMMdd digits are regrouped by the 0000-00-00 mask into yyyy-MM-dd
                    ' text that DateTime.Parse reads for the picker.
                    Dim ChartYmd As DateTime = DateTime.Parse(Format(Val(CapR.Ymd), "0000-00-00"))
                    DtpYmd.Value = ChartYmd
                End If

                ' TxtYkAuto now names the loaded reservation, which the complete buttons and the
                ' next double-click's prompt act on.
                TxtYkAuto.Text = YkAuto
                InjukDisplay(txtChartNum.Text, CapR.Yuhyung, txtSuname.Text, txtSex.Text, txtNai.Text, txtTel.Text, txtJuso.Text, txtJumin.Text, WJ, CapR)

                ' The type combo is left holding only this reservation's type.
                With cmbYuhyung
                    .Items.Clear()
                    .Items.Add(CapR.Yuhyung)
                    .SelectedItem = CapR.Yuhyung
                End With

                ' A blank CapEtc falls back to the first CmbEtc entry when there is one; otherwise
                ' it stays blank.
                If Trim(CapR.CapEtc) = "" Then
                    If CmbEtc.Items.Count > 0 Then CapR.CapEtc = CmbEtc.Items(0)
                    CmbEtc.Text = CapR.CapEtc
                Else
                    CmbEtc.Text = CapR.CapEtc
                End If

                ' These loads all key on the same chart, type, date, folder and CapEtc, so CapR
                ' must be filled before they run.
                CaptureCheck(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapR.CapDir, CapR.CapEtc, SprCap1, 1, False)
                ChamgoRead(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapR.CapDir, CapR.CapEtc, TxtChamgo)

                Call HisCaptureCheck(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapR.CapDir, CapR.CapEtc, "A", SprCap3)

                DoctorLoad(cmbJinchal, CapR)

                ' Relists with the current search text, so the tab's flag and the filter still
                ' apply.
                Call YkSearch()

            End If
            ' dt is only created inside this branch, so it is disposed here.
            dt.Dispose()
            dt = Nothing
        End If

    End Sub

    Private Sub TxtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles TxtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            Call YkSearch()
        End If
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Call YkSearch()
    End Sub

    ''' <summary>
    ''' Numeric input is padded to eight digits, so 123 becomes 00000123 and matches the chart
    ''' format; other text such as a name is searched as typed, and empty text lists every row with
    ''' the current flag.
    ''' </summary>
    Private Sub YkSearch()
        Dim Yk_Chart As String = ""
        If IsNumeric(TxtSearch.Text) Then
            TxtSearch.Text = Format(Val(TxtSearch.Text), "00000000")
            Yk_Chart = TxtSearch.Text
        Else
            Yk_Chart = TxtSearch.Text
        End If

        If Yk_Chart <> "" Then Yklist(Yk_Chart) Else Yklist("")
    End Sub

    Private Sub Yklist(Optional SearchWord As String = "")
        Dim sql As String = ""

        'Clear
        With SprYkList.Sheets(0)
            .ClearRange(0, 0, .RowCount, .ColumnCount, True)

        End With

        ' The pending tab lists rows whose endo_check is "0" and the completed tab those with "1".
        Dim CeoCheck As String = If(EndoCompleteGubun = True, "0", "1")

        sql = " SELECT * FROM endo WHERE endo_check = '" & CeoCheck & "' "

        If SearchWord <> "" Then
            Dim SafeWord As String = MySql.Data.MySqlClient.MySqlHelper.EscapeString(SearchWord)
            ' The escaped word may match anywhere inside the chart number or the patient name.
            sql &= vbLf & " AND ( endo_chart LIKE '%" & SafeWord & "%' "
            sql &= vbLf & " OR endo_suname LIKE '%" & SafeWord & "%' ) "
        End If

        sql &= vbLf & " ORDER BY endo_auto ASC "

        Dim Dt = My_SELECT(myCon, sql, WSREC.DBDir)

        If Dt.Rows.Count <> 0 Then

            With SprYkList.Sheets(0)
                ' The sheet is only ever grown here; rows beyond the result stay empty from the
                ' ClearRange above, which the double-click handler's empty check relies on.
                If .RowCount < Dt.Rows.Count Then
                    .RowCount = Dt.Rows.Count
                End If

                Dim TExt As String
                Dim Chart As String
                Dim YkYmd As String
                Dim YkTime As String

                For i As Integer = 0 To Dt.Rows.Count - 1
                    TExt = ""
                    Chart = ""
                    YkYmd = ""
                    YkTime = ""
                    ' A null endo_gubun is shown as 내시경 like code "01"; codes other than 01 to 03
                    ' are shown as their raw value.
                    If IsDBNull(Dt.Rows(i)("endo_gubun")) Then
                        TExt = "내시경"
                    Else
                        If Dt.Rows(i)("endo_gubun") = "01" Then
                            TExt = "내시경"
                        ElseIf Dt.Rows(i)("endo_gubun") = "02" Then
                            TExt = "초음파"
                        ElseIf Dt.Rows(i)("endo_gubun") = "03" Then
                            TExt = "EKG"
                        Else
                            TExt = Dt.Rows(i)("endo_gubun")
                        End If
                    End If
                    ' Charts are shown with eight digits so they line up with the padded search
                    ' text.
                    Chart = Format(Val(Dt.Rows(i)("endo_chart")), "00000000")
                    YkYmd = Format(Val(Dt.Rows(i)("endo_ykymd")), "0000-00-00")
                    ' Only the first four characters of endo_yktime are used, so 1430 shows as
                    ' 14시30분 and anything after the minutes is dropped.
                    YkTime = Format(Val(Strings.Left(Dt.Rows(i)("endo_yktime"), 4)), "00시00분")

                    .Cells(i, 0).Value = TExt
                    .Cells(i, 1).Value = Chart
                    .Cells(i, 2).Value = Dt.Rows(i)("endo_suname")
                    .Cells(i, 3).Value = Dt.Rows(i)("endo_yuhyung")
                    .Cells(i, 4).Value = YkYmd
                    .Cells(i, 5).Value = YkTime
                    .Cells(i, 6).Value = Dt.Rows(i)("endo_jinchal")
                    .Cells(i, 7).Value = Dt.Rows(i)("endo_ykname")
                    ' The ykauto and sayu columns are found by name, so they can move in the
                    ' designer without breaking this loop or the double-click handler.
                    .Cells(i, .Columns("ykauto").Index).Value = Dt.Rows(i)("endo_ykauto")
                    .Cells(i, .Columns("sayu").Index).Value = Dt.Rows(i)("endo_sayu")
                Next

            End With

        End If

        Dt.Dispose()
        Dt = Nothing

    End Sub

    Private Sub CmbEtc_DropDownClosed(sender As Object, e As EventArgs) Handles CmbEtc.DropDownClosed

        ' Nothing reloads unless the trimmed text differs from the stored CapEtc.
        If CapR.CapEtc <> Trim(CmbEtc.Text) Then
            CapR.CapEtc = Trim(CmbEtc.Text)


            ' Clear and YkSearch run first, then the reloads use the new CapEtc with the chart,
            ' type and date still held in CapR.
            Clear()
            YkSearch()

            CaptureCheck(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapR.CapDir, CapR.CapEtc, SprCap1, 1, False)
            ChamgoRead(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapR.CapDir, CapR.CapEtc, TxtChamgo)

            Call HisCaptureCheck(CapR.Chart, CapR.Yuhyung, CapR.Ymd, CapR.CapDir, CapR.CapEtc, "A", SprCap3)

            ' Puts the cursor back on the first capture cell.
            SprCap1.Sheets(0).SetActiveCell(0, 0)

        End If

    End Sub

    Private Sub SprCap1_KeyDown(sender As Object, e As KeyEventArgs) Handles SprCap1.KeyDown
        ' Delete acts the same as the image-erase menu item.
        If e.KeyCode = Keys.Delete Then
            그림지우기ToolStripMenuItem_Click(sender, e)

        End If
    End Sub

    Private Sub SprYkList_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles SprYkList.CellClick
        SpreadSort(sender, e)
    End Sub

    Private Function AllTimeSeek(ByRef ST As DateTime, ByRef ET As DateTime) As Boolean
        Dim sql As String

        AllTimeSeek = True
        ' These defaults are returned with True when labbase yields no row.
        ST = "09:00"
        ET = "19:00"

        sql = " SELECT ifnull(min(lb_subcode), 0) as mincode, ifnull(max(lb_subcode), 0) as maxcode FROM labbase "
        sql &= " WHERE lb_index ='U' "
        sql &= " ORDER by lb_code "

        Dim dt As DataTable = My_SELECT(myCon, sql, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            With dt.Rows(0)
                ' Both codes at 0 means no times are set for category index U, so the user is told
                ' and False is returned with the defaults unchanged.
                If Trim(.Item("mincode") & "") = "0" And Trim(.Item("maxcode") & "") = "0" Then
                    MsgBox(" 예약분류별 시간설정을 먼저 확인하세요!", MsgBoxStyle.Information, "예시의료정보")
                    AllTimeSeek = False
                Else
                    ' Only the first two characters of mincode become the hour, so 0930 starts at
                    ' 09:00; ET takes the whole maxcode, so 1800 becomes 18:00 and then 18:30
                    ' after the added half hour.
                    If Trim(.Item("mincode") & "") <> "" Then ST = Strings.Left(Trim(.Item("mincode") & ""), 2) & ":00"
                    ET = Format(myVal(.Item("maxcode")), "00:00")
                    ET = ET.AddMinutes(30)
                End If
            End With
        End If

        dt.Dispose()
        dt = Nothing

    End Function

    Private Sub BtnComplete_Click(sender As Object, e As EventArgs) Handles BtnComplete.Click

        If Not HwanjaCheck() Then Exit Sub

        Dim Ykauto As Integer = 0

        If Trim(TxtYkAuto.Text & "") <> "" Then Ykauto = TxtYkAuto.Text
        ' A blank or zero TxtYkAuto means no reservation is loaded, so nothing is changed.
        If Ykauto = 0 Then Exit Sub

        ' In the pending tab the button completes; in the completed tab it sets the flag back to
        ' pending. Each direction first checks the stored flag and refuses a row already in the
        ' target state.
        If EndoCompleteGubun = True Then '일반

            If Not EndoCheckRead(Ykauto) Then
                Msg("이미 완료처리된 환자입니다.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            If Msg("환자의 캡쳐를 완료처리하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub
            CaptureSave(False)
            EndoCheckSave(Ykauto, True)

        Else

            If EndoCheckRead(Ykauto) Then
                Msg("완료되지 않은 환자입니다.", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            If Msg("환자의 완료처리를 취소하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub
            CaptureSave(False)
            EndoCheckSave(Ykauto, False)

        End If

        ' Relists without a search word, so every row with the tab's flag is shown and the changed
        ' row drops out of the list.
        Call Yklist()

    End Sub

    ''' <summary>
    ''' Same steps as the completed-tab path of BtnComplete_Click, but it reads TxtYkAuto directly
    ''' without the blank or zero check.
    ''' </summary>
    Private Sub BtnCompleteCancel_Click(sender As Object, e As EventArgs)
        If Not HwanjaCheck() Then Exit Sub

        If EndoCheckRead(TxtYkAuto.Text) Then
            Msg("완료되지 않은 환자입니다.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If Msg("환자의 완료처리를 취소하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = DialogResult.No Then Exit Sub

        CaptureSave(False)
        EndoCheckSave(TxtYkAuto.Text, False)
        Call Yklist()

    End Sub

    Private Sub EndoCheckSave(Ykauto As Integer, CompleteGubun As Boolean)
        Dim Chk As String = If(CompleteGubun = True, "1", "0")
        ' The update runs only when a row with this ykauto exists, and then sets the flag on every
        ' row sharing that ykauto.
        Dim SQL As String = String.Format(" SELECT endo_ykauto FROM endo WHERE endo_ykauto = '{0}' ", Ykauto)
        Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        If dt.Rows.Count > 0 Then

            SQL = String.Format(" UPDATE endo SET endo_check = '{0}'
                       WHERE endo_ykauto = '{1}' ", Chk, Ykauto)
            My_EXECUTE(myCon, SQL, WSREC.DBDir)

        End If

        dt.Dispose()

    End Sub

    Private Function EndoCheckRead(Ykauto As Integer) As Boolean
        Dim SQL As String = String.Format(" SELECT endo_ykauto, endo_check FROM endo WHERE endo_ykauto = '{0}' ", Ykauto)
        Dim dt = My_SELECT(myCon, SQL, WSREC.DBDir)
        Dim Rtn As Boolean = False
        If dt.Rows.Count > 0 Then
            ' True only when the first matching row's flag is "0"; a missing row gives False,
            ' which callers treat as not pending.
            If dt.Rows(0)("endo_check") = "0" Then
                Rtn = True
            End If

        End If

        dt.Dispose()
        dt = Nothing

        Return Rtn
    End Function
    Private Sub StabEndo_Click(sender As Object, e As EventArgs) Handles StabEndo.Click,
                                                                         StabEndoComplete.Click
        ' Both tabs share this handler and are told apart by item name.
        Dim Tname As String = CType(sender, SuperTabItem).Name
        If Tname = StabEndo.Name Then
            EndoCompleteGubun = True
            BtnComplete.Text = "완료"
        ElseIf Tname = StabEndoComplete.Name Then
            EndoCompleteGubun = False
            BtnComplete.Text = "완료" & vbCrLf & "취소"
        End If

        ' Relists with the current search text under the new flag.
        YkSearch()
    End Sub

    Private Sub btnViewer_Click(sender As Object, e As EventArgs) Handles btnViewer.Click
        Dim manager As Object

        ' The EMR management class is loaded from its DLL at run time and called late-bound, so
        ' the EMRViewer call is not checked at compile time.
        manager = DllReflection("cspEMRManagement.dll", "clsEMRManagement")

        manager.EMRViewer(WSREC, cusrR, Trim(txtChartNum.Text))

    End Sub

    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        ' The same LAYOUT_KEY is used for saving and clearing, so both act on one stored layout.
        Call SaveLayout(Me, LAYOUT_KEY)
    End Sub

    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        Call ClearLayout(Me, LAYOUT_KEY)
    End Sub

End Class
