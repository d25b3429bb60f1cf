' Prints the checked orders on the form's order sheet as up to three prescription sheets
' (in-hospital, psychotropic and narcotic), then records completion through Ch1Save and resets the
' form. InAllPrint drives printing: it copies the checked rows into a temporary store keyed by
' machine name and builds one print-option record per category. It filters the categories by
' inpatient/outpatient setting, reads each patient's records per category and hands each batch to
' its printing routine. NextSave and btnPrint_Click both call InAllPrint, while Init and ListLoad
' restore the form, and NextSave then reloads the next patient from the refreshed list.
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComRecord.modComRecord

Partial Public Class FrmEMRJusa
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Buttons stay disabled for the whole sequence and are re-enabled on every exit path,
    ''' including a failed print. ListGdData must already hold the current patient, because its
    ''' first item's chart is looked up below.
    ''' </summary>
    Private Sub NextSave()
        ButtonEnabled(False)
        '출력
        If UCase(Mid(WSREC.JusasilPrt, 1, 1)) = "Y" Or UCase(Mid(WSREC.Setup165, 1, 1)) = "Y" Or UCase(Mid(WSREC.Setup233, 1, 1)) = "Y" Then
            ' Printing runs when the first character of any of the three setup flags is "Y";
            ' otherwise completion is saved without printing. A False result from InAllPrint
            ' leaves the current patient loaded.
            If Not InAllPrint(True) Then
                ButtonEnabled(True)
                Exit Sub
            End If
        Else
            Ch1Save(True)
        End If

        '작성완료 전의 차트번호를 기억하고
        Dim q As Integer = 0
        Dim mSpd As FarPoint.Win.Spread.SheetView = sprList.ActiveSheet
        ' Finds the row index of the current patient before the list is rebuilt; if no row
        ' matches, q stays 0 and the first row is used.
        For i As Integer = 0 To mSpd.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            If TypeOf mSpd.Cells(i, 0).Tag Is gdRecord Then
                Dim t = CType(mSpd.Cells(i, 0).Tag, gdRecord)
                If t.Chart = ListGdData(0).Chart Then
                    q = i : Exit For
                End If
            End If
        Next
        ' Clearing, resetting and reloading must happen before the row at index q is read, so the
        ' record taken is whatever the refreshed list now shows at that position.
        ListGdData.Clear()
        Call Init()
        '리스트 새로고침
        Call ListLoad()
        '다음환자가 받아진 구조체를 리셋한 뒤 처음으로 할당
        If TypeOf mSpd.Cells(q, 0).Tag Is gdRecord Then
            ' If that row holds no gdRecord, for example because the refreshed list is shorter,
            ' ListGdData stays empty and DataLoad runs with no patient.
            ListGdData.Add(CType(mSpd.Cells(q, 0).Tag, gdRecord))
        End If
        '환자 정보 수정 및 처방내역 불러온다
        Call DataLoad()
        Call miteNo.modEMRGallevel.InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "gd02", DateYmdInput.Value)
        mSpd = Nothing
        ButtonEnabled(True)
    End Sub
    Private Function DataChangeCheck(Optional AllCheck As Boolean = False) As Boolean
        ' Reports whether any row's Check differs from MyCheck; AllCheck is passed straight to
        ' GetListChR to choose which rows are compared.
        Dim mList As List(Of chYakgukRecord) = miteNo.modEMRYakGuk.GetListChR(sprOrder.Sheets(0), AllCheck)
        For Each r In mList
            If r.Check <> r.MyCheck Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub Init()
        ' Empties both order sheets and the sheet of sprSk, so nothing from the previous patient
        ' can be printed or saved.
        sprOrder.ActiveSheetIndex = 0
        sprOrder.Sheets(0).RowCount = 0
        sprOrder.Sheets(1).RowCount = 0
        sprSk.Sheets(0).RowCount = 0
        btnSave.Enabled = True
        btnNext.Enabled = True
        Call TextClear(lblJumin, txtChartNum, txtSuname, txtNai, txtSex, txtTel, txtHpTel,
                       txtJuso, txtMemo, txtTki, txtJujung, txtDayJung, txtWardMemo, cmbYuhyung, cmbJinchal)
        ltxtBsCode.Text = Nothing
        miteNo.modEMRGallevel.InfoSet(sprPState.Sheets(0), "환자정보") = ""
        miteNo.modEMRGallevel.InfoSet(sprPState.Sheets(0), "낙상") = ""
        miteNo.modEMRGallevel.InfoSet(sprPState.Sheets(0), "욕창") = ""
        miteNo.modEMRGallevel.InfoSet(sprPState.Sheets(0), "통증") = ""
        miteNo.modEMRGallevel.InfoSet(sprPState.Sheets(0), "MMSE") = ""
        miteNo.modEMRGallevel.InfoSet(sprPState.Sheets(0), "GDS") = ""
        miteNo.modEMRGallevel.InfoSet(sprPState.Sheets(0), "CDR") = ""
        pnlMemo.Text = "메모"
        btnPastMemo.Visible = False
        txtPastMemo.Text = ""
        lbxPastMemo.Items.Clear()

        '병동달력 날짜 환자별 세팅
        Call miteNo.modEMRYakGuk.Makecal_Dic(CalendarSheet.Sheets(0), DateYmdInput.Value)

        Call miteNo.modEMRGallevel.InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "gd02", DateYmdInput.Value)


        ' The sheet-count combos take their index from one digit of a setup string: "1" to "4"
        ' select index 0 to 3. Any other value, including a non-digit that Val reads as 0, falls
        ' back to index 0. For example "3" gives index 2, and "7" gives 0.
        cmbMaesu.SelectedIndex = IIf(Val(Mid(WSREC.Setup109, 3, 1)) <= 0 Or Val(Mid(WSREC.Setup109, 3, 1)) >= 5, 0, Val(Mid(WSREC.Setup109, 3, 1)) - 1)
        cmbPMaesu.SelectedIndex = IIf(Val(Mid(WSREC.Setup165, 5, 1)) <= 0 Or Val(Mid(WSREC.Setup165, 5, 1)) >= 5, 0, Val(Mid(WSREC.Setup165, 5, 1)) - 1)
        cmbDMaesu.SelectedIndex = IIf(Val(Mid(WSREC.Setup233, 5, 1)) <= 0 Or Val(Mid(WSREC.Setup233, 5, 1)) >= 5, 0, Val(Mid(WSREC.Setup233, 5, 1)) - 1)

        csCombo.SelectedValue(cmbWonnae, 0) = Trim(WSREC.JusaPrint_Printer)
        csCombo.SelectedValue(cmbHangJeong, 0) = Trim(WSREC.HyPrint_Printer)
        csCombo.SelectedValue(cmbMayag, 0) = Trim(WSREC.DrugPrint_Printer)

        ' Val(...).ToString normalises the stored weibgu values, so a padded " 1" selects "1" and
        ' an empty value selects "0".
        csCombo.SelectedValue(cmbPrintWeibgu, 0) = Val(WSREC.JusaPrint_Weibgu).ToString
        csCombo.SelectedValue(cmbPPrintWeibgu, 0) = Val(WSREC.HyPrint_Weibgu).ToString
        csCombo.SelectedValue(cmbDPrintWeibgu, 0) = Val(WSREC.DrugPrint_Weibgu).ToString

        ResetJinryoCheck(Format(DateYmdInput.Value, "yyyyMMdd"))
        '환자정보 폼이 열려있으면 닫아준다
        miteNo.modEMRGallevel.PatientInfoFormClose()
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        ' Discards the selected patient without saving and returns the form to its empty list
        ' state.
        ListGdData.Clear()
        Call Init()
        '리스트 새로고침
        Call ListLoad()
    End Sub


    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        ' Checks run in this order: an order from another support department blocks printing, then
        ' the user's print permission must be "1", then the user must confirm.
        If isBuBCodeSelected Then
            Msg("다른 지원부서의 처방은 출력할 수 없습니다.")
            Exit Sub
        End If

        If Trim(jUsrR.aPrint) <> "1" Then
            Msg(jUsrR.Name & "님은 `인쇄`권한이 없습니다.!!" & vbCrLf & vbCrLf & "권한관리자에게 문의하세요.!!")
            Exit Sub
        End If

        If Msg("주사실 원내처방전을 일괄출력 하시겠습니까?", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        Call ButtonEnabled(False)

        YaksaComboSet()

        ' NextClick is False, so Ch1Save is told not to advance, and the patient stays on screen
        ' after a batch print; the Boolean result is not used.
        InAllPrint(False)
        '다음환자로 바뀌지않도록 수정

        Call ButtonEnabled(True)

    End Sub
    ''' <summary>정규식 처방출력에서 원내, 향정, 마약 출력 옵션을 생성해준다.</summary>
    ''' <param name="inPrintName">원내 출력할 프린터 명</param>
    ''' <param name="hyPrintName">향정 출력할 프린터 명</param>
    ''' <param name="drugPrintName">마약 출력할 프린터 명</param>
    Friend Function JusaPrintOption(Optional inPrintName As String = "", Optional hyPrintName As String = "", Optional drugPrintName As String = "") As PrintOptionRecord
        ' A non-empty printer name argument overrides the configured printer for its category; the
        ' on/off and form settings always come from the setup record.
        Return New PrintOptionRecord With {
            .inTrue = cspModCommon.modCommon.WSREC.JusaPrint_InTrue,
            .inForm = cspModCommon.modCommon.WSREC.JusaPrint_InForm,
            .inPrintName = If(String.IsNullOrEmpty(inPrintName), cspModCommon.modCommon.WSREC.JusaPrint_Printer, inPrintName),
            .HyTrue = cspModCommon.modCommon.WSREC.HyPrint_InTrue,
            .HyForm = cspModCommon.modCommon.WSREC.HyPrint_InForm,
            .HyPrintName = If(String.IsNullOrEmpty(hyPrintName), cspModCommon.modCommon.WSREC.HyPrint_Printer, hyPrintName),
            .DrugTrue = cspModCommon.modCommon.WSREC.DrugPrint_InTrue,
            .DrugForm = cspModCommon.modCommon.WSREC.DrugPrint_InForm,
            .DrugPrintName = If(String.IsNullOrEmpty(drugPrintName), cspModCommon.modCommon.WSREC.DrugPrint_Printer, drugPrintName)
        }
    End Function

    Public Function InAllPrint(Optional NextClick As Boolean = False,
                               Optional OnlyDrugInfo As Boolean = False,
                               Optional OnlyBarcodePrint As Boolean = False,
                               Optional OnlyYakBongTuPrint As Boolean = False,
                               Optional OneDayPrint As Boolean = False) As Boolean

        With sprOrder.Sheets(0)
            .OperationMode = FarPoint.Win.Spread.OperationMode.Normal

            ' Returns False with a message when the order sheet has no data rows, before any
            ' temporary data is written.
            If sprOrder.Sheets(0).GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) = -1 Then
                Msg("출력할 원내투약이 없습니다.!!")
                Return False
            End If

        End With

        ' NextClick is passed to GetListChR as its AllCheck argument, the same flag
        ' DataChangeCheck exposes.
        Dim mCheck As List(Of chYakgukRecord) = miteNo.modEMRYakGuk.GetListChR(sprOrder.Sheets(0), NextClick)
        ' The temporary store name includes the machine name with hyphens turned into underscores,
        ' so a machine named "PC-01" uses "chprtjusaPC_01". TempInsert and every gdRecordRead call
        ' below must use this same key.
        Dim mPath As String = "chprtjusa" & My.Computer.Name.Replace("-", "_")
        Dim Wonnae_Printer As String = cmbWonnae.Text
        Dim Hangjung_Printer As String = cmbHangJeong.Text
        Dim Mayag_Printer As String = cmbMayag.Text

        If miteNo.modEMRYakGuk.TempInsert(mCheck, mPath, True) Then
            '출력옵션 정규식 출력으로 교체
            Dim po(2) As PrintOptionRecord

            ' Builds three option records with the same settings: index 0 is in-hospital, 1 is
            ' psychotropic and 2 is narcotic. Each later category lookup and print call uses its
            ' own index.
            For intIdx As Integer = 0 To 2
                po(intIdx) = JusaPrintOption(Wonnae_Printer, Hangjung_Printer, Mayag_Printer)
                With po(intIdx)
                    If csCombo.SelectedValue(cmbYaksa, 0) <> "" Then
                        po(intIdx).YaksaUser = csCombo.SelectedValue(cmbYaksa, 0)
                        po(intIdx).YaksaName = csCombo.SelectedValue(cmbYaksa, 1)
                        If chkPrintSetting_YaksaSign.Checked Then
                            po(intIdx).YaksaSign = csCombo.SelectedValue(cmbYaksa, 2)
                        End If
                    End If

                    .User = jUsrR.ID
                    .UName = jUsrR.Name
                    ' DcOutPrint is 1 only when the tab at index 3 is selected, and it is
                    ' forwarded to every record read and to Ch1Save.
                    .DcOutPrint = IIf(sTabOrder.SelectedTabIndex = 3, 1, 0)

                    .inMaesu = Val(cmbMaesu.Text)
                    .inPrint = IIf(chkInPrint.Checked, 1, 0)
                    .HyangPrint = IIf(chkHyangjung.Checked, 1, 0)
                    .DrugPrint = IIf(chkDrug.Checked, 1, 0)

                    .ChartPrint = IIf(chkChartPrint.Checked, 1, 0)
                    .UsePrintYmd = chkUsePrintYmd.Checked

                    ' When yUsrR.Bu is "06", this second pass replaces the pharmacist sign from
                    ' the combo with the doctor sign read by ID. If that sign is Nothing, the EMR
                    ' sign is used instead.
                    If csCombo.SelectedValue(cmbYaksa, 0) <> "" Then
                        po(intIdx).YaksaUser = csCombo.SelectedValue(cmbYaksa, 0)
                        po(intIdx).YaksaName = csCombo.SelectedValue(cmbYaksa, 1)
                        If yUsrR.Bu = "06" Then
                            po(intIdx).YaksaSign = GallevelRepository.DocSignReadID(yUsrR.ID)
                            If po(intIdx).YaksaSign Is Nothing Then po(intIdx).YaksaSign = GallevelRepository.EMRSignReadID(yUsrR.ID)

                        Else
                            If chkPrintSetting_YaksaSign.Checked Then
                                po(intIdx).YaksaSign = csCombo.SelectedValue(cmbYaksa, 2)
                            End If
                        End If
                    End If
                End With
            Next

            '프린터 확인
            Dim isPrint_In As Boolean = UCase(po(0).inTrue) = "Y" And po(0).inPrint = 1
            Dim isPrint_Hy As Boolean = UCase(po(1).HyTrue) = "Y" And Trim(po(1).HyangPrint) = 1
            Dim isPrint_Dr As Boolean = UCase(po(2).DrugTrue) = "Y" And Trim(po(2).DrugPrint) = 1

            ' Outpatient mode drops any category whose weibgu combo is "1", and inpatient mode
            ' drops those set to "2". With neither mode, a single selected patient's Weibgu
            ' decides. For example, with btnWe checked and the psychotropic combo at "1", no
            ' psychotropic sheet is printed.
            Call SetPrintWeibgu(isPrint_In, isPrint_Hy, isPrint_Dr)
            Dim inWeibgu = csCombo.SelectedValue(cmbPrintWeibgu, 0)
            Dim hyWeibgu = csCombo.SelectedValue(cmbPPrintWeibgu, 0)
            Dim drWeibgu = csCombo.SelectedValue(cmbDPrintWeibgu, 0)
            If btnWe.Checked Then
                If inWeibgu = "1" Then isPrint_In = False
                If hyWeibgu = "1" Then isPrint_Hy = False
                If drWeibgu = "1" Then isPrint_Dr = False
            ElseIf btnIb.Checked Then
                If inWeibgu = "2" Then isPrint_In = False
                If hyWeibgu = "2" Then isPrint_Hy = False
                If drWeibgu = "2" Then isPrint_Dr = False
            ElseIf ListGdData.Count = 1 Then
                Dim li = ListGdData(0)
                If li.Weibgu = "2" Then
                    If inWeibgu = "1" Then isPrint_In = False
                    If hyWeibgu = "1" Then isPrint_Hy = False
                    If drWeibgu = "1" Then isPrint_Dr = False
                ElseIf li.Weibgu = "1" Then
                    If inWeibgu = "2" Then isPrint_In = False
                    If hyWeibgu = "2" Then isPrint_Hy = False
                    If drWeibgu = "2" Then isPrint_Dr = False
                End If
            End If
            Dim isYakBbongTooPrint As Boolean = False
            Dim isBarcodePrint As Boolean = False
            With sprOrder.Sheets(0)

                ' Lets pending UI messages run before the per-patient reading loop.
                System.Windows.Forms.Application.DoEvents()

                Dim gR As gdPrtRecord

                ' Records are grouped by chart, so each patient contributes at most one record per
                ' category.
                For Each kvp In mCheck.GroupBy(Function(t) t.Chart)
                    '환자별 오토코드 리스트
                    Dim ls As New List(Of Integer)
                    For Each r As chYakgukRecord In kvp
                        If r.MyCheck = "1" And r.DcOutage = False Then
                            ls.Add(r.Auto)
                        End If
                    Next

                    gR = Nothing
                    '원내 출력시
                    If isPrint_In Then
                        ' A record is appended only when gdRecordRead fills it. ReDim Preserve
                        ' grows gdpR by one slot and Inx tracks the next free slot, so three
                        ' patients with psychotropic orders give slots 0 to 2 and Inx 3.
                        If miteNo.modEMRYakGuk.gdRecordRead(mPath, kvp.Key, gR, "0", po(0).DcOutPrint, False, False, False, po(0), False) Then '처방데이터 구조체의 값을 다 채운다
                            ReDim Preserve po(0).gdpR(po(0).Inx)
                            po(0).gdpR(po(0).Inx) = gR              '출력옵션에 담아준다
                            po(0).Inx += 1
                        End If
                    End If

                    gR = Nothing
                    '향정 출력시
                    If isPrint_Hy Then
                        If miteNo.modEMRYakGuk.gdRecordRead(mPath, kvp.Key, gR, "1", po(1).DcOutPrint) Then '처방데이터 구조체의 값을 다 채운다
                            ReDim Preserve po(1).gdpR(po(1).Inx)
                            po(1).gdpR(po(1).Inx) = gR              '출력옵션에 담아준다
                            po(1).Inx += 1
                        End If
                    End If

                    gR = Nothing
                    If isPrint_Dr Then
                        If miteNo.modEMRYakGuk.gdRecordRead(mPath, kvp.Key, gR, "2", po(2).DcOutPrint) Then '처방데이터 구조체의 값을 다 채운다
                            ReDim Preserve po(2).gdpR(po(2).Inx)
                            po(2).gdpR(po(2).Inx) = gR              '출력옵션에 담아준다
                            po(2).Inx += 1
                        End If
                    End If

                Next

            End With
            ' Inx served only as the append position while reading, so it is reset to 0 before the
            ' option records go to the printing routines.
            For intIdx As Integer = 0 To 2
                po(intIdx).Inx = 0
            Next
            '원내
            If isPrint_In Then
                If po(0).gdpR IsNot Nothing Then
                    ' UBound of 0 means exactly one patient was collected for this category, and
                    ' ChartPrint is then forced to 1.
                    If UBound(po(0).gdpR) = 0 Then po(0).ChartPrint = 1
                    ' A printing error is shown and InAllPrint returns before Ch1Save, so
                    ' completion is not recorded for a sheet that failed to print.
                    Try
                        Call miteNo.modEMRYakGuk.JusaInPrinting(po(0), Val(cmbMaesu.Text))
                    Catch ex As Exception
                        Msg(ex.Message)
                        Return False
                    End Try
                End If
            End If

            '향정
            If isPrint_Hy Then
                If po(1).gdpR IsNot Nothing Then
                    If UBound(po(1).gdpR) = 0 Then po(1).ChartPrint = 1
                    Try
                        Call miteNo.modEMRYakGuk.HyPrinting(po(1), "향정")
                    Catch ex As Exception
                        Msg(ex.Message)
                        Return False
                    End Try
                    ' After the psychotropic sheet prints, this flag goes to Ch1Save;
                    ' isBarcodePrint is set the same way after the narcotic sheet prints.
                    isYakBbongTooPrint = True
                End If
            End If
            '마약
            If isPrint_Dr Then
                If po(2).gdpR IsNot Nothing Then
                    If UBound(po(2).gdpR) = 0 Then po(2).ChartPrint = 1
                    Try
                        Call miteNo.modEMRYakGuk.HyPrinting(po(2), "마약")
                    Catch ex As Exception
                        Msg(ex.Message)
                        Return False
                    End Try
                    isBarcodePrint = True
                End If
            End If

            If isYakBbongTooPrint Or isBarcodePrint Then
                Ch1Save(NextClick, isYakBbongTooPrint, isBarcodePrint, po(0).DcOutPrint)
            Else
                '적용및 완료
                Ch1Save(NextClick)
            End If
            ' True is returned even when every category was filtered out or had no records,
            ' because completion is still saved above.
            Return True

        End If
        ' Reached only when TempInsert fails; nothing is printed or saved in that case.
        Return False
    End Function

    ''' <summary>
    ''' Chooses the patient type that filters the print flags: "2" when btnWe is checked, "1" when
    ''' btnIb is checked, otherwise the only selected patient's Weibgu. With several patients and
    ''' neither button, the flags are left unchanged.
    ''' </summary>
    Private Sub SetPrintWeibgu(ByRef print_in As Boolean, ByRef print_hy As Boolean, ByRef print_dr As Boolean)
        If btnWe.Checked Then
            Call SetPrintWeibgu("2", print_in, print_hy, print_dr)
        ElseIf btnIb.Checked Then
            Call SetPrintWeibgu("1", print_in, print_hy, print_dr)
        ElseIf ListGdData.Count = 1 Then
            Dim li = ListGdData(0)
            Call SetPrintWeibgu(li.Weibgu, print_in, print_hy, print_dr)
        End If
    End Sub

    Private Sub SetPrintWeibgu(weibgu As String, ByRef print_in As Boolean, ByRef print_hy As Boolean, ByRef print_dr As Boolean)
        Dim inWeibgu = csCombo.SelectedValue(cmbPrintWeibgu, 0)
        Dim hyWeibgu = csCombo.SelectedValue(cmbPPrintWeibgu, 0)
        Dim drWeibgu = csCombo.SelectedValue(cmbDPrintWeibgu, 0)
        ' Only clears flags and never sets them. Type "2" drops categories configured "1", and
        ' type "1" drops those configured "2". Any other value, such as "0", keeps all three.
        Select Case weibgu
            Case "2" '외
                If inWeibgu = "1" Then print_in = False
                If hyWeibgu = "1" Then print_hy = False
                If drWeibgu = "1" Then print_dr = False
            Case "1" '입
                If inWeibgu = "2" Then print_in = False
                If hyWeibgu = "2" Then print_hy = False
                If drWeibgu = "2" Then print_dr = False
        End Select
    End Sub

End Class
