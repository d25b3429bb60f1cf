Option Strict On
Option Explicit On

Imports System.Data.Odbc
Imports CefSharp
Imports CefSharp.WinForms
Imports cspChPrint.modChPrt
Imports cspCalculateStructure.clsCalcProcess2
Imports cspInterface

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmOutLab
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control here is declared WithEvents, so a Sub with a Handles clause on it follows the
    ''' field: assigning a new control to the field detaches the handlers from the old one and
    ''' attaches them to the new one. Friend access lets other code in the same assembly reach these
    ''' controls directly.
    ''' </summary>
    Friend WithEvents lblInfo As DevComponents.DotNetBar.LabelX
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents dtpsYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents optEnding2 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optEnding1 As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optEnding As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents lblProcess As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbSutakKiho As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbSaup As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents lblSaup As DevComponents.DotNetBar.LabelX
    Friend WithEvents PanelEx3 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cmdSearch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdDownLoad As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSetup As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlProcess As System.Windows.Forms.Panel
    Friend WithEvents sTabOutLab As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents sprExcel As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprExcel_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprOutLab As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprOutLab_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel2 As Panel
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnFind As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblFileName As DevComponents.DotNetBar.LabelX
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents WebOutLab As WebBrowser
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents ctmsWetak As ContextMenuStrip
    ''' <summary>
    ''' The identifier is non-ASCII, which Visual Basic allows, so any Handles clause or other
    ''' reference to this menu item must use exactly this name.
    ''' </summary>
    Friend WithEvents 기본으로설정ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btnSutakSetting As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dtpeYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents lbymdbar As DevComponents.DotNetBar.LabelX

    ''' <summary>
    ''' cWeb is not declared WithEvents, so its events can be handled only by wiring them with
    ''' AddHandler, and it stays Nothing until some code assigns a browser to it.
    ''' </summary>
    Dim cWeb As ChromiumWebBrowser
    Friend LoadingHwnd As Integer

    ''' <summary>
    ''' A Boolean field starts as False, so this flag reads False until code sets it.
    ''' </summary>
    Dim loadChk As Boolean
    ''' <summary>
    ''' The explicit Nothing matches the default for a reference field, so code must create or
    ''' assign a connection before using it.
    ''' </summary>
    Dim obCon As OdbcConnection = Nothing

    ''' <summary>
    ''' Starting as an empty string rather than Nothing lets string operations on this field run
    ''' without a NullReferenceException before it is set.
    ''' </summary>
    Private _uSite As String = ""

    ''' <summary>
    ''' InitializeComponent creates and lays out the controls declared above, and every control
    ''' field is Nothing until it runs, so any setup added here must come after the call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False when this runs from the finalizer, where other managed objects
            ' may already be finalized, so the designer components are released only on an
            ' explicit Dispose.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form still releases its window handle and child controls
            ' even if disposing a component throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
