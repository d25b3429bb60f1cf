' Handles the lab form's closing, menu and button events and the automatic eGFR recalculation. On
' closing, ChkChangeExists compares the snapshot in chkList with the "검" column of sprResult and
' calls LabSave when they differ. calculateCheck finds a numeric "결과" value in a row flagged
' "계산항목" and hands it to autoItemCalculate. That method finds the eGFR row with calculateRowSeek,
' computes the value, saves it through NormalValue and LaValueSave, and writes it back to the
' grid. The other handlers open viewers, history, forms and barcode printing for the patient held
' in gKey.
Imports miteNo.modEMRGallevel
Imports cspModCommon
Imports cspModComRecord
Imports cspModComSpread
Imports cspModels

Partial Public Class FrmEMRLab

    Inherits DevComponents.DotNetBar.OfficeForm

#Region "Designer"

#End Region

    ''' <summary>
    ''' Returns True whether or not a save happened, so callers learn nothing about the save from
    ''' it.
    ''' </summary>
    Private Function ChkChangedCheck() As Boolean
        If ChkChangeExists() Then LabSave()

        Return True
    End Function

    Private Function ChkChangeExists() As Boolean
        ' An empty snapshot counts as no change, so the form closes without saving.
        If chkList.Count = 0 Then Return False
        Dim sheet = sprResult.ActiveSheet
        ' A different row count counts as a change; for example, 5 snapshot entries against 6 rows
        ' returns True without comparing any cells.
        If sheet.RowCount = chkList.Count Then
            For i As Integer = 0 To sheet.RowCount - 1
                ' Compares by position, so chkList(i) must correspond to row i of the active
                ' sheet.
                If chkList(i) <> sheet.Cells(i, sheet.Columns("검").Index).Value Then
                    Return True
                End If
            Next
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub FrmEMRLab_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Focus moves to cmdExit before the check, so the grid loses focus before its values are
        ' compared.
        cmdExit.Focus()
        ChkChangedCheck()
    End Sub

    Private Sub btnViewer_Click(sender As Object, e As EventArgs) Handles btnViewer.Click

        cspModCommon.cls열람.EMRViewerLoad(LUsrR, gKey.Chart, Nothing, False, Nothing, gKey.Ymd, Nothing, gKey.Weibgu)

    End Sub

    Private Sub User환자리스트_입원외래설정1_CheckedChanged(weibgu As Integer) Handles User환자리스트_입원외래설정1.CheckedChanged
        ' Ignored until loadChk is set, so changes made to the control before then are not written
        ' to mySet.
        If Not loadChk Then Return
        mySet.Gumsa_Weibgu = weibgu
        mySet.Save()
    End Sub

    Private Sub 변경이력조회_Click(sender As Object, e As EventArgs) Handles 변경이력조회.Click
        Dim ssResult As FarPoint.Win.Spread.SheetView = Me.sprResult.Sheets(0)
        Dim nRow As Integer = ssResult.ActiveRowIndex
        ' Returns when the sheet is empty or no row is active (ActiveRowIndex below zero).
        If ssResult.RowCount = 0 OrElse nRow < 0 Then Return

        Dim laR As LaRec = GetLaRec(ssResult.ActiveRowIndex)

        ' Only rows with a positive Auto have a history to look up; the other rows get a message
        ' instead.
        If laR.Auto > 0 Then
            FormManager.ShowLsHistory(dtpTDBDate.Value.ToString("yyyyMMdd"), CLng(laR.Auto))
        Else
            modCommon.Msg("변경이력이 없습니다.!!")
        End If
    End Sub

    Private Sub bBtn검사변경이력조회_Click(sender As Object, e As EventArgs) Handles bBtn검사변경이력조회.Click
        ' Same history call as above, but with 0 in place of a row's Auto value.
        FormManager.ShowLsHistory(dtpTDBDate.Value.ToString("yyyyMMdd"), 0)
    End Sub

    Private Sub calculateCheck(oKey As GdKey)
        '크레아틴계산에 의한 사구체여파율 (eGFR) 계산
        Dim sheet = sprResult.ActiveSheet
        ' The scan stops at the last row holding data, so trailing empty rows are skipped.
        Dim LastRow = sheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)

        For r As Integer = 0 To LastRow
            ' Only the first row with "계산항목" and "C" set and a numeric "결과" drives the
            ' calculation; Exit For means later flagged rows are ignored.
            If Trim(If(CBool(modComSpread.CellX(sheet, r, "계산항목").Value), "1", "0")) = "1" Then
                If Not modComSpread.CellX(sheet, r, "C").Value = False Then
                    Dim Crea = CStr(modComSpread.CellX(sheet, r, "결과").Value)
                    If IsNumeric(Crea) Then
                        ' onSave True makes autoItemCalculate leave alone an eGFR row that already
                        ' holds a numeric result.
                        autoItemCalculate(CDbl(Crea), oKey, True)
                        Exit For
                    End If
                End If
            End If
        Next

        sheet = Nothing
    End Sub

    Private Function calculateRowSeek(Optional ByRef Values As String = "", Optional ByRef eGFRType As String = "0") As Long
        ' Stays -1 when no row carries the eGFR flag.
        Dim RetValue As Integer = -1
        Dim sheet = sprResult.ActiveSheet
        Dim LastRow = sheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
        For Row As Integer = 0 To LastRow
            If Trim(If(CBool(modComSpread.CellX(sheet, Row, "사구체여과율계산").Value), "1", "0")) = "1" Then
                RetValue = Row
                Values = (CStr(modComSpread.CellX(sheet, Row, "결과").Value))
                eGFRType = (Strings.Left(CStr(modComSpread.CellX(sheet, Row, "eGFR 종류").Value), 1))
                ' eGFRType is the first character of "eGFR 종류", compared as a string: "2" stays
                ' "2", while "5" or an empty cell becomes "0".
                If Not (Trim(eGFRType) < "1" Or Trim(eGFRType) > "3") Then Exit For
                eGFRType = "0"
                Exit For
            End If
        Next

        sheet = Nothing

        Return RetValue
    End Function

    ''' <summary> 자동 계산 항목 처리 </summary>
    Private Sub autoItemCalculate(ByVal Crea As Double, gKey As GdKey, Optional ByVal onSave As Boolean = False)
        Dim newValue As Double
        Dim ResultValue = String.Empty
        Dim Flag = String.Empty
        Dim Starr As String = ""
        Dim Typed As String = ""

        ' A return of -1 means "no eGFR row", so this stops when no row is flagged.
        Dim eGFRRow = CInt(calculateRowSeek(Starr, Typed))
        If eGFRRow = -1 Then Exit Sub

        If onSave Then
            ' On the save path an existing numeric eGFR result is kept, so only blank or
            ' non-numeric results are filled in.
            If IsNumeric(Starr) Then Exit Sub
        End If
        ' The age comes from Val(gKey.Nai), so non-numeric text gives 0.
        newValue = eGFRCalculate(Crea, CInt(Val(gKey.Nai)), gKey.Sex, Typed)

        ' A negative result from eGFRCalculate stops here, before anything is saved or shown.
        If newValue < 0 Then Exit Sub

        ' NormalValue takes the row, column 9 and the new value as text; its return and Flag are
        ' then passed to LaValueSave.
        ResultValue = NormalValue(gKey, eGFRRow, 9, CStr(newValue), sprResult, ResultValue, Flag)

        LaValueSave(gKey, eGFRRow, CStr(newValue), ResultValue, Flag)

        ' The grid is updated only after LaValueSave, which marks the row's "C" cell and shows the
        ' new value in "결과".
        Dim sheet = sprResult.ActiveSheet
        CellX(sheet, eGFRRow, "C").Value = True 'LAB 존재 유무 ,sprResult : 기존 D
        CellX(sheet, eGFRRow, "결과").Value = newValue 'sprResult : 기존 C
    End Sub

    Private Sub btnMMSE_Click(sender As Object, e As EventArgs) Handles btnMMSE.Click
        ' optIB gives "1", otherwise "2"; this becomes Weibgu for the MMSE-K form.
        Dim ibType = If(optIB.Checked, "1", "2")

        cspModCommon.FormManager.Show공통서식(New cspModCommon.Show공통서식Dto() With {
                                    .MUsrR = LUsrR,
                                    .Chart = gKey.Chart,
                                    .Jinchal = gKey.Jinchal,
                                    .EmrSignAuto = EMRSignAuto,
                                    .Gubun = "MMSE-K",
                                    .Weibgu = ibType,
                                    .Ymd = Ymd,
                                    .Owner = Me
                                    })

    End Sub

    Private Sub cmdMeditong_Click(sender As Object, e As EventArgs) Handles cmdMeditong.Click
        ' A chart must be selected before any admission data is fetched.
        If gKey.Chart = String.Empty Then
            modCommon.Msg("환자를 먼저 선택하세요.!!")
            Exit Sub
        End If

        ' Fetches the admission dates for the chart and date; only ibYmd is passed on to Qpis.
        Dim it = CodeUtility.GetIbwonData(gKey.Chart, gKey.Ymd, "it_ibymd, it_teymd")
        Dim skMyung = GetJooSkMyung(sprSK.Sheets(0))

        MediTongNavi.Create(LUsrR).Qpis(gKey.Chart, gKey.Suname, gKey.Ymd, gKey.birthDay, gKey.Sex, gKey.Jinchal, it.ibYmd, skMyung)

    End Sub

    Private Sub 조회ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 조회ToolStripMenuItem.Click
        Dim ShHistory = sprHistory.ActiveSheet
        ' Column 7 of the active history row holds the value that is converted with CLng and
        ' passed to seekLoad.
        Dim nRow As Long = CLng(ShHistory.Cells(ShHistory.ActiveRowIndex, 7).Value)
        seekLoad(nRow)
    End Sub

    Private Sub sprCal_Resize(sender As Object, e As EventArgs) Handles sprCal.Resize
        modEMRGallevel.CalendarResize(sprCal, 65, 35)
    End Sub

    Private Sub 환자바코드출력_Click(sender As Object, e As EventArgs) Handles 환자바코드출력.Click
        Dim shLab = sprLab.ActiveSheet

        ' The patient record comes from the Tag of column 0 in the active row; an empty Chart
        ' stops the printing.
        Dim rec = CType(shLab.Cells(shLab.ActiveRowIndex, 0).Tag, gdRecord)
        If String.IsNullOrEmpty(rec.Chart) Then
            Msg("환자를 선택해주세요..!!")
            Exit Sub
        End If

        modCommon.Ref.CspModCommon.PatientBarCode(rec.Chart, rec.Suname, rec.bsCode, True)
    End Sub

End Class
