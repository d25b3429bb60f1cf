' Lists dispensing rows from the per-year phamsub tables that match the given records, and lets
' the user mark the checked ones as cancelled, returned or discarded. DataSearch sets CancelIdx,
' loads the reason combo and fills the grid, storing a PhamRecord in each row's column-4 tag.
' btnOK checks the delete right, then JojeCancel confirms and JojeCancelsub runs in three stages:
' it builds reporting lists from the checked rows, updates each checked row in its year table,
' then sends DC updates and, for return kinds, calls the stock interface over the cancelled date
' range. CancelIdx is set only in DataSearch and drives the reason group, the labels and the value
' written to pl_gubun.
Imports System.Text
Imports FarPoint.Win.Spread
Imports cspModCommon
Imports MySql.Data.MySqlClient
Public Class FrmEMRYakgukCancel
    ''' <summary>
    ''' Job kind from DataSearch; the JojeCancel labels map 1 to cancel, 2 to cancel-return, 3 to
    ''' cancel-discard, 4 to return and 5 to discard.
    ''' </summary>
    Private CancelIdx As Integer
    Sub New()

        ' 이 호출은 Windows Form 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        dtpJojeCancel.Value = Date.Now
    End Sub

    ''' <summary>
    ''' Appending "" turns Nothing into an empty string before escaping, and every call site wraps
    ''' the result in single quotes.
    ''' </summary>
    Private Shared Function SqlText(value As String) As String
        Return MySqlHelper.EscapeString(value & "")
    End Function

    Friend Sub DataSearch(Job As String, ListPhR As List(Of modEMRYakGuk.PhamRecord))
        Dim Dt As DataTable
        ' Previous row's chart and date; "^" makes the first row differ, so chart and date cells
        ' are filled only where a new group starts.
        Dim bChart As String = "^", bYmd As String = "^"
        Dim i As Integer
        Dim Sql As New StringBuilder
        CancelIdx = Val(Job)
        SayuComboset()
        sprList.Sheets(0).RowCount = 0
        ' Names of the tables that exist, used to skip years that have no phamsub table.
        Dim PhamLists = modEMRYakGuk.SetTableList(modCommon.WSREC.DBDir, "")

        For Each r As modEMRYakGuk.PhamRecord In ListPhR
            ' A record spanning 20231215 to 20240110 queries phamsub2023 and phamsub2024, each
            ' only if present, adding one SELECT per existing year table.
            Dim SYear As Double = Val(Mid(r.SYmd, 1, 4))
            Dim EYear As Double = Val(Mid(r.EYmd, 1, 4))
            For ix = SYear To EYear
                If PhamLists.Contains("phamsub" & ix, StringComparer.CurrentCultureIgnoreCase) = False Then Continue For

                If Sql.ToString <> "" Then Sql.AppendLine(" UNION ALL ")
                Sql.AppendLine(" SELECT pl_auto, pl_phamauto, pl_chauto, pl_gdauto, pl_ymd, pl_saup, pl_yscode, " & _
                               " pl_chart, pl_suname, pl_bscode, pl_ysmyung, pl_ilto, pl_haesu, pl_chongto, " & _
                               " pl_yongbup FROM phamsub" & ix)
                Sql.AppendLine(" WHERE pl_yscode  = '" & SqlText(r.ysCode) & "' ")
                Sql.AppendLine(" AND pl_ymd >= '" & SqlText(r.SYmd) & "' ")
                Sql.AppendLine(" AND pl_ymd <= '" & SqlText(r.EYmd) & "' ")
                Sql.AppendLine(" AND pl_chart = '" & SqlText(r.Chart) & "' ")
                ' Only rows still at pl_gubun '0' are listed; JojeCancelsub writes CancelIdx (1–5)
                ' into pl_gubun, so processed rows no longer match.
                Sql.AppendLine(" AND pl_chk <> '1' ")
                Sql.AppendLine(" AND pl_gubun ='0' ")
                Sql.AppendLine(" AND pl_del <> 'D' ")
                ' A zero ID means no filter on that column.
                If r.PhAuto <> 0 Then Sql.AppendLine(" AND pl_phamauto = " & r.PhAuto)
                If r.plAuto <> 0 Then Sql.AppendLine(" AND pl_auto IN (" & r.plAuto & ") ")
                If r.gdAuto <> 0 Then Sql.AppendLine(" AND pl_gdauto = " & r.gdAuto)
                If r.chAuto <> 0 Then Sql.AppendLine(" AND pl_chauto = " & r.chAuto)
                ' Job is compared as a number, so only kinds 4 and 5 also require pl_dcgubun '0'.
                If Job > 3 Then Sql.AppendLine(" AND pl_dcgubun = '0' ")
            Next
        Next

        ' If no record had an existing year table, no query runs and the grid stays empty.
        If Sql.ToString <> "" Then
            ' This ORDER BY sorts the whole union, which the chart and date grouping below depends
            ' on.
            Sql.AppendLine(" ORDER BY pl_chart, pl_ymd, pl_yscode  ")
            Dt = My_SELECT(myCon, Sql.ToString, modCommon.WSREC.DBDir)
            If Dt.Rows.Count > 0 Then
                With sprList.Sheets(0)
                    ' RowCount was reset to 0 above, so this sets it to the result count; i tracks
                    ' the grid row.
                    .RowCount += Dt.Rows.Count
                    For Each DtR As DataRow In Dt.Rows
                        Dim Record As New modEMRYakGuk.PhamRecord
                        With Record
                            .Saup = Trim(DtR("pl_saup") & "")
                            .ysCode = Trim(DtR("pl_yscode") & "")
                            .PhAuto = Trim(DtR("pl_phamauto") & "")
                            .plAuto = Trim(DtR("pl_auto") & "")
                            .Chart = Trim(DtR("pl_chart") & "")
                            .chAuto = Trim(DtR("pl_chauto") & "")
                            .gdAuto = Trim(DtR("pl_gdauto") & "")
                            .Ymd = Trim(DtR("pl_ymd") & "")
                            .Ilto = DtR("pl_ilto")
                            .Haesu = DtR("pl_haesu")
                        End With
                        ' The tag keeps the record so JojeCancelsub can rebuild the update key and
                        ' the year table without reading grid text.
                        .Cells(i, 4).Tag = Record
                        If bChart <> Trim(DtR("pl_chart") & "") Then
                            ' A value such as 123456789 is shown as 123/4567/89.
                            .Cells(i, 0).Value = IIf(Trim(DtR("pl_bscode") & "") = "", "", Format(Val(DtR("pl_bscode") & ""), "000/0000/00"))
                            .Cells(i, 1).Value = Record.Chart
                            .Cells(i, 2).Value = Trim(DtR("pl_suname") & "")
                            ' Resetting bYmd makes the first date of a new chart show even if it
                            ' equals the previous chart's last date.
                            bYmd = "^"
                        End If
                        ' "20240105" becomes "2024-01-05".
                        If bYmd <> Record.Ymd Then .Cells(i, 3).Value = Format(Val(Record.Ymd), "0000-00-00")
                        ' Every listed row starts checked.
                        .Cells(i, 4).Value = True
                        .Cells(i, 5).Value = Record.ysCode
                        .Cells(i, 6).Value = Trim(DtR("pl_ysmyung") & "")
                        .Cells(i, 7).Value = Record.Ilto
                        .Cells(i, 8).Value = Record.Haesu
                        .Cells(i, 9).Value = Trim(DtR("pl_chongto") & "")
                        .Cells(i, 10).Value = Trim(DtR("pl_yongbup") & "")

                        bChart = Trim(DtR("pl_chart") & "")
                        bYmd = Trim(DtR("pl_ymd") & "")
                        i += 1
                    Next
                End With
            End If
            Dt = Nothing
        End If
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        ' Only users whose trimmed aDelete is "1" can proceed.
        If Trim(yUsrR.aDelete) <> "1" Then
            Msg(yUsrR.Name & "님은 `삭제`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        JojeCancel()
    End Sub

    Private Sub JojeCancel()
        Dim SendGubun As String = "", JojeChk As Boolean
        ' SendGubun is used only in message text.
        Select Case CancelIdx
            Case 1 : SendGubun = "취소"
            Case 2 : SendGubun = "취소-반품"
            Case 3 : SendGubun = "취소-폐기"
            Case 4 : SendGubun = "반품"
            Case 5 : SendGubun = "폐기"
        End Select

        With sprList.Sheets(0)
            ' Stops at the first checked row; one is enough to continue.
            For r As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If .Cells(r, 4).Value = True Then JojeChk = True : Exit For
            Next
        End With

        If JojeChk Then
            ' Any answer but No continues; the form closes only when JojeCancelsub returns True.
            If Msg("조제기록을 " & SendGubun & "하시겠습니까?", MessageBoxButtons.YesNo, 1, "") <> DialogResult.No Then
                If JojeCancelsub() Then
                    Msg("조제기록 취소가 완료되었습니다!", MessageBoxButtons.OK, 1, "")
                    Me.Close()
                    Exit Sub
                End If
            End If
        Else
            Msg(SendGubun & "건을 선택하세요.", MessageBoxButtons.OK, 1, "")
        End If
    End Sub

    Private Function JojeCancelsub() As Boolean
        ' Combo text has the form "05 Name" (see SayuLoad): the first two characters give the
        ' code, and the text from the fourth character on gives the reason.
        Dim Tbl As String, r As Integer, SayuCode As String = Mid(cmbSayu.Text, 1, 2)
        Dim Sayu As String = Mid(cmbSayu.Text, 4), UpQuery As String
        Dim ymdList As New List(Of String)
        Dim newList As New List(Of String)
        Dim jegoList As New List(Of String)

        Try
            With sprList.Sheets(0)
                ' First pass: this collects the reporting lists before anything is updated. Rows
                ' with Ilto or Haesu at or below 0 are left out. Any exception here stops the
                ' cancel before any row is updated.
                For xr As Integer = 0 To .RowCount - 1
                    If .Cells(xr, 4).Value = True Then
                        Dim Record As New modEMRYakGuk.PhamRecord
                        If TypeOf .Cells(xr, 4).Tag Is modEMRYakGuk.PhamRecord Then Record = .Cells(xr, 4).Tag
                        If Not (Record.Ilto <= 0 Or Record.Haesu <= 0) Then
                            modEMRYakGuk.DrugJojeList_AutoSetting(Record.gdAuto, Record.chAuto, newList, jegoList, "01")
                        End If
                    End If
                Next
                Select Case CancelIdx
                    ' For the cancel kinds, if any checked row is already in the reporting list,
                    ' the user must agree before any update; No returns False with nothing
                    ' changed.
                    Case "1", "2", "3"
                        If jegoList.Count > 0 Then
                            If Msg("선택항목 중 마약류통합관리시스템에 조제보고된 항목이 존재합니다. 계속 진행하시겠습니까?", MessageBoxButtons.YesNo, 2, "") = DialogResult.No Then Return False
                        End If
                End Select

            End With
        Catch xx As Exception
            Msg(xx.Message, MessageBoxButtons.OK, 1, "")
            Return False
        End Try

        With sprList.Sheets(0)
            ' Second pass: one UPDATE per checked row. This loop runs to the last non-empty row,
            ' while the first pass runs to RowCount - 1.
            For r = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                If .Cells(r, 4).Value = True Then
                    Dim Record As New modEMRYakGuk.PhamRecord
                    If TypeOf .Cells(r, 4).Tag Is modEMRYakGuk.PhamRecord Then Record = .Cells(r, 4).Tag
                    ' The table comes from the row's own date; Ymd 20240105 gives phamsub2024.
                    Tbl = "phamsub" & Mid(Record.Ymd, 1, 4)
                    UpQuery = " UPDATE " & Tbl
                    ' pl_dcdate is stamped by the database clock as yyyyMMddHHmmss, not by the
                    ' client.
                    UpQuery &= " SET pl_gubun ='" & CancelIdx & "', "
                    UpQuery &= "  pl_dcgubun = '2', "
                    UpQuery &= "  pl_dcdate =DATE_FORMAT(now(),'%Y%m%d%H%i%s'), "
                    UpQuery &= "  pl_dcuser= '" & SqlText(yUsrR.ID) & "', "
                    UpQuery &= "  pl_dcsayucode  = '" & SqlText(SayuCode) & "', "
                    UpQuery &= "  pl_dcsayu = '" & SqlText(Sayu) & "', "
                    ' Only kinds 2 and 4 write pl_jegodcnum.
                    If CancelIdx = "2" Or CancelIdx = "4" Then
                        UpQuery &= "  pl_jegodcnum = '99999', "
                    End If

                    UpQuery &= "  pl_dcjojeymd = '" & Format(dtpJojeCancel.Value, "yyyyMMdd") & "' "
                    ' The row is keyed by pl_auto plus pl_phamauto from the tag.
                    UpQuery &= " WHERE pl_auto = " & Record.plAuto
                    UpQuery &= " AND pl_phamauto = " & Record.PhAuto
                    My_EXECUTE(modCommon.myCon, UpQuery, modCommon.WSREC.DBDir)
                    ' Only 8-character dates are kept, so the Min and Max used below compare them
                    ' as yyyyMMdd strings.
                    If Record.Ymd.Length = 8 Then ymdList.Add(Record.Ymd)

                    ' Each cancel-kind row is also passed to DrugListForm.DC_Yakguk right after
                    ' its update.
                    If CancelIdx = "1" Or CancelIdx = "2" Or CancelIdx = "3" Then
                        DrugListForm.DC_Yakguk(Record.Ymd, Record.gdAuto, Record.chAuto, Record.Saup, Record.Weibgu)
                    End If

                End If

            Next
        End With

        Try
            ' Errors here are only shown; rows are already updated, so True is still returned.
            ' When jegoList is empty, dcSendNm stays empty but the lists are still passed on.
            If CancelIdx = "1" Or CancelIdx = "2" Or CancelIdx = "3" Then
                Dim dcSendNm As String = ""
                If jegoList.Count > 0 Then
                    Select Case CancelIdx
                        Case "1"
                            ' Kind 1 lets the user choose: button 1 gives return, button 2 gives
                            ' discard, and anything else gives "DC".
                            Select Case MyMsg("마약류통합관리시스템에 표시할 DC처리 구분을 선택하세요.", "반납", "폐기", "선택안함", 1, "한 결 정 보 (주)")
                                Case 1 : dcSendNm = "반납"
                                Case 2 : dcSendNm = "폐기"
                                Case Else : dcSendNm = "DC"
                            End Select
                        Case "2" : dcSendNm = "반납"
                        Case "3" : dcSendNm = "폐기"
                    End Select
                End If
                modEMRYakGuk.DrugJojelist_DCUpdate(newList, jegoList, dcSendNm)
            End If
        Catch ex As Exception
            Msg(ex.Message, MessageBoxButtons.OK, 1, "")
        End Try

        ' Runs only when dates were collected, the third character of Setup133 is not Y in either
        ' case, and the kind is 2 or 4. For dates {20240105, 20231230} the range is 20231230 to
        ' 20240105.
        If ymdList.Count > 0 AndAlso UCase(Mid(modCommon.WSREC.Setup133, 3, 1)) <> "Y" And (CancelIdx = "2" Or CancelIdx = "4") Then

            modEMRYakGuk.JegoInterface(Format(dtpJojeCancel.Value, "yyyyMMdd"), CancelIdx, ymdList.Min, ymdList.Max)
        End If

        ' False comes from the No answer to the reporting warning or an error while building the
        ' reporting lists, before any row is updated.
        Return True
    End Function

    ''' <summary>
    ''' Next number for a date in cj&lt;year&gt; with cj_gmgubun '2': MAX plus 1, padded to three
    ''' digits. A maximum of 7 gives "008", and no rows gives IFNULL 0 and then "001". Values above
    ''' 999 keep all their digits.
    ''' </summary>
    Public Function CjNumSearch(Ymd As String) As String
        Dim intNum As Integer = 1, Tbl As String, Sql As String, Dt As DataTable
        Tbl = "cj" & Mid(Ymd, 1, 4)
        Sql = " SELECT IFNULL(MAX(cj_num), 0) AS num FROM " & Tbl
        Sql &= " WHERE cj_ymd = '" & SqlText(Ymd) & "' "
        Sql &= " AND cj_gmgubun = '2' "
        Dt = My_SELECT(myCon, Sql, modCommon.WSREC.DBDir)
        If Dt.Rows.Count > 0 Then
            intNum = IIf(IsNumeric(Dt.Rows(0).Item(0)), Dt.Rows(0).Item("Num") + 1, 1)
        End If
        Dt = Nothing
        Return Format(intNum, "000")
    End Function

    ''' <summary>
    ''' Picks the kt code group and label: 1 uses C3, 2 and 4 use C2, 3 and 5 use C1. Any other
    ''' value leaves the combo as it was.
    ''' </summary>
    Private Sub SayuComboset()
        Select Case CancelIdx
            Case 1
                btnSayu.Text = "취소사유" : SayuLoad(cmbSayu, "C3")
            Case 2, 4
                btnSayu.Text = "반품사유" : SayuLoad(cmbSayu, "C2")
            Case 3, 5
                btnSayu.Text = "폐기사유" : SayuLoad(cmbSayu, "C1")
        End Select
    End Sub

    Sub SayuLoad(cmbJoje As DevComponents.DotNetBar.Controls.ComboBoxEx, ktCode As String)
        Dim Sql As String, Dt As DataTable
        ' Each load rebuilds the list and resets the text to the "00" entry, including on every
        ' cmbSayu Enter.
        cmbJoje.Items.Clear()
        cmbJoje.Items.Add("00 선택안함")
        ' The first two characters of kt_code are the group and the rest is the reason code. A
        ' remainder of '00' is skipped because the combo adds its own "00" entry first.
        Sql = " SELECT MID(kt_code, 3, 2) AS sayu, kt_myung FROM kt "
        Sql &= " WHERE LEFT(kt_code,  2) = '" & SqlText(ktCode) & "' "
        Sql &= " AND MID(kt_code, 3) <> '00' "
        Sql &= " ORDER BY kt_code ASC "
        Dt = My_SELECT(myCon, Sql, modCommon.WSREC.DBDir)
        If Dt.Rows.Count > 0 Then
            For Each R As DataRow In Dt.Rows
                cmbJoje.Items.Add(Trim(R.Item("Sayu") & "") & " " & Trim(R.Item("kt_myung") & ""))
            Next
        End If
        Dt = Nothing
        cmbJoje.Text = "00 선택안함"
    End Sub

    Private Sub btnSayu_Click(sender As Object, e As EventArgs) Handles btnSayu.Click
        ' Loads clsKicho from cspKicho.dll and calls Kt late-bound with the same group code; the
        ' combo picks up changes on its next Enter.
        Dim oClass As Object = DllReflection("cspKicho.dll", "clsKicho")
        Dim ktCode As String = ""

        Select Case CancelIdx
            Case 1
                ktCode = "C3"
            Case 2, 4
                ktCode = "C2"
            Case 3, 5
                ktCode = "C1"
        End Select
        With oClass

            .Kt(WSREC, myCon, ktCode, , yUsrR)

        End With

    End Sub

    Private Sub cmbSayu_Enter(sender As Object, e As EventArgs) Handles cmbSayu.Enter
        SayuComboset()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub sprList_CellClick(sender As Object, e As CellClickEventArgs) Handles sprList.CellClick
        ' A left click on the column-4 header flips the column Tag between 0 and 1 and applies it
        ' to every unlocked checkbox. Rows start checked and the Tag starts empty, so the first
        ' click sets 1, which keeps them all checked, and the second click clears them.
        If e.ColumnHeader And e.Button = MouseButtons.Left Then
            Select Case e.Column
                Case 4
                    With sprList.Sheets(0)
                        .Columns(e.Column).Tag = IIf(Val(.Columns(e.Column).Tag) = 0, 1, 0)
                        For r As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                            If .Cells(r, e.Column).Locked = False Then .Cells(r, e.Column).Value = IIf(.Columns(e.Column).Tag = 0, False, True)
                        Next
                    End With
            End Select

        End If
    End Sub
End Class
