' Prints the acupuncture room's in-hospital prescriptions as a batch and handles the rest of this
' form's buttons, calendar and grid events. For printing, rows of sprHOrder sheet 0 go through
' GetListChimguR into a temporary table named per workstation. Each chart is then read back into
' PatientRecords, sent to ChimguInPrinting, and saved with Ch1Save only after printing succeeds.
' ListGdData holds the selected patient records, and Batch marks query mode. While FormLoadChk is
' False, the date and combo handlers skip reloading. Save and NextSave run through
' modCommon.Transaction, and ButtonEnabled(False) and ButtonEnabled(True) surround the longer
' work.
Imports cspModCommon
Imports cspModComRecord
Imports cspVarSetup
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports MySql.Data.MySqlClient

Partial Public Class frmhEMRChimGu
    Inherits DevComponents.DotNetBar.OfficeForm


#Region " 원내처방전 일괄 출력 "
    ''' <summary>
    ''' Three steps run in order: the print-permission check, a Yes/No confirmation, then the batch
    ''' print with the action buttons disabled so they cannot be clicked again mid-run.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        ' The user passes only when aPrint, trimmed, is exactly "1"; any other value shows the
        ' no-permission message.
        If Trim(CurrentUser.aPrint) <> "1" Then
            modCommon.Msg(CurrentUser.Name & "님은 `인쇄`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        If modCommon.Msg("한방 침구실 원내처방전을 일괄 출력 하시겠습니까?", MessageBoxButtons.YesNo, 1, "") = _
            Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        ButtonEnabled(False)
        inAllPrint(False)
        ButtonEnabled(True)
    End Sub

    ''' <summary>
    ''' NextClick is passed unchanged to GetListChimguR and to Ch1Save, so the list building and the
    ''' save after printing both see the same mode.
    ''' </summary>
    Public Sub inAllPrint(Optional ByVal NextClick As Boolean = False)
        With sprHOrder
            ' GetLastNonEmptyRow returns -1 when sheet 0 holds no data, and that case stops here
            ' with a message.
            Dim EndRow As Integer = .Sheets(0).GetLastNonEmptyRow(NonEmptyItemFlag.Data)

            If EndRow = -1 Then
                modCommon.Msg("출력할 원내처방이 없습니다.!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If

            Dim chiGuList = modEMRChimGu.GetListChimguR(.Sheets(0), NextClick, False)

            ' Each workstation gets its own temp name built from the machine name with hyphens
            ' made underscores, e.g. "WARD-PC1" gives "chprtchimguWARD_PC1".
            Dim ChgdPath = "chprtchimgu" & My.Computer.Name.Replace("-", "_")

            ' If cgTempInsert returns False, nothing is printed or saved and no message is shown
            ' here.
            If modEMRChimGu.cgTempInsert(chiGuList, ChgdPath, True) Then
                ' The single option record collects the patients: PatientRecords grows by one per
                ' chart read, and Index is the next free slot.
                Dim PrintOption(0) As modEMRChimGu.chPrintOptionRecord
                With PrintOption(0)
                    .User = CurrentUser.ID
                    .UName = CurrentUser.Name
                    .inTrue = "Y"
                    .inForm = "1"
                    ' DcOutPrint becomes 1 only when the third tab (index 2) of sTabOrder is
                    ' selected.
                    .DcOutPrint = IIf(sTabOrder.SelectedTabIndex = 2, 1, 0)
                    ' Val reads the leading number of the combo text, so non-numeric text gives 0.
                    .inMaesu = Val(cmbMaesu.Text)
                    .inPrint = IIf(chkInPrint.Checked = True, 1, 0)
                    .ChartPrint = IIf(chkChartPrint.Checked = True, 1, 0)
                    .UsePrintYmd = chkUsePrintYmd.Checked
                End With

                ' inTrue is always set to "Y" above, so in practice chkInPrint alone decides
                ' whether anything is read or printed.
                Dim bPrint As Boolean = IIf(UCase(PrintOption(0).inTrue) = "Y" _
                                                      And PrintOption(0).inPrint = 1, True, False)

                Dim ChartPrintWrite As Boolean = False
                Dim sheetView = .Sheets(0)
                Application.DoEvents()
                ' Grouping by Chart makes each patient read once, however many order rows that
                ' patient has.
                For Each gCrt In chiGuList.GroupBy(Function(t) t.Chart)
                    Dim GdAutoList As New List(Of Integer)

                    For Each File In gCrt
                        If File.SelectedFlag = "1" Then GdAutoList.Add(File.Auto)
                    Next

                    Dim gdPRBag As New modEMRChimGu.gdPrtRecords

                    If bPrint Then
                        ' On a successful read, ReDim Preserve grows the array to Index+1 and
                        ' stores the record; e.g. with Index 0 the array gets one slot and Index
                        ' becomes 1.
                        If modEMRChimGu.CGgdRecordRead(ChgdPath, gCrt.Key, gdPRBag, "0", PrintOption(0).DcOutPrint, False, False) Then
                            ReDim Preserve PrintOption(0).PatientRecords(PrintOption(0).Index)
                            PrintOption(0).PatientRecords(PrintOption(0).Index) = gdPRBag
                            PrintOption(0).Index += 1
                        End If
                    End If

                    gdPRBag = Nothing

                Next
                ' Index goes back to 0 once the array is filled, before the options are handed to
                ' printing.
                PrintOption(0).Index = 0
                If bPrint Then
                    ' PatientRecords stays Nothing when no chart was read, and then neither
                    ' printing nor Ch1Save happens.
                    If Not PrintOption(0).PatientRecords Is Nothing Then
                        ' UBound 0 means exactly one patient, and then ChartPrint is forced to 1
                        ' whatever chkChartPrint says; with two patients UBound is 1 and the
                        ' checkbox value stands.
                        If UBound(PrintOption(0).PatientRecords) = 0 Then
                            PrintOption(0).ChartPrint = 1
                        End If

                        ' A printing exception is reported and the batch stops, so Ch1Save runs
                        ' only after the print call completes.
                        Try
                            Call modEMRChimGu.ChimguInPrinting(PrintOption(0), CInt(Val(cmbMaesu.Text)))
                        Catch ex As Exception
                            modCommon.Msg("원내처방전 출력 중 오류가 발생했습니다.!!" & vbNewLine & vbNewLine & ex.Message, MessageBoxButtons.OK, 1, "")
                            Exit Sub
                        End Try

                        ' The flag is set only after the print call returned without an exception,
                        ' so a failed print never reaches Ch1Save.
                        ChartPrintWrite = True
                    End If
                End If

                If ChartPrintWrite Then
                    Call Ch1Save(NextClick, False, False, 0)
                End If
            End If
        End With
    End Sub
#End Region

    ''' <summary>
    ''' Opens FrmGallevelPrint without blocking, with Gubun "04" and the keys of the first selected
    ''' record, or blank keys when none is selected, and with its range box hidden.
    ''' </summary>
    Private Sub 지원실출력_Click(sender As Object, e As EventArgs) Handles 지원실출력.Click
        Dim frm As New FrmGallevelPrint()
        Dim tmpGD As New GdStruct
        With tmpGD
            If ListGdData.Count > 0 Then
                .Gubun = "04"
                .Saup = ListGdData(0).Saup
                .Weibgu = ListGdData(0).Weibgu
                .Chart = ListGdData(0).Chart
                .Ymd = ListGdData(0).Ymd
            Else
                .Gubun = "04"
                .Saup = ""
                .Weibgu = ""
                .Chart = ""
                .Ymd = ""
            End If
        End With
        frm.Hanbang = True
        frm.tUsrR = CurrentUser
        frm.Gd = tmpGD
        frm.GbRange.Visible = False
        frm.Show()
    End Sub
    ''' <summary>
    ''' cgAllCheckSeek runs on sheet 0 for every click. The rest applies only when sheet 0 is
    ''' active: a right click selects the cell and opens ctmsOrder, and a left click on a "그룹"
    ''' header row toggles that group.
    ''' </summary>
    Private Sub sprHOrder_CellClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprHOrder.CellClick
        modEMRChimGu.cgAllCheckSeek(sprHOrder.Sheets(0), e, 1)
        If sprHOrder.ActiveSheetIndex = 0 Then
            With sprHOrder.Sheets(0)
                If .RowCount = 0 Then Exit Sub
                If e.ColumnHeader Then Exit Sub

                If e.Button = MouseButtons.Right Then  '부위별 팝업메뉴
                    .SetActiveCell(e.Row, e.Column)
                    Me.ctmsOrder.Show(Cursor.Position)
                ElseIf e.Button = MouseButtons.Left Then
                    ' Only String tags in column 0 are examined; rows with any other or no tag are
                    ' ignored.
                    If TypeOf (.Cells(e.Row, 0).Tag) Is String Then
                        Dim gRemark As String = Trim(.Cells(e.Row, 0).Tag)

                        If Strings.Left(gRemark, 2) = "그룹" Then
                            Dim gRemark2 As String = Mid(gRemark, 3, 8)
                            Dim NewAction As EnabledAction(Of Boolean)

                            Dim gRemark1 As String = Trim(.Cells(e.Row, 1).Tag)
                            ' The header's column 1 Tag stores the toggle state: blank means the
                            ' next click checks the group and stores "1", and "1" means it
                            ' unchecks and clears the tag.
                            If gRemark1 = "" Then
                                NewAction = New EnabledAction(Of Boolean)(AddressOf SetGroupDataIn)
                                NewAction(True)
                                .Cells(e.Row, 1).Tag = "1"
                            Else
                                NewAction = New EnabledAction(Of Boolean)(AddressOf SetGroupDataIn)
                                NewAction(False)
                                .Cells(e.Row, 1).Tag = ""
                            End If
                        End If
                    End If

                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' Checks (True) or unchecks the order rows of the patient group whose "그룹" header row is
    ''' the active row of sprHOrder sheet 0: column 1 of each row up to the next header.
    ''' </summary>
    Private Sub SetGroupDataIn(check As Boolean)
        With sprHOrder.Sheets(0)
            ' Rows are walked from just below the active header until the next "그룹" header, or to
            ' the last row for the final group; e.g. headers at rows 3 and 7 change rows 4 to 6.
            For r As Integer = .ActiveRowIndex + 1 To .RowCount - 1
                If TypeOf .Cells(r, 0).Tag Is String AndAlso Strings.Left(CStr(.Cells(r, 0).Tag), 2) = "그룹" Then Exit For
                .Cells(r, 1).Value = check
            Next
        End With
    End Sub

    ''' <summary>
    ''' The monthly table ("hch" plus the year and month digits of the chosen date) is ensured
    ''' before the FormLoadChk test, so it runs even while the form loads.
    ''' </summary>
    Private Sub dtiYmd_ValueChanged(sender As Object, e As EventArgs) Handles dtiYmd.ValueChanged

        modCommon.TableCreate(modCommon.myCon, "hsupport", modCommon.WSREC.DBDir, _
                              "hch" & Format(dtiYmd.Value, "yyyyMM"))

        ' If Batch is True, the selection is cleared and the form is reset, and Batch returns to
        ' False before the calendar and list reload.
        If FormLoadChk Then
            If Batch = True Then
                ListGdData.Clear()
                Init()
                Batch = False
            End If

            ' Makecal_Dic rebuilds the calendar grid and leaves in the sheet's Tag the
            ' date-to-cell dictionary that DDChk reads.
            Call modEMRYakGuk.Makecal_Dic(sprCal.Sheets(0), dtiYmd.Value)

            ListLoad("")

            If Batch = True Then
                chQuery()
            Else
                DataLoad()
            End If

        End If
    End Sub

#Region "달력 체크"
    ''' <summary>
    ''' Colours calendar cells on which the chart typed in txtChartNum has non-cancelled "04"
    ''' records; empty text leaves the calendar untouched.
    ''' </summary>
    Private Sub DDChk(ByVal gdChart As String, ByVal DateYmd As Date)
        Dim str As String
        Dim dt As DataTable = Nothing
        Dim sYmd As String = ""
        Dim sdate, str1, str2 As Date
        str = txtChartNum.Text
        If str = "" Then Exit Sub
        ' The query covers the 42-day grid: start at the first of the month, step back to Sunday,
        ' add 41 days. E.g. when the first is a Wednesday, Weekday gives 4 and the range starts 3
        ' days earlier.
        sdate = Format(DateYmd, "yyyy-MM-01")
        str1 = sdate.AddDays(-Weekday(sdate) + 1) _
         : str2 = str1.AddDays(41)

        Dim ArrCalYoil(1) As Integer
        Call modEMRYakGuk.Makecal_Dic(sprCal.Sheets(0), dtiYmd.Value)
        Dim sprCalv = sprCal.Sheets(0)
        Dim dicYoil As Dictionary(Of String, Integer()) = sprCal.Sheets(0).Tag

        sYmd = " SELECT gd_ymd, gd_chk, gd_yakgubun FROM hgd04 "
        sYmd = sYmd & " WHERE gd_chart = '" & MySqlHelper.EscapeString(str) & "' "
        sYmd = sYmd & " AND gd_gubun = '04' " '----------------------------< 한방관련 자료
        sYmd = sYmd & " AND gd_ymd >= '" & Format(str1, "yyyyMMdd") & "' "
        sYmd = sYmd & " AND gd_ymd <= '" & Format(str2, "yyyyMMdd") & "' "
        If GdData.SebuGubun <> "" Then
            sYmd = sYmd & " AND gd_sebugubun = '" & MySqlHelper.EscapeString(GdData.SebuGubun) & "' "
        End If
        sYmd = sYmd & " AND gd_dc <> '1' "
        sYmd = sYmd & " ORDER BY gd_ymd ASC "
        dt = modCommon.My_SELECT(modCommon.myCon, sYmd, WSREC.DBDir)

        ' gd_chk "1" paints green, anything else grey. Days from the neighbouring months (the
        ' month digits of yyyyMMdd differ from DateYmd's) get the lighter shade.
        If dt.Rows.Count > 0 Then
            For Each dr As DataRow In dt.Rows

                Dim ssYmd As String = Trim(dr.Item(0) & "")
                If dicYoil.TryGetValue(ssYmd, ArrCalYoil) Then
                    If Format(DateYmd, "MM") = Mid(ssYmd, 5, 2) Then
                        sprCalv.Cells(ArrCalYoil(0), ArrCalYoil(1)).BackColor = IIf(Trim(dr(1) & "") = "1", _
                                                                                       Color.FromArgb(192, 255, 192), _
                                                                                       Color.FromArgb(192, 192, 192))
                    Else
                        sprCalv.Cells(ArrCalYoil(0), ArrCalYoil(1)).BackColor = IIf(Trim(dr(1) & "") = "1", _
                                                                                       Color.FromArgb(220, 255, 220), _
                                                                                       Color.FromArgb(220, 220, 220))
                    End If
                End If

            Next

        End If
        dt = Nothing

        ' The selected date is painted pink last, overriding any record colour on that cell.
        If dicYoil.TryGetValue(Format(dtiYmd.Value, "yyyyMMdd"), ArrCalYoil) Then
            sprCalv.Cells(ArrCalYoil(0), ArrCalYoil(1)).BackColor = Color.FromArgb(255, 192, 255)
        End If
        sprCalv = Nothing

    End Sub
#End Region

    ''' <summary>
    ''' Calendar columns work in pairs: an even column maps to the odd one to its right (e.g. 4 to
    ''' 5), whose Tag holds the Date. Setting dtiYmd then fires ValueChanged, which reloads the
    ''' form.
    ''' </summary>
    Private Sub sprCal_CellDoubleClick(sender As Object, e As FarPoint.Win.Spread.CellClickEventArgs) Handles sprCal.CellDoubleClick
        Dim col As Integer = IIf(e.Column Mod 2 = 0, e.Column + 1, e.Column)
        With sprCal.Sheets(0)
            e.Cancel = True
            .SetActiveCell(.ActiveRowIndex, col)
        End With
        With sprCal.Sheets(0)
            If TypeOf (.Cells(.ActiveRowIndex, col).Tag) Is Date Then
                dtiYmd.Value = .Cells(.ActiveRowIndex, col).Tag
            End If
        End With
    End Sub

#Region "쓰기 양식 선택 "
    Private Sub btnForm_Click(sender As Object, e As EventArgs) Handles btnForm.Click
        ' The writing-form menu opens for the current GdData keys.
        EmrFormContextMenuStrip1.Show(CurrentUser, GdData.Saup, GdData.Chart, GdData.Ymd, GdData.Weibgu, GdData.Yuhyung, GdData.Jinchal, Nothing)
    End Sub
#End Region
#Region " 기존자료 불러오기 & 매칭 "
    ''' <summary>
    ''' Picks an already matched record for the selected date. If ListLoad finds nothing it exits
    ''' silently, and a dialog result with a blank chart also ends here.
    ''' </summary>
    Private Sub btnOk_Click(sender As Object, e As EventArgs) Handles btnOk.Click
        '----------------------------------------------< 기존자료 불러오기 & 매칭

        Dim fr As New frmGdSearch()
        Dim YmdFmt = Format(dtiYmd.Value, "yyyyMMdd")

        With fr
            If .ListLoad("hgd04", "04", YmdFmt, True) Then
                .ShowDialog()
            Else
                Exit Sub '----------------------< 자료없음
            End If

            If Trim(.Gd.Chart) = "" Then Exit Sub

            Dim Gdt As New modComRecord.gdRecord
            Gdt.Chart = .Gd.Chart
            Gdt.Saup = .Gd.Saup
            Gdt.Weibgu = .Gd.Weibgu
            Gdt.Yuhyung = .Gd.Yuhyung
            Gdt.Ymd = .Gd.Ymd
            Gdt.sebuGubun = .Gd.SebuGubun
            Gdt.Suname = .Gd.Suname
            Gdt.Sex = .Gd.Sex
            Gdt.Nai = .Gd.Nai
            Gdt.Jinchal = .Gd.Jinchal

            If Trim(Gdt.Chart) = "" Then
                Init()
            Else
                ' Weibgu "2" clicks btnWe and "1" clicks btnIb before loading; other values switch
                ' neither.
                If Gdt.Weibgu = "2" Then
                    btnWe.PerformClick()
                ElseIf Gdt.Weibgu = "1" Then
                    btnIb.PerformClick()
                End If

                ' The record is appended without clearing ListGdData, unlike btnNot_Click, and
                ' list sheet 1 is shown.
                ListGdData.Add(Gdt)
                sprList.ActiveSheetIndex = 1
                sprList.Sheets(1).SetActiveCell(0, 0)
                Batch = False
                DataLoad()
                cls열람.EMRViewerLoad(CurrentUser, Gdt.Chart, "", True)
                PopUp_WjBunryu(Gdt.Chart, GdData.Ymd) '---------------------< 분류명 체크

            End If
        End With
    End Sub
#End Region
#Region " 미매칭 자료 불러오기 "
    ''' <summary>
    ''' Picks an unmatched record for the selected date, and reports when none exists. ListGdData is
    ''' cleared first, so the chosen record becomes the only selection and list sheet 0 is shown.
    ''' </summary>
    Private Sub btnNot_Click(sender As Object, e As EventArgs) Handles btnNot.Click
        '----------------------------------------------< 미매칭 자료

        Dim fr As New frmGdSearch()
        Dim YmdFmt = Format(dtiYmd.Value, "yyyyMMdd")

        With fr
            If .ListLoad("hgd04", "04", YmdFmt, False) Then
                .ShowDialog()
                .Gd.Gubun = "04"
            Else
                modCommon.Msg("자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                Exit Sub '----------------------< 자료없음
            End If

            Dim Gdt As New modComRecord.gdRecord
            Gdt.Chart = .Gd.Chart
            Gdt.Saup = .Gd.Saup
            Gdt.Weibgu = .Gd.Weibgu
            Gdt.Yuhyung = .Gd.Yuhyung
            Gdt.Ymd = .Gd.Ymd
            Gdt.sebuGubun = .Gd.SebuGubun
            Gdt.Suname = .Gd.Suname
            Gdt.Sex = .Gd.Sex
            Gdt.Nai = .Gd.Nai
            Gdt.Jinchal = .Gd.Jinchal

            ListGdData.Clear()

            ' A blank chart from the dialog resets the form with Init instead of loading data.
            If Trim(Gdt.Chart) = "" Then
                Init()
            Else

                If Gdt.Weibgu = "2" Then
                    btnWe.PerformClick()
                ElseIf Gdt.Weibgu = "1" Then
                    btnIb.PerformClick()
                End If

                ListGdData.Add(Gdt)
                sprList.ActiveSheetIndex = 0
                sprList.Sheets(0).SetActiveCell(0, 0)

                Batch = False
                DataLoad()

                cls열람.EMRViewerLoad(CurrentUser, Gdt.Chart, Nothing, True, Nothing, Gdt.Ymd, Nothing, Gdt.Weibgu)
                PopUp_WjBunryu(Gdt.Chart, Gdt.Ymd) '--------------------------< 분류명 체크

            End If
        End With
    End Sub
#End Region


    Private Sub dtiYmd_ButtonCustomClick(sender As Object, e As EventArgs) Handles dtiYmd.ButtonCustomClick
        ' Setting the date to now fires dtiYmd_ValueChanged, so the form reloads for today.
        DirectCast(sender, DevComponents.Editors.DateTimeAdv.DateTimeInput).Value = Date.Now
    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Toggles the five action buttons together so saving or printing cannot be started twice.
    ''' </summary>
    Private Sub ButtonEnabled(ByVal bool As Boolean)
        Me.btnNext.Enabled = bool
        Me.btnSave.Enabled = bool
        Me.btnPrint.Enabled = bool
        Me.btnPrtset.Enabled = bool
        Me.btnCancel.Enabled = bool
    End Sub

#Region " 저장 "
    ''' <summary>
    ''' Runs inside modCommon.Transaction from btnSave_Click: save without the next-patient mode,
    ''' refresh the four count boxes for hgd04 and the selected date, then reload the list.
    ''' </summary>
    Private Sub Save()
        ButtonEnabled(False)
        Ch1Save(False, False, False, 0)

        InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "hgd04", dtiYmd.Value, "")
        ListLoad("")
        ButtonEnabled(True)
    End Sub
#End Region
#Region " 다음환자 "
    ''' <summary>
    ''' Inx defaults to 0, so the first row is used when the current chart is not found.
    ''' ListGdData(0) is safe because btnNext_Click exits on an empty list.
    ''' </summary>
    Private Sub NextSave()
        ButtonEnabled(False)
        Ch1Save(True, False, False, 0)
        Dim Inx As Integer = 0
        With sprList.ActiveSheet

            Dim EndRow As Integer = .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
            For j As Integer = 0 To EndRow

                If TypeOf (.Cells(j, 0).Tag) Is modComRecord.gdRecord Then
                    Dim gdr As modComRecord.gdRecord = .Cells(j, 0).Tag
                    If gdr.Chart = ListGdData(0).Chart Then
                        Inx = j
                        Exit For
                    End If
                End If
            Next

            ' The row index found before the reload is reused after ListLoad, so whichever record
            ' now sits at that position becomes the next selection.
            ListGdData.Clear()
            Init()
            ListLoad("")

            If TypeOf (.Cells(Inx, 0).Tag) Is modComRecord.gdRecord Then
                ListGdData.Add(.Cells(Inx, 0).Tag)
            End If
            DataLoad()
            InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "hgd04", dtiYmd.Value, "")
        End With
        ButtonEnabled(True)
    End Sub
#End Region

    ''' <summary>
    ''' Requires a selected record and insert permission (aInsert "1") before the next-patient save
    ''' runs in a transaction.
    ''' </summary>
    Private Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click
        If ListGdData.Count = 0 Then
            Exit Sub
        End If
        If Trim(CurrentUser.aInsert) <> "1" Then
            modCommon.Msg(CurrentUser.Name & "님은 `입력`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        modCommon.Transaction(modCommon.myCon, AddressOf NextSave)
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If Trim(CurrentUser.aInsert) <> "1" Then
            modCommon.Msg(CurrentUser.Name & "님은 `입력`권한이 없습니다.!!" & vbNewLine & vbNewLine & "권한관리자에게 문의하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        modCommon.Transaction(modCommon.myCon, AddressOf Save)
    End Sub

    ''' <summary>
    ''' FormLoadChk is held False while JinComboset refills the combo, so
    ''' cmbJin_SelectedIndexChanged does not reset and reload the form during the refill.
    ''' </summary>
    Private Sub cmbJin_Enter(sender As Object, e As EventArgs) Handles cmbJin.Enter
        FormLoadChk = False
        modEMRYakGuk.JinComboset(cmbJin, Format(dtiYmd.Value, "yyyyMMdd"), True)
        FormLoadChk = True
    End Sub

    Private Sub btnGae_Click(sender As Object, e As EventArgs) Handles btnGae.Click
        '------------------------------------------------------------< 매칭 및 수정
        Dim fr As New GallevelForm()
        ' The matching form opens without blocking, for gubun "04" and with UseYangBang off.
        fr.Grid.Gubun = "04"
        fr.CurrentUser = CurrentUser
        fr.UseYangBang = False
        fr.Show()

    End Sub

    Private Sub chkOrderDay_CheckedChanged(sender As Object, e As DevComponents.DotNetBar.CheckBoxChangeEventArgs) Handles chkOrderDay.CheckedChanged
        If FormLoadChk = True Then
            ListLoad("")
        End If
    End Sub

#Region "전자의무기록 만료 시 로그아웃 요청 화면"
    Private Sub btnMsg_Click(sender As Object, e As EventArgs) Handles btnMsg.Click
        ' The object comes from DllReflection, so clickmessageShow is resolved by name at run
        ' time.
        With DirectCast(modCommon.DllReflection("cspBojo.dll", "clsBojo"), Object)
            .clickmessageShow(True, CurrentUser.ID)
        End With

    End Sub
#End Region
#Region "환자별 오더변경현황"
    Private Sub btnOrder_Click(sender As Object, e As EventArgs) Handles btnOrder.Click
        With modCommon.DllReflection("cspBojo.dll", "clsBojo")
            ' OrderChangeInquiry is also bound late on the reflected object, with the current
            ' user.
            .OrderChangeInquiry(CurrentUser)
        End With
    End Sub

#End Region


    ''' <summary>
    ''' Clears the selection and resets the form, and leaves batch mode without reloading the list.
    ''' </summary>
    Private Sub btnBack_Click(sender As Object, e As EventArgs) Handles btnBack.Click
        ListGdData.Clear()
        Init()
        Batch = False
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        chQuery()
    End Sub
    ''' <summary>
    ''' Unlike btnBack, the patient list is reloaded after the reset.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ListGdData.Clear()
        Init()
        ListLoad("")
    End Sub

    ''' <summary>
    ''' The FormLoadChk guard keeps combo changes made during loading from reloading the list.
    ''' </summary>
    Private Sub cmbBD_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBD.SelectedIndexChanged
        If FormLoadChk = True Then
            ListLoad("")
        End If
    End Sub

    ''' <summary>
    ''' A change of this combo also resets the form before the list reloads.
    ''' </summary>
    Private Sub cmbJin_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbJin.SelectedIndexChanged
        If FormLoadChk = True Then
            Init()
            ListLoad("")
        End If
    End Sub

    ''' <summary>
    ''' Loads more history only on sheet 1, with exactly one selected patient, and only when the
    ''' clicked button sits in the sheet's last row; its Tag names the history kind.
    ''' </summary>
    Private Sub sprHOrder_ButtonClicked(sender As Object, e As FarPoint.Win.Spread.EditorNotifyEventArgs) Handles sprHOrder.ButtonClicked
        If sprHOrder.ActiveSheetIndex <> 1 Then Exit Sub
        If ListGdData.Count <> 1 Then Exit Sub

        '------------------------------------------< 이력 더 불러오기
        Dim ClickGubun As String = ""
        With sprHOrder.Sheets(1)
            If e.Row = .RowCount - 1 Then
                If TypeOf .Cells(e.Row, e.Column).CellType Is ButtonCellType Then
                    ClickGubun = .Cells(e.Row, e.Column).Tag
                End If
            End If
        End With

        If ClickGubun <> "" Then
            With sprHOrder.Sheets(1)
                ' The button row is removed before ChHisQuery runs for the selected patient and
                ' that kind.
                .RowCount -= 1
                ChHisQuery(ListGdData(0), ClickGubun)
            End With
        End If
    End Sub

End Class
