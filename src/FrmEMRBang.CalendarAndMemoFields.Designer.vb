Partial Class FrmEMRBang
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx

    Friend WithEvents cmbBeep As DevComponents.DotNetBar.Controls.ComboBoxEx

    Friend WithEvents cmbGubun As DevComponents.DotNetBar.Controls.ComboBoxEx

    Friend WithEvents dtpTDBDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents sprCal As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprCal_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LabelX29 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx7 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtTki As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtJujung As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents pnlMemo As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtMemo As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtDayJung As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents SlidePanel1 As DevComponents.DotNetBar.Controls.SlidePanel
    Friend WithEvents iPnlMenu As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents btnGumsaJo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMGumsaJo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDemon As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMessage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnBangCount As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnListPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents FlyoutMemo As DevComponents.DotNetBar.Controls.Flyout
    Friend WithEvents PanelEx9 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtIbMonhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtWeMonhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtIbDayhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtWeDayhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX38 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX39 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprSk As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSk_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelEx10 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtWardMemo As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents sprPState As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprPState_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnSetting As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlSetting As Panel
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents optAll As RadioButton
    Friend WithEvents optWe As RadioButton
    Friend WithEvents optIb As RadioButton
    Friend WithEvents FlyoutSetting As DevComponents.DotNetBar.Controls.Flyout
    Friend WithEvents btnViewer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PatientList1 As PatientList
    Friend WithEvents BtnPastMemo1 As BtnPastMemo
    Friend WithEvents ltxtBsCode As cspControls.LabeldTextBox
    Friend WithEvents EmrFormContextMenuStrip1 As cspControls.EMRFormContextMenuStrip
    Friend WithEvents txtChartNum As cspControls.txtChartH
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents txtHpTel As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmdMeditong As DevComponents.DotNetBar.ButtonX
End Class
