Imports miteNo
Namespace Global.EmrDrugList
Partial Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtWeMent1 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX16 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbJGubun As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblInfoSusulColor As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents lblInfoToosukColor As Label
    Friend WithEvents lblinfoPojang As Label
    Friend WithEvents chkAfter As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents chk조제전후 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk_주사제일자표시 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtChartNum As cspControls.txtChartH
    Friend WithEvents chk입원기본설정 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents BtnPastMemo1 As BtnPastMemo
    Friend WithEvents cmbDPrintWeibgu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbPPrintWeibgu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbPrintWeibgu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ltxtBsCode As cspControls.LabeldTextBox
    Friend WithEvents EmrFormContextMenuStrip1 As cspControls.EMRFormContextMenuStrip
    Friend WithEvents chkOrderdayGroup As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkOrderGroup As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnPrtset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNext As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnHiraDur As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnViewer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bBtn지원실출력 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents popPrint As DevExpress.XtraBars.PopupMenu
    Friend WithEvents StackPanel2 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnForm As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOk As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNot As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnGae As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnJoje As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMsg As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOrder As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Splitter1 As Splitter
    Friend WithEvents navFrame As DevExpress.XtraBars.Navigation.NavigationFrame
End Class
End Namespace
