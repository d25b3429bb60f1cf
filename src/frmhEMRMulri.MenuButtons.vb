' These handlers for the form's menu buttons, patient-list events and context menu read and
' replace the shared CurrentRecord, which every later query on the screen uses. A patient is
' loaded either through the search dialog (btnNot) or by double-clicking PatientList1. Both paths
' clear the screen with Init(True), then fill it and reload the history tab, the chart calendar
' and the EMR viewer. Event handlers return early until FormLoadChk is set, so events raised while
' the form loads do not start queries. The context-menu reset and the layout buttons work on
' stored data rather than on the screen alone.
Imports miteNo.modEMRGallevel
Imports cspModCommon
Imports cspModels
Imports cspVarSetup.clsVarSetup
Imports Newtonsoft.Json
Imports MySql.Data.MySqlClient

Imports DevExpress.XtraBars
Imports ComPublic
Imports DevExpress.Utils.Drawing

Partial Public Class frmhEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' The save and clear layout handlers both use this key, so they address the same stored
    ''' layout.
    ''' </summary>
    Private Const LAYOUT_KEY As String = "frmhEMRMulriLayoutKey20240702"

#Region "메뉴선택"
    ''' <summary>
    ''' Opens the search dialog for the picked date and takes the chosen visit back as
    ''' CurrentRecord. It then reads that visit's gd_chk from its non-cancelled hgd02 row to decide
    ''' which PatientList1 sheet to show.
    ''' </summary>
    Private Sub btnNot_Click(sender As Object, e As EventArgs) Handles btnNot.Click

        Dim fGumsa As New FrmGumsaJo
        Dim Query_Day As String = ""
        Dim Sql As String = ""
        Dim chk As String = ""
        Dim dt As DataTable = Nothing

        ' The permission check runs before the dialog is shown; on failure nothing on screen
        ' changes.
        If cspModCommon.modCommon.AuthChk(hmUsrR, "한방물리치료실", "s", True) = False Then Return

        ' Query_Day is derived from dtpTDBDate and is the date GDRead searches.
        modEMRGallevel.JupYmd(dtpTDBDate, Query_Day)

        With fGumsa
            .GumsaData = CurrentRecord

            If .GDRead(CurrentRecord.Gubun, Query_Day, "hgd") = True Then
                .txtChart.ImeMode = Windows.Forms.ImeMode.Hangul '한글
                .DataQuery("날짜")
                .txtChart.Text = ""
                .Left = 200
                .Top = 200
                .ShowDialog()

                ' The selection lives in the dialog's GumsaData, so it must be copied out before
                ' Dispose.
                CurrentRecord = .GumsaData
                .Dispose()

                Sql = " SELECT gd_chk FROM hgd02 "
                Sql = Sql & " WHERE gd_chart = '" & MySqlHelper.EscapeString(CurrentRecord.Chart) & "' "
                Sql = Sql & " AND gd_ymd = '" & MySqlHelper.EscapeString(CurrentRecord.Ymd) & "'"
                Sql = Sql & " AND gd_yuhyung = '" & MySqlHelper.EscapeString(CurrentRecord.Yuhyung) & "' "
                Sql = Sql & " AND gd_weibgu = '" & MySqlHelper.EscapeString(CurrentRecord.Weibgu) & "' "
                ' The SebuGubun condition is added only when the value is non-empty, so an empty
                ' value matches any sub-division.
                If CurrentRecord.SebuGubun <> "" Then
                    Sql = Sql & " AND gd_sebugubun = '" & MySqlHelper.EscapeString(CurrentRecord.SebuGubun) & "' "
                End If
                Sql = Sql & " AND gd_dc <> '1' "
                dt = My_SELECT(myCon, Sql, WSREC.DBDir)

                ' With no matching row, chk stays "" and the list falls back to sheet 0.
                If dt.Rows.Count > 0 Then
                    chk = dt.Rows(0).Item("gd_chk") & ""
                End If

                dt = Nothing

                PatientList1.Weibgu = CurrentRecord.Weibgu
                ' A gd_chk of "2" selects sheet 1; anything else, including no row, selects sheet
                ' 0.
                PatientList1.ActiveSheetIndex = If(chk = "2", 1, 0)

                '화면 클리어
                Init(True)

                Me.txtChartNum.Text = CurrentRecord.Chart 'Class 때문에 Change 모드를 타지않기 때문에 명시적으로

                GumsaWJCHQuery(CurrentRecord.Suname, CurrentRecord.Jumin, CurrentRecord.Tel, CurrentRecord.Juso, True)

                '날짜체크
                CheckChartCalendar(dtpTDBDate.Value)

                HistorySpread.ActiveSheetIndex = 0
                '열람
                cls열람.EMRViewerLoad(hmUsrR, CurrentRecord.Chart, Nothing, True, Nothing, CurrentRecord.Ymd, Nothing, CurrentRecord.Weibgu)
                PopUp_WjBunryu(CurrentRecord.Chart, CurrentRecord.Ymd)
            Else
                ' GDRead returned False, so the screen is left as it was and focus returns to the
                ' chart box.
                Call Msg("자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                txtChartNum.Focus()
            End If
        End With

    End Sub

    ''' <summary>
    ''' Opened modeless, so the new form shares this form's CurrentRecord instance; UseYangBang is
    ''' False.
    ''' </summary>
    Private Sub btnGae_Click(sender As Object, e As EventArgs) Handles btnGae.Click
        Dim frm As New GallevelForm With {
            .Grid = CurrentRecord,
            .CurrentUser = hmUsrR,
            .UseYangBang = False
        }
        frm.Show()

    End Sub

    Private Sub btnMsg_Click(sender As Object, e As EventArgs) Handles btnMsg.Click
        ' The class is created late-bound from the DLL, so its members are resolved only when the
        ' button is clicked.
        Dim cls As Object = DllReflection("cspBojo.dll", "clsBojo")

        cls.clickmessageShow(True, hmUsrR.ID)

    End Sub

    Private Sub btnOrder_Click(sender As Object, e As EventArgs) Handles btnOrder.Click
        Dim cls As Object = DllReflection("cspBojo.dll", "clsBojo")

        cls.OrderChangeInquiry(hmUsrR)
    End Sub

    Private Sub btnGallevelList_Click(sender As Object, e As EventArgs) Handles btnGallevelList.Click
        Dim frm As New FrmListPrint With {
            .Hanbang = True,
            .Gd = CurrentRecord,
            .tUsrR = hmUsrR
        }
        frm.Show()

    End Sub

    Private Sub btnMuli_Click(sender As Object, e As EventArgs) Handles btnMuli.Click
        Dim frm As New frmPhysicalTherapy With {
            .CurrentUser = hmUsrR,
            .YangBangYn = False
        }
        frm.Show()

    End Sub
#End Region

    ''' <summary>
    ''' Reloads the selected history tab for the chart in txtChartNum on the picker's date. It does
    ''' nothing before load completes or when either value is blank.
    ''' </summary>
    Private Sub tabHis_SelectedTabChanged(sender As Object, e As DevComponents.DotNetBar.SuperTabStripSelectedTabChangedEventArgs) Handles tabHis.SelectedTabChanged
        Dim Chart As String
        Dim Query_Day As String = ""

        If FormLoadChk = False Then Return

        Chart = Me.txtChartNum.Text

        modEMRGallevel.JupYmd(dtpTDBDate, Query_Day)

        If Trim(Chart) = "" Or Trim(Query_Day) = "" Then Exit Sub

        Select Case tabHis.SelectedTabIndex
            Case 0 '진료기록
                Chquery(Chart, Query_Day)

            ' The progress tab takes every key from CurrentRecord except the date, which comes
            ' from the picker.
            Case 1 '진행기록
                ProgressRead(CurrentRecord.Saup, CurrentRecord.Weibgu, CurrentRecord.Chart, CurrentRecord.Yuhyung, CurrentRecord.Jinchal, Query_Day)
                ProgressChartLoad(CurrentRecord.Saup, CurrentRecord.Weibgu, CurrentRecord.Chart, CurrentRecord.Yuhyung, CurrentRecord.Jinchal, Query_Day)
        End Select

    End Sub

    Private Sub btnViewer_Click(sender As Object, e As EventArgs) Handles btnViewer.Click

        cls열람.EMRViewerLoad(hmUsrR, CurrentRecord.Chart, Nothing, False, Nothing, CurrentRecord.Ymd, Nothing, CurrentRecord.Weibgu)
    End Sub
    ''' <summary>
    ''' Loads the double-clicked row into CurrentRecord and rebuilds the screen around it. The
    ''' screen is cleared before the new record is assigned, and the reading check comes before the
    ''' contact fields, memo and records are filled.
    ''' </summary>
    Private Sub PatientList1_CellDoubleClicked_GetData(gdModel As GdModel, gdStruct As GdStruct) Handles PatientList1.CellDoubleClicked_GetData

        If AuthChk(hmUsrR, "한방물리치료실", "s", True) Then

            Init(True)

            CurrentRecord = gdStruct

            Me.txtChartNum.Text = CurrentRecord.Chart
            Me.cmbYuhyung.Text = CurrentRecord.Yuhyung & " " & CodeMyungSeek("유형", CurrentRecord.Yuhyung, False, "", False)
            Me.txtSuname.Text = CurrentRecord.Suname
            Me.txtSex.Text = CurrentRecord.Sex
            Me.txtNai.Text = CurrentRecord.Nai
            ltxtBsCode.Text = CodeUtility.GetBsCodeStr(CurrentRecord.bsCode)

            ' Gumymd is aligned to the visit date before the dependent queries run.
            CurrentRecord.Gumymd = CurrentRecord.Ymd

            ' When reading is refused, the screen is cleared again and the contact, memo and
            ' history steps below are skipped.
            If cls열람.CanReading(hmUsrR, CurrentRecord.Chart, CurrentRecord.Weibgu, CurrentRecord.Ymd) = False Then
                Call Init(False)
                Exit Sub
            End If

            Me.cmbJinchal.Text = CurrentRecord.Jinchal & " " & jinchalMyungSeek(CurrentRecord.Jinchal, CurrentRecord.Ymd, "")

            Me.txtTel.Text = CurrentRecord.Tel
            Me.txtHpTel.Text = CurrentRecord.HpTel
            Me.txtJuso.Text = CurrentRecord.Juso

            '개인메모
            Call TkiSetting(txtTki, CurrentRecord.Chamgo, CurrentRecord.tkiRtf)

            BtnPastMemo1.Init("hgd02", CurrentRecord.Chart, CurrentRecord.Ymd,
                txtMemo, CurrentRecord.SebuGubun)

            Call JinryoChkQuery()

            '질병체크
            SkQuery(sprSk, CurrentRecord, CurrentRecord.Ymd, True)

            ' On tab 0 the access is written to PtList before the treatment record is loaded; any
            ' other tab loads the progress notes instead.
            If tabHis.SelectedTabIndex = 0 Then
                'PtList 테이블에 저장
                Call PTlistInsert(CurrentRecord.Chart, CurrentRecord.Ymd)
                Call Chquery(CurrentRecord.Chart, CurrentRecord.Ymd)
            Else
                ProgressRead(CurrentRecord.Saup, CurrentRecord.Weibgu, CurrentRecord.Chart, CurrentRecord.Yuhyung, CurrentRecord.Jinchal, CurrentRecord.Ymd)
                ProgressChartLoad(CurrentRecord.Saup, CurrentRecord.Weibgu, CurrentRecord.Chart, CurrentRecord.Yuhyung, CurrentRecord.Jinchal, CurrentRecord.Ymd)
            End If

            Call Dayjung()
            Call Jujung()

            '참고사항 표시
            Call ChamgoQuery()


            '날짜체크
            CheckChartCalendar(dtpTDBDate.Value)

            '환자정보 외래접수 정보까지
            If CurrentRecord.Weibgu <> "2" Then
                ' Outpatient reception status is loaded only when Weibgu is not "2".
                Call It_PatientStatus(sprPState.Sheets(0), CurrentRecord.Chart, CurrentRecord.Ymd)
            End If

            ' Puts the history grid back on its first sheet and scrolls to the top-left cell, so a
            ' previous patient's position is not kept.
            With HistorySpread.Sheets(0)
                HistorySpread.ActiveSheetIndex = 0
                .SetActiveCell(0, 0)
                HistorySpread.ShowCell(0, 0, .ActiveRowIndex, .ActiveColumnIndex, FarPoint.Win.Spread.VerticalPosition.Top, FarPoint.Win.Spread.HorizontalPosition.Left)
            End With

            '열람
            cls열람.EMRViewerLoad(hmUsrR, CurrentRecord.Chart, Nothing, True, Nothing, CurrentRecord.Ymd, Nothing, CurrentRecord.Weibgu)
            PopUp_WjBunryu(CurrentRecord.Chart, CurrentRecord.Ymd)

            '청구가 마감됬는지
            Call CheckedClaim(New List(Of Control) From {cmdSave, cmdNext}, hmUsrR, CurrentRecord.Ymd, CurrentRecord.Chart, CurrentRecord.Saup, CurrentRecord.Weibgu)

        End If

    End Sub

#Region "PatientList1_SelectedTabChanged_GetData"
    ''' <summary>
    ''' Refreshes control visibility for the newly selected list tab, but only after load completes.
    ''' </summary>
    Private Sub PatientList1_SelectedTabChanged_GetWeibgu(weibgu As String) Handles PatientList1.SelectedTabChanged_GetWeibgu

        If FormLoadChk = False Then Return
        Call SetVisibleControls()

    End Sub

#End Region


#Region "대기상태로ToolStripMenuItem_Click"
    Private Sub 대기상태로ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 대기상태로ToolStripMenuItem.Click

        ' The right-clicked record is held in the menu's Tag. An auto value of 0 means no hgd02
        ' row exists, so nothing is reset.
        Dim Rec As GdModel = ctmsList.Tag

        If Rec.auto <> 0 Then
            ' Charge rows are kept in per-month tables named from the first six characters of ymd;
            ' a ymd of the form yyyyMMdd gives "hch" followed by yyyyMM.
            Dim hch = "hch" & Strings.Left(Rec.ymd, 6)
            Dim rs = ChData.GetList(hch, "ch_auto", $"
AND ch_gubun = '02' 
AND ch_gdauto = {Rec.auto}
AND ch_dc <> '1' ")
            ' These ch_auto values limit both the charge-row update and the hptlist update
            ' (through pl_chauto), so only rows tied to this visit are reset. With none, NULL keeps
            ' the IN lists valid and matches no row.
            Dim str = rs.Select(Function(x) x.auto.ToString).DefaultIfEmpty("NULL").ToArray

            ' One batch returns the visit to waiting. It resets gd_chk and gd_okchk, clears the
            ' charge rows' check and values, and blanks the hptlist times, operator and signature
            ' flag.
            Dim Sql = $"
UPDATE hgd02 SET 
  gd_chk = '0' 
, gd_okchk = '0' 
WHERE gd_auto = '{Rec.auto}';
       
UPDATE {hch} SET 
  ch_chk = '0'
, ch_values = '' 
WHERE ch_gdauto = '{Rec.auto}'
AND ch_auto IN ({Join(str, ",")})
AND ch_gubun = '02' 
AND ch_dc <> '1';

UPDATE hptlist SET
  pl_chk = '0'
, pl_stime = ''
, pl_etime = ''
, pl_opdate = ''
, pl_opuser = ''
, pl_opsign = '0' 
WHERE pl_ymd = '{MySqlHelper.EscapeString(Rec.ymd)}'
AND pl_chauto IN ({Join(str, ",")})
AND pl_dc <> '1'; "

            ' After the batch runs, the screen is cleared, since it may still show the record's
            ' former state.
            My_EXECUTE(myCon, Sql, WSREC.DBDir)

            Init(False)
        End If

    End Sub


#End Region

#Region "세팅버튼"

    Private Sub btnSetting_Click(sender As Object, e As EventArgs) Handles btnSetting.Click
        flyPnlSetting.ShowBeakForm()
    End Sub

    ''' <summary>
    ''' Saved only after load, so the value applied while the form initialises does not overwrite
    ''' the stored default.
    ''' </summary>
    Private Sub defaultWeibControl_CheckedChanged(weibgu As Integer) Handles defaultWeibControl.CheckedChanged
        If FormLoadChk = False Then Return
        SettingUtils.HMuliDefaultWeibgu = weibgu
    End Sub

#End Region

    ''' <summary>
    ''' A selected patient is required, because every argument passed to MediTongNavi comes from
    ''' CurrentRecord or from its disease grid.
    ''' </summary>
    Private Sub cmdMeditong_Click(sender As Object, e As EventArgs) Handles cmdMeditong.Click
        If CurrentRecord.Chart = "" Then
            Msg("환자를 먼저 선택하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Admission data for the chart and visit date supplies ibYmd; pkUser is read from the
        ' sheet that SkQuery fills.
        Dim ibwon = CodeUtility.GetIbwonData(CurrentRecord.Chart, CurrentRecord.Ymd, "it_ibymd, it_teymd")
        Dim pkUser = GetJooSkMyung(sprSk.Sheets(0))

        MediTongNavi.Create(hmUsrR).
            Qpis(CurrentRecord.Chart, CurrentRecord.Suname, CurrentRecord.Ymd, CurrentRecord.birthDay, CurrentRecord.Sex, CurrentRecord.Jinchal, ibwon.ibYmd, pkUser)
    End Sub

#Region "화면 저장 및 초기화"

    Private Sub btn화면저장_Click(sender As Object, e As EventArgs) Handles btn화면저장.Click
        ' PatientList1 saves its own layout and then runs the callback, which saves the form's
        ' layout under LAYOUT_KEY.
        PatientList1.SaveLayout(Sub()
                                    SaveLayout(Me, LAYOUT_KEY)
                                End Sub)
    End Sub

    ''' <summary>
    ''' Removes the form's stored layout under the same key that the save handler writes.
    ''' </summary>
    Private Sub btn화면초기화_Click(sender As Object, e As EventArgs) Handles btn화면초기화.Click
        ClearLayout(Me, LAYOUT_KEY)
    End Sub

#End Region

End Class
