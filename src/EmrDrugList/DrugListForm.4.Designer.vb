Imports miteNo
Namespace Global.EmrDrugList
Partial Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Label1 As Label
    Friend WithEvents PanelEx12 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label28 As Label
    Friend WithEvents Label16 As Label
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
    Friend WithEvents Button2 As Button
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label18 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents tssMedi2 As ToolStripSeparator
    Friend WithEvents cmdLogin As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cmdLogout As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents pnlBody As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_대기 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprList_완료 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sTabOrder As DevComponents.DotNetBar.SuperTabStrip
    Friend WithEvents stabiAll As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stabiOrder As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stabiAdd As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stabiDC As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents chkOrderDay As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents pnlYakGubun As DevComponents.DotNetBar.PanelEx
    Friend WithEvents chkInj As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents btnBatch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents optHyang As RadioButton
    Friend WithEvents optAll As RadioButton
    Friend WithEvents optNormal As RadioButton
    Friend WithEvents optMa As RadioButton
    Friend WithEvents PanelEx10 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnListload As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbJin As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem17 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem18 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem19 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem20 As DevComponents.Editors.ComboItem
    Friend WithEvents btnIb As DevComponents.DotNetBar.ButtonX
End Class
End Namespace
