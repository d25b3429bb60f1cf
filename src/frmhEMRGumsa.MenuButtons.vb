' Handles the form's toolbar and patient-list events, with most patient actions first passing the
' AuthChk permission check. btnOk, btnNot and a double-click on the patient list each settle the
' shared GdInfo record and then refresh the form, the EMR viewer and the PopUp_WjBunryu popup from
' it. btnOk and btnNot both hand GdInfo and the picker date to a new FrmGumsaJo. Only btnNot shows
' that form as a dialog and takes GdInfo back from it afterwards. The layout buttons save and
' clear under one shared key.
Imports cspCalculateStructure.General
Imports cspCalculateStructure.clsIt
Imports cspModCommon
Imports cspModCommon.modCommon
Imports miteNo.modEMRGallevel
Imports miteNo.Settings
Imports cspControls.extensionControls
Imports FarPoint.Win.Spread
Imports cspControls
Imports cspModels
Imports cspVarSetup
Imports FarPoint.Win.Spread.SheetView
Imports cspModels.cspModels
Imports cspModComRecord

Partial Public Class frmhEMRGumsa
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' SaveLayout and ClearLayout both use this key, so they act on the same stored layout;
    ''' changing it leaves layouts saved under the old key unreachable.
    ''' </summary>
    Const LAYOUT_KEY As String = "frmhEMRGumsaLayoutKey20240702"

    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click
        Dim f As New FrmGumsaJo
        Dim Ymd As String = ""

        ' A failed permission check ends the handler before any data is read, so GdInfo and the
        ' screen stay as they were.
        If AuthChk(hgUsrR, "한방검사실", "s", True) = False Then Exit Sub

        Call JupYmd(dtpTDBDate, Ymd)

        With f
            .GumsaData = GdInfo
            ' When ChRead fails, only a message is shown; GdInfo is not touched and the patient
            ' list keeps its current sheet.
            If .ChRead(GdInfo.Gubun, Ymd, "hgd") Then
                Call .DataQuery("날짜")
                Call CHshow(f)
                PatientList1.Weibgu = GdInfo.Weibgu
                ' This path switches the patient list to sheet 1, while btnNot switches it to
                ' sheet 0.
                PatientList1.ActiveSheetIndex = 1
                Call cls열람.EMRViewerLoad(hgUsrR, GdInfo.Chart, , True, , GdInfo.Ymd, , GdInfo.Weibgu)
                Call PopUp_WjBunryu(GdInfo.Chart, GdInfo.Ymd)
            Else
                Msg("자료가 없습니다.!!!")
                Exit Sub
            End If
        End With
    End Sub

    Private Sub btnNot_Click(sender As System.Object, e As System.EventArgs) Handles btnNot.Click
        Dim f As New FrmGumsaJo
        Dim Ymd As String = ""

        If AuthChk(hgUsrR, "한방검사실", "s", True) = False Then Exit Sub

        Call JupYmd(dtpTDBDate, Ymd)

        With f
            .GumsaData = GdInfo
            ' Unlike btnOk, this path opens FrmGumsaJo as a modal dialog, so everything after
            ' ShowDialog runs only once the user has closed it.
            If .GDRead(GdInfo.Gubun, Ymd, "hgd") = True Then
                .txtChart.ImeMode = Windows.Forms.ImeMode.Hangul
                Call .DataQuery("날짜")
                .txtChart.Text = ""
                .Left = 200 : .Top = 200
                .ShowDialog()
                ' GumsaData has to be read back before Dispose. The reload that follows depends on
                ' the record chosen in the dialog, not on the GdInfo passed in.
                GdInfo = .GumsaData
                .Dispose()
                PatientList1.Weibgu = GdInfo.Weibgu
                PatientList1.ActiveSheetIndex = 0

                ' Init(True) runs before the chart number and the GumsaWJCHQuery lookup are filled
                ' in, so those values are not wiped by the reset.
                Call Init(True)

                txtChartNum.Text = GdInfo.Chart
                Call GumsaWJCHQuery(GdInfo.Suname, GdInfo.Jumin, GdInfo.Tel, GdInfo.Juso, True)
                Call ApplyCalendarColors(dtpTDBDate.Value)
                Call cls열람.EMRViewerLoad(hgUsrR, GdInfo.Chart, , True, , GdInfo.Ymd, , GdInfo.Weibgu)
                Call PopUp_WjBunryu(GdInfo.Chart, GdInfo.Ymd)
            Else
                Msg("자료가 없습니다.!!!")
                txtChartNum.Focus()
                Exit Sub
            End If
        End With

    End Sub

    Private Sub btnGae_Click(sender As System.Object, e As System.EventArgs) Handles btnGae.Click
        Dim frm = New GallevelForm With {.Grid = GdInfo, .CurrentUser = hgUsrR, .UseYangBang = False}
        frm.Show()
    End Sub
    Private Sub btnMsg_Click(sender As System.Object, e As System.EventArgs) Handles btnMsg.Click

        DllReflection("cspBojo.dll", "clsBojo").clickmessageShow(True, hgUsrR.ID)
    End Sub

    Private Sub btnOrder_Click(sender As System.Object, e As System.EventArgs) Handles btnOrder.Click
        ' 청구비율 변경
        DllReflection("cspBojo.dll", "clsBojo").OrderChangeInquiry(hgUsrR)
    End Sub

    Private Sub btnGallevelList_Click(sender As System.Object, e As System.EventArgs) Handles btnGallevelList.Click
        Dim frm = New FrmListPrint With {.Hanbang = True, .Gd = GdInfo, .tUsrR = hgUsrR}
        frm.Show()
    End Sub

    Private Sub btnViewer_Click(sender As System.Object, e As System.EventArgs) Handles btnViewer.Click
        ' 유레카 EMR Viewer
        Call cls열람.EMRViewerLoad(hgUsrR, GdInfo.Chart, , False, , GdInfo.Ymd, , GdInfo.Weibgu)
    End Sub

    Private Sub PatientList1_ActiveSheetChanged(ByVal index As Integer) Handles PatientList1.ActiveSheetChanged
        ' Nothing happens after the load check, so switching sheets has no effect here.
        If FormLoadChk = False Then Exit Sub
    End Sub

    Private Sub PatientList1_SelectedTabChanged_GetWeibgu(weibgu As String) Handles PatientList1.SelectedTabChanged_GetWeibgu
        If FormLoadChk = False Then Exit Sub
        ' SetVisibleControls runs only after the form has finished loading, so tab changes during
        ' startup are ignored.
        SetVisibleControls()
    End Sub

    Private Sub PatientList1_CellDoubleClicked_GetData(gdModel As GdModel, gdStruct As GdStruct) Handles PatientList1.CellDoubleClicked_GetData
        ' Init(True) clears the form first. The identity fields are then filled from the clicked
        ' row before CanReading decides whether the rest of the record may be shown.
        If AuthChk(hgUsrR, "한방검사실", "s", True) = False Then Exit Sub

        Call Init(True)
        GdInfo = gdStruct
        txtChartNum.Text = GdInfo.Chart
        cmbYuhyung.Text = GdInfo.Yuhyung & " " & CodeMyungSeek("유형", GdInfo.Yuhyung, False)
        txtSuname.Text = GdInfo.Suname
        txtSex.Text = GdInfo.Sex
        txtNai.Text = GdInfo.Nai
        ltxtBsCode.Text = CodeUtility.GetBsCodeStr(GdInfo.bsCode)
        ' When reading is refused, Init(False) resets the form and the handler stops, so none of
        ' the visit queries, the viewer or the popup load.
        If cls열람.CanReading(hgUsrR, GdInfo.Chart, GdInfo.Weibgu, GdInfo.Ymd) = False Then
            Call Init(False)
            Exit Sub
        End If

        Call JupYmd(dtpTDBDate, GdInfo.Ymd)
        cmbJinchal.Text = GdInfo.Jinchal & " " & jinchalMyungSeek(GdInfo.Jinchal, GdInfo.Ymd)
        txtTel.Text = GdInfo.Tel
        txtHpTel.Text = GdInfo.HpTel
        txtJuso.Text = GdInfo.Juso
        Call TkiSetting(txtTki, GdInfo.Chamgo, GdInfo.tkiRtf)
        Call JinryoChkQuery()
        Call SkQuery(sprSk, GdInfo, GdInfo.Ymd)
        Call Chquery(GdInfo.Chart, GdInfo.Ymd)

        Call MemoDisplay()
        Call Dayjung()
        Call Jujung()

        Call ApplyCalendarColors(dtpTDBDate.Value)

        ' Patient status is loaded only when Weibgu is not "2".
        If GdInfo.Weibgu <> "2" Then
            Call It_PatientStatus(sprPState.Sheets(0), GdInfo.Chart, GdInfo.Ymd)
        End If
        ' 유레카 EMR Viewer
        Call cls열람.EMRViewerLoad(hgUsrR, GdInfo.Chart, , True, , GdInfo.Ymd, , GdInfo.Weibgu)
        Call PopUp_WjBunryu(GdInfo.Chart, GdInfo.Ymd)

        ' CheckedClaim is given cmdSave and cmdNext together with the visit's date, chart, Saup
        ' and Weibgu, so those two buttons are handled according to this record.
        Call CheckedClaim(New List(Of Control) From {cmdSave, cmdNext}, hgUsrR, GdInfo.Ymd, GdInfo.Chart, GdInfo.Saup, GdInfo.Weibgu)


        ' The history sheet is reset to its first cell and scrolled to the top left, so each newly
        ' opened patient starts at the beginning of the history.
        Dim sv = HistorySheet.Sheets(0)
        HistorySheet.ActiveSheetIndex = 0
        sv.SetActiveCell(0, 0)
        HistorySheet.ShowCell(0, 0, sv.ActiveRowIndex, sv.ActiveColumnIndex, VerticalPosition.Top, HorizontalPosition.Left)
    End Sub
    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles btnSetting.Click
        flyPnlSetting.ShowBeakForm()
    End Sub

    Private Sub defaultWeibControl_CheckedChanged(weibgu As Integer) Handles defaultWeibControl.CheckedChanged
        ' The load check keeps control changes made during startup from being written back into
        ' SettingUtils.HGumsaDefaultWeibgu.
        If FormLoadChk = False Then Exit Sub
        SettingUtils.HGumsaDefaultWeibgu = CStr(weibgu)
    End Sub

    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        SaveLayout(Me, LAYOUT_KEY)
    End Sub
    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        ClearLayout(Me, LAYOUT_KEY)
    End Sub
    Private Sub sprCal_Resize(sender As Object, e As EventArgs) Handles CalendarSheet.Resize
        CalendarResize(CalendarSheet, 65, 35)
    End Sub
End Class
