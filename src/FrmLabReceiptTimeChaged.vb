Imports System.Data.SqlClient
Imports cspCalculateStructure.clsCalculateStructure
Imports cspCalculateStructure.modCalculate
Imports CefSharp
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports DevExpress.XtraEditors
Imports System.Windows.Forms

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmLabReceiptTimeChaged
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose call, not from the finalizer.
            ' The field stays Nothing when the designer added no non-visual components, so it is
            ' checked first.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form still releases its window handle and child controls
            ' even when disposing the component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control here is declared WithEvents, so assigning a different instance to one of these
    ''' fields moves any Handles-clause handlers from the old control to the new one, and setting a
    ''' field to Nothing detaches them.
    ''' </summary>
    Friend WithEvents cmdStart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrinter As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents ExcludeOption1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ExcludeOption2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ExcludeOption As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbJinchal As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbByungDong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents optProcess2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optProcess As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optProcess1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents dtpSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    ''' <summary>
    ''' The spread and its three SheetView fields are held separately, so code can reach a sheet
    ''' through its own field instead of by index in the spread's Sheets collection.
    ''' </summary>
    Friend WithEvents sprResult As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprResult_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents chkOverlap As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents sprResult_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlSelect As Panel
    Friend WithEvents 화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents 화면초기화 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents sprResult_Sheet3 As FarPoint.Win.Spread.SheetView
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' dptYmd and dptTime are both DevExpress DateEdit controls. Their EditValue is an Object that
    ''' can be Nothing when cleared, so it needs a check before it is read as a date.
    ''' </summary>
    Friend WithEvents dptYmd As DevExpress.XtraEditors.DateEdit
    ''' <summary>
    ''' A ContextMenuStrip opens only when it is assigned to a control's ContextMenuStrip property
    ''' or shown from code. The menu items declared below do nothing until that happens.
    ''' </summary>
    Friend WithEvents CMSChanged As ContextMenuStrip
    Friend WithEvents 범위선택ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 범위취소ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 전체선택ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 전체취소ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents dptTime As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ppnlSave As DevExpress.XtraWaitForm.ProgressPanel
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkGubun As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkReTime As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkReYmd As DevComponents.DotNetBar.Controls.CheckBoxX

    ''' <summary>
    ''' _isLoaded is a plain field, not a control, so WithEvents does not apply to it. It starts as
    ''' False, the Boolean default, until code assigns it.
    ''' </summary>
    Private _isLoaded As Boolean

End Class
