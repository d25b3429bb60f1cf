Imports FarPoint.Win.Spread
Imports miteNo.영양실.Controller

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmNewBesikCount
    Inherits DevComponents.DotNetBar.OfficeForm
    Implements IBesikCount

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field is declared WithEvents, so any method of this class with a Handles clause
    ''' on it is attached to that control's events, and assigning a new control to the field moves
    ''' those handlers to the new instance.
    ''' </summary>
    Friend WithEvents cmdExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdStart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrinter As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbSaup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' chkYuhyung0 through chkYuhyung5 are six separate fields rather than an array, so code that
    ''' reads or sets them together has to name each one.
    ''' </summary>
    Friend WithEvents chkYuhyung5 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkYuhyung4 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkYuhyung3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkYuhyung2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkYuhyung1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkYuhyung0 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkAll As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' dtpSymd and dtpEymd are independent inputs; nothing in these declarations ties their values,
    ''' so a start later than the end is not ruled out at this level.
    ''' </summary>
    Friend WithEvents dtpSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpPDate As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The save dialog is a plain Windows Forms component, unlike the DotNetBar controls around it.
    ''' </summary>
    Friend WithEvents sdlgFood As SaveFileDialog
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel1 As Panel
    Friend WithEvents pnlYuhyung As Panel
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents chkBD As DevComponents.DotNetBar.Controls.CheckBoxX
    ''' <summary>
    ''' sprWard carries a single sheet, sprWard_Sheet1, while sprList and sprListCount below each
    ''' carry several named sheets.
    ''' </summary>
    Friend WithEvents sprWard As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprWard_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    ''' <summary>
    ''' tabFood holds two panels, each paired with its SuperTabItem: SuperTabControlPanel1 with
    ''' SuperTabItem1 and SuperTabControlPanel2 with SuperTabItem2.
    ''' </summary>
    Friend WithEvents tabFood As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    ''' <summary>
    ''' These fields are the sheet tabs of sprList, and the ones below are the tabs of sprListCount.
    ''' </summary>
    Friend WithEvents sprList_일자별 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprList_차트별 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprList_병동별 As FarPoint.Win.Spread.SheetView
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents sprListCount As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprListCount_일자별 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprListCount_유형별 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprListCount_병동별 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprListCount_식이구분별 As FarPoint.Win.Spread.SheetView
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents chkCmbWard As cspControls.ComboCheckList
    Friend WithEvents chk중복표시 As DevComponents.DotNetBar.Controls.CheckBoxX
    ''' <summary>
    ''' sprListCount_Sheet1 and sprListCount_Sheet2 are further SheetView fields kept apart from the
    ''' named sprListCount sheets declared above.
    ''' </summary>
    Friend WithEvents sprListCount_Sheet1 As FarPoint.Win.Spread.SheetView
    ''' <summary>
    ''' These are ButtonItems, which sit inside a bar or menu rather than directly on the form like
    ''' the ButtonX fields.
    ''' </summary>
    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면초기화 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents sprListCount_Sheet2 As FarPoint.Win.Spread.SheetView

    ''' <summary>
    ''' The controller field starts as Nothing; being Private, only code of this class can reach it,
    ''' and any call through it must come after it is assigned.
    ''' </summary>
    Private _cont As BesikCountController
    ''' <summary>
    ''' Like _cont, this string starts as Nothing until some code of the class assigns it.
    ''' </summary>
    Private _summaryTableName As String

    ''' <summary>
    ''' As a Const the key is fixed at compile time and inlined wherever it is used, so changing it
    ''' here changes every use at once.
    ''' </summary>
    Private Const LAYOUT_KEY As String = "miteNo.NewBesikCount"

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer added no component that needs it, hence
            ' the check. When disposing is False the call comes from finalization, so managed
            ' objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container also disposes each component that was added to it.
                components.Dispose()
            End If
        Finally
            ' The Finally block makes the base Dispose run even if disposing the components
            ' throws, so the form's own window and resources are still released.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
