Partial Class FrmEMRLab
    Inherits DevComponents.DotNetBar.OfficeForm

#Region " Windows Form Designer generated code "

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblchkchk As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cmbBeep As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbSort As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents dtpTDBDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX29 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents grpForm As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents ExplorerBarGroupItem1 As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents ExplorerBarGroupItem2 As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents tmrLab As System.Windows.Forms.Timer
    Friend WithEvents sprCal As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprCal_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sTabMenu As DevComponents.DotNetBar.SuperTabStrip
    Friend WithEvents stiKicho As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stiSutak As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stiMsg As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stiCount As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stiBlood As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents stiForm As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents iPnlGumsa As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents btnGumsaKicho As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGumsaCode As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnEquipMent As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnGumsaJo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMGumsaJo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSutakSend As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnSutakReceive As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDemon As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnMessage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWorkList As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLabCount As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnBlood As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SlidePanel2 As DevComponents.DotNetBar.Controls.SlidePanel
    Friend WithEvents iPnlEMRForm As DevComponents.DotNetBar.ItemPanel
    Friend WithEvents btnForm As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFormList As DevComponents.DotNetBar.ButtonItem

#End Region
End Class
