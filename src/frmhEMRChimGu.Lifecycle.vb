' Runs the lifecycle of a treatment-room form. The constructor arranges controls, creates local
' tables, fills the combo boxes and reads saved options. Load fills the list, starts a 10-second
' timer and records a login entry. Each timer tick reloads the list and may beep, depending on the
' cmbBeep choice. Closing disposes the timer, closes any stored loading window and records the
' logout against the login id kept in CurrentUser.plogAuto.
Imports ComPublic.clsComStr
Imports ComPublic
Imports System.Windows.Forms.ComboBox
Imports System.Threading

Imports cspCalculateStructure.modmedic
Imports cspModels.Models.Vital
Imports cspModels.Models.ElecMed
Imports cspModels.ViewModels.MEViewModels
Imports cspModels.Models.Vital.View
Imports Newtonsoft.Json
Imports cspModels.Models.ElecMedicine.Views
Imports cspCalculateStructure
Imports cspModels.Models.ElecMedicine
Imports cspModels.Models.Splens
Imports cspModels
Imports cspDrawPrint.usrDrawPrint
Imports cspDrawPrint
Imports System.Net.Http
Imports cspModComSpread.modComSpread
Imports cspModCommon.modCommon
Imports cspModComRecord.modComRecord


Partial Public Class frmhEMRChimGu
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' Stays Nothing until Load runs, which is why FormClosed uses ?. before disposing it.
    ''' </summary>
    Private WithEvents yTimer As System.Windows.Forms.Timer

    Private ListGdData As New List(Of gdRecord)()

    ''' <summary>
    ''' Becomes True in Load only after the first ListLoad and the timer start.
    ''' </summary>
    Dim FormLoadChk As Boolean = False

    Public Sub callFormUnload()
        If LoadingHwnd Then
            ' WM_CLOSE is sent only when a loading window handle was stored, meaning a non-zero
            ' value.
            SendMessage(LoadingHwnd, WM_CLOSE, 0, 0)
        End If
    End Sub

    Private Sub frmhEMRChimGu_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Disposing the timer stops its ticks, so ListLoad and BEEPCHECK no longer run while the
        ' form is closing.
        yTimer?.Dispose()
        callFormUnload()
        ' A logout is written only when Load stored a positive id from LoginLogInsert.
        If CurrentUser.plogAuto > 0 Then LoginLogInsert_Out(CurrentUser.plogAuto) '// 2023.01.18

        MyBase.Dispose()
    End Sub


    Private Sub SetDefaultWeibgu()
        Dim weibgu = SettingUtils.ChimguDefaultWeibgu
        defaultWeibControl.CheckedIndex = weibgu

        ' The saved setting is compared with the string "1", and only that value switches to
        ' btnIb; any other value leaves both buttons as the designer set them.
        If weibgu = "1" Then
            btnIb.Checked = True
            btnWe.Checked = False
        End If
        SetVisibleControls()
    End Sub
    Private Sub SetVisibleControls()

        ltxtBsCode.Visible = True

        sprPState.Visible = True


        ' The first checked button wins, so btnWe takes priority if both are checked. If neither
        ' is checked, only the three controls made visible above change.
        Select Case True
            Case btnWe.Checked
                sTabOrder.Visible = False
                ' Loops over sheets 0 to 2, so sprList needs at least three sheets. For example,
                ' with btnWe checked, column 6 is shown and column 7 is hidden on each of them.
                For Sx As Integer = 0 To 2
                    sprList.Sheets(Sx).Columns(6).Visible = True
                    sprList.Sheets(Sx).Columns(7).Visible = False
                Next

                btnIb.Checked = False
                cmbBD.Visible = False

                stabiOrder.Visible = False
                sprPState.Visible = False
                ltxtBsCode.Visible = False

            Case btnIb.Checked
                sTabOrder.Visible = True

                For Sx As Integer = 0 To 2
                    sprList.Sheets(Sx).Columns(6).Visible = False
                    sprList.Sheets(Sx).Columns(7).Visible = True
                Next
                cmbBD.Visible = True
                stabiOrder.Visible = True
        End Select
    End Sub

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()
        LoadLayout(Me, LAYOUT_KEY)
        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        SetDefaultWeibgu()
        If Not WSREC.UseCommonForm Then
            sprPState.Sheets(0).Rows(1).Visible = False
        End If

        TableCreate(myCon, "", WSREC.DBDir, "hgd04")

        TableCreate(myCon, "", WSREC.DBDir, "bsbase")
        TableCreate(myCon, "", WSREC.DBDir, "me")
        TableCreate(myCon, "", WSREC.DBDir, "employee")

        sprList.ActiveSheetIndex = 0
        sprHOrder.ActiveSheetIndex = 0

        dtiYmd.Value = Now

        ' The clone copies sheet 0's layout into a second sheet, so this must run after
        ' InitializeComponent.
        Dim sNewHislineSheet = sprHOrder.Sheets(0).Clone
        sNewHislineSheet.SheetName = "과거처방"
        sprHOrder.Sheets.Add(sNewHislineSheet)


        chkInPrint.Checked = True
        InitializeWin32Printer()
        PageSlider1.SelectedPage = PageSliderPage1

        SpreadSetCursor(Me)
        Init()
        ' Or evaluates both flags, and each is compared case-insensitively through UCase.
        btnForm.Visible = UCase(WSREC.Setup153) = "Y" Or UCase(WSREC.Setup244) = "Y"

        JinComboset(cmbJin, Strings.Format(dtiYmd.Value, "yyyyMMdd"), True)
        WardComboset(cmbBD)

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

        Dim MyOption = New My.MySettings
        txtBatchCnt.Text = MyOption.Jusa_BatchCnt
        chkUsePrintYmd.Checked = MyOption.Jusa_UsePrintYmd
        ' Both handlers run on every ButtonClicked event, in the order they were added.
        AddHandler sprHOrder.ButtonClicked, AddressOf sNode_ButtonClickedEvent
        AddHandler sprHOrder.ButtonClicked, AddressOf SprSub_ButtonClicked
    End Sub

    Private Sub frmhEMRChimGu_Load(sender As Object, e As EventArgs) Handles Me.Load
        ChimGuTitle()
        ListLoad("")

        yTimer = New System.Windows.Forms.Timer(components) With {.Interval = 10000}
        yTimer.Start()

        Me.FormLoadChk = True

        Dim tptD As New FarPoint.Win.Spread.CellType.TextCellType
        tptD.ReadOnly = True
        With sprHOrder.ActiveSheet
            ' Columns from index 2 onward become read-only text, while the first two keep their
            ' own cell types.
            For i As Integer = 2 To .ColumnCount - 1
                .Columns(i).CellType = tptD
            Next
        End With

        btnViewer.Visible = WSREC.Setup153 = "Y"
        CurrentUser.plogAuto = LoginLogInsert(CurrentUser, "한방침구실")
    End Sub

    Private Sub btnListload_Click(sender As Object, e As EventArgs) Handles btnListload.Click
        ListLoad("")
    End Sub

    Private Sub yTimer_tick(sender As Object, e As EventArgs) Handles yTimer.Tick
        ListLoad("")
        BEEPCHECK()
    End Sub

    Public Sub BEEPCHECK()
        Dim CheckVal As Boolean = False
        Dim beepstr As String = Mid(cmbBeep.Text, 1, 1)

        ' This is the row count up to the last data row, so an empty sheet gives -1 + 1 = 0.
        Dim LastList As Integer = sprList.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1
        Select Case Trim(beepstr)
            Case "0"
                ' ActiveSheetIndex holds the previous tick's row count. Going from 4 rows to 5
                ' beeps and stores 5, while a drop in rows stores the lower count without beeping.
                If LastList > ActiveSheetIndex Then
                    CheckVal = True
                End If
                ActiveSheetIndex = sprList.ActiveSheet.GetLastNonEmptyRow(FarPoint.Win.Spread.NonEmptyItemFlag.Data) + 1

            Case "1", "2", "3", "4", "5"
                ' Beeps on every tick while at least N rows are listed. For example, choice "3"
                ' with 3 rows beeps each time.
                If Val(beepstr) <= LastList Then
                    CheckVal = True
                End If


            Case "7", "8", "9"
                CheckVal = entryListRead(beepstr, CurrentUser) ' GR 값을 참조해서 변화 유무 판단 수정: 2022.07.12

            ' The first item starts with a space, which Trim turns into "", so it lands here and
            ' never beeps.
            Case Else

        End Select
        If CheckVal Then Beep()
    End Sub

End Class
