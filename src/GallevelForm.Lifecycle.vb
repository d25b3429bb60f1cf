' Sets the form up when it is built and loaded, and lets a running loop be cancelled from the UI.
' The constructor restores the saved layout and sets both date pickers to now. Load fills the
' combo boxes, reads data and creates a working table, and stops early if the first combo cannot
' be filled. Cancel sets SearchCancel, which DoEvents reports as False so polling loops can stop.
' A 300 ms timer then clears the flag.
Imports ComPublic.ClassLib
Imports ComPublic.ClassLib.DB
Imports ComPublic.ComMessage
Imports ComPublic.Glob
Imports CefSharp
Imports ConvenientLib
Imports cspModCommon
Imports cspModels
Imports cspModels.models
Imports cspVarSetup
Imports Microsoft.VisualBasic.CompilerServices
Imports System.Net.Http
Imports System.Runtime.CompilerServices
Imports Newtonsoft.Json
Imports cspModels.models.Herb
Imports cspCalculateStructure.models.Results
Imports DevExpress.XtraPrinting
Imports System.Threading
Imports cspModels.models.Herb.Charte81sHerb
Imports System.Security.Cryptography
Imports cspChPrint
Imports DevComponents.DotNetBar
Imports ComPublic.ResManager

Partial Public Class GallevelForm
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents progressBar As DevComponents.DotNetBar.Controls.ProgressBarX

    '2017-07-26 : 조회후 spr화면 클릭시 오류나서 막음...

    Private FormLoadChk As Boolean = False
    Friend UseYangBang As Boolean = True

    ''' <summary>
    ''' The result is typed Object but holds a String, which stays empty unless the shared call
    ''' fills it.
    ''' </summary>
    Private Function JinchalMyungSeek(Jinchal As String, Ymd As String) As Object
        Dim JinchalMyung As String = ""
        Call modCommon.JinchalMyung(modCommon.myCon, Jinchal, JinchalMyung, Ymd)
        Return JinchalMyung
    End Function


    ''' <summary>
    ''' Returns False only while SearchCancel is set. Otherwise it pumps messages once every
    ''' EventLoop calls, using DoEventsIndex as the counter: with EventLoop 5, the 5th and 10th
    ''' calls pump. EventLoop 0 or below never pumps.
    ''' </summary>
    Public Function DoEvents(Optional EventLoop As Integer = 1) As Boolean
        DoEvents = True
        If SearchCancel = True Then
            Application.DoEvents()
            DoEvents = False
            Exit Function
        Else
            If EventLoop >= 1 Then
                DoEventsIndex += 1
                If DoEventsIndex >= EventLoop Then
                    Application.DoEvents()
                    DoEventsIndex = 0
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Empties rows on sheets 0 to 4, and zeroes and hides both progress bars.
    ''' </summary>
    Private Sub CancelEvent()
        sprList.Sheets(0).RowCount = 0
        sprList.Sheets(1).RowCount = 0
        sprList.Sheets(2).RowCount = 0
        sprList.Sheets(3).RowCount = 0
        sprList.Sheets(4).RowCount = 0
        Bar.Value = 0
        Bar.Visible = False
        Bar1.Value = 0
        Bar1.Visible = False
    End Sub
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' The flag stays set until the next tick, so loops that poll DoEvents in that window stop
        ' and later searches are not blocked.
        SearchCancel = True
        SearchTimer.Interval = 300
        SearchTimer.Start()
    End Sub

    Private WithEvents SearchTimer As New System.Windows.Forms.Timer()
    Private Sub SearchTimer_Tick(sender As Object, e As EventArgs) Handles SearchTimer.Tick
        ' Stopping here makes the timer fire once per cancel.
        SearchCancel = False
        SearchTimer.Stop()
    End Sub

    Private Sub GallevelForm_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        '완전 종료시 타이머 Dispose
        SearchTimer?.Dispose() ' 타이머는 Dispose
        MyBase.Dispose()
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Restores the saved layout before the cursor is set on the spreads.
        cspModCommon.modCommon.LoadLayout(Me, LAYOUT_KEY) 'Grid 및 Tree 열너비/순서도 복원

        cspModComSpread.modComSpread.SpreadSetCursor(Me)

        StartDatePicker.Value = DateTime.Now
        EndDatePicker.Value = DateTime.Now
    End Sub

    Private Sub GallevelForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        sprList.Dock = DockStyle.Fill '2005.04.09

        ' If this combo cannot be filled, the form shows a message, disposes itself, and
        ' FormLoadChk stays False.
        If ComboSet(cmbSaup) = False Then
            modCommon.Msg("처방전 내용등록에 사업자를 등록하세요.!!", MessageBoxButtons.OK, 1, "")
            MyBase.Dispose()
            Exit Sub
        End If

        ComboSet(WardTypeCombo)
        WardTypeCombo.SelectedIndex = 0
        ComboSet(cmbJogun)
        cmbJogun.SelectedIndex = 0
        ComboSet(cmbGubun)
        ' When Grid.Gubun is empty, it defaults to "01".
        If Grid.Gubun = "" Then
            cmbGubun.SelectedIndex = 0
            Grid.Gubun = "01"
        End If
        cmbGubun.Text = Grid.Gubun

        '콤보박스에서 구분값에 따라 해당사업장으로 지정
        Call modCommon.GubunAuto(cmbGubun, "")

        ' 99 마스타로 로그인한 비경우 구분 수정불가
        If Trim(CurrentUser.Bu) <> "99" Then cmbGubun.Enabled = False

        Call GubunCtrlDisplay() '폐업약 제외관련

        '사업장 Seek (사용자 버그 수정)
        Call SaupSeek()

        '처방약품 읽어오기
        Call YsRead("", "")

        Call GubunCtrlDisplay() '폐업약 제외관련

        Call modCommon.ComNameSeek()
        ' COMNAME must be set by ComNameSeek first; the name is wrapped in backticks.
        TblName = "`rech" & modCommon.COMNAME & "`"
        Call TempTableCreate(Me.TblName)

        ' Set only when every load step has run.
        FormLoadChk = True
    End Sub

End Class
