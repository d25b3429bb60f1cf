' Partial part of a lab receipt form class, holding its component cleanup, its WithEvents control
' fields and a few private fields. Dispose frees the designer's component container before handing
' off to the base form.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.ServiceModel.Channels
Imports cspClass.cDrawPrint
Imports cspClass.ChartPrintCls
Imports cspClass.DataGridSaveLoadHelper
Imports miteNo.MeDETAIL
Imports DevComponents.Editors.DateTimeAdv
Imports DevComponents.WinForms.Drawing
Imports FarPoint.Win.Spread

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmLabReceipt
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base class Dispose run even if disposing the component container
        ' throws.
        Try
            ' Components are freed only on an explicit Dispose call, not from finalization, and
            ' are skipped if the container was never created.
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
    ''' Because these are WithEvents fields, any Handles clauses attach to whatever control is
    ''' currently assigned, so reassigning a field moves its event handlers to the new control.
    ''' </summary>
    Friend WithEvents tsmi바코드재출력 As ToolStripMenuItem
    Friend WithEvents tsmi바코드출력 As ToolStripMenuItem
    Friend WithEvents ProgressIndicator As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents tsmi일괄채혈완료 As ToolStripMenuItem
    Friend WithEvents btnQC As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn기록조회 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn미검사조회 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents 바코드재출력검체번호변경 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents StackPanel1 As DevExpress.Utils.Layout.StackPanel
    Friend WithEvents lbTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtH As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtM As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkTime As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents butChange As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lbBarCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면초기화 As DevComponents.DotNetBar.ButtonItem

    Private Const LAYOUT_KEY As String = "FrmLabReceiptLayoutKey20250424"

    ''' <summary>
    ''' Declared without bounds, the array is Nothing until it is assigned or ReDim'd, so code
    ''' reading it must allow for that.
    ''' </summary>
    Private CalSprays() As modEMRLab.CalSpr       '칼라 해더 정리용

    Private gKey As modEMRLab.GdKey

End Class
