Partial Class frmSusul
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents sprProg_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnHotKeyAdd As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbFontStyle As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ItemPanel1 As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents btnBold As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnItalic As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnUnderline As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnStrike As DevComponents.DotNetBar.ButtonItem
    Private WithEvents btnTextColor As DevComponents.DotNetBar.ColorPickerDropDown
    Friend WithEvents iiFontSize As DevComponents.Editors.IntegerInput
    Public WithEvents txtProgress As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents lblSelected As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtiYmd_Prog As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtName_Prog As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btnHotKey As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX27 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents pnlBar As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnSusulYeyak As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnForm As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnFormShortcuts As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlShortCuts As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents sprList_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnScreenSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnScreenReset As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents sprProg_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprProg_Sheet3 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnEMRViewer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX28 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents opt수술 As System.Windows.Forms.RadioButton
    Friend WithEvents opt처치 As System.Windows.Forms.RadioButton
    Friend WithEvents btn진료실바로가기 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents tabiList_Tomorrow As DevComponents.DotNetBar.TabItem
    Friend WithEvents btnHyPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents optGanhoProgress As miteNo.RadioCheck
    Friend WithEvents optSusulProgress As miteNo.RadioCheck
    Friend WithEvents btnOrder As DevComponents.DotNetBar.ButtonX
    Friend WithEvents UserOrderSend1 As userOrderSend
    Friend WithEvents UserPickupActing1 As cspControls.UserPickupActing
    Friend WithEvents gpnlPA As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents btnForms As DevComponents.DotNetBar.ButtonX
    Friend WithEvents EmrFormContextMenuStrip1 As cspControls.EMRFormContextMenuStrip
    Friend WithEvents txtSusul As Op.Control.SusulmyungControl
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents txtCirc As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtScrub As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtAsst2 As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtAsst1 As DevComponents.DotNetBar.Controls.TextBoxX

End Class
