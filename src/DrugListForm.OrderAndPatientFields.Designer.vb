Partial Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Windows Form Designer generated code"
    Friend WithEvents btnWe As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbBD As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chkJVM As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cmbBeep As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbGubun As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents DateInput As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents pnlOrder As System.Windows.Forms.Panel
    Friend WithEvents pnlPrintOption As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chkNotInj As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cmbDMaesu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem9 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem10 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem11 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem12 As DevComponents.Editors.ComboItem
    Friend WithEvents cmbMaesu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem7 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem8 As DevComponents.Editors.ComboItem
    Friend WithEvents cmbPMaesu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents chkChartPrint As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDrugInfo As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtiJoje As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents chkInPrint As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkHyangjung As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDrug As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkYakPrint As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents sprOrder As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprOrder_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtIbMonhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtWeMonhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtIbDayhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtWeDayhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX38 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX39 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx9 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtNai As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblJumin As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbYuhyung As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSuname As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSex As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtJuso As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtTel As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbJinchal As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx7 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtTki As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtJujung As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents pnlMemo As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtMemo As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtDayJung As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents sprSk As FarPoint.Win.Spread.FpSpread
#End Region

End Class
