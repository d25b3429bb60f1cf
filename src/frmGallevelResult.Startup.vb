' Drives the startup and filter handling of the result form, which shows per-patient results on
' four tabs and in a spread control with two sheets. The constructor restores layout and settings
' and clears the first sheet, and Load runs Environment_Setting before setting _isLoaded, which
' gates later handlers. Choosing a lab fills the lab-kind checked combo from the kgs table. The
' history checkbox and the date combo both re-query by tab index: tabs 0–2 pass category codes
' "03", "05" and "09" to GallevelResult, and tab 3 calls bloodList. The list/day option switches
' the spread sheet and lab filters, then searches.
Imports CefSharp

Imports cspControls
Imports cspCalculateStructure
Imports cspModels
Imports cspModels.Cs2002
Imports cspRefInterface

Imports ComPublic

Imports cspModCommon
Imports cspModCommon.IO
Imports cspModCommon.LINQ
Imports cspModComRecord
Imports cspModComSpread
Imports cspModComSpread.modComSpread

Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports cspModCommon.modCommon
Imports DevExpressLib.CheckedComboBoxEditL.Extensions

Imports System.ComponentModel
Imports Newtonsoft.Json
Imports GrapeCity.Win.Spread.InputMan.CellType
Imports FarPoint.Win.Spread.CellType

Partial Public Class frmGallevelResult
    Inherits DevComponents.DotNetBar.OfficeForm

    Public WithEvents txt_Byungsil As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txt_Jumin As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txt_SuName As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txt_Chart As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents txt_age As DevComponents.DotNetBar.Controls.TextBoxX
    Public WithEvents Tab_Main As DevComponents.DotNetBar.SuperTabControl
    Public WithEvents com_Ymd As DevComponents.DotNetBar.Controls.ComboBoxEx
    Public WithEvents dt_STymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Public WithEvents TabItem_Gaumsa As DevComponents.DotNetBar.SuperTabItem
    Public WithEvents TabItem_Bangsa As DevComponents.DotNetBar.SuperTabItem
    Public WithEvents TabItem_Pandok As DevComponents.DotNetBar.SuperTabItem
    Public WithEvents TabItem_Blood As DevComponents.DotNetBar.SuperTabItem

    ''' <summary>
    ''' Built only on first access to Value and reused after that, so every cell that uses it shares
    ''' one multiline text cell type.
    ''' </summary>
    Private _gcTextLazy As New Lazy(Of GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType)(
        Function()
            Return New GrapeCity.Win.Spread.InputMan.CellType.GcTextBoxCellType() With {.Multiline = True}
        End Function)

    ''' <summary>
    ''' Stays False until Environment_Setting in Load has returned, so handlers that check it ignore
    ''' control changes made during construction and setup.
    ''' </summary>
    Private _isLoaded As Boolean = False

    Public DoctorTrue As Boolean = False

    Public cSetup128 As String = ""

    Private _cmbLabKindList As New List(Of String)

    Private _progressNoteSubject As IProgressNoteSubject _
        = CType(Bootstrapper.Services.GetService(GetType(IProgressNoteSubject)), IProgressNoteSubject)

    Private ReadOnly Property frmChamgo As frmConsultation
        Get
            Return Public_Main.frmChamgo
        End Get
    End Property

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.
        Call LoadLayout(Me, LAYOUT_KEY)

        mySettingLoad()

        Call SpreadSetCursor(Me)

        ' Sheet 0 starts with no rows, so no results show before the first query.
        spr_GamsaResult.Sheets(0).RowCount = 0

    End Sub

    Private Sub frmGallevelResult_Load(sender As Object, e As EventArgs) Handles Me.Load

        Environment_Setting()
        _isLoaded = True

    End Sub

    Private Sub cmbLabs_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles com_Labs.SelectionChangeCommitted

        Dim SQL As String
        Dim AR As List(Of Kgs)

        SQL = ""
        ' The kind combo and its backing list are emptied on every commit, so choosing "00" leaves
        ' them empty.
        cmbLabKind.Properties.Items.Clear()
        _cmbLabKindList = New List(Of String)()
        If com_Labs.SelectedValue <> "00" Then
            ' Each item key joins code and subcode with a comma, so code A with subcode 1 gives
            ' "A,1"; rows are ordered by code, then by gs_dup.
            SQL = "SELECT  CONCAT(gs_code, "","",gs_subcode) as gs_code, gs_submyung FROM kgs 
      WHERE gs_labs = @gs_labs 
      ORDER BY gs_code ASC, gs_dup ASC "

            AR = DpQuery(Of Kgs)(myCon, SQL, New With {.gs_labs = Convert.ToString(com_Labs.SelectedValue)}, "cs2002").ToList()
            AR?.ForEach(Sub(kgs) cmbLabKind.AddItem(kgs.Code, kgs.Submyung))
            ' Item count plus one, capped at 20 and at least 1: 5 items give 6 rows, 30 give 20,
            ' none give 1.
            cmbLabKind.Properties.DropDownRows = Math.Max(Math.Min(20, cmbLabKind.Properties.Items.Count + 1), 1)

            com_Labs.DropDownHeight = 200
        End If

    End Sub

    Private Sub chk_His_CheckedChanged(sender As Object, e As EventArgs) Handles chk_His.CheckedChanged

        Dim wYmd As String
        wYmd = Format(dt_STymd.Value, "yyyyMMdd")

        ' Tab 1 is the only branch that leaves btn_PanDokSend's visibility unchanged.
        Select Case Tab_Main.SelectedTabIndex

            Case 0
                btn_PanDokSend.Visible = False
                GallevelResult(wYmd, "03", False)

            Case 1
                GallevelResult(wYmd, "05", False)

            Case 2
                btn_PanDokSend.Visible = False
                GallevelResult(wYmd, "09", False)

            Case 3
                btn_PanDokSend.Visible = False
                bloodList(wYmd, True)

        End Select

    End Sub

    Private Sub com_Ymd_SelectedIndexChanged(sender As Object, e As EventArgs) Handles com_Ymd.SelectedIndexChanged

        ' Prevents a query while the combo is filled during startup.
        If _isLoaded = False Then Exit Sub

        Dim wYmd As String
        ' The first ten characters, in yyyy-MM-dd form, lose their hyphens and become an
        ' eight-digit yyyyMMdd string for the queries.
        wYmd = Replace(Strings.Left(com_Ymd.Text, 10), "-", "")

        Select Case Tab_Main.SelectedTabIndex

            Case 0
                btn_PanDokSend.Visible = False
                GallevelResult(wYmd, "03", False)

            Case 1
                GallevelResult(wYmd, "05", False)

            Case 2
                btn_PanDokSend.Visible = False
                GallevelResult(wYmd, "09", False)

            Case 3
                btn_PanDokSend.Visible = False
                bloodList(wYmd, True)

        End Select

        ' Val of the eight digits under the mask "0000-00-00" puts hyphens back after the fourth
        ' and sixth digits, and any text past the first ten characters is dropped.
        com_Ymd.Text = Format(Val(wYmd), "0000-00-00")

    End Sub

    Private Sub opt_List_CheckValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles opt_List.CheckValueChanged, opt_Day.CheckValueChanged
        ' Late-bound check on sender; a change before load or from a control without focus skips
        ' the search below.
        Dim nowFocus As Boolean = Not _isLoaded OrElse Not sender.Focused

        ' Sheet 0 is the list view with lab filters disabled; sheet 1 enables them, and the Else
        ' branch leaves Visible as it was.
        If opt_List.Checked = True Then
            spr_GamsaResult.Visible = True
            spr_GamsaResult.ActiveSheetIndex = 0
            com_Labs.Enabled = False
            cmbLabKind.Enabled = False
        Else
            spr_GamsaResult.ActiveSheetIndex = 1
            com_Labs.Enabled = True
            cmbLabKind.Enabled = True
        End If

        If nowFocus Then Return
        mSearch()
    End Sub

End Class
