Partial Class FrmEMRJusa
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents stabiAll As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stabiOrder As DevComponents.DotNetBar.SuperTabItem

    Friend WithEvents chkOrderDay As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents FlyoutMemo As DevComponents.DotNetBar.Controls.Flyout
    Friend WithEvents FlyoutSetting As DevComponents.DotNetBar.Controls.Flyout
    Friend WithEvents ctmsOrder As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 취소 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tssMedi2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 의약품정보조회 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkUsePrintYmd As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents cmbDMaesu As DevComponents.DotNetBar.Controls.ComboBoxEx

    Friend WithEvents ComboItem9 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem10 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem11 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem12 As DevComponents.Editors.ComboItem
    Friend WithEvents cmbPMaesu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents chkHyangjung As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDrug As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents stabiDC As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents 조제보고에데이터전송 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents sprPState As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprPState_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnAll As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnViewer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnBarcode As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ltxtBsCode As cspControls.LabeldTextBox
    Friend WithEvents EmrFormContextMenuStrip1 As cspControls.EMRFormContextMenuStrip
    Friend WithEvents cmbYaksa As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents chkPrintSetting_YaksaSign As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents defaultWeibControl As User환자리스트_입원외래설정
    Friend WithEvents txtHpTel As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents ctmsbarcode As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 외래바코드출력 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnMeditong As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면초기화 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Splitter10 As System.Windows.Forms.Splitter
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Splitter7 As System.Windows.Forms.Splitter
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Splitter8 As System.Windows.Forms.Splitter
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtWardMemo As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents Splitter5 As System.Windows.Forms.Splitter
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtDayJung As DevComponents.DotNetBar.Controls.RichTextBoxEx
End Class
