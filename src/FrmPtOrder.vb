' Sets up the patient order form: it declares the grids, patient-detail fields, date inputs and
' buttons, and prepares them when the form loads. The load handler sets a class-level flag, marks
' the three Spread grids through their Tag, passes the whole form to a shared Spread helper,
' selects the first tab page and then calls codeListLoad.
Imports ComPublic

Imports System.Data.SqlTypes

Imports DevComponents.Editors.DateTimeAdv
Imports cspRefInterface
Imports cspModels
Imports cspLogs
Imports cspHerbs
Imports cspChPrint
Imports cspControls
Imports cspDrawPrint
Imports cspModCommon
Imports cspModComSpread

Partial Public Class FrmPtOrder
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' These controls are declared WithEvents so that Handles clauses in this class can attach to
    ''' their events.
    ''' </summary>
    Friend WithEvents sprOrder As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprOrder_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents txtByungsil As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSex As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSuname As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtYuhyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpLymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmdSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPtPatientSchedule As DevComponents.DotNetBar.ButtonX
    Friend WithEvents mskSickDate As DevComponents.DotNetBar.Controls.MaskedTextBoxAdv
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel1 As Panel
    Friend WithEvents sprSeek As FarPoint.Win.Spread.FpSpread
    ''' <summary>
    ''' The sprSeek grid holds two sheet views, declared here and below.
    ''' </summary>
    Friend WithEvents sprSeek_코드조회 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprSeek_내용조회 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents Splitter2 As Splitter
    Friend WithEvents Panel2 As Panel
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter3 As Splitter
    Friend WithEvents Panel4 As Panel
    Friend WithEvents txtProgress As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents Panel3 As Panel
    Friend WithEvents chkShowAllCodes As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents tabOrder As DevExpress.XtraBars.Navigation.TabPane
    Friend WithEvents TabNavigationPage1 As DevExpress.XtraBars.Navigation.TabNavigationPage
    Friend WithEvents TabNavigationPage2 As DevExpress.XtraBars.Navigation.TabNavigationPage

    ''' <summary>
    ''' A Dim at class level is Private, and this Boolean stays False until the Load handler sets
    ''' it.
    ''' </summary>
    Dim PtOrderChk As Boolean

    ''' <summary>
    ''' Runs once when the form loads and fixes the setup order: flag, grid tags, cursor helper,
    ''' tab, code list.
    ''' </summary>
    Private Sub FrmPtOrder_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        PtOrderChk = True

        ' The tags are set before SpreadSetCursor receives the form, so anything that call reads
        ' from these grids' Tag already holds "-f".
        sprList.Tag = "-f"
        sprOrder.Tag = "-f"
        sprSeek.Tag = "-f"

        Call modComSpread.SpreadSetCursor(Me)

        ' The first tab page is selected before codeListLoad runs, so the form opens on that page.
        tabOrder.SelectedPageIndex = 0

        ' Runs last, after every earlier setup step on this form is done.
        codeListLoad()

    End Sub
End Class
