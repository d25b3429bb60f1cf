' Saves, deletes and cancels an operation-room record, reloads the calendar and list when the
' chosen day changes, and reads and shows the progress notes tied to the current operation. Save
' copies patient fields from InjukData and the form controls into an operationRecord, checks them,
' and writes through SusulTableSave; btnSave_Click runs it inside Transaction on myCon. It then
' logs the write, rereads the record and refreshes the list. opProgressRead lists progressnote
' rows whose prog_etc4 equals InjukData.opAuto, and double-clicking those rows copies their text
' into txtProgress. progAutoSeek finds one note, first by the id in lblSelected.Tag and otherwise
' by patient keys.
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports miteNo.Op.Controller
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComRecord.modComRecord
Imports cspModComSpread.modComSpread
Imports miteNo.modEMRYakGuk
Imports miteNo.modEMRGallevel
Imports System.Data.SqlClient
Imports miteNo.modSusul
Imports DevExpress.XtraEditors

Partial Public Class frmSusul
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements IOp

    Private Sub Save()

        ' opAuto of 0 means no record is loaded yet, so the insert right is needed; any other
        ' value is an update and needs the update right.
        If InjukData.opAuto = 0 Then
            If Trim(mUsrR.aInsert) <> "1" Then
                Msg(mUsrR.Name & "님은 수술실 `입력`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!")
                Exit Sub
            End If
        Else
            If Trim(mUsrR.aUpdate) <> "1" Then
                Msg(mUsrR.Name & "님은 수술실 `수정`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!")
                Exit Sub
            End If
        End If


        ' A chart number is required before anything is built or signed.
        If Trim(InjukData.Chart) = "" Then Msg("환자를 먼저 정하세요.") : Return

        Dim omtR As New operationRecord

        ' Both the EMR sign check and the certificate step must pass before any field is read. If
        ' either fails, Save returns without writing.
        If EMRSignCheck(EMRSIGN, EMRSIGNAUTO, "수술실", Format(dtiYmd.Value, "yyyyMMdd"), "저장") Then
            If EMRCertProc(mUsrR, "저장") = False Then Exit Sub
        Else
            Exit Sub
        End If

        With omtR
            .Saup = InjukData.Saup
            .Chart = InjukData.Chart
            .Yuhyung = InjukData.Yuhyung
            .Jinchal = InjukData.Jinchal
            .Suname = InjukData.Suname
            .Bohoja = Trim(txtBogoja.Text)
            .Weibgu = InjukData.Weibgu
            .Sex = InjukData.Sex
            .Age = InjukData.Age
            .Birthday = InjukData.Birthday
            .Ibymd = InjukData.Ibymd

            ' Select Case True takes the first checked option in order 1 to 5. If none is checked,
            ' Gubun is not set here.
            Select Case True
                Case optGubun1.Checked
                    .Gubun = "1"
                Case optGubun2.Checked
                    .Gubun = "2"
                Case optGubun3.Checked
                    .Gubun = "3"
                Case optGubun4.Checked
                    .Gubun = "4"
                Case optGubun5.Checked
                    .Gubun = "5"

            End Select

            .Gubun2 = If(opt수술.Checked = True, "수술", "처치")

            ' "00010101" is the formatted default Date, which marks an empty picker. In that case
            ' the date and time fields stay unset, and the same rule applies to the other five
            ' pickers.
            If Format(dti_M_SDate.Value, "yyyyMMdd") <> "00010101" Then
                .m_Symd = Format(dti_M_SDate.Value, "yyyyMMdd")
                .m_Stime = Format(dti_M_SDate.Value, "HHmm")
            End If
            If Format(dti_M_EDate.Value, "yyyyMMdd") <> "00010101" Then
                .m_Eymd = Format(dti_M_EDate.Value, "yyyyMMdd")
                .m_Etime = Format(dti_M_EDate.Value, "HHmm")
            End If

            If Format(dtiSDate.Value, "yyyyMMdd") <> "00010101" Then
                .Symd = Format(dtiSDate.Value, "yyyyMMdd")
                .Stime = Format(dtiSDate.Value, "HHmm")
            End If
            If Format(dtiEDate.Value, "yyyyMMdd") <> "00010101" Then
                .Eymd = Format(dtiEDate.Value, "yyyyMMdd")
                .Etime = Format(dtiEDate.Value, "HHmm")
            End If

            If Format(dti_H_SDate.Value, "yyyyMMdd") <> "00010101" Then
                .h_Symd = Format(dti_H_SDate.Value, "yyyyMMdd")
                .h_Stime = Format(dti_H_SDate.Value, "HHmm")
            End If
            If Format(dti_H_EDate.Value, "yyyyMMdd") <> "00010101" Then
                .h_Eymd = Format(dti_H_EDate.Value, "yyyyMMdd")
                .h_Etime = Format(dti_H_EDate.Value, "HHmm")
            End If

            ' Each combo is read twice through ReturnValue: index 0 fills the code field and index
            ' 1 fills the matching name field.
            .Doctor = ReturnValue(cmbDoctor.Text, 0)
            .DoctorName = ReturnValue(cmbDoctor.Text, 1)
            .Room = ReturnValue(cmbRoom.Text, 0)
            .RoomName = ReturnValue(cmbRoom.Text, 1)
            .SusulPosition = ReturnValue(cmbSusulPosition.Text, 0)
            .SusulPositionName = ReturnValue(cmbSusulPosition.Text, 1)

            .JindanMyung = RTrim(txtJindan.Text)
            .SusulMyung = RTrim(txtSusul.Text)
            .Memo = txtMemo.Text
            .m_Gubun = IIf(opt_M_0.Checked, "0", "1")
            .m_Doctor = ReturnValue(cmb_M_Doctor.Text, 0)
            .m_DoctorName = ReturnValue(cmb_M_Doctor.Text, 1)
            .m_Anesth = ReturnValue(cmb_M_Anesth.Text, 0)
            .m_Anesthname = ReturnValue(cmb_M_Anesth.Text, 1)
            .m_Memo = txt_M_Memo.Text

            ' ?.Trim leaves the field Nothing when Text is Nothing, instead of raising an error.
            .asst1 = txtAsst1.Text?.Trim
            .asst2 = txtAsst2.Text?.Trim
            .scrubnurse = txtScrub.Text?.Trim
            .circnurse = txtCirc.Text?.Trim
            .drains = txtDrains.Text?.Trim
            .spongecount = txtSponge.Text?.Trim
            .biosy = If(rbBiosy1.Checked, 1, 0)

            ' Only new records are given DC "0"; updates keep whatever SusulTableSave receives for
            ' DC otherwise.
            If InjukData.opAuto = 0 Then
                .DC = "0"
            End If

            ' The check is a string comparison on one-digit codes. A new record with Gubun "1" or
            ' "2" is refused before anything is written, because this screen cannot make
            ' reservations.
            If InjukData.opAuto = 0 Then
                If .Gubun <= "2" Then Msg("수술실 화면에서 수술예약을 할 수 없습니다.!!") : Exit Sub
            End If
            ' For Gubun "3" and up, a start time is required. An unset Symd is Nothing, and VB
            ' compares Nothing equal to "", so an empty picker fails this check.
            If .Gubun >= "3" Then
                If .Symd = "" Then Msg("수술시간을 입력해주세요.") : Exit Sub
            End If
            If .Doctor = "" Then Msg("집도의를 지정해주세요.") : Exit Sub
            If .Room = "" Then Msg("수술실을 지정해주세요.") : Exit Sub
            If .SusulMyung = "" Then Msg("수술명을 입력해주세요.") : Exit Sub

            ' The log action is "U" when a record was loaded and "A" for a new one. Its filter
            ' uses .Auto as it stands after SusulTableSave returns, and the same value drives the
            ' reread that follows.
            SusulTableSave(omtR, InjukData.opAuto, mUsrR.ID, EMRSIGNAUTO, False, False, "")
            CsLog.Save(WSREC.DBDir, "operation", "op", If(InjukData.opAuto > 0, "U", "A"), mUsrR.ID, $"AND op_auto = {.Auto}")

            SusulRead("", "", .Auto)
            ListLoad()
        End With


    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click

        ' Save runs as the body of Transaction, so its Exit Sub paths leave before SusulTableSave
        ' and nothing is written.
        Call Transaction(myCon, AddressOf Save)

    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click

        ' Delete needs its own right, separate from the insert and update rights checked in Save.
        If Trim(mUsrR.aDelete) <> "1" Then
            Msg(mUsrR.Name & "님은 수술실 `삭제`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If

        ' The screen is cleared and the list reloaded only when Delete reports True.
        If Delete(InjukData.opAuto, EMRSIGN, EMRSIGNAUTO, Format(dtiYmd.Value, "yyyyMMdd"), mUsrR.ID, False) = True Then
            Call AllClear()
            Call ListLoad()
        End If

    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Cancel only calls the two clear routines; it makes no database call.
        InjukClear()
        SusulClear()
    End Sub

    Private Sub sprCal_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprCal.CellDoubleClick
        If e.ColumnHeader Then Exit Sub

        With sprCal.Sheets(0)
            ' Calendar columns come in pairs. An even column is moved to the odd column after it,
            ' so clicking column 4 selects column 5, while column 5 stays 5.
            Dim iCol As Integer = If(e.Column Mod 2 = 0, e.Column + 1, e.Column)

            ' Cancelling the event stops the grid's default double-click handling, so only the
            ' cell is activated.
            e.Cancel = True
            .SetActiveCell(.ActiveRowIndex, iCol)

            ' Only day cells carry a Date in their Tag. Other cells leave the date unchanged.
            If TypeOf .Cells(.ActiveRowIndex, iCol).Tag Is Date Then
                dtiYmd.Value = CDate(.Cells(.ActiveRowIndex, iCol).Tag)
                PrevSusulControl1.Visible = False
            End If
        End With
    End Sub

    Private Sub dtiYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtiYmd.ValueChanged
        ' FormLoadChk stops this handler from rebuilding the calendar and list while the form is
        ' still loading.
        If FormLoadChk = False Then Exit Sub

        MakeCal_Dic(sprCal.Sheets(0), dtiYmd.Value)
        Call AllClear()
        Call ListLoad()

    End Sub

    ''' <summary>
    ''' Returns prog_auto as a string, or "0" when no row matches. A positive id in lblSelected.Tag
    ''' takes priority and the key parameters are then ignored. Otherwise every key must match, and
    ''' the time matches by prefix: HHmm "0930" matches "093015". Both paths take only rows with
    ''' prog_dup 1 that are not marked with dc '1'. When several rows match, the first row returned
    ''' is used.
    ''' </summary>
    Public Function progAutoSeek(progGubun As String, Saup As String, Weibgu As String, Chart As String, Yuhyung As String, Jinchal As String, Ymd As String, HHmm As String, Optional ByRef oProgress As String = "", Optional ByRef oprogTime As String = "") As String

        progAutoSeek = ""
        Dim oDr As DataTable = New DataTable
        Dim sSql As String

        Dim loAuto As Integer = Val(lblSelected.Tag)
        If loAuto > 0 Then
            sSql = "SELECT prog_auto, prog_progress, prog_time"
            sSql = sSql & " FROM progressnote "
            sSql = sSql & " WHERE prog_auto = " & loAuto
            sSql = sSql & "  AND prog_dup = 1 "
            sSql = sSql & "  AND prog_dc <> '1' "
        Else
            sSql = "SELECT prog_auto, prog_progress, prog_time"
            sSql = sSql & " FROM progressnote "
            sSql = sSql & " WHERE prog_gubun = '" & SqlEscape(progGubun) & "' "
            sSql = sSql & "  AND prog_saup = '" & SqlEscape(Saup) & "' "
            sSql = sSql & "  AND prog_weibgu = '" & SqlEscape(Weibgu) & "' "
            sSql = sSql & "  AND prog_chart = '" & SqlEscape(Chart) & "' "
            sSql = sSql & "  AND prog_yuhyung = '" & SqlEscape(Yuhyung) & "' "
            sSql = sSql & "  AND prog_jinchal = '" & SqlEscape(Jinchal) & "' "
            sSql = sSql & "  AND prog_ymd = '" & SqlEscape(Ymd) & "' "
            sSql = sSql & "  AND prog_time LIKE '" & SqlEscape(HHmm) & "%' "
            sSql = sSql & "  AND prog_dup = 1 "
            sSql = sSql & "  AND prog_dc <> '1' "
        End If
        oDr = My_SELECT(myCon, sSql, WSREC.DBDir)

        ' With no row, the ByRef outputs are also reset to "", so callers never see values left
        ' from an earlier call.
        If oDr.Rows.Count = 0 Then
            progAutoSeek = 0
            oProgress = ""
            oprogTime = ""
        Else
            progAutoSeek = oDr.Rows(0).Item("prog_auto")
            oProgress = SqlStr(RTrim(oDr.Rows(0).Item("prog_progress") & ""), 0)
            oprogTime = Trim(oDr.Rows(0).Item("prog_time") & "")
        End If

        oDr = Nothing
    End Function

    Private ReadOnly Property ProgressGubun As String
        Get
            ' "N" is used when the nurse-note option is checked and "O" otherwise. The three
            ' properties below derive the sheet name, certificate code and CC code from this one
            ' value.
            Return If(optGanhoProgress.Checked = False, "O", "N")

        End Get
    End Property

    Private ReadOnly Property ProgressGubunName As String
        Get
            Return If(ProgressGubun <> "N", "수술경과기록", "수술간호기록")
        End Get
    End Property

    Private ReadOnly Property ProgressCertCode As String
        Get
            Return If(ProgressGubun <> "N", "04", "05")
        End Get
    End Property

    Private ReadOnly Property ProgressCCGubun As String
        Get
            Return If(ProgressGubun <> "N", "15", "16")
        End Get
    End Property
    ''' <summary>
    ''' The sheet is emptied before the query runs, so notes from a previous patient disappear even
    ''' when no rows come back.
    ''' </summary>
    Private Sub opProgressRead()

        txtName_Prog.Text = mUsrR.Name

        With sprProg.Sheets(0)
            .RowCount = 0
            .SheetName = ProgressGubunName
        End With

        Dim sSql As String = ""
        sSql = $"
            SELECT prog_auto, prog_ymd, prog_weibgu, prog_yuhyung, prog_jinchal, prog_dup, 
                   prog_time, prog_progress, prog_rtf, prog_username, prog_indate, prog_etc3, 
                   prog_etc5 FROM progressnote 
            WHERE prog_gubun = '{ProgressGubun}' 
            AND prog_saup = '{SqlEscape(InjukData.Saup)}' 
            AND prog_chart = '{SqlEscape(InjukData.Chart)}' 
            AND prog_dc <> '1' 
            AND prog_etc4 = '{InjukData.opAuto}' 
            ORDER BY prog_ymd DESC, prog_time DESC, prog_weibgu ASC, prog_yuhyung ASC, prog_dup ASC "
        Dim oDr As DataTable = My_SELECT(myCon, sSql, WSREC.DBDir)

        With oDr
            If oDr.Rows.Count = 0 Then
                oDr = Nothing
                Exit Sub
            End If
        End With

        Dim iRow As Integer
        With sprProg.Sheets(0)
            Dim iDataCnt As Integer = oDr.Rows.Count
            Dim iPreRowCnt As Integer = .RowCount
            ' Each note takes two rows, a header and a body. Because the sheet was reset above,
            ' iPreRowCnt is 0 and iRow starts at 0, so three notes give six rows.
            .RowCount = iDataCnt * 2 + iPreRowCnt

            Dim sWeibgu As String
            Dim sWeibguNm As String
            Dim sYuhyung As String

            Dim iNum As Integer
            For Each dr As DataRow In oDr.Rows
                Dim PNR As ProgressNoteRecord = New ProgressNoteRecord

                PNR.Auto = dr.Item("prog_auto")
                PNR.Weibgu = Trim(dr.Item("prog_weibgu") & "")
                PNR.Yuhyung = Trim(dr.Item("prog_yuhyung") & "")
                PNR.Ymd = Trim(dr.Item("prog_ymd") & "")
                PNR.Jinchal = Trim(dr.Item("prog_jinchal") & "")
                PNR.Progress = Trim(dr.Item("prog_progress") & "")
                PNR.Rtf = Trim(dr.Item("prog_rtf") & "")
                PNR.Dup = dr.Item("prog_dup")
                ' The time is the first four characters of prog_time. When that is blank,
                ' characters 9 to 12 of prog_indate are used, which is the HHmm part of a
                ' yyyyMMddHHmm value.
                PNR.Time = Strings.Left(Trim(dr.Item("prog_time") & ""), 4)
                If Trim(PNR.Time) = "" Then
                    PNR.Time = Mid(Trim(dr.Item("prog_indate") & ""), 9, 4)
                End If
                PNR.Username = Trim(dr.Item("prog_username") & "")
                PNR.Etc3 = Trim(dr.Item("prog_etc3") & "")
                PNR.ProgName = Trim(dr.Item("prog_etc5") & "")

                sWeibguNm = IIf(PNR.Weibgu = "1", "입원", "외래")

                sYuhyung = PNR.Yuhyung
                Select Case True
                    Case sYuhyung = "04"

                    Case sYuhyung = "05"

                    Case sYuhyung = "07"
                    Case sYuhyung = "08"
                    Case sYuhyung = "09"

                End Select

                ' Both rows keep the record in column 1. The column 2 Tag is "1" on the header row
                ' and "0" on the body row, and sprProg_CellDoubleClick uses it to tell the two
                ' apart.
                .Cells(iRow, 1).Tag = PNR
                .Cells(iRow, 2).Tag = "1"
                sNode_Create(sprProg.Sheets(0), iRow, .Columns("C").Index, PNR.Auto, "", My.Resources.plus_Pelvemex, My.Resources.minus_Pelvemex)

                ' Val turns the stored text into numbers for the masks. An 8-digit yyyyMMdd number
                ' gets dashes, and a time of "930" becomes "09:30".
                .Cells(iRow, .Columns("작성일자").Index).Value = Format(Val(PNR.Ymd), "0000-00-00") & " " & Format(Val(PNR.Time), "00:00")
                .Cells(iRow, .Columns("작성일자").Index).ForeColor = Color.Blue

                .Cells(iRow, .Columns("작성자").Index).Value = $"{"【"}{PNR.ProgName}{"】"}"
                .Cells(iRow, .Columns("작성자").Index).ForeColor = IIf(PNR.Weibgu = "1", Color.Blue, Color.FromArgb(192, 0, 192))
                .Cells(iRow, 0, iRow, .ColumnCount - 1).BackColor = Color.LightSteelBlue

                ' When Etc3 is "1", the date cell is painted salmon instead of the row's steel
                ' blue.
                .Cells(iRow, .Columns("작성일자").Index).BackColor = IIf(PNR.Etc3 = "1", Color.LightSalmon, Color.LightSteelBlue)

                iRow += 1
                ' The body row merges columns 1 and 2 into one span cell.
                .AddSpanCell(iRow, 1, 1, 2)
                .Cells(iRow, 1).Tag = PNR
                .Cells(iRow, 2).Tag = "0"
                sNode_SubCreate(sprProg.Sheets(0), iRow, .Columns("C").Index, PNR.Auto)

                .Cells(iRow, .Columns("작성일자").Index).CellType = New FarPoint.Win.Spread.CellType.RichTextCellType() With {
                    .Multiline = True,
                    .WordWrap = True,
                    .ReadOnly = True,
                    .ScrollBars = RichTextBoxScrollBars.Vertical,
                    .MaxLength = 9999999
                }
                .Cells(iRow, .Columns("작성일자").Index).Locked = False
                .Cells(iRow, .Columns("작성일자").Index).HorizontalAlignment = CellHorizontalAlignment.Left
                ' RTF is shown when present; otherwise the plain progress text is used.
                .Cells(iRow, .Columns("작성일자").Index).Value = IIf(PNR.Rtf = "", PNR.Progress, PNR.Rtf)

                .Cells(iRow, .Columns("C").Index).Locked = True

                ' A body taller than the grid is capped at the grid height minus 100 and its row
                ' is tagged "S". Otherwise the row takes its preferred height and the tag is
                ' cleared.
                If sprProg.Height < .GetPreferredRowHeight(iRow) Then
                    .Rows(iRow).Height = sprProg.Height - 100
                    .Rows(iRow).Tag = "S"
                Else
                    .Rows(iRow).Height = .GetPreferredRowHeight(iRow)
                    .Rows(iRow).Tag = ""
                End If

                iRow += 1
                iNum += 1
            Next
        End With

        oDr = Nothing
    End Sub

    Private Sub btnSave_Prog_Click(sender As Object, e As EventArgs) Handles btnSave_Prog.Click

        ' The form is cleared and the notes reread only when the save transaction reports success.
        If Transaction(myCon, AddressOf SaveProg) <> True Then
            Exit Sub
        End If

        ProgressClear()

        Call opProgressRead()
    End Sub

    Private Sub sprProg_CellDoubleClick(sender As Object, e As CellClickEventArgs) Handles sprProg.CellDoubleClick

        With sprProg.ActiveSheet
            If .RowCount = 0 Then Exit Sub

            ' The current editor text and RTF are kept here, so a body-row double-click can add to
            ' them instead of replacing them.
            Dim sText As String = txtProgress.Text
            Dim sRtf As String = txtProgress.Rtf
            Select Case sprProg.ActiveSheetIndex
                Case 0
                    If TypeOf .Cells(e.Row, e.Column).CellType Is FarPoint.Win.Spread.CellType.CheckBoxCellType Then Exit Sub
                    If TypeOf .Cells(e.Row, 1).Tag Is ProgressNoteRecord = False Then Exit Sub

                    Dim PNR As ProgressNoteRecord = CType(.Cells(e.Row, 1).Tag, ProgressNoteRecord)
                    Dim sYmd As String = Format(dtiYmd.Value, "yyyyMMdd")

                    ' On a header row, the kept text is dropped and both pickers are set from the
                    ' note's date and time. A note whose date or time cannot be parsed leaves the
                    ' pickers unchanged, because the exception is swallowed.
                    If IIf(Trim(.Cells(e.Row, 2).Tag) = "1", True, False) Then
                        sText = ""
                        sRtf = ""
                        Try
                            Dim dtmDateTime As Date = CDate(Format(Val(PNR.Ymd), "0000-00-00") & " " & Format(Val(PNR.Time), "00:00"))
                            dtiYmd_Prog.Value = dtmDateTime
                            dtiTime_Prog.Value = dtmDateTime

                            SelectRemember(Format(dtmDateTime, "yyyy년 MM월 dd일 HH시 mm분 데이터가 선택됨."), PNR.Auto)
                        Catch ex As Exception

                        End Try
                    End If

                    ' If assigning the stored RTF throws, control jumps to the plain-text branch.
                    ' There the note's Progress text is appended after a new line to whatever text
                    ' was kept.
                    If PNR.Rtf <> "" Then
                        Try
                            txtProgress.Rtf = PNR.Rtf
                            If Trim(sText) <> "" Then
                                txtProgress.SelectedRtf = sRtf
                            End If

                        Catch ex As Exception
                            GoTo ProgressStrMove
                        End Try
                    Else
ProgressStrMove:
                        txtProgress.Text = sText & vbNewLine & PNR.Progress
                    End If

                ' Sheets 1 and 2 hold ccRecord tags. Their Myung text is turned into RTF through a
                ' temporary RichTextBox, and that box is disposed once it has been copied.
                Case 1, 2
                    If TypeOf .Cells(e.Row, 1).Tag Is ccRecord = False Then Exit Sub

                    With DirectCast(.Cells(e.Row, 1).Tag, ccRecord)

                        Dim sCCStr As System.Windows.Forms.RichTextBox = New System.Windows.Forms.RichTextBox()
                        sCCStr.Text = .Myung
                        txtProgress.Rtf = sCCStr.Rtf
                        If Trim(sText) <> "" Then
                            txtProgress.SelectedRtf = sRtf
                        End If

                        sCCStr.Dispose()
                        sCCStr = Nothing

                    End With
            End Select

        End With


    End Sub

    ''' <summary>
    ''' Nothing becomes "". Backslashes and single quotes are doubled, so a'b becomes a''b inside
    ''' the quoted SQL literals built above.
    ''' </summary>
    Private Shared Function SqlEscape(value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("\", "\\").Replace("'", "''")
    End Function
End Class
