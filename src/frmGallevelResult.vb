' Declares the designer-managed half of an Office-style DevComponents form. It holds the control
' fields the form's other partial parts use, a disposal override for the components container, and
' fields for user, exam and patient records plus a fixed layout key. With Option Strict Off,
' members typed Object can be called late-bound at run time.
Option Strict Off
Option Explicit On

Imports cspCalculateStructure.clsCalculateStructure
Imports cspChPrint
Imports cspControls
Imports cspDrawPrint.clsDrawPrint
Imports CefSharp
Imports AutoIt
Imports cspHerbs.clsCodeHerbs
Imports cspModCommon
Imports cspModels
Imports cspModComRecord.RecodeSet
Imports cspModComSpread.clsCommSprView
Imports cspModels.clsChildERMModels
Imports cspRefInterface.clsCommDefine
Imports cspVarSetup.clsVarSetup
Imports DevComponents
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType
Imports Newtonsoft.Json
Imports DevExpress.Utils.Menu
Imports GrapeCity.Win.Spread.InputMan.CellType
Imports ConvenientLib
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGallevelResult
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base form's Dispose run even when disposing the container
        ' throws, so the window handle and child controls are still released.
        Try
            ' Managed components are released only on an explicit Dispose (disposing True); on the
            ' finalizer path other managed objects may already be collected, so they are left
            ' alone.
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
    ''' WithEvents lets handlers in the class bind through Handles clauses, and assigning a new
    ''' control to one of these fields moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_POPPanDok As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_PanDokInput As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ButtonItem4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents spr_GamsaResult_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents btnSetting As DevComponents.DotNetBar.ButtonX
    Friend WithEvents pnlSetting As Panel
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents iiSMonth As DevComponents.Editors.IntegerInput
    Friend WithEvents FlyoutSetting As DevComponents.DotNetBar.Controls.Flyout
    Friend WithEvents ctms As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ClipboardMonitor1 As cspControls.ClipboardMonitor
    Friend WithEvents chkCopyTabToSpace As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ctmsTest As ContextMenuStrip
    Friend WithEvents tsmi참고사항등록 As ToolStripMenuItem
    Friend WithEvents btnSaveLayout As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClearLayout As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CMSToProgressNote As ContextMenuStrip
    Friend WithEvents 경과기록으로전송ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents spr_GamsaResult_Sheet3 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents cmbLabKind As DevExpress.XtraEditors.CheckedComboBoxEdit

    ''' <summary>
    ''' As a Const, the value is fixed at compile time and every instance of the form sees the same
    ''' key.
    ''' </summary>
    Private Const LAYOUT_KEY As String = "JinwonResultLayoutKey20230504"

    ''' <summary>
    ''' Calls on this Object field are resolved by late binding, which Option Strict Off permits, so
    ''' a misspelled member fails only at run time.
    ''' </summary>
    Public Public_Main As Object


    'global_mod 변수 사용 불가로 여기(Class)에 선언
    Public mUsrR As cspVarSetup.clsVarSetup.userRecord
    ''' <summary>
    ''' Friend scope lets other code in the same assembly set or read these records from outside the
    ''' form.
    ''' </summary>
    Friend ExamInfo As cspCalculateStructure.clsCalculateStructure.jrRecord
    Friend Patient As cspCalculateStructure.clsCalculateStructure.wjtRecord
    '--------------------------------------------------------------------


    Friend Hanbang As Boolean
    Friend IbYmd As String
    Friend selectedGubun As String

End Class
