' Button handlers for the form's printing, lookup and helper windows. Most buttons open another
' form and hand it the shared GdState record and the user record htUsrR. The history print path
' reads row tags from HistorySheet. When chkCheop is checked, the tagged records go to
' clsEMRGallevel.CheopLoad. Otherwise their Auto keys drive a query that builds a gdPrtRecord,
' which is printed through a PrintDocument. Its page handler reads the PrintOptions field, which
' is set only while that print runs.
Imports miteNo
Imports cspCalculateStructure.clsCalculateStructure
Imports cspModCommon
Imports cspModCommon.modCommon
Imports cspModComRecord.modComRecord

Partial Public Class frmhEMRTangJe
    Inherits DevComponents.DotNetBar.OfficeForm


    ''' <summary>
    ''' oneChart = 1 limits the batch form to the patient in GdState. YakgukP = True searches and
    ''' prints at once without showing the form, and calls Init(False) itself. Otherwise the form is
    ''' shown modelessly after lastDateSeek.
    ''' </summary>
    Private Sub inAllPrint(ByVal oneChart As Integer, Optional ByVal YakgukP As Boolean = False)

        Dim User As String

        '출력 인자 초기화
        User = PatientList1.Weibgu
        Dim fAllPrint As New frmhEMRTangjeAllPrint

        ' An empty PatientList1.Weibgu stops the batch print with a message; the form is created
        ' but never shown.
        If Trim(User) = "" Then
            Msg("일괄출력은 외래 혹은 입원 탭에서 호출이 가능합니다.", MessageBoxButtons.OK, 1, "")
            Return
        End If

        With fAllPrint

            .inWeibGu = User
            .dtpSymd.Value = CDate(dtpTDBDate.Value)
            .chkInPrint.Checked = True
            ' When workstation setup 117 is "Y", one-day mode is forced and the user cannot untick
            ' it.
            If UCase(WSREC.Setup117) = "Y" Then
                .chkOneDay.Checked = True
                .chkOneDay.Enabled = False
            End If
            If oneChart = 1 Then
                .chkAll.Checked = False
                .txtChart.Text = GdState.Chart
                .lblSuname.Text = GdState.Suname
            End If
            ' In the immediate path, start and end dates are both set from dtpTDBDate, so the
            ' search covers that single day before InAllPrint runs.
            If YakgukP Then
                .optInFinished0.Checked = True
                .dtpSymd.Value = CDate(dtpTDBDate.Value)
                .dtpEymd.Value = CDate(dtpTDBDate.Value)
                .optJinchal.Checked = True

                .inAllSearch()
                .InAllPrint(True, False, False)
                fAllPrint = Nothing
                Init(False)
            Else
                .lastDateSeek()
                .Show()
            End If
        End With
        fAllPrint = Nothing

    End Sub

    '폼에서 처방전을 출력하는 루틴
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim sFrm As New FrmGallevelPrint
        sFrm.Hanbang = True
        ' Gubun is overwritten on GdState itself, so later reads such as ChRead/GDRead in btnOk
        ' and btnNot receive "01".
        GdState.Gubun = "01"
        sFrm.Gd = GdState
        sFrm.tUsrR = htUsrR
        sFrm.Show()
    End Sub
    '일괄출력 버튼
    Private Sub cmdAllPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAllPrint.Click
        ' Show is modeless, so Init(False) runs right after the batch form opens, not after the
        ' user finishes with it.
        inAllPrint(0, False)
        Init(False)
    End Sub
    '차트단위 일괄출력
    Private Sub cmdOnePrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOnePrint.Click

        ' A per-chart batch needs a selected patient; an empty chart stops with a message before
        ' any form is built.
        If GdState.Chart = "" Then
            Msg("환자를 선택하시고 개인별 일괄출력을 클릭하세요.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        inAllPrint(1, False)
        Init(False)
    End Sub

    Private Sub btnForm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnForm.Click
        EmrFormContextMenuStrip1.Show(htUsrR, GdState.Saup, GdState.Chart, GdState.Ymd, GdState.Weibgu, GdState.Yuhyung, GdState.Jinchal, EMRSignAuto)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        Dim fChkGsj As New FrmGumsaJo
        Dim ymd As String = ""

        With fChkGsj
            ' The permission check comes first, so no query runs for a user without access.
            If AuthChk(htUsrR, "탕제실", "s", True) = False Then
                Exit Sub
            End If
            JupYmd(dtpTDBDate, ymd)
            .GumsaData = GdState
            ' ChRead returning False means nothing was found for this Gubun and date; the user is
            ' told and nothing else changes.
            If .ChRead(GdState.Gubun, ymd, "hgd") Then
                .DataQuery("날짜")
                CHshow(fChkGsj)
                PatientList1.Weibgu = GdState.Weibgu
                PatientList1.ActiveSheetIndex = 1
                ' After the lookup form is shown, the patient list moves to sheet index 1 and the
                ' viewer and popup are loaded for the chart and date now held in GdState.
                cls열람.EMRViewerLoad(htUsrR, GdState.Chart, Nothing, True, Nothing, GdState.Ymd, Nothing, GdState.Weibgu)
                PopUp_WjBunryu(GdState.Chart, GdState.Ymd)
            Else
                Msg("자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                Exit Sub
            End If
        End With
    End Sub

    Private Sub btnNot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNot.Click

        Dim fChkGsj As New FrmGumsaJo
        Dim ymd As String = ""

        With fChkGsj
            If AuthChk(htUsrR, "탕제실", "s", True) = False Then
                Exit Sub
            End If
            JupYmd(dtpTDBDate, ymd)
            .GumsaData = GdState
            ' GDRead is used here instead of ChRead, and the dialog title is changed to mark the
            ' list as records not yet dispensed.
            If .GDRead(GdState.Gubun, ymd, "hgd") Then
                .pnlTitle.Text = "미투약자료..."
                .txtChart.ImeMode = Windows.Forms.ImeMode.Hangul
                .DataQuery("날짜")

                .txtChart.Text = ""
                .Left = 200 : .Top = 200
                ' ShowDialog blocks, so GdState is read back only after the user closes the
                ' dialog, then the dialog is disposed.
                .ShowDialog()
                GdState = .GumsaData
                .Dispose()
                PatientList1.Weibgu = GdState.Weibgu
                PatientList1.ActiveSheetIndex = 0
                ' Init(True) runs before txtChartNum is filled, so the chart number set next is
                ' not cleared by the reset.
                Init(True)
                txtChartNum.Text = GdState.Chart

                GumsaWJCHQuery(GdState.Suname, GdState.Jumin, GdState.Tel, GdState.Juso, True)
                Try
                    ' GdState.Ymd is taken as an eight-digit yyyymmdd number and formatted to
                    ' yyyy-mm-dd for CDate. Any failure is swallowed, so only the calendar marking
                    ' is skipped.
                    MarkCalendarDays(GdState.Chart, CDate(Format(Val(GdState.Ymd), "0000-00-00")))
                Catch
                End Try
                cls열람.EMRViewerLoad(htUsrR, GdState.Chart, Nothing, True, Nothing, GdState.Ymd, Nothing, GdState.Weibgu)
                PopUp_WjBunryu(GdState.Chart, GdState.Ymd)
            Else
                Msg("자료가 없습니다.!!!", MessageBoxButtons.OK, 1, "")
                txtChartNum.Focus()
                Exit Sub
            End If
        End With
    End Sub

    Private Sub btnOrder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOrder.Click

        Dim Obj As Object
        ' clsBojo is loaded from cspBojo.dll at run time, and the call is late-bound; a missing
        ' member fails only when the button is pressed.
        Obj = DllReflection("cspBojo.dll", "clsBojo")
        Call Obj.OrderChangeInquiry(htUsrR)
    End Sub

    Private Sub btnMsg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMsg.Click

        Dim Obj As Object
        Obj = DllReflection("cspBojo.dll", "clsBojo")
        ' The method is called by its name string with a flag and the user ID, so a wrong name is
        ' a run-time error.
        Call CallByName(Obj, "clickmessageShow", CallType.Method, True, htUsrR.ID)
    End Sub


    Private Sub btnGae_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGae.Click

        Dim fGae As New GallevelForm
        With fGae
            .Grid = GdState
            .CurrentUser = htUsrR
            .UseYangBang = False
            .Show()
        End With
    End Sub

    Private Sub btnList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnList.Click

        Dim pFrm As New FrmListPrint

        With pFrm
            .Hanbang = True
            .Gd = GdState
            .tUsrR = htUsrR
            .Show()
        End With
    End Sub
#Region "탕제실 출력처리"
    ''' <summary>
    ''' The check box picks between printing cheop structures and printing the selected prescription
    ''' lines; its state is saved in chkCheop_CheckedChanged.
    ''' </summary>
    Private Sub btnCheopPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCheopPrint.Click
        If chkCheop.Checked Then
            CheopPrint()
        Else
            Print()
        End If
    End Sub

    Private Sub CheopPrint()
        Dim sv As FarPoint.Win.Spread.SheetView = HistorySheet.Sheets(0)
        Dim listCdR As New List(Of hCheopDataRecord)()
        ' Rows up to the last one holding data are scanned, and only rows whose 약수가명칭 cell Tag is
        ' an hCheopDataRecord are collected.
        For row As Integer = 0 To sv.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
            If TypeOf sv.Cells(row, sv.Columns("약수가명칭").Index).Tag Is hCheopDataRecord Then
                listCdR.Add(CType(sv.Cells(row, sv.Columns("약수가명칭").Index).Tag, hCheopDataRecord))
            End If
        Next
        CheopPrintByStructure(listCdR)
    End Sub

    ''' <summary>
    ''' Shared, so it can be called without a form instance. An empty list does nothing, and each
    ''' record goes to CheopLoad in list order with the same fixed arguments.
    ''' </summary>
    Friend Shared Sub CheopPrintByStructure(ListCdR As List(Of hCheopDataRecord))
        If ListCdR.Count > 0 Then
            Dim clsGallevel As New clsEMRGallevel
            For i As Integer = 0 To ListCdR.Count - 1
                clsGallevel.CheopLoad(Nothing, 0, ListCdR(i), True)
            Next
            clsGallevel = Nothing
        End If
    End Sub

    Private Sub Print()

        Dim ListChAuto As New List(Of String)
        ' With no chart selected there is nothing to query, so it returns silently.
        If Trim(GdState.Chart) = "" Then Exit Sub
        With HistorySheet.Sheets(0)
            For i As Integer = 0 To .GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data)
                ' Only rows whose 코드 cell carries a chRecord count. Their Auto values become the
                ' IN-list keys in gdRead_Print.
                If TypeOf .Cells(i, .Columns("코드").Index).Tag Is chRecord Then
                    Dim chr As chRecord = CType(.Cells(i, .Columns("코드").Index).Tag, chRecord)
                    ListChAuto.Add(chr.Auto)
                End If
            Next
        End With
        If ListChAuto.Count = 0 Then
            Msg("출력하실 처방내역을 선택해주세요.", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If
        ' A single copy is printed on the workstation's decoction form and printer. ChartPrint = 0
        ' makes inPrinting use a total page count of 1.
        Dim tY As New PrintOptionRecord
        With tY
            .User = yUsrR.ID
            .UName = yUsrR.Name
            .DcOutPrint = 0
            .inForm = WSREC.TangjePrt_Form
            .inPrintName = WSREC.TangjePrt_Printer
            .inMaesu = 1
            .inPrint = 1
            .ChartPrint = 0
        End With
        Dim Prt03R As New gdPrtRecord
        ' If the query finds no rows, Prt03R stays the freshly built record with no detail lines.
        gdRead_Print(ListChAuto, Prt03R)
        tY.gdpR = {Prt03R}
        inPrinting(tY, 1)
    End Sub

    Private Sub gdRead_Print(ByVal ListChAuto As List(Of String), ByRef gdpR As gdPrtRecord)

        Dim i As Integer
        Dim SQL As String
        Dim dt As DataTable

        '프린트 관련 자료 처리(새로운 알고리즘 적용)
        SQL = " SELECT *, SUM(ch_chongto) chongto FROM hgd01 "
        ' The detail table name is built from the first six characters of Ymd, so hch plus the
        ' year and month of the visit.
        SQL = SQL & " INNER JOIN hch" & Strings.Left(GdState.Ymd, 6)
        SQL = SQL & " ON gd_auto = ch_gdauto "
        ' The Auto values are joined unquoted, so they must be numeric. Print guarantees at least
        ' one before calling.
        SQL = SQL & " AND ch_auto IN (" & Join(ListChAuto.ToArray(), ",") & ") "
        SQL = SQL & " WHERE gd_chart = '" & Replace(GdState.Chart, "'", "''") & "' "
        SQL = SQL & " AND gd_ymd = '" & Replace(GdState.Ymd, "'", "''") & "' "
        ' Rows with the same group keys collapse into one, and their ch_chongto values are summed
        ' into chongto. For example, two lines of the same code, dose and usage with 10 each give
        ' 20.
        SQL = SQL & " GROUP BY ch_etc6, ch_yscode, ch_ordernumber, ch_ilto, ch_haesu, ch_yongbup, ch_dc "
        SQL = SQL & " ORDER BY ch_etc6, ch_addorder, ch_yuhyung, ch_jinchal, ch_ordernumber, ch_ymd "
        dt = My_SELECT(myCon, SQL, WSREC.DBDir)

        If dt.Rows.Count > 0 Then
            gdpR = New gdPrtRecord
            ' Header fields come from the first result row only; every row then adds one detail
            ' line.
            gdpR.Auto = CInt(dt.Rows(0)("gd_auto"))
            gdpR.Saup = Trim(dt.Rows(0)("gd_saup") & "")
            gdpR.Weibgu = Trim(dt.Rows(0)("gd_weibgu") & "")
            gdpR.Chart = Trim(dt.Rows(0)("gd_chart") & "")
            gdpR.Yuhyung = Trim(dt.Rows(0)("gd_yuhyung") & "")
            gdpR.Jinchal = Trim(dt.Rows(0)("gd_jinchal") & "")
            gdpR.Ymd = Trim(dt.Rows(0)("gd_ymd") & "")
            gdpR.Sebugubun = Trim(dt.Rows(0)("gd_sebugubun") & "")
            gdpR.Time = Trim(dt.Rows(0)("gd_time") & "")
            gdpR.Suname = Trim(dt.Rows(0)("gd_suname") & "")
            ' The resident number comes from wjJuminSeek, not from the query row.
            gdpR.Jumin = wjJuminSeek(gdpR.Chart, "")
            gdpR.Sex = Trim(dt.Rows(0)("gd_sex") & "")
            gdpR.Nai = Trim(dt.Rows(0)("gd_nai") & "")
            gdpR.Birthday = Trim(dt.Rows(0)("gd_birthday") & "")
            gdpR.Bscode = Trim(dt.Rows(0)("gd_bscode") & "")
            gdpR.erChk = Trim(dt.Rows(0)("gd_erchk") & "")
            gdpR.Chk = Trim(dt.Rows(0)("gd_chk") & "")
            gdpR.teChk = Trim(dt.Rows(0)("gd_techk") & "")
            gdpR.DC = Trim(dt.Rows(0)("gd_dc") & "")
            gdpR.UserName = Trim(dt.Rows(0)("gd_username") & "")
            gdpR.sYmd = GdState.Ymd
            gdpR.eYmd = GdState.Ymd
            '과 검출
            KwaSeek(gdpR.Jinchal, gdpR.Ymd, gdpR.Kwamok, gdpR.JinMyung, gdpR.KwaMyung)

            i = 0
            For Each dtr As DataRow In dt.Rows
                Dim chpR As New chPrtRecord
                chpR.ysCode = Trim(dtr("ch_yscode") & "")
                chpR.ysMyung = Trim(dtr("ch_myung") & "")
                chpR.Ilto = CDbl(dtr("ch_ilto"))
                chpR.Haesu = CInt(dtr("ch_haesu"))
                chpR.Chongto = CInt(dtr("chongto"))
                chpR.Ymd = Trim(dtr("ch_ymd") & "")
                chpR.Yongbup = Trim(dtr("ch_yongbup") & "")
                chpR.Chamgo = Trim(dtr("ch_chamgo") & "")
                chpR.OutAge = CInt(dtr("ch_outage"))

                ' Toyak is the daily dose per intake, rounded to 2 places. For example, Ilto 10
                ' and Haesu 3 give 3.33; Haesu 0 leaves Toyak unset and avoids division by zero.
                If chpR.Haesu > 0 Then
                    chpR.Toyak = Round(chpR.Ilto / chpR.Haesu, 2)
                End If
                If Trim(dtr("ch_dc") & "") = "1" Then
                    chpR.Dc = "DC"
                Else
                    chpR.Dc = ""
                End If
                ' The detail array grows by one slot per row, with i as the next index.
                ReDim Preserve gdpR.chp03R(i)
                gdpR.chp03R(i) = chpR
                i = i + 1
            Next
        End If

    End Sub
    Friend Function inPrinting(ByVal prtR As PrintOptionRecord, ByVal CmbMaesu As Integer) As Boolean

        ' Form "5" allows 25 lines per page and form "8" allows 18. Any other form code prints
        ' nothing but the function still returns True.
        Select Case UCase(prtR.inForm)
            Case "5" : prtR.MaxLine = 25
            Case "8"
                prtR.MaxLine = 18
        End Select

        prtR.NowMaesu = 1
        ' The page count passed in is used only when ChartPrint is 1; otherwise it is 1.
        prtR.TotalMaesu = CInt(IIf(prtR.ChartPrint = 1, CmbMaesu, 1))    '매수 구하기
        Select Case UCase(prtR.inForm)
            Case "5", "8"
                ' PrintOptions is set before printing because inPrint_Laser reads it. The handler
                ' is attached only for this one Print call and the field is cleared afterwards.
                PrintOptions = prtR ' Form Setting
                With PrintDocumentSetting("", prtR)
                    AddHandler .PrintPage, AddressOf inPrint_Laser
                    .Print()
                    RemoveHandler .PrintPage, AddressOf inPrint_Laser
                End With
                PrintOptions = Nothing
        End Select
        Return True
    End Function

    Private Sub chkCheop_CheckedChanged(sender As Object, e As EventArgs) Handles chkCheop.CheckedChanged
        ' The setting is saved only while FormLoadChk is True; changes made while it is False are
        ' not persisted.
        If FormLoadChk Then
            With New My.MySettings
                .TangJe_PrintCheop = chkCheop.Checked
                .Save()
            End With
        End If
    End Sub
#End Region
#Region "READ/SET"
    ''' <summary>
    ''' The cell is found by its Tag equal to Gubun. Get returns the trimmed value. Set applies an
    ''' alignment only when it is not Nothing, so an alignment equal to the enum's zero value counts
    ''' as not given and leaves the cell's alignment unchanged.
    ''' </summary>
    Private Property InfoSet_(ByVal sv As FarPoint.Win.Spread.SheetView, ByVal Gubun As String, Optional ByVal HAlign As FarPoint.Win.Spread.CellHorizontalAlignment = Nothing, Optional ByVal VAlign As FarPoint.Win.Spread.CellVerticalAlignment = Nothing) As String
        Get
            Return Trim(sv.GetCellFromTag(Nothing, Gubun).Value)
        End Get
        Set(ByVal value As String)
            With sv.GetCellFromTag(Nothing, Gubun)
                If HAlign <> Nothing Then .HorizontalAlignment = HAlign
                If VAlign <> Nothing Then .VerticalAlignment = VAlign
                .Value = value
            End With
        End Set
    End Property
#End Region


End Class
