' Sets up the surgery reservation form and its link to the operation controller. The constructor
' prepares the surgery tables and the grid cursor, registers the form through IOp, hooks the
' patient grid's double-click and applies the saved control layout. FirstSetting fills the combos,
' clears the inputs, reloads the list and loads the given chart for the date in dtpSymd. The
' layout buttons write or clear SizeControl_SusulYeyak in the user settings, and the constructor
' only reads that value when the form is built again.
Imports cspModels
Partial Public Class frmSusulYeyak
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements Op.Controller.IOp

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

        modSusul.SusulTableCreate()
        cspModComSpread.modComSpread.SpreadSetCursor(Me)

        ' Registers this form, as an IOp, with the controller's secondary instance.
        Op.Controller.OpController.SecondaryInstance.SetLisener(Me)
        AddHandler Me.UserSelect1.SpreadGrid.CellDoubleClick, New FarPoint.Win.Spread.CellClickEventHandler(AddressOf BaseSpread_CellDoubleClick)
        Dim setting As My.MySettings = New My.MySettings()
        ' The layout is applied once, at construction, so any later save or reset only shows when
        ' the form is created again.
        cspModCommon.modCommon.ControlsSize_Load(Me, setting.SizeControl_SusulYeyak)
    End Sub

    Friend Property mUsrR As cspVarSetup.clsVarSetup.userRecord Implements Op.Controller.IOp.mUsrR
        Get
            Return _userRecord
        End Get
        Set(value As cspVarSetup.clsVarSetup.userRecord)
            _userRecord = value
        End Set
    End Property
    Friend EMRSIGN As Integer = 0
    Friend EMRSignFile As String = ""

    Private Sub btnScreenSave_Click(sender As Object, e As EventArgs) Handles btnScreenSave.Click
        Dim setting As My.MySettings = New My.MySettings()
        ' Copies the current control sizes into the settings value before Save persists it.
        cspModCommon.modCommon.ControlsSize_MakeCollection(Me, setting.SizeControl_SusulYeyak)
        setting.Save()

        cspModCommon.modCommon.Msg("화면을 저장하였습니다. 재접속 시 적용됩니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    Private Sub btnScreenReset_Click(sender As Object, e As EventArgs) Handles btnScreenReset.Click
        Dim setting As My.MySettings = New My.MySettings()
        setting.SizeControl_SusulYeyak = Nothing
        setting.Save()

        cspModCommon.modCommon.Msg("화면을 초기화하였습니다. 재접속 시 적용됩니다.", MessageBoxButtons.OK, 1, "")
    End Sub

    Private Sub frmSusulYeyak_Load(sender As Object, e As EventArgs) Handles Me.Load
        cspModCommon.modCommon.BasePath = Application.StartupPath

        FormLoadChk = True
    End Sub

    Private Sub LoadChart(chart As String)
        ' Uses the date picked in dtpSymd, formatted as eight digits, yyyyMMdd.
        LoadChart(chart, Format(dtpSymd.Value, "yyyyMMdd"))
    End Sub
    Private Sub LoadChart(chart As String, ymd As String)
        ' An empty chart loads nothing. Otherwise the intake details load before the reservations
        ' for the same chart and date.
        If chart <> "" Then
            '접수내역 from emr차트접수내역
            Me.InjukLoad(chart, ymd)

            YeyakRead(chart, ymd, 0)
        End If
    End Sub
    Friend Sub FirstSetting(Chart As String)
        Comboset()
        GubunComboSet()

        ' Clearing comes before loading the chart, so the new chart's data isn't wiped by the
        ' clear.
        ALLClear()
        ListLoad_S()
        LoadChart(Chart)
    End Sub
    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        ALLClear()
        ListLoad_S()
    End Sub
    ''' <summary>
    ''' Passing NotList as True keeps the list grid and clears only the intake and surgery inputs.
    ''' </summary>
    Private Sub ALLClear(Optional NotList As Boolean = False)
        InjukClear()
        SusulClear()
        If NotList = False Then ListClear()
    End Sub
    ''' <summary>
    ''' True switches to edit mode, with a green title and a save button reading 수정. False restores
    ''' reservation mode and 예약.
    ''' </summary>
    Private Sub ChangedControl(ok As Boolean)
        If ok = True Then
            lblTitle.Text = "수 술 예 약 ( 수 정 중 )"
            lblTitle.ForeColor = Color.Green
            btnSave.Text = "수정"
        Else
            lblTitle.Text = "수 술 예 약"
            lblTitle.ForeColor = Color.Black
            btnSave.Text = "예약"
        End If
    End Sub

    Private FormLoadChk As Boolean = False
    Public ReadOnly Property OpAuto As Long Implements Op.Controller.IOp.OpAuto
        Get
            Return _injukRecord.opAuto
        End Get
    End Property
End Class
