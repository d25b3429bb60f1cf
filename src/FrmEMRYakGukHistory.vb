Imports cspCalculateStructure.modStruct
Imports cspChPrint
Imports cspControls
Imports cspDrawPrint
Imports cspDrawPrint.clsChart
Imports cspModels
Imports cspModCommon
Imports cspRefInterface
Imports cspVarSetup.modGlobalVariable
Imports ConvenientLib
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports FarPoint.Win
Imports FarPoint.Win.Spread.CellType
Imports GrapeCity.Win.PluginInputMan
Imports Newtonsoft.Json
Imports System.Net.Http

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEMRYakGukHistory
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally ensures the base OfficeForm disposal always runs, even if releasing the
        ' designer components throws. Otherwise the form's own window resources would stay held.
        Try
            ' Components are released only when disposing is True, because on the finalizer path
            ' other managed objects may already be finalized. components stays Nothing when the
            ' designer created no container-owned components, which is why it is checked first.
            If disposing AndAlso components IsNot Nothing Then
                ' Only components registered with this container are released here; the form's
                ' child controls are released by the base class when it disposes its control
                ' collection.
                components.Dispose()
            End If
        Finally
            ' Base disposal runs last, after the form's own components have been released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses anywhere in the partial class bind to these fields;
    ''' assigning a new control to a field moves those handlers from the old control to the new one,
    ''' and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents chkOnlyDrug As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkJojeList As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents EndDatePicker As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtiSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents chkDCsearch As DevComponents.DotNetBar.Controls.CheckBoxX
    ''' <summary>
    ''' Context menu for the cancel, return, discard, record delete, reprint, stock send and row
    ''' selection items.
    ''' </summary>
    Friend WithEvents ctmsCancel As System.Windows.Forms.ContextMenuStrip
    ''' <summary>
    ''' Each menu item is its own WithEvents field, so each one can have a separate Click handler
    ''' bound with a Handles clause rather than one shared handler that inspects the sender.
    ''' </summary>
    Friend WithEvents 취소 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 취소반품 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 취소폐기 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 반품 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 폐기 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 기록삭제 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents optJojeSearch As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optBDSearch As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optChartSearch As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx12 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents grp기타설명 As System.Windows.Forms.GroupBox
    Friend WithEvents grp재고Order As System.Windows.Forms.GroupBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grp재고 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lb기타 As DevComponents.DotNetBar.LabelX
    Friend WithEvents 재출력 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 재고전송 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 재고전송Sep As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GmComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtiJoje As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents pnlJoje As System.Windows.Forms.Panel
    ''' <summary>
    ''' The spread grid owns three sheet views: sprJoje_1, sprJoje_Sheet1 and sprJoje_Sheet2.
    ''' </summary>
    Friend WithEvents sprJoje As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprJoje_1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents chkFlat As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lblInfo As DevComponents.DotNetBar.LabelX
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 줄선택 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 줄선택취소 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents opt약품별 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkJejoymd As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk관리대장 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents sprJoje_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlSetting As System.Windows.Forms.Panel
    Friend WithEvents TxtChartH1 As cspControls.txtChartH
    ''' <summary>
    ''' WinForms keeps RadioButtons that share a parent container mutually exclusive, so checking
    ''' one clears the other without extra code; this holds only while both stay in the same
    ''' container.
    ''' </summary>
    Friend WithEvents opt진료일기준 As System.Windows.Forms.RadioButton
    Friend WithEvents opt조제일기준 As System.Windows.Forms.RadioButton
    Friend WithEvents chk향정 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtYsCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btn초기재고등록 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cmb약수가Hy As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chk마약 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btn구입내역 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents chk주사 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbJinchal As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents chk일반 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents sprJoje_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents chk재고현황 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk증감량포함조회 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PBar As DevComponents.DotNetBar.Controls.ProgressBarX
    ''' <summary>
    ''' This layout panel comes from the DevExpress library, while most other controls here come
    ''' from DevComponents DotNetBar, so its properties and events follow the DevExpress API.
    ''' </summary>
    Friend WithEvents spnlBottom As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents grp관리대장 As System.Windows.Forms.GroupBox
    Friend WithEvents lb감량 As System.Windows.Forms.Label
    Friend WithEvents lb폐기 As System.Windows.Forms.Label
    Friend WithEvents lb반품 As System.Windows.Forms.Label
    Friend WithEvents lb증량 As System.Windows.Forms.Label

    ''' <summary>
    ''' Without WithEvents, events raised by this DrugListForm cannot be bound with Handles clauses
    ''' and must be attached with AddHandler; the field stays Nothing until code assigns an
    ''' instance, so callers must check it before use.
    ''' </summary>
    Friend YakgukForm As DrugListForm

    ''' <summary>
    ''' A class-level Dim is Private and visible to every part of this partial class; as a Boolean
    ''' it starts False and keeps that value until code sets it.
    ''' </summary>
    Dim isProcessing As Boolean

    ''' <summary>
    ''' Private to the form and shared across the partial class; until assigned it starts as Nothing
    ''' if SelectInfo is a class, or as a default-filled value if it is a structure.
    ''' </summary>
    Dim _selectInfo As SelectInfo
    ''' <summary>
    ''' A CancellationTokenSource hands out tokens through its Token property and marks them
    ''' canceled when Cancel is called; a source cannot be reset after that, so each operation that
    ''' should be cancelable on its own needs a new source. The field starts as Nothing, so a source
    ''' must be created before Token or Cancel is used.
    ''' </summary>
    Dim cts As Threading.CancellationTokenSource
End Class
