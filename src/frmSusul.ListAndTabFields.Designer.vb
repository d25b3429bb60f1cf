Partial Class frmSusul
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents opt_S_We As System.Windows.Forms.RadioButton
    Friend WithEvents opt_S_Ib As System.Windows.Forms.RadioButton
    Friend WithEvents tabList As DevComponents.DotNetBar.TabStrip
    Friend WithEvents tabiList_All As DevComponents.DotNetBar.TabItem
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tabiList_Yeyak As DevComponents.DotNetBar.TabItem
    Friend WithEvents tabiList_Susul As DevComponents.DotNetBar.TabItem
    Friend WithEvents tabiList_Heal As DevComponents.DotNetBar.TabItem
    Friend WithEvents tabiList_Complete As DevComponents.DotNetBar.TabItem
    Friend WithEvents gbNs As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tabInfo2 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabiInfo_Gumsa As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabiInfo_Toyak As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabiInfo_Xray As DevComponents.DotNetBar.TabItem
    Friend WithEvents tabInfo1 As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabiInfo_Kicho As DevComponents.DotNetBar.TabItem
    Friend WithEvents pnlVital As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabiInfo_Vital As DevComponents.DotNetBar.TabItem
    Friend WithEvents pnlIOSheet As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabiInfo_IOSheet As DevComponents.DotNetBar.TabItem
    Friend WithEvents gbProgress As System.Windows.Forms.GroupBox
    Friend WithEvents pnlNurseRecord_We As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabiInfo_NsWe As DevComponents.DotNetBar.TabItem
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtiTime_Prog As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents btnCancel_Prog As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDelete_Prog As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave_Prog As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txt_M_Memo As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents LabelX19 As DevComponents.DotNetBar.LabelX
    Friend WithEvents opt_M_1 As System.Windows.Forms.RadioButton
    Friend WithEvents opt_M_0 As System.Windows.Forms.RadioButton
    Friend WithEvents cmb_M_Anesth As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmb_M_Doctor As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lbM_Anesth As CustomLabel
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlNurseRecord_Ib As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabiInfo_NsIb As DevComponents.DotNetBar.TabItem

    Public WithEvents sprKichoGumsa As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprKichoGumsa_기초검사 As FarPoint.Win.Spread.SheetView

    Friend WithEvents sprGumsa As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprGumsa_검사기록 As FarPoint.Win.Spread.SheetView

    Friend WithEvents sprToyak As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SheetView2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprXray As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprXray_Xray As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprProg As FarPoint.Win.Spread.FpSpread
End Class
