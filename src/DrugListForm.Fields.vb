Imports System.Net.Http
Imports System.Threading
Imports cspCalculateStructure
Imports cspCalculateStructure.clsYakCalcHelper.Enums
Imports cspChPrint.SbChartPrint
Imports cspChPrint.SbChartPrint.ReportObjects
Imports cspChPrint.SbChartPrint.Reports
Imports cspControls
Imports cspControls.modCSPControls.Const_ParentForm_Name
Imports cspControls.modCSPControls.Enums
Imports cspDrawPrint
Imports cspModCommon
Imports cspModCommon.CommonModels
Imports cspModCommon.CommonModels.Enums
Imports cspModCommon.Enums
Imports cspModCommon.modCommon
Imports cspModComRecord
Imports cspModComRecord.modComRecord
Imports cspModels
Imports cspModels.FollowupModels
Imports cspModels.JoinModels
Imports cspRefInterface.YakukPrintForm
Imports cspRefInterface.YakukService
Imports cspVarSetup.modLogin
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevExpress.Data.Extensions
Imports DevExpress.Data.Helpers
Imports Lazyproject.clsDefine
Imports Lazyproject.modCaller
Imports System.Collections.Concurrent
Imports Newtonsoft.Json.Linq
Imports miteNo.clsYakukNewDrugIdInfo
Imports miteNo.User환자리스트_입원외래설정

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm
    Implements IYakukConditions

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares the form's designer-created controls and a few form-level fields. Because the
    ''' controls are WithEvents, the Handles clauses in the form's other partial files attach to
    ''' them directly. The IYakukConditions properties read search conditions straight from several
    ''' of them, such as cmbJin, cmbJGubun, chkInj and chkOrderdayGroup. The settings handlers write
    ''' other controls' values back to stored settings.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PanelEx12 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ControlContainerItem1 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents FlyoutSetting As DevComponents.DotNetBar.Controls.Flyout
    Friend WithEvents ctmsOrder As ContextMenuStrip
    Friend WithEvents 취소 As ToolStripMenuItem
    Friend WithEvents 취소반품 As ToolStripMenuItem
    Friend WithEvents 취소폐기 As ToolStripMenuItem
    Friend WithEvents 반품 As ToolStripMenuItem
    Friend WithEvents 폐기 As ToolStripMenuItem
    Friend WithEvents 기록삭제 As ToolStripMenuItem
    Friend WithEvents 의약품정보조회 As ToolStripMenuItem
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents tssMedi2 As ToolStripSeparator
    Friend WithEvents cmdLogin As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cmdLogout As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents sprList_대기 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprList_완료 As FarPoint.Win.Spread.SheetView
    ''' <summary>
    ''' ListControl_Visible selects this tab before hiding the order tab in creation-date mode, so a
    ''' hidden tab never stays selected.
    ''' </summary>
    Friend WithEvents stabiAll As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stabiAdd As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents pnlYakGubun As DevComponents.DotNetBar.PanelEx
    ''' <summary>
    ''' Its check state feeds the HCode condition: checked gives "04", indeterminate gives "03" and
    ''' unchecked gives Nothing. "03" can only occur if the box allows the indeterminate state.
    ''' </summary>
    Friend WithEvents chkInj As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelEx10 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnListload As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' Its SelectedValue is passed unchanged, through CStr, as the Jinchal search condition.
    ''' </summary>
    Friend WithEvents cmbJin As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem17 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem18 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem19 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem20 As DevComponents.Editors.ComboItem
    Friend WithEvents btnIb As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' This is the first of four slots that btnBatchCntSave_Click saves in fixed order into
    ''' YakGuk_WeMents. An empty box still keeps its slot.
    ''' </summary>
    Friend WithEvents txtWeMent1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' JGubunValue reads this combo's selected value through csCombo.SelectedValue.
    ''' </summary>
    Friend WithEvents cmbJGubun As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblInfoSusulColor As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents lblInfoToosukColor As System.Windows.Forms.Label
    Friend WithEvents lblinfoPojang As System.Windows.Forms.Label
    ''' <summary>
    ''' A change is written to the JW base list as y_조제전후 only when FormLoadChk is True, so filling
    ''' the box from stored settings during load does not save it back.
    ''' </summary>
    Friend WithEvents chk조제전후 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk_주사제일자표시 As DevComponents.DotNetBar.Controls.CheckBoxX
    ''' <summary>
    ''' Its state is stored as Yakguk_입원기본설정 when btnBatchCntSave_Click saves the settings.
    ''' </summary>
    Friend WithEvents chk입원기본설정 As DevComponents.DotNetBar.Controls.CheckBoxX
    ''' <summary>
    ''' btnForm_Click shows this menu with the saup, chart, date, ward, type and room of the first
    ''' record in ListGdData.
    ''' </summary>
    Friend WithEvents EmrFormContextMenuStrip1 As cspControls.EMRFormContextMenuStrip
    ''' <summary>
    ''' The OrderdayGroup condition reads this box. The stored setting 약국_OrderDayGroup, however, is
    ''' written from chkOrderGroup, not from this box.
    ''' </summary>
    Friend WithEvents chkOrderdayGroup As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOrderGroup As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnPrtset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents btnHiraDur As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnViewer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' Opens FrmGallevelPrint with Gubun "01". The saup, ward, chart and date of the first listed
    ''' patient are added only when ListGdData is not empty.
    ''' </summary>
    Friend WithEvents bBtn지원실출력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents StackPanel2 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnForm As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNot As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGae As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnJoje As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Both this button and btnOrder load cspBojo.dll through DllReflection and call clsBojo,
    ''' passing the current user.
    ''' </summary>
    Friend WithEvents btnMsg As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOrder As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents navFrame As DevExpress.XtraBars.Navigation.NavigationFrame

    ''' <summary>
    ''' Settings key under which btnBatchCntSave_Click stores seDayTerm.Value through
    ''' SettingsBase(Of Integer), after the MySettings values have been saved.
    ''' </summary>
    Private Const THREE_MONTHS_TO_DAYS_KEY = "약국_3개월기간변경"
    Public LoadingHwnd As Integer
    Friend LogAuto As Integer

    Private CustomLineCnt As Integer

    Private AdtCode As Integer

End Class
