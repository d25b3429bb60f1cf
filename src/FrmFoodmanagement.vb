Imports ComPublic.Glo
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.CalcEngine
Imports cspVarSetup.ExcelExport.FpSpreadExtensions
Imports cspModCommon.Design
Imports cspModCommon.FpSpreadExtensions

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFoodmanagement
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes MyBase.Dispose run even when disposing the components throws, so the
        ' form's own handles are still released.
        Try
            ' The components container is only disposed on an explicit Dispose call, and it stays
            ' Nothing when the form holds no non-control components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents fields let handlers elsewhere in this partial class attach through Handles
    ''' clauses, and assigning a new instance to such a field detaches those handlers from the old
    ''' object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' cmbSaup and cmbWard are DotNetBar ComboBoxEx drop-downs, used by their names as they stand.
    ''' </summary>
    Friend WithEvents cmbSaup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbWard As DevComponents.DotNetBar.Controls.ComboBoxEx
    ''' <summary>
    ''' optProcess2, optProcess1 and optProcess0 are separate CheckBoxX controls, each a field of
    ''' its own, so code that reads them checks each one individually.
    ''' </summary>
    Friend WithEvents optProcess2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optProcess1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optProcess0 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' EndDatePicker here and StartDatePicker further down are both DateTimeInput editors from the
    ''' DevComponents Editors library.
    ''' </summary>
    Friend WithEvents EndDatePicker As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    ''' <summary>
    ''' mnuFoodMenu is a ContextMenuStrip, and the ToolStripMenuItem and ToolStripSeparator fields
    ''' after it are kept with their Korean names as they stand.
    ''' </summary>
    Friend WithEvents mnuFoodMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 전체선택 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 전체선택취소 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 선택 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 선택취소 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents 영양관리참고사항등록 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' sdlgExcel is a standard WinForms SaveFileDialog, a component that only returns a chosen path
    ''' and writes no file itself.
    ''' </summary>
    Friend WithEvents sdlgExcel As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdStart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrinter As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PnlProcess As System.Windows.Forms.Panel
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' sprList is a FarPoint FpSpread grid, and sprList_Sheet1 and sprList_Sheet2 are SheetView
    ''' fields, the sheet type an FpSpread keeps in its Sheets collection.
    ''' </summary>
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents StartDatePicker As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents sprList_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    ''' <summary>
    ''' btn화면저장 and btn화면초기화 are DotNetBar ButtonItem objects, which are items hosted inside another
    ''' DotNetBar control rather than standalone ButtonX controls like cmdSave.
    ''' </summary>
    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면초기화 As DevComponents.DotNetBar.ButtonItem
    ''' <summary>
    ''' txtPrintCnt is a TextBoxX, so it holds text and any count read from it has to be parsed
    ''' before use.
    ''' </summary>
    Friend WithEvents chkPrintcolor As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtPrintCnt As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' GroupControl1, flyPnlSetting and FlyoutPanelControl1 come from DevExpress, so this form
    ''' mixes DevExpress and DotNetBar controls, and a FlyoutPanelControl is the content host that a
    ''' FlyoutPanel shows.
    ''' </summary>
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents flyPnlSetting As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl1 As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents btnSettingSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbFontSize As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelItem1 As DevComponents.DotNetBar.LabelItem
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX

    ''' <summary>
    ''' LAYOUT_KEY is a Private Const, so it is visible across every partial file of
    ''' FrmFoodmanagement but nowhere outside it, and its value is fixed at compile time.
    ''' </summary>
    Private Const LAYOUT_KEY As String = "치료식영양관리_20230405"

End Class
