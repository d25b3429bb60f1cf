' Sets up and tears down the form's working state. The constructor applies the saved layout and
' default selection, then calls TableCreate for several table names, one of them carrying the
' current month. Load reconnects if needed and runs ChogiLoad, which resolves GijunCode and the
' user's Jakup from hkt, fills the beep choices and calls Init. ChogiLoad and Init both reset
' flags through JinryochkSeek. Shared fields such as CurrentRecord, Jakup and FormLoadChk tie
' these steps together. Closing stops Timer1, closes the loading window and writes the exit log.
Imports ComPlusDll.ComPlusServer
Imports ComPlusDll.PublicServer
Imports cspCalculateStructure.cspCalculate
Imports cspControls
Imports miteNo.modEMRGallevel 'GdStruct
Imports cspModCommon.modCommon 'myCon
Imports cspModComSpread.modComSpread
Imports cspModComRecord.modComRecord
Imports FarPoint.Win.Spread
Imports DevExpress.Utils
Imports Newtonsoft.Json
Imports System.Data.SqlClient
Imports miteNo.cspRefModule
Imports cspModComRecord
Imports MySql.Data.MySqlClient

Partial Public Class frmhEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

    Public Sub callFormUnload()
        If LoadingHwnd <> 0 Then
            ModCapture.SendMessage(LoadingHwnd, WM_CLOSE, 0, 0)
        End If
    End Sub
    ''' <summary>
    ''' Timer1 is disposed first so that no tick can fire while the form is torn down.
    ''' </summary>
    Private Sub frmhEMRMulri_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Timer1?.Dispose()
        callFormUnload()

        LoginLogInsert_Out(LogAuto, hmUsrR, "한방물리치료실")
        Me.Dispose()
    End Sub

    Private Sub SetDefaultWeibgu()
        ' The same setting feeds the option control's index and, through Val, the patient list,
        ' and the visibility of the dependent controls follows from it.
        Dim val_ = SettingUtils.HMuliDefaultWeibgu
        defaultWeibControl.CheckedIndex = val_
        PatientList1.Weibgu = Val(val_)

        Call SetVisibleControls()
    End Sub

    Private Sub SetVisibleControls()
        ' Both controls are hidden only when Weibgu is "2" and shown for any other value.
        ltxtBsCode.Visible = PatientList1.Weibgu <> "2"
        sprPState.Visible = PatientList1.Weibgu <> "2"
    End Sub
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        FormLoadChk = False
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        LoadLayout(Me, LAYOUT_KEY)
        Call SetDefaultWeibgu()
        If Not WSREC.UseCommonForm Then
            ' Without the common form, the second row of the state sheet is hidden.
            Me.sprPState.Sheets(0).Rows(1).Visible = False
        End If


        ' The yyyyMM format yields six digits, so the support table name is "hch" followed by the
        ' year and month.
        Dim dt As String = Format(Date.Now, "yyyyMM")
        TableCreate(myCon, "", WSREC.DBDir, "hgd02")
        TableCreate(myCon, "support", WSREC.DBDir, "hch" + dt)
        TableCreate(myCon, "", WSREC.DBDir, "me")
        TableCreate(myCon, "", WSREC.DBDir, "doctor")
        TableCreate(myCon, "", WSREC.DBDir, "hptlist")

    End Sub

    Private Sub frmhEMRMulri_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' The connection is reopened only when it is fully closed, so that ChogiLoad's queries
        ' have one to use.
        If myCon.State = ConnectionState.Closed Then DbConLoad(True)

        sprSk.Tag = "-f"
        sprCal.Tag = "-f"
        HistorySpread.Tag = "-f"

        dtpTDBDate.Value = Date.Now

        Call ChogiLoad()  '처음실행하면 초기로드 함수..

        SpreadSetCursor(Me)

        ' This is compared without UCase, so a lowercase "y" hides btnViewer even though it would
        ' still show btnForm.
        btnViewer.Visible = (WSREC.Setup153 = "Y")
        Me.cmdMeditong.Visible = BaseListR.MediTong.사용

        ' FormLoadChk is set False in the constructor and stays False until every Load step above
        ' has finished.
        FormLoadChk = True

    End Sub
    Private Sub hgd02AddIndex()
        ' Any error from the ALTER is ignored, for example when the index already exists, because
        ' this runs on every ChogiLoad.
        On Error Resume Next
        Dim sSql As String = " ALTER TABLE hgd02  "
        sSql = sSql & " ADD INDEX GdIndex3 ( gd_jupymd, gd_spchk, gd_techk, gd_bscode, gd_juptime ) "
        My_EXECUTE(myCon, sSql, WSREC.DBDir)
        On Error GoTo 0
    End Sub
    Private Sub ChogiLoad(Optional Newchk As String = "")
        Dim sSql As String
        Dim Mydata As DataTable = Nothing
        Dim uMen As String = ""
        Dim UMYONG As String = ""
        GijunCode = ""

        sSql = " SELECT kt_code " & " FROM hkt "
        sSql = sSql & " WHERE left(kt_code,2) = '19' "
        sSql = sSql & " AND right(kt_code,2) <> '00' "
        sSql = sSql & " AND kt_kita = '02' "
        sSql = sSql & " ORDER BY kt_code ASC "
        Mydata = My_SELECT(myCon, sSql, WSREC.DBDir)
        ' Only the first code in ascending order is used, and its third and fourth characters are
        ' kept, so a code of "1903" gives "03".
        If Mydata.Rows.Count > 0 Then GijunCode = Mid(Mydata.Rows(0).Item("kt_code"), 3, 2) & ""
        Mydata = Nothing

        Jakup = ""
        If hmUsrR.ID <> "" Then
            uMen = ""   '부서코드
            UMYONG = ""
            UserBuseo = hmUsrR.Bu
            uMen = hmUsrR.Jinchal
            ' Users with Bu "04" are forced to uMen "02", whatever their Jinchal value.
            If UserBuseo = "04" Then
                uMen = "02"
            End If
            UserMyung = hmUsrR.Name

            ' An empty uMen or "99" skips the lookup, which leaves Jakup and UMYONG empty.
            If Trim(uMen) = "" Or uMen = "99" Then
            Else
                sSql = " SELECT kt_myung " & " FROM hkt "
                sSql = sSql & " WHERE LEFT(kt_code,2) = '19' "
                sSql = sSql & " AND kt_kita = '02' "
                sSql = sSql & " AND RIGHT(kt_code,2) = '" & MySqlHelper.EscapeString(If(uMen, "")) & "' "
                Mydata = My_SELECT(myCon, sSql, WSREC.DBDir)

                If Mydata.Rows.Count > 0 Then
                    UMYONG = Mydata.Rows(0).Item("kt_myung") & ""
                Else
                    ' If no hkt row matches, uMen is cleared, so Jakup ends up empty as well.
                    uMen = ""
                    UMYONG = ""
                    cmdSave.Enabled = False
                    cmdNext.Enabled = False
                End If
                Mydata = Nothing
                Jakup = uMen
            End If
        End If

        btnForm.Visible = (UCase(WSREC.Setup153) = "Y" Or UCase(WSREC.Setup244) = "Y")

        ' The caption is only rewritten when PassYn is set, and it falls back to a fixed title
        ' when no name was found.
        If WSREC.PassYn = True Then
            If Trim(UMYONG) <> "" Then
                Me.Text = UMYONG & "[" & hmUsrR.ID & "-" & UserMyung & "]"
            Else
                Me.Text = "한방물리치료" & "[" & hmUsrR.ID & "-" & UserMyung & "]"
            End If
        End If

        ' Passing any non-blank Newchk keeps the date the user picked instead of resetting it to
        ' today.
        If Trim(Newchk) = "" Then
            dtpTDBDate.Value = DateTime.Now
        End If

        PatientList1.ActiveSheetIndex = 0
        HistorySpread.ActiveSheetIndex = 0
        sprProgressHistory.ActiveSheetIndex = 0
        tabHis.SelectedTabIndex = 0
        Call Init()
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
            ' Index 0 is the first entry added above.
            cmbBeep.SelectedIndex = 0
        End With
        Dim Ymd As String = ""
        ' Ymd starts empty and is handed to JupYmd together with the picker before it is used
        ' below.
        JupYmd(dtpTDBDate, Ymd)

        ' No Sebugubun is passed here, so the reset covers every sebugubun for that date, unlike
        ' the call in Init.
        Call JinryochkSeek(Ymd)

        Call hgd02AddIndex()
    End Sub

    Private Sub JinryochkSeek(Ymd As String, Optional Sebugubun As String = "")
        Dim sSql As String
        ' The table name is built from Gubun, so a Gubun of "02" targets hgd02. Only rows with a
        ' flag of '1', the given date and gd_dc other than '1' are set back to '0'.
        sSql = " UPDATE hgd" & CurrentRecord.Gubun & " SET "
        sSql = sSql & " gd_jinryochk='0' "
        sSql = sSql & " WHERE gd_gubun = '" & MySqlHelper.EscapeString(If(CurrentRecord.Gubun, "")) & "' "
        If Sebugubun <> "" Then
            sSql = sSql & " AND gd_sebugubun = '" & MySqlHelper.EscapeString(If(Sebugubun, "")) & "' "
        End If
        sSql = sSql & " AND gd_ymd = '" & MySqlHelper.EscapeString(If(Ymd, "")) & "'  "
        sSql = sSql & " AND gd_jinryochk = '1'   "
        sSql = sSql & " AND gd_dc <> '1' "

        Try
            My_EXECUTE(myCon, sSql, WSREC.DBDir)
        Catch ex As Exception
            ' Failures are logged and not rethrown, so callers carry on.
            ErrLog2(ex.ToString, True)
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' The timer is stopped while BEEPCHECK runs so ticks cannot overlap. It is turned back on
        ' even after an error, because the Catch does not exit.
        Timer1.Enabled = False

        Try
            Call BEEPCHECK(Me, Me.cmbBeep, dtpTDBDate, PatientList1.Sv.FpSpread, hmUsrR, "hgd", "02")
        Catch ex As Exception
            ErrLog2(ex.Message, True)
        End Try

        Timer1.Enabled = True
    End Sub

    Private Sub sprClear(ByVal SprObjs As Object(), Optional ByVal DataOnly As Boolean = False)
        Dim Ix As Integer
        For Ix = 0 To UBound(SprObjs)
            Dim Iy As Object
            For Iy = 0 To SprObjs(Ix).Sheets.Count - 1
                ' Every sheet of each spread is cleared over its full row and column count. With
                ' DataOnly False, formatting is cleared along with the data.
                SprObjs(Ix).Sheets(Iy).ClearRange(0, 0, SprObjs(Ix).Sheets(Iy).RowCount, SprObjs(Ix).Sheets(Iy).ColumnCount, DataOnly)
                SprObjs(Ix).Sheets(Iy).SetActiveCell(0, 0)
            Next

        Next
    End Sub
    Private Sub Init(Optional WithOut As Boolean = False)

        If WithOut = False Then
            ' With WithOut True, CurrentRecord is kept, and Gubun is then set to "02" in both
            ' cases.
            CurrentRecord = Nothing
        End If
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
        tabHis.SelectedTabIndex = 0
        HistorySpread.ActiveSheetIndex = 0

        ' Counts and the calendar are rebuilt for the picker's date, and the counts are also
        ' filtered by Jakup.
        InwonCount(txtWeDayhap, txtWeMonhap, txtIbDayhap, txtIbMonhap, "hgd02", dtpTDBDate.Value, Jakup)
        Makecal_Dic(sprCal.Sheets(0), dtpTDBDate.Value)

        CurrentRecord.Gubun = "02"
        If WithOut = True Then

            Call sprClear(New Object() {sprSk, HistorySpread})
            tabHis.SelectedTabIndex = 0
        Else
            PatientList1.Clear()
            Call sprClear(New Object() {sprSk, HistorySpread})   '스프레드 사용시 추가
            ' Calling the tick handler directly runs a beep check at once and also leaves Timer1
            ' enabled.
            Timer1_Tick(Nothing, Nothing)
        End If

        JinryochkSeek(CurrentRecord.Ymd, Jakup)
    End Sub


End Class
