<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmGumsaCode
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Only the managed path (disposing True) releases the designer container; on the
            ' finalizer path components is left alone, and a Nothing container means there is
            ' nothing to release.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so the base form's cleanup still runs even if releasing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, any Handles-clause handlers detach from the
    ''' old control and attach to the new one whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents sprTatList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprTatList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTATCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents SplitterControl1 As DevExpress.XtraEditors.SplitterControl
    Friend WithEvents LabelX18 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' The designer creates it and its 선택추가 item inside InitializeComponent.
    ''' </summary>
    Friend WithEvents CMSTAT As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents 선택추가 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmbTATKind As DevExpressLib.ComboBoxEditL.ComboBoxEditL

    ''' <summary>
    ''' Starts False for each new form instance; a class-level Dim is Private.
    ''' </summary>
    Dim FormLoadChk As Boolean = False
    ''' <summary>
    ''' Holds Nothing until assigned, because it has no initializer.
    ''' </summary>
    Private _kgsList As List(Of cspModels.Cs2002.Kgs)

    ''' <summary>
    ''' InitializeComponent is called before anything else in the constructor, so the designer-built
    ''' controls exist before other code can use them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
