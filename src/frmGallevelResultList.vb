Imports cspChPrint
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports miteNo.clsGallevelType
Imports cspModCommon.ModCommon
Imports cspControls.clsChartH

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmGallevelResultList
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is disposed only on an explicit Dispose call, not when the finalizer
            ' runs. It stays Nothing if the designer added no non-visual components, so the null
            ' check is required.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Dispose sits in Finally so the form's own handles are released even if
            ' disposing the component container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control field here is declared WithEvents, so any procedure in this partial class with
    ''' a matching Handles clause is attached to it automatically. Assigning a new control to the
    ''' field moves those handlers over to the new instance.
    ''' </summary>
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents lab_Chart As DevComponents.DotNetBar.LabelX
    Friend WithEvents btn_mSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn_mPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbByungDong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbJinchal As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btn_mExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents tab_main As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' Each spreadsheet control has its own SheetView field. Code that fills or reads cells through
    ''' a sheet field acts on whatever SheetView that field holds, so if either field is replaced,
    ''' the control and its sheet field must be kept in step.
    ''' </summary>
    Friend WithEvents spr_GamsaResult As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_GamsaResult_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spr_BloodResult As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_BloodResult_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spr_PanDokResult As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_PanDokResult_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents spr_BangsaResult As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_BangsaResult_Sheet1 As FarPoint.Win.Spread.SheetView
    ''' <summary>
    ''' Visual Basic allows non-ASCII identifiers, so these names must be written exactly as they
    ''' stand wherever they are referenced, including in Handles clauses.
    ''' </summary>
    Friend WithEvents btn초기화 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TxtChartH1 As cspControls.txtChartH
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX

    ''' <summary>
    ''' A String field starts as Nothing. Any code that reads it before something assigns it must
    ''' handle Nothing as well as empty text.
    ''' </summary>
    Friend InOutDivision As String

    ''' <summary>
    ''' Because this field is Friend, any code in the same assembly can set it directly. Until it is
    ''' assigned, it holds the default value of its type.
    ''' </summary>
    Friend mUsrR As cspVarSetup.clsVarSetup.userRecord

End Class
