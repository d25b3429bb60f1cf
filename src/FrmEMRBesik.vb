Imports cspHerbs.Common.Enum
Imports cspHerbs.Common.Interface
Imports cspHerbs.Common.Service
Imports miteNo.Common.Service
Imports miteNo.영양실.Controller
Imports miteNo.영양실.DacApi

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
 Partial Public Class FrmEMRBesik
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Only a call from Dispose() passes True; a finalizer call passes False, and other
            ' managed objects must not be touched then because they may already be finalized. The
            ' field stays Nothing when no component on the form needed a container.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes each component that was added to it; controls
                ' hosted on the form are released by the base call instead.
                components.Dispose()
            End If
        Finally
            ' Runs in Finally so the base form still releases its window handle and child controls
            ' even when disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Fields declared WithEvents let Handles clauses elsewhere in this partial class attach to
    ''' whatever object is assigned here. Assigning a new object moves those handlers to it, and
    ''' assigning Nothing detaches them. Friend access lets other code in the same assembly reach
    ''' these controls directly.
    ''' </summary>
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    Friend WithEvents cmdSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' ButtonItem and the other DotNetBar item types are hosted and drawn by a DotNetBar container
    ''' rather than placed on the form as controls.
    ''' </summary>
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
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread through the message loop, so its handler
    ''' may touch controls directly, but a slow handler freezes the form while it runs.
    ''' </summary>
    Friend WithEvents tmrFood As System.Windows.Forms.Timer
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' A SaveFileDialog yields a usable FileName only when ShowDialog returns OK.
    ''' </summary>
    Friend WithEvents sdlgExcel As SaveFileDialog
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
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbGubun As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnLabelPrintBixolon As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cmbBixPrinter As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelItem2 As DevComponents.DotNetBar.LabelItem
    ''' <summary>
    ''' ControlContainerItem lets an ordinary control sit inside a DotNetBar item container.
    ''' </summary>
    Friend WithEvents ControlContainerItem2 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents chkPreview As DevComponents.DotNetBar.CheckBoxItem
    Friend WithEvents cmdMeditong As DevComponents.DotNetBar.ButtonX
    Friend WithEvents ExplorerBarGroupItem5 As DevComponents.DotNetBar.ExplorerBarGroupItem
    Friend WithEvents btn환자체크리스트 As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' This worker is created outside the designer, so it stays Nothing until code assigns it, and
    ''' its Handles clauses fire only after that. DoWork runs on a thread-pool thread, so controls
    ''' must be updated from ProgressChanged or RunWorkerCompleted, which return to the UI thread
    ''' when the worker is started from it.
    ''' </summary>
    Private WithEvents bgworker As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' These fields start at their type defaults until code in this class assigns them: False for
    ''' the Booleans, 0 for the Integers and Nothing for the String.
    ''' </summary>
    Private newEAT As Boolean
    Friend LogAuto As Integer
    Private Llchk As Boolean
    Private Ddchk As Boolean
    Private Kkchk As Boolean
    Private FormLoadChk As Boolean
    Private yForm As String
    Friend LoadingHwnd As Integer

    ''' <summary>
    ''' LabelSetting is Nothing until assigned, so reading a member through it before then raises
    ''' NullReferenceException.
    ''' </summary>
    Private LabelSetting As LabelPrintSetting
    Private NotBesikExists As Boolean
End Class
