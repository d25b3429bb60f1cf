Imports ComPublic.Constant
Imports cspModels
Imports cspModels.DAC
Imports System.ServiceModel.Description
Imports ComPublic
Imports System.Threading
Imports Newtonsoft.Json
Imports System.Net.Http
Imports System.Net.Http.Headers
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports cspRefInterface.clsAppearanceHelper
Imports cspRefInterface.frmPSort
Imports cspModels.Extensions
Imports cspModels.DAC.GO_ER
Imports ComPublic.Secure
#Disable Warning IDE1006 ' 명명 스타일

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmhEMRChimGu
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares the form's controls and a few state fields, in a class that inherits DotNetBar's
    ''' OfficeForm and carries the designer-generated attribute. Every control field is declared
    ''' WithEvents, so a handler bound with a Handles clause follows whatever instance the field
    ''' currently holds, and assigning a new control moves those handlers to it. Friend visibility
    ''' lets other code in the same assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label24 As Label
    Friend WithEvents Label20 As Label
    ''' <summary>
    ''' The menu and each of its items are separate WithEvents fields, so a click can be handled per
    ''' item through that item's own field.
    ''' </summary>
    Friend WithEvents ctmsOrder As ContextMenuStrip
    Friend WithEvents 취소 As ToolStripMenuItem
    Friend WithEvents tssMedi2 As ToolStripSeparator
    Friend WithEvents 의약품정보조회 As ToolStripMenuItem
    Friend WithEvents FlyoutMemo As DevComponents.DotNetBar.Controls.Flyout
    Friend WithEvents FlyoutSetting As DevComponents.DotNetBar.Controls.Flyout
    ''' <summary>
    ''' Each FpSpread here has its own SheetView field, and both are WithEvents, so handlers for the
    ''' spread and for its sheet can be bound separately.
    ''' </summary>
    Friend WithEvents sprHOrder As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprHOrder_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprOrder As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprOrder_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprPState As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprPState_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnViewer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnPastMemo1 As BtnPastMemo
    Friend WithEvents ltxtBsCode As cspControls.LabeldTextBox
    Friend WithEvents EmrFormContextMenuStrip1 As cspControls.EMRFormContextMenuStrip
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents defaultWeibControl As User환자리스트_입원외래설정
    Friend WithEvents txtHpTel As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면초기화 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel5 As Panel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel

    ''' <summary>
    ''' Declared with Dim at class level, so it is Private to this class and holds Nothing until
    ''' assigned.
    ''' </summary>
    Dim chStr As String
    ''' <summary>
    ''' Public, unlike the other fields here, so code outside the assembly can read or set it; as an
    ''' Integer it is 0 until assigned.
    ''' </summary>
    Public LoadingHwnd As Integer

    ''' <summary>
    ''' Holds 0 until assigned; Friend keeps it within the same assembly.
    ''' </summary>
    Friend LogAuto As Integer
    Friend GdData As GdStruct
    Friend CurrentUser As cspVarSetup.clsVarSetup.userRecord

    ''' <summary>
    ''' Being a Const, the value is fixed at compile time and copied into each use, so a change
    ''' takes effect only after rebuilding every project that reads it.
    ''' </summary>
    Private Const LAYOUT_KEY As String = "frmhEMRChimGuLayoutKey20240702"
    ''' <summary>
    ''' Starts at 0 until assigned, so anything that reads it before then gets the first sheet.
    ''' </summary>
    Private ActiveSheetIndex As Integer


#Enable Warning IDE1006 ' 명명 스타일


End Class
