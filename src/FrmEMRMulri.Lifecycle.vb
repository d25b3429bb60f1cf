' Sets up and tears down the physiotherapy multi-patient form. The constructor restores the saved
' layout, applies the stored default tab, hides optional rows and columns, and empties the
' patient, history and progress grids. Load tags the grids, runs the initial load, and shows or
' hides buttons from the settings. A barcode lookup finds a chart's order for a given date,
' switches to the matching tab and sheet, and opens that patient through the grid's double-click
' handler. Closing disposes the timer, closes the patient-info and loading windows, and writes a
' logout log.
Imports ComPlusDll
Imports DevComponents.DotNetBar
Imports DevExpress.Utils
Imports FarPoint.Win.Spread
Imports ComPlusDll.Common
Imports ComPlusDll.PetInfo
Imports System.IO.Ports
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports FarPoint.Win
Imports cspLogs.LogsService
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Mask
Imports miteNo.TabletOrderService
Imports System.Net.Http
Imports Newtonsoft.Json
Imports System.Net.Http.Headers
Imports System.Web.UI
Imports System.Security.Cryptography
Imports CefSharp
Imports CefSharp.WinForms
Imports System.Drawing.Design
Imports cspControls.Component
Imports DevExpress.XtraRichEdit.Fields
Imports cspRefInterface
Imports DotNetBar.TabContainerControls
Imports cspModComSpread
Imports GrapeCity.Win.PluginInputMan
Imports System.Runtime.Caching
Imports GrapeCity.Spreadsheet.Data
Imports cspModels.Models
Imports FarPoint.Excel
Imports miteNo.HospService
Imports cspChPrint
Imports cspModComRecord
Imports cspModCommon

Partial Public Class FrmEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' 다중(물리치료실) : DNB07M01
    ''' </summary>
    Dim MulriChk As Boolean = False

    Private _infinitiveLoop As New InfinitiveLoopUtil
    Private _isClear As Boolean = False

    ''' <summary>
    ''' 사각형 박스 기본 환경 설정값을 불러와서 보여준다.
    ''' </summary>
    Private Sub SetDefaultWeibgu()
        Dim value As String = SettingUtils.MuliDefaultWeibgu
        ' The one setting drives two things: it becomes the checked index, and it picks the tab.
        ' "1" selects tab 1, "0" selects tab 2, and any other value selects tab 0. So "0" checks
        ' index 0 but shows tab 2.
        Me.defaultWeibControl.CheckedIndex = CInt(value)

        Select Case (value)
            Case "1"
                Me.TabMulri.SelectedTabIndex = 1
            Case "0"
                Me.TabMulri.SelectedTabIndex = 2
            Case Else
                Me.TabMulri.SelectedTabIndex = 0
        End Select

        ' Runs only after the tab index is set, so it sees the chosen tab.
        SetVisibleControls()
    End Sub

    Private Property _gdTag As String = ""   '오더 선택시 bloodgubun을 체크할때 필요한 변수

    Private mEnter As Boolean = False

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하십시오.
        cspModCommon.modCommon.LoadLayout(Me, LAYOUT_KEY)

        ' Called after InitializeComponent because it uses controls the designer creates.
        SetDefaultWeibgu()

        PatientListTimeVisible()

        If Not WSREC.UseCommonForm Then
            ' Without the common form, row 1 of the first status sheet is hidden.
            sprPState.Sheets(0).Rows(1).Visible = False
        End If

        ' The slide panel moves into pnlMain, sits on top at the top-left corner, and starts
        ' closed.
        SlidePanel1.Parent = pnlMain
        SlidePanel1.BringToFront()
        SlidePanel1.Location = New Point(0, 0)
        SlidePanel1.IsOpen = False

        ' Every grid starts with no rows. Each sheet of sprHis is cleared, but only the first
        ' sheet of sprMulri.
        sprMulri.Sheets(0).RowCount = 0

        For pCnt As Integer = 0 To sprHis.Sheets.Count - 1
            sprHis.Sheets(pCnt).RowCount = 0
        Next
        sprProgressHistory.Sheets(0).RowCount = 0
        sprMulri.ActiveSheetIndex = 0
        sprHis.ActiveSheetIndex = 0

        SetR.ChkNotAnother = cspModCommon.clsBaseList.Exists("JW", "m_1")
    End Sub

    ''' <summary>
    ''' Once enabled, it fires every 1.5 seconds. WithEvents lets handlers attach through Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents myTimer As New System.Windows.Forms.Timer With {.Interval = 1500}

    ''' <summary>
    ''' 다중 : 환자 환자리스트에 있는 시간표시
    ''' </summary>
    Private Sub PatientListTimeVisible()
        For Each sheetView As SheetView In sprMulri.Sheets
            ' The time column is hidden in every sheet of the patient grid when the support-room
            ' setting says not to show it.
            sheetView.Columns("시간").Visible = Not BaseListR.지원실.물리치료실_환자리스트시간표시안함
        Next
    End Sub

    Private Sub FrmEMRMulri_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' The null-conditional call skips disposal when Timer1 is Nothing.
        Timer1?.Dispose()

        PatientInfoFormClose()

        callFormUnload()

        LoginLogInsert_Out(LogAuto, mUsrR, "물리치료실")
    End Sub

    Private Sub FrmEMRMulri_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        SpreadSetCursor(Me)

        ' All four grids get the same tag before the initial load runs.
        sprMulri.Tag = "-f"
        sprHis.Tag = "-f"
        sprSk.Tag = "-f"
        sprCal.Tag = "-f"

        MulriChk = True
        ChogiLoad("")

        custTimeSave()

        ' The viewer button shows only when Setup153 is exactly "Y".
        btnViewer.Visible = WSREC.Setup153 = "Y"

        btnMMSE.Visible = WSREC.UseCommonForm
        cmdMeditong.Visible = BaseListR.MediTong.사용

        접수시간변경.Visible = BaseListR.지원실.물리치료실_접수시간변경사용

        ModSpreadHelper.InstallMouseSelectionHandler(sprMulri)  '11-02
        FormLoad = True
    End Sub

    Private Sub barCodeInput(ByVal Chart As String, ByVal Ymd As String, Optional ByVal Suname As String = "")
        Dim iRow As Integer
        Dim rowTemp As DataRow
        Dim Sql As String = ""
        Dim Dt As DataTable = Nothing
        Dim Weibgu As String, ActiveSheetIndexTemp As Integer
        Dim gdChk As String
        Dim sprTemp As Object, ActiveSheetIndex As Integer
        Dim tabSheetNo As Integer, ActiveTabIndex As Integer

        Try
            Sql = " SELECT * FROM gd04 "
            ' Backslashes are doubled, then single quotes are doubled, before the values are
            ' concatenated into the SQL text. Rows with gd_dc = '1' are excluded.
            Sql = Sql & " WHERE gd_chart = '" & Replace(Replace(Chart, "\", "\\"), "'", "''") & "' "
            Sql = Sql & " AND gd_ymd = '" & Replace(Replace(Ymd, "\", "\\"), "'", "''") & "' "
            Sql = Sql & " AND gd_dc <> '1' "
            Dt = My_SELECT(myCon, Sql, WSREC.DBDir)
        Catch ex As Exception
            ' A failed query only logs the SQL, and the method returns without opening anything.
            ErrLog2(Sql, True)
            Exit Sub
        End Try
        If Dt.Rows.Count = 0 Then
            Dt = Nothing
            ' The numeric date is formatted into year, month and day digit groups for the message.
            Msg(Suname + "(" + Chart + ") 님의 " + Format(Val(Ymd), "0000년 00월 00일") + " 물리치료오더가 없습니다.!!", MessageBoxButtons.OK, 1, "")
            Exit Sub
        End If

        ' Only the first matching order row is used.
        rowTemp = Dt.Rows(0)

        Weibgu = Trim(rowTemp("gd_weibgu") & "")
        gdChk = Trim(rowTemp("gd_chk") & "")
        Dt = Nothing

        ActiveTabIndex = TabMulri.SelectedTabIndex
        tabSheetNo = 0
        sprTemp = sprMulri
        ' Weibgu "1" targets tab 1 and anything else targets tab 0. Both cases search sprMulri.
        If Trim(Weibgu) = "1" Then
            tabSheetNo = 1
            sprTemp = sprMulri
        End If
        ActiveSheetIndex = sprTemp.ActiveSheetIndex

        ' gd_chk maps to a sheet: "1" gives sheet 2, "2" gives sheet 1, and anything else gives
        ' sheet 0.
        Select Case Trim(gdChk)
            Case "1"
                ActiveSheetIndexTemp = 2
            Case "2"
                ActiveSheetIndexTemp = 1
            Case Else
                ActiveSheetIndexTemp = 0
        End Select

        ' When the tab has to change, only the tab is switched here. The sheet index is set only
        ' when the form is already on the target tab.
        If tabSheetNo <> ActiveTabIndex Then
            TabMulri.SelectedTabIndex = tabSheetNo
        Else
            If ActiveSheetIndexTemp <> ActiveSheetIndex Then
                sprTemp.ActiveSheetIndex = ActiveSheetIndexTemp
            End If
        End If

        ' Column 0 of the target sheet is searched for the chart, and -1 means no row was found.
        ' On a match the cell becomes active and the double-click handler opens that patient,
        ' receiving Nothing as its event arguments.
        iRow = spreadRowSeek(sprTemp, ActiveSheetIndexTemp, 0, Chart)
        If iRow <> -1 Then
            sprMulri.Sheets(ActiveSheetIndexTemp).SetActiveCell(iRow, 0)
            sprMulri_CellDoubleClick(sprMulri, Nothing)
        End If
    End Sub

    Public Sub callFormUnload()
        If LoadingHwnd <> 0 Then
            ' The loading window is asked to close. A handle of 0 means
            ' there is no such window.
            ModCapture.SendMessage(LoadingHwnd, WM_CLOSE, 0, 0)
        End If
    End Sub
End Class
