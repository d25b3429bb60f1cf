Imports cspModComRecord
Imports cspModCommon
Imports cspModels
Imports cspRefInterface
Imports Newtonsoft.Json
Imports System.Net.Http

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmLabResultList
    Inherits DevComponents.DotNetBar.OfficeForm

    ''' <summary>
    ''' InitializeComponent creates and assigns every control field declared below, so those fields
    ''' are Nothing until it returns; no constructor code may touch a control before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components is only set when a component needs it, so it may be Nothing. When
            ' disposing is False, the call comes from the finalizer and managed components must
            ' not be touched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Dispose sits in Finally so it still runs if components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, a handler in this class whose Handles clause
    ''' names one of them is attached when the control is assigned to the field, and moves to the
    ''' new object if the field is reassigned.
    ''' </summary>
    Friend WithEvents cmdStart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrinter As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents optWeibgu1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optWeibgu2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optWeibgu As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbJinchal As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbByungDong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents optProcess2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optProcess As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optProcess1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' dtpSymd and dtpEymd are separate DateTimeInput controls, and nothing here ties their values
    ''' together, so either one may hold the later date.
    ''' </summary>
    Friend WithEvents dtpSymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtpEymd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents sprResult As FarPoint.Win.Spread.FpSpread
    ''' <summary>
    ''' Each SheetView is kept in its own field, so code can reach a sheet directly rather than by
    ''' its position in a collection.
    ''' </summary>
    Friend WithEvents sprResult_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents chkOverlap As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents ddYsSearch As cspControls.DropDownYsSearch
    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents optOption3 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optOption1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optOption2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents sprResult_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pnlSelect As Panel
    ''' <summary>
    ''' These two fields are DotNetBar ButtonItem objects, which are items shown inside a bar or
    ''' menu rather than standalone controls like the ButtonX fields above.
    ''' </summary>
    Friend WithEvents 화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents 화면초기화 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents sprResult_Sheet3 As FarPoint.Win.Spread.SheetView
    Friend WithEvents chkUnFolder As DevComponents.DotNetBar.Controls.CheckBoxX

    ''' <summary>
    ''' _resultInfo is created with New when the field is initialised, so it is an empty list rather
    ''' than Nothing from construction on. It is not in components, so Dispose does not release it.
    ''' </summary>
    Private _resultInfo As New List(Of ResultInfoModel)
End Class
