' Prints the selected medication orders from the order sheet in up to three streams: in-hospital
' labels, a 향정 print and a 마약 print, with optional barcodes, YakBongTu output and a medication
' guide. InAllPrint copies the sheet's rows into a per-machine temp table and builds one
' print-option record per stream from the form's controls. It then narrows which streams run using
' the check boxes, the weibgu combos and the mode flags. For each chart it reads each enabled
' stream's record from the temp table into that option's gdpR array, then prints and saves through
' Ch1Save. Last, it sends batches for any charts collected under the chkJVM setting.
Imports RepositoryBase.Repository
Imports RepositoryBase.Repository.EMRSetting
Imports System.Collections.Concurrent
Imports cspModCommon
Imports cspModComRecord
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.Model
Imports DevExpress.CodeParser.Diagnostics
Imports DevExpress.CodeParser
Imports System.Data.OleDb
Imports System.Drawing.Image

Partial Public Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IYakukConditions

    ''' <summary>
    ''' The Only* flags each pick one output and may exit early, and NextClick feeds both record
    ''' building and Ch1Save. Because this is an Async Sub, a caller can get control back at the
    ''' Await, before the guide, the 향정 and 마약 prints and the save have finished.
    ''' </summary>
    Public Async Sub InAllPrint(Optional NextClick As Boolean = False, Optional OnlyDrugInfo As Boolean = False, Optional OnlyBarcodePrint As Boolean = False, Optional OnlyYakBongTuPrint As Boolean = False, Optional OneDayPrint As Boolean = False)
        ' GetLastNonEmptyRow returns -1 when no cell holds data, so an empty sheet stops here
        ' before the temp table is touched.
        If sprOrder.Sheets(0).GetLastNonEmptyRow(NonEmptyItemFlag.Data) = -1 Then
            Msg("출력할 원내투약이 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        Dim ChartRecords As List(Of chYakgukRecord) = GetListChR(sprOrder.Sheets(0), NextClick, False)
        ' The temp table name is per machine: a computer named PC-01 gives chprtPC_01.
        Dim tmp As String = "chprt" & My.Computer.Name.Replace("-", "_")
        ' Every later gdRecordRead call reads from this table, so a failed insert ends the whole
        ' print run.
        If Not TempInsert(ChartRecords, tmp, True) Then Exit Sub

        ' Slot 0 drives the in-hospital print, slot 1 the 향정 print and slot 2 the 마약 print. This
        ' matches the kinds "0", "1" and "2" passed to gdRecordRead and the labels passed to
        ' hyPrinting.
        Dim PrintOptions(2) As PrintOptionRecord

        Dim EMRRepo As YakgukRepository = New YakgukRepository(Me, Date.Now.ToString("yyyyMMdd"))

        Dim wMod As String = cmbWonnae.Text
        Dim hMod As String = cmbHangJeong.Text
        Dim mMod As String = cmbMayag.Text

        ' All three slots get identical settings from the form; they differ only in the gdpR
        ' records each collects later.
        For i As Integer = 0 To 2
            PrintOptions(i) = YakPrintOption(wMod, hMod, mMod)
            PrintOptions(i).inTrue = If(chkInPrint.Checked, "Y", "")
            PrintOptions(i).HyTrue = If(chkHyangjung.Checked, "Y", "")
            PrintOptions(i).DrugTrue = If(chkDrug.Checked, "Y", "")
            PrintOptions(i).처방일구분제거 = chk처방일구분제거.Checked

            If csCombo.SelectedValue(cmbYaksa, 0) <> "" Then
                PrintOptions(i).YaksaUser = csCombo.SelectedValue(cmbYaksa, 0)
                PrintOptions(i).YaksaName = csCombo.SelectedValue(cmbYaksa, 1)
                ' For a user whose Bu is "06", the signature is looked up by the logged-in user's
                ' ID. It falls back from DocSignReadID to EMRSignReadID when the first returns
                ' Nothing. Otherwise it comes from the third column of the selected cmbYaksa item,
                ' and only when the sign check box is ticked.
                If yUsrR.Bu = "06" Then
                    PrintOptions(i).YaksaSign = EMRRepo.DocSignReadID(yUsrR.ID)
                    If PrintOptions(i).YaksaSign Is Nothing Then
                        PrintOptions(i).YaksaSign = EMRRepo.EMRSignReadID(yUsrR.ID)
                    End If
                ElseIf chkPrintSetting_YaksaSign.Checked Then
                    PrintOptions(i).YaksaSign = csCombo.SelectedValue(cmbYaksa, 2)
                End If
            End If
            With PrintOptions(i)
                .User = yUsrR.ID
                .UName = yUsrR.Name
                '2022.05.23 출고에서 선택된 콤보 구분 가져오기
                .DcOutPrint = IIf(sTabOrder.SelectedTabIndex = 3, 1, 0)
                .inMaesu = Val(cmbMaesu.Text)
                .HyMaesu = Val(cmbPMaesu.Text)
                .DrugMaesu = Val(cmbDMaesu.Text)
                .inPrint = IIf(chkInPrint.Checked, 1, 0)
                .ShowOnlyHosName = chk병원명만.Checked
                .HyangPrint = IIf(chkHyangjung.Checked, 1, 0)
                .DrugPrint = IIf(chkDrug.Checked, 1, 0)
                .ChartPrint = IIf(chkChartPrint.Checked, 1, 0)
                .YakPrint = IIf(chkYakPrint.Checked, 1, 0)
                .YakPrint_Sort = chkYakPrint_Sort.Checked
                .UsePrintYmd = chkUsePrintYmd.Checked
                .Change_ilto_Toyak = chkPrintSetting_Changeilto.Checked
                .Show_Toyak = chkPrintSetting_ShowToyak.Checked
                .Toyak_ilto_Show = chkPrintSetting_ToyakiltoShow.Checked
                .설정_조제전후 = chk조제전후.Checked
                .주사제일자표시 = chk_주사제일자표시.Checked
                .WeMents = New String() {
                    txtWeMent1.Text?.Trim,
                    txtWeMent2.Text?.Trim,
                    txtWeMent3.Text?.Trim,
                    txtWeMent4.Text?.Trim}

                .IbMents = New String() {
                    txtIbMent1.Text?.Trim,
                    txtIbMent2.Text?.Trim,
                    txtIbMent3.Text?.Trim,
                    txtIbMent4.Text?.Trim}


                .YbtPrintName = Trim(txtYakBongTuPrint.Text)
            End With
        Next
        ' Both halves come from chkInPrint, so InAll starts equal to that check box; the 향정 and 마약
        ' flags likewise follow chkHyangjung and chkDrug.
        Dim InAll As Boolean = UCase(PrintOptions(0).inTrue) = "Y" And PrintOptions(0).inPrint = 1
        Dim HyangEnabled As Boolean = UCase(PrintOptions(1).HyTrue) = "Y" And Trim(PrintOptions(1).HyangPrint) = 1
        Dim DrugEnabled As Boolean = UCase(PrintOptions(2).DrugTrue) = "Y" And Trim(PrintOptions(2).DrugPrint) = 1

        ' This runs before the three weibgu combos are read, so the values read below are the ones
        ' in place after the call.
        SetPrintWeibgu(InAll, HyangEnabled, DrugEnabled)

        Dim nwbi As Object = csCombo.SelectedValue(cmbPrintWeibgu, 0)
        Dim hwbi As Object = csCombo.SelectedValue(cmbPPrintWeibgu, 0)
        Dim dwbi As Object = csCombo.SelectedValue(cmbDPrintWeibgu, 0)

        ' A combo value of "1" turns its stream off when btnWe is checked, and "2" does so when
        ' btnIb is checked. With neither checked, the same rule is taken from the single entry of
        ' ListGdData. Nothing is turned off when ListGdData holds zero entries or several.
        If btnWe.Checked Then
            '원외안감
            If nwbi = "1" Then InAll = False
            If hwbi = "1" Then HyangEnabled = False
            If dwbi = "1" Then DrugEnabled = False
        ElseIf btnIb.Checked Then
            '원내감
            If nwbi = "2" Then InAll = False
            If hwbi = "2" Then HyangEnabled = False
            If dwbi = "2" Then DrugEnabled = False

        Else
            '자동일경우에
            If ListGdData.Count = 1 Then

                ' Example in auto mode: one entry with Weibgu "2" and cmbPPrintWeibgu set to "1"
                ' disables the 향정 stream, as if btnWe were checked.
                If ListGdData(0).Weibgu = "2" Then
                    '원내만 있으면
                    '원외안감
                    If nwbi = "1" Then InAll = False
                    If hwbi = "1" Then HyangEnabled = False
                    If dwbi = "1" Then DrugEnabled = False

                ElseIf ListGdData(0).Weibgu = "1" Then
                    '원외만 있으면
                    '원내감
                    If nwbi = "2" Then InAll = False
                    If hwbi = "2" Then HyangEnabled = False
                    If dwbi = "2" Then DrugEnabled = False

                End If

            End If

        End If

        Dim rInfo As Boolean = IIf(chkDrugInfo.Checked, True, False)

        Dim InPrinted As Boolean = False
        Dim HyangPrinted As Boolean = False
        Dim DrugPrinted As Boolean = False

        '출고 체크 가져오기
        Dim date_out As Boolean = chkOutdata.Checked


        ' OnlyDrugInfo overrides the combo filtering above: all three print streams are off and
        ' only the medication guide runs.
        If OnlyDrugInfo Then
            InAll = False
            HyangEnabled = False
            DrugEnabled = False
            rInfo = True
        End If

        ' A barcode-only run forces InAll, so the loop still reads slot 0 records, even though the
        ' method exits right after PrintBarcode.
        If OnlyBarcodePrint Then
            InAll = True
        End If

        Dim ChartGroups As List(Of Tuple(Of String, List(Of Integer))) = New List(Of Tuple(Of String, List(Of Integer)))
        Dim sprOrd As FarPoint.Win.Spread.SheetView = sprOrder.Sheets(0)

        ' Records are grouped per chart, and each group adds at most one print record per stream
        ' to that stream's gdpR.
        For Each gr As IGrouping(Of String, chYakgukRecord) In ChartRecords.GroupBy(Function(t) t.Chart)
            Dim resIDList As List(Of Integer) = New List(Of Integer)

            For Each v In gr
                ' Only checked rows that are not DcOutage count toward the batch ID list. The
                ' barcode print below uses every checked row regardless of DcOutage.
                If v.MyCheck = "1" And v.DcOutage = False Then resIDList.Add(v.Auto)
            Next

            Dim gdR As modEMRYakGuk.gdPrtRecord = Nothing
            If InAll Or rInfo Then
                ' A chart joins ChartGroups only when it has such IDs, Setup188 is 1, 3 or 4,
                ' chkJVM is ticked and InAll is on. Each group is sent by PhamSendBatch at the
                ' end.
                If resIDList.Count > 0 And (WSREC.Setup188 = "1" Or WSREC.Setup188 = "3" Or WSREC.Setup188 = "4") And chkJVM.Checked Then
                    If InAll Then
                        ChartGroups.Add(Tuple.Create(gr.Key, resIDList))
                    End If
                End If

                ' The chkOutdata setting reaches slot 0 only for the inForm codes listed below.
                ' Any other form, for example "7", reads with cDateOut False. The 향정 and 마약 reads
                ' pass date_out unchanged.
                Dim cDateOut = date_out
                Select Case PrintOptions(0).inForm
                    Case "1", "2", "3", "4", "6", "A", "5", "8", "9", "B", "C", "D", "E", "F", "G"
                    Case Else
                        cDateOut = False
                End Select

                If modEMRYakGuk.gdRecordRead(tmp, gr.Key, gdR, "0", PrintOptions(0).DcOutPrint, chkNotInj.Checked, False, cDateOut, PrintOptions(0), False) Then
                    ' gdpR grows by one element per successful read, with Inx serving as both the
                    ' next index and the count. After two charts succeed, gdpR has indices 0 and 1
                    ' and Inx is 2.
                    ReDim Preserve PrintOptions(0).gdpR(PrintOptions(0).Inx)
                    PrintOptions(0).gdpR(PrintOptions(0).Inx) = gdR
                    PrintOptions(0).Inx += 1
                End If

            End If

            gdR = Nothing
            If HyangEnabled Then
                If modEMRYakGuk.gdRecordRead(tmp, gr.Key, gdR, "1", PrintOptions(1).DcOutPrint, chkNotInj.Checked, False, date_out, PrintOptions(1), False) Then
                    ReDim Preserve PrintOptions(1).gdpR(PrintOptions(1).Inx)
                    PrintOptions(1).gdpR(PrintOptions(1).Inx) = gdR
                    PrintOptions(1).Inx += 1
                End If
            End If

            gdR = Nothing
            If DrugEnabled Then
                If modEMRYakGuk.gdRecordRead(tmp, gr.Key, gdR, "2", PrintOptions(2).DcOutPrint, chkNotInj.Checked, False, date_out, PrintOptions(2), False) Then
                    ReDim Preserve PrintOptions(2).gdpR(PrintOptions(2).Inx)
                    PrintOptions(2).gdpR(PrintOptions(2).Inx) = gdR
                    PrintOptions(2).Inx += 1
                End If
            End If

        Next

        For i As Integer = 0 To 2
            ' Inx is reset once collection ends while gdpR keeps its records, so the options
            ' handed to the print routines start with Inx 0.
            PrintOptions(i).Inx = 0
        Next

        If OnlyBarcodePrint Or chkBarcodePrint.Checked Then
            Dim liByeonyeok As List(Of chYakgukRecord) = ChartRecords.FindAll(Function(x) x.MyCheck = "1")
            PrintBarcode(liByeonyeok)

            If OnlyBarcodePrint Then
                Exit Sub
            End If
        End If

        ' YakBongTu output gets the same three option slots and flags. With OnlyYakBongTuPrint the
        ' run ends here, after any barcodes but before label printing and saving.
        If chkYakBongTuUse.Checked Then
            YakBongTu_CustomPrint(PrintOptions, InAll, HyangEnabled, DrugEnabled, OnlyYakBongTuPrint)
            If OnlyYakBongTuPrint Then
                Exit Sub
            End If
        End If
        If InAll Then
            If PrintOptions(0).gdpR IsNot Nothing Then
                ' A UBound of 0 means exactly one chart was collected, so ChartPrint is forced to
                ' 1. With two or more charts, the check-box value set earlier stays.
                If UBound(PrintOptions(0).gdpR) = 0 Then
                    PrintOptions(0).ChartPrint = 1
                End If
                Try
                    inPrinting(PrintOptions(0), Val(cmbMaesu.Text))
                Catch ex As Exception
                    '(오류시 그냥 출력 건너뜀: labelmodule.ocx 의 printbuf 함수에서 무한루프 걸릴 수 있음
                End Try
                ' InPrinted is set even when inPrinting threw, so a swallowed failure still counts
                ' as printed for the save and batch send below.
                InPrinted = True
            End If
        End If

        If rInfo Then
            ' The guide uses slot 0's records, which the loop filled whenever rInfo was on, even
            ' with InAll off.
            Await PatientMedicineGuideAutoAsync(PrintOptions(0).gdpR, OnlyDrugInfo, OneDayPrint)
        End If

        If HyangEnabled Then
            If PrintOptions(1).gdpR IsNot Nothing Then
                If UBound(PrintOptions(1).gdpR) = 0 Then
                    PrintOptions(1).ChartPrint = 1
                End If
                Try
                    hyPrinting(PrintOptions(1), "향정")
                Catch

                End Try
                ' As with the in-hospital print, an exception from hyPrinting is swallowed and the
                ' stream still counts as printed.
                HyangPrinted = True

            End If
        End If
        If DrugEnabled Then
            If PrintOptions(2).gdpR IsNot Nothing Then
                If UBound(PrintOptions(2).gdpR) = 0 Then
                    PrintOptions(2).ChartPrint = 1
                End If
                Try
                    hyPrinting(PrintOptions(2), "마약")
                Catch

                End Try
                DrugPrinted = True

            End If
        End If

        ' After an in-hospital print, or on NextClick after any 향정 or 마약 print, Ch1Save gets no
        ' stream flags. When only 향정 or 마약 printed without NextClick, it receives which of them
        ' printed and slot 0's DcOutPrint.
        If InPrinted Or (NextClick And (HyangPrinted Or DrugPrinted)) Then
            Ch1Save(NextClick, False, False, 0)
        ElseIf HyangPrinted Or DrugPrinted Then
            Ch1Save(NextClick, HyangPrinted, DrugPrinted, PrintOptions(0).DcOutPrint)
        End If

        If InPrinted OrElse HyangPrinted OrElse DrugPrinted Then

            ' Batches go out only when some stream printed, and ChartGroups is empty unless InAll
            ' was on during collection.
            For Each x In ChartGroups
                PhamSendBatch(x.Item2, ChartRecords, x.Item1)
            Next

        Else
            ' With nothing printed, NextClick still saves the sheet before returning.
            If NextClick Then
                Ch1Save(NextClick, False, False, 0)
                Exit Sub
            End If
        End If
    End Sub

End Class
