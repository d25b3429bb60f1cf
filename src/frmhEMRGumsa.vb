' The designer-generated half of a DotNetBar OfficeForm. It declares the controls the form hosts,
' a container for non-visual components and a few state fields. Its Dispose override releases that
' container before handing off to the base form. Event handlers elsewhere in the class attach to
' these controls through their WithEvents declarations.
Imports FarPoint.Win.Spread
Imports MySql.Data.MySqlClient
Imports FarPoint.Win.Spread.CellType
Imports CefSharp

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmhEMRGumsa
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even when releasing the component
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone; components stays Nothing when the designer added no non-visual
            ' components.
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
    ''' Because these fields are WithEvents, assigning a new control to one moves its Handles-clause
    ''' event bindings to the new instance.
    ''' </summary>
    Friend WithEvents txtWeDayhap As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX38 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX39 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sprSk As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSk_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlMemo As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtMemo As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents PanelEx4 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtWardMemo As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents PanelEx7 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtTki As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtJujung As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtDayJung As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents PanelEx8 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents FlyoutMemo As DevComponents.DotNetBar.Controls.Flyout
    Friend WithEvents btnGallevelList As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnOrder As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnMsg As DevComponents.DotNetBar.ButtonX
    Friend WithEvents sprPState As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprPState_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnViewer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PatientList1 As PatientList
    Friend WithEvents BtnPastMemo1 As BtnPastMemo
    Friend WithEvents ltxtBsCode As cspControls.LabeldTextBox
    Friend WithEvents EmrFormContextMenuStrip1 As cspControls.EMRFormContextMenuStrip
    Friend WithEvents btnSetting As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' The settings flyout and its inner controls are DevExpress types, while most other controls
    ''' here come from DotNetBar, Spread or project-defined classes.
    ''' </summary>
    Friend WithEvents flyPnlSetting As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl1 As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents defaultWeibControl As User환자리스트_입원외래설정
    Friend WithEvents txtHpTel As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면초기화 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel

    ''' <summary>
    ''' These private fields start at their type defaults: FormLoadChk is False and NextCHk is
    ''' Nothing until code assigns them.
    ''' </summary>
    Dim FormLoadChk As Boolean
    Dim NextCHk As String

    ''' <summary>
    ''' Friend fields can be read and written by any code in the same assembly, not only by this
    ''' form.
    ''' </summary>
    Friend GdInfo As GdStruct
    Friend ReturnResult As String
    Friend LoadingHwnd As Integer
    Friend LogAuto As Integer

End Class
