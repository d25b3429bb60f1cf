' Sets up the patient form: the constructor restores the saved layout, makes sure the working
' tables exist and applies the default Weibgu. Load then opens the connection if it is closed,
' fills the beep list, resets the screen through Init and queries the chosen date. GdState,
' FormLoadChk and dtpTDBDate are shared by these methods, and the date drives every list and table
' name. After Load, a date change clears the lists, reloads them for the new date and re-shows the
' same chart number when ChQuery finds it. Timer1 runs BEEPCHECK again and again against the
' patient list.
Imports cspChPrint
Imports cspControls
Imports cspModCommon
Imports cspModComSpread
Imports FarPoint.Win.Spread
Imports System.ComponentModel
Imports DevComponents.DotNetBar

Partial Public Class frmhEMRTangJe
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Passed to LoadLayout in the constructor to restore this form's saved layout.
    ''' </summary>
    Private Const LAYOUT_KEY As String = "frmhEMRTangJeLayoutKey20240702"

    ''' <summary>
    ''' Maps a one-letter code to its display text. Any other code returns an empty string, typed as
    ''' Object.
    ''' </summary>
    Private ReadOnly Property JungsangStr(ByVal Gubun As String) As Object
        Get
            Select Case Gubun
                Case "B"
                    Return "B 기준처방"
                Case "H"
                    Return "H 임의처방,단미제"
                Case "A"
                    Return "A 가미제"
                Case "S"
                    Return "S 감미제"
                Case Else
                    Return ""
            End Select
        End Get
    End Property

    Public Sub callFormUnload()
        ' A zero handle means there is no loading window, so no message is sent.
        If LoadingHwnd Then
            ' WM_CLOSE asks the loading window to close.
            SendMessage(LoadingHwnd, WM_CLOSE, 0, 0)
        End If
    End Sub
    Private Sub frmTangJe_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing the timer first stops any further tick from running BEEPCHECK during teardown.
        ' The null check skips this when Timer1 is Nothing.
        Timer1?.Dispose()
        callFormUnload()
        LoginLogInsert_Out(LogAuto, htUsrR, "탕제실")
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' 설정된 기본 환자 위치구분 Load : 이거 안해주면 비정상 동작
    ''' </summary>
    Private Sub SetDefaultWeibgu()
        ' The setting is used twice: as the control's checked index and, through Val, as the
        ' patient list's Weibgu.
        Dim DefaultWeibgu As String = SettingUtils.TangjeDefaultWeibgu
        defaultWeibControl.CheckedIndex = DefaultWeibgu
        Me.PatientList1.Weibgu = Val(DefaultWeibgu)
        ' Must come after Weibgu is assigned, because visibility is read from it.
        SetVisibleControls()
    End Sub

    Private Sub SetVisibleControls()
        ' Weibgu "2" hides both the code box and the state spread. Any other value shows them.
        Me.ltxtBsCode.Visible = (Me.PatientList1.Weibgu <> "2")
        sprPState.Visible = (Me.PatientList1.Weibgu <> "2")
    End Sub

    Public Sub New()
        InitializeComponent()
        LoadLayout(Me, LAYOUT_KEY)
        If WSREC.UseCommonForm = False Then
            Me.sprPState.Sheets(0).Rows(1).Visible = False
        End If
        Me.btn첩약처방리스트.Visible = BaseListR.첩약건보.사용
        TableCreate(myCon, "", WSREC.DBDir, "hgd01")
        ' The monthly table name comes from the picker's year and month, so a July 2024 date gives
        ' "hch202407". This runs before Load sets the picker to now.
        TableCreate(myCon, "", WSREC.DBDir, "hch" & Format(dtpTDBDate.Value, "yyyyMM"))
        TableCreate(myCon, "", WSREC.DBDir, "hcheopdata")
        SetDefaultWeibgu()
        sprCheopSibeom.Dock = DockStyle.Fill
    End Sub

    Private Sub frmTangJe_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If myCon.State = ConnectionState.Closed Then DbConLoad(True)
        With New My.MySettings
            chkCheop.Checked = .TangJe_PrintCheop
        End With
        sprSk.Tag = "-f"
        CalendarSheet.Tag = "-f"
        HistorySheet.Tag = "-f"
        dtpTDBDate.Value = DateTime.Now

        ChogiLoad()
        SpreadSetCursor(Me)
        ' Set only after ChogiLoad and the date assignment, so dtpTDBDate_ValueChanged ignores
        ' date changes made during setup.
        FormLoadChk = True

        Init(False)
        Dim YMD As String = ""
        ' JupYmd fills YMD from the picker, and that date is then passed to JinryochkSeek.
        JupYmd(dtpTDBDate, YMD)
        JinryochkSeek(YMD, "0", "")

        btnViewer.Visible = (WSREC.Setup153 = "Y")

    End Sub

    Private Sub ChogiLoad()

        If WSREC.PassYn = True Then
            Me.Text = "탕제실" & "[" & htUsrR.ID & "-" & htUsrR.Name & "]"
        End If
        dtpTDBDate.Value = DateTime.Now
        HistorySheet.ActiveSheetIndex = 0

        ' The button is shown when either setting is "Y", in any letter case.
        btnForm.Visible = UCase(WSREC.Setup153) = "Y" Or UCase(WSREC.Setup244) = "Y"
        Init(False)

        With cmbBeep.Items
            .Clear()
            .Add(" 해당없음")
            .Add("0 추가시마다")
            .Add("1 명대기시")
            .Add("2 명대기시")
            .Add("3 명대기시")
            .Add("4 명대기시")
            .Add("5 명이상 대기시")
            .Add("7 추가(입원)시메세지")
            .Add("8 추가(외래)시메세지")
            .Add("9 추가(전체)시메세지")
        End With
        cmbBeep.SelectedIndex = 0
        Dim SortYmd As String = ""
        JupYmd(dtpTDBDate, SortYmd)
        JinryochkSeek(SortYmd, "0", "")

    End Sub
    Private Sub Init(Optional WithOut As Boolean = False)
        ' WithOut True keeps the current GdState. Otherwise a new GdStruct replaces it, and Gubun
        ' is then set to "01".
        If WithOut = False Then GdState = New GdStruct
        cmdSave.Enabled = True
        cmdNext.Enabled = True
        lblJumin.Text = ""
        txtChartNum.Text = ""
        txtSuname.Text = ""
        txtNai.Text = ""
        txtSex.Text = ""
        txtTel.Text = ""
        txtHpTel.Text = ""
        txtJuso.Text = ""
        txtMemo.Text = ""
        txtTki.Text = ""
        txtJujung.Text = ""
        txtDayJung.Text = ""
        txtWardMemo.Text = ""

        ltxtBsCode.Text = ""
        cmbJinchal.Text = ""
        cmbJinchal.Items.Clear()
        cmbYuhyung.Text = ""
        cmbYuhyung.Items.Clear()
        BtnPastMemo1.Clear()
        InfoSet(sprPState.Sheets(0), "환자정보") = ""
        InfoSet(sprPState.Sheets(0), "낙상") = ""
        InfoSet(sprPState.Sheets(0), "욕창") = ""
        InfoSet(sprPState.Sheets(0), "통증") = ""
        InfoSet(sprPState.Sheets(0), "MMSE") = ""
        InfoSet(sprPState.Sheets(0), "GDS") = ""
        InfoSet(sprPState.Sheets(0), "CDR") = ""
        pnlCheop.Visible = False
        HistorySheet.ActiveSheetIndex = 0
        InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "hgd01", dtpTDBDate.Value, "")
        Makecal_Dic(CalendarSheet.Sheets(0), dtpTDBDate.Value)
        GdState.Gubun = "01"

        ' Both branches clear sprSk and HistorySheet. Only a full Init also empties the patient
        ' list and runs one tick at once.
        If WithOut Then
            Call sprClear(New Object() {sprSk, HistorySheet}, False)
        Else
            PatientList1.Clear()
            Call sprClear(New Object() {sprSk, HistorySheet}, False)
            ' The tick re-enables Timer1 when it ends, so a full Init also leaves the timer
            ' running.
            Timer1_Tick(Nothing, Nothing)
        End If
        JinryochkSeek(GdState.Ymd, "0", "")

    End Sub

    Private Sub sprClear(ByVal SprObjs() As Object, Optional ByVal DataOnly As Boolean = False)
        '스프레드 클리어(쉬트수만큼 for문 선언 추가에도 자동으로 대응)
        For i As Integer = 0 To UBound(SprObjs)
            ' Loops over every sheet, so a spread given extra sheets needs no code change.
            For j As Object = 0 To SprObjs(i).Sheets.Count - 1
                With SprObjs(i).Sheets(j)
                    .ClearRange(0, 0, .RowCount, .ColumnCount, DataOnly)
                    ' After clearing, the active cell goes back to the top-left.
                    .SetActiveCell(0, 0)
                End With
            Next
        Next
    End Sub


    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is off while BEEPCHECK runs, so a slow check cannot be re-entered by the next
        ' tick. Errors are logged, and the timer is switched back on either way.
        Timer1.Enabled = False
        Try
            BEEPCHECK(Me, cmbBeep, dtpTDBDate, PatientList1.Sv.FpSpread, htUsrR, "hgd", "01")
        Catch ex As Exception
            ErrLog2(ex.Message, True)
        End Try
        Timer1.Enabled = True
    End Sub

    Private Sub SelectedSeek(ByVal sprObj As FpSpread, ByVal SelGubun As String, ByVal inChecked As Boolean)
        With sprObj.Sheets(0)
            ' "ONE" sets column 0 of the active row only. "ALL" sets every row up to the last row
            ' with data. Other values change nothing. Upper-casing lets the callers' "one" and
            ' "all" match.
            If UCase(SelGubun) = "ONE" Then
                .Cells(.ActiveRowIndex, 0).Value = inChecked
                Exit Sub
            End If
            For i As Integer = 0 To .GetLastNonEmptyRow(NonEmptyItemFlag.Data)
                Select Case UCase(SelGubun)
                    Case "ALL"
                        .Cells(i, 0).Value = inChecked
                End Select
            Next
        End With
    End Sub

    Private Sub 모두선택_Click(sender As Object, e As EventArgs) Handles 모두선택.Click
        SelectedSeek(HistorySheet, "all", True)
    End Sub

    Private Sub 모두선택해제_Click(sender As Object, e As EventArgs) Handles 모두선택해제.Click
        SelectedSeek(HistorySheet, "all", False)
    End Sub

    Private Sub 해당코드선택_Click(sender As Object, e As EventArgs) Handles 해당코드선택.Click
        SelectedSeek(HistorySheet, "one", True)
    End Sub

    Private Sub 해당코드해제_Click(sender As Object, e As EventArgs) Handles 해당코드해제.Click
        SelectedSeek(HistorySheet, "one", False)
    End Sub
    Private Sub dtpTDBDate_ValueChanged(sender As Object, e As EventArgs) Handles dtpTDBDate.ValueChanged
        If FormLoadChk = False Then Return
        ' The chart number is saved before ChangeM clears the lists, so the same patient can be
        ' looked up for the new date.
        Dim oldChartNum = txtChartNum.Text
        Dim Tymd As String = Format(dtpTDBDate.Value, "yyyyMMdd")
        ' Makes sure the new date's monthly table exists before the queries read it; for example,
        ' "20240715" gives "hch202407".
        TableChk(Tymd)

        Makecal_Dic(CalendarSheet.Sheets(0), dtpTDBDate.Value)
        ChangeM(Tymd)
        JinryoChkQuery()
        SkQuery(Me.sprSk, GdState, Tymd, True)
        ' The detail panes and calendar marks refresh only when ChQuery returns True for the saved
        ' chart number.
        If ChQuery(oldChartNum, Tymd) = True Then
            Dayjung()
            Jujung(oldChartNum, txtJujung, txtWardMemo, True, True)
            MemoDisplay()
            MarkCalendarDays(oldChartNum, dtpTDBDate.Value)
        End If

    End Sub
    Private Sub ChangeM(ByVal Value As String)
        Me.PatientList1.Clear()
        Call sprClear(New Object() {sprSk, HistorySheet}, False)
        ' The lists were emptied just above, so ListLoad fills them only with rows for the given
        ' date.
        ListLoad(Value)
    End Sub

    Private Sub JinryoChkQuery()
        ' Runs the same lookup for "0" and then "1" on GdState's date.
        JinryochkSeek(GdState.Ymd, "0", "")
        JinryochkSeek(GdState.Ymd, "1", "")
    End Sub
    Public Sub TableChk(Optional Tymd As String = "")
        ' Keeps the first six characters of the yyyyMMdd value, which are the year and month.
        Dim TabDate As String = Microsoft.VisualBasic.Left(Tymd, 6)
        TableCreate(myCon, "hsupport", WSREC.DBDir, "hch" & TabDate)
    End Sub
End Class
