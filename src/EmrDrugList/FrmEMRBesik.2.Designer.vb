Imports miteNo
Partial Class FrmEMRBesik
    Inherits DevComponents.DotNetBar.OfficeForm

    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents cmdSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnLOGIN As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLOGOUT As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbLabel As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSuname As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents KLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents DLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents LLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents BLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblChong As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents DatePicker As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents tmrFood As System.Windows.Forms.Timer
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents sdlgExcel As System.Windows.Forms.SaveFileDialog
    Friend WithEvents chkChart As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtBarcode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents DockSite2 As DevComponents.DotNetBar.DockSite
    Friend WithEvents DockSite1 As DevComponents.DotNetBar.DockSite
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents PanelDockContainer1 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents ExplorerBar1 As DevComponents.DotNetBar.ExplorerBar
    Friend WithEvents ExplorerBarGroupItem1 As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents btnDemon As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFoodManagement As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExplorerBarGroupItem2 As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents btnNewCount As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnCount As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ExplorerBarGroupItem3 As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents btnLabelPrint As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLabel3x6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnLabel2x6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents grpForm As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents btnForm As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnFormList As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents DockContainerItem1 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents DockSite3 As DevComponents.DotNetBar.DockSite
End Class
