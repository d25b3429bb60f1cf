Imports miteNo
Imports System.ComponentModel
Imports cspCalculateStructure
Imports cspControls
Imports EmrDrugList.eGallevel
Imports cspModCommon
Imports cspModComRecord.modComRecord
Imports cspModComSpread.modComSpread
Imports cspVarSetup.ModuleClass
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports DevComponents.DotNetBar.Controls
Imports cspChPrint.ModReturnValue
Imports ConvenientLib.ConvenientModule

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmEMRTooSeok
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents PanelEx9 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtNai As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblJumin As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbYuhyung As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtChartNum As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSuname As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSex As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtJuso As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTel As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbJinchal As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents sprCal As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprCal_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents cmbBeep As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbGubun As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents DateInput As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents PanelEx7 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtTki As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtJujung As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents pnlMemo As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtMemo As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtDayJung As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_대기 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprList_완료 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelEx10 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnIb As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnWe As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprOrder As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprOrder_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents cmbBD As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem13 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem14 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem15 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem16 As DevComponents.Editors.ComboItem
    Friend WithEvents FlyouMemo As DevComponents.DotNetBar.Controls.Flyout
    Friend WithEvents btnTsYk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnLabbase As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnNext As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSetting As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlLeft As System.Windows.Forms.Panel
    Friend WithEvents btnOrder As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnMsg As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnGallevelList As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnGae As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnNot As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnOk As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnForm As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtIbMonhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtWeMonhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtIbDayhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtWeDayhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX38 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX39 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprSk As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSk_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtWardMemo As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents sprPState As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprPState_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnViewer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnOrderSend As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlOrderSend As System.Windows.Forms.Panel
    Friend WithEvents UserPickupActing1 As cspControls.UserPickupActing
    Friend WithEvents UserOrderSend1 As userOrderSend
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlBody As System.Windows.Forms.Panel
    Friend WithEvents tlpnlTop As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Splitter4 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Splitter5 As System.Windows.Forms.Splitter
    Friend WithEvents tlpnlMemo As TableLayoutPanel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents pnlBodyBottom As System.Windows.Forms.Panel
    Friend WithEvents Splitter7 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter6 As System.Windows.Forms.Splitter
    Friend WithEvents BtnPastMemo1 As BtnPastMemo
    Friend WithEvents ltxtBsCode As cspControls.LabeldTextBox
    Friend WithEvents EmrFormContextMenuStrip1 As cspControls.EMRFormContextMenuStrip
    Friend WithEvents flyPnlSetting As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl1 As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents defaultWeibControl As User환자리스트_입원외래설정
    Friend WithEvents txtHpTel As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면초기화 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents sprList_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents mtxtT1 As MaskedTextBox
    Friend WithEvents lbTime As DevComponents.DotNetBar.LabelX

    Private _isLoaded As Boolean
    Private ListGdData As List(Of gdRecord)
    Public LoadingHwnd As Integer
    Friend LogAuto As Integer

    Private Const LAYOUT_KEY = "FrmEMRTooSeokLayoutKey20240702"

    Private __saveindex As Integer
    Private _isToosuk As Boolean
    Private __toosukPickupActing As CustomPickupActing
End Class
