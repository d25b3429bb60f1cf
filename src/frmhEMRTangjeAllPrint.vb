'탕전지 출력
Imports DevComponents.DotNetBar
Imports GrapeCity.Spreadsheet

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmhEMRTangjeAllPrint
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field is declared WithEvents, so any handler with a Handles clause follows the
    ''' instance currently assigned. Each field stays Nothing until InitializeComponent assigns it,
    ''' so no handler or other code may touch these fields before the constructor has run.
    ''' </summary>
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents optJinchal As System.Windows.Forms.RadioButton
    Friend WithEvents optBD As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents optInFinished1 As System.Windows.Forms.RadioButton
    Friend WithEvents optInFinished0 As System.Windows.Forms.RadioButton
    Friend WithEvents chkAll As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents dtpEymd As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSymd As System.Windows.Forms.DateTimePicker
    Friend WithEvents pnlChart As Panel
    Friend WithEvents cmdSeek As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lblSuname As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkChart As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbBD As DevComponents.DotNetBar.Controls.ComboBoxEx
    ''' <summary>
    ''' A FarPoint SheetView holds the rows, columns and cell values of one sheet, while the
    ''' FpSpread is the visible control that displays its sheets.
    ''' </summary>
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents lblInfo As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkChartPrint As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbMaesu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents chkChang As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkDC As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkInPrint As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkOneDay As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents chkOrderDay As DevComponents.DotNetBar.Controls.CheckBoxX
    ''' <summary>
    ''' When Print is called, a PrintDocument raises BeginPrint, then PrintPage once per page until
    ''' HasMorePages is False, then EndPrint, and WithEvents lets Handles clauses receive each of
    ''' these.
    ''' </summary>
    Friend WithEvents pDoc As System.Drawing.Printing.PrintDocument
    Friend WithEvents cmdListPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdAllREPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrintSetting As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdAllPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdStart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl
    Friend WithEvents chkCheop As DevComponents.DotNetBar.Controls.CheckBoxX
    ''' <summary>
    ''' A ContextMenuStrip opens on right-click only for controls whose ContextMenuStrip property
    ''' points to it; 탕약정보확인 raises its own Click event when chosen.
    ''' </summary>
    Friend WithEvents ctms As ContextMenuStrip
    Friend WithEvents 탕약정보확인 As ToolStripMenuItem

    ''' <summary>
    ''' The New in the initializer means PrintOptions already refers to a record before the
    ''' constructor body runs. Being Friend, it can still be replaced or read by other code in the
    ''' same assembly.
    ''' </summary>
    Friend PrintOptions As PrintOptionRecord = New PrintOptionRecord
    ''' <summary>
    ''' Friend and uninitialized, so it stays Nothing until something assigns it, and code reading
    ''' it must allow for that.
    ''' </summary>
    Friend inWeibGu As String
    ''' <summary>
    ''' A class-level Dim is Private, so these three strings can be changed only inside this class
    ''' and start as Nothing.
    ''' </summary>
    Dim _apTable As String
    Dim _aplTable As String
    Dim PrinterName As String
    ''' <summary>
    ''' Starts False on every new instance, so each opening of the form begins with the flag
    ''' cleared.
    ''' </summary>
    Dim FormLoadChk As Boolean = False

    ''' <summary>
    ''' Field initializers above run first, and then InitializeComponent creates the controls and
    ''' hooks their events.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form release its window handle and controls even when
        ' disposing the component container throws.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects may already be finalized, so the container is left alone then. The container
            ' stays Nothing when the designer created no components that need it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
