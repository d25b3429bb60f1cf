Imports miteNo
Namespace Global.EmrDrugList
Partial Class FrmEMRYakGukHistory
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents chkOnlyDrug As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkJojeList As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents EndDatePicker As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtiSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents chkDCsearch As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ctmsCancel As ContextMenuStrip
    Friend WithEvents 취소 As ToolStripMenuItem
    Friend WithEvents 취소반품 As ToolStripMenuItem
    Friend WithEvents 취소폐기 As ToolStripMenuItem
    Friend WithEvents 반품 As ToolStripMenuItem
    Friend WithEvents 폐기 As ToolStripMenuItem
    Friend WithEvents 기록삭제 As ToolStripMenuItem
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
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
    Friend WithEvents 재출력 As ToolStripMenuItem
    Friend WithEvents 재고전송 As ToolStripMenuItem
    Friend WithEvents 재고전송Sep As ToolStripSeparator
    Friend WithEvents GmComboBox As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtiJoje As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents pnlJoje As Panel
    Friend WithEvents sprJoje As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprJoje_1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents chkFlat As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lblInfo As DevComponents.DotNetBar.LabelX
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents 줄선택 As ToolStripMenuItem
    Friend WithEvents 줄선택취소 As ToolStripMenuItem
    Friend WithEvents opt약품별 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkJejoymd As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chk관리대장 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents sprJoje_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlSetting As Panel
    Friend WithEvents TxtChartH1 As cspControls.txtChartH
    Friend WithEvents opt진료일기준 As RadioButton
    Friend WithEvents opt조제일기준 As RadioButton
    Friend WithEvents chk향정 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtYsCode As DevComponents.DotNetBar.Controls.TextBoxX
End Class
End Namespace
