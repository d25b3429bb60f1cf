Imports System.Net.Http
Imports System.Windows.Forms
Imports cspRefInterface
Imports DevComponents.DotNetBar
Imports DevComponents.Editors
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports FarPoint.Win.Spread
Imports Newtonsoft.Json
Imports VideoGrabberNET4

Partial Public Class FrmOutLabUpLoad
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Each control is declared WithEvents, so any method in this partial class with a Handles
    ''' clause on one of them is wired to it automatically. Assigning a different control to such a
    ''' field detaches those handlers from the old instance and attaches them to the new one. Friend
    ''' leaves every control reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents lblInfo As DevComponents.DotNetBar.LabelX
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents dtpEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents optEnding2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optEnding1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optEnding As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' cmbSutakKiho drives DIsplayYoyangKihoInExcelFile through its item count alone. Changing
    ''' which item is selected never changes that property; only adding or removing items can.
    ''' </summary>
    Friend WithEvents cmbSutakKiho As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbSaup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblSaup As DevComponents.DotNetBar.LabelX
    Friend WithEvents MenuBar As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents 위탁전송메뉴 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuCheck As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuCheckCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuSendCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuBizMenu As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents mnuBiz As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cmdBizment As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnBiz As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cmdUpload As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSetup As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents sTabOutLab As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    ''' <summary>
    ''' The form mixes DevComponents, DevExpress and FarPoint controls, so code that reads or sets
    ''' values must use the API of the library that owns each field. sprOutLab is read by
    ''' OutLabDataExists through its ActiveSheet. Once another sheet becomes active, that sheet may
    ''' differ from sprOutLab_Sheet1.
    ''' </summary>
    Friend WithEvents sprSCL As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSCL_Sheet1 As FarPoint.Win.Spread.SheetView
    ''' <summary>
    ''' Code that must agree with OutLabDataExists should reach rows through sprOutLab.ActiveSheet
    ''' rather than sprOutLab_Sheet1, since the property counts only the active sheet.
    ''' </summary>
    Friend WithEvents sprOutLab As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprOutLab_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents WebOutLab As System.Windows.Forms.WebBrowser
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents btnSetting As DevComponents.DotNetBar.ButtonX
    Friend WithEvents UserFlyOutPanel1 As cspControls.UserFlyOutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' iiPrintRowsHeight is an IntegerInput, so whatever reads it gets a whole number and never a
    ''' fractional height.
    ''' </summary>
    Friend WithEvents iiPrintRowsHeight As DevComponents.Editors.IntegerInput
    Friend WithEvents btnSutakSetting As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StackPanel2 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents chkSearchDrawBlood As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents pnlOutlabSendBirth As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents chkBirthday As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents progPnl As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents chkIsBlood As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' True only when cmbSutakKiho holds two or more items; with zero or one item it is False. The
    ''' count is read on every call, so the result follows the items loaded at that moment. Called
    ''' before the combo is filled, it returns False.
    ''' </summary>
    Friend ReadOnly Property DIsplayYoyangKihoInExcelFile As Boolean Implements IOutLabUpload.DIsplayYoyangKihoInExcelFile
        Get
            ' The result comes from comparing the count with 1, not 0. With one loaded item, 1 > 1
            ' gives False. With two items, 2 > 1 gives True.
            Return cmbSutakKiho.Items.Count > 1
        End Get
    End Property

    ''' <summary>
    ''' Counts rows on whichever sheet of sprOutLab is active, not a fixed sheet, so switching the
    ''' active sheet changes the answer. Any row counts, even a blank or unchecked one. A grid
    ''' cleared to zero rows reports False.
    ''' </summary>
    Friend ReadOnly Property OutLabDataExists As Boolean Implements IOutLabUpload.OutLabDataExists
        Get
            ' RowCount is the sheet's row total, not a count of filled cells. For example, a sheet
            ' given three rows with no data in them yields 3 > 0, which is True. Setting RowCount
            ' back to 0 is what makes this False.
            Return sprOutLab.ActiveSheet.RowCount > 0
        End Get
    End Property
End Class
