' Holds the designer-side half of a partial OfficeForm class. It overrides Dispose to release the
' designer's component container. It declares the form's WithEvents controls: two FarPoint spread
' grids with their sheet views, tab strips, labels, context menus, a search box, buttons, panels,
' a serial port and a timer. It also declares shared and per-instance state fields typed from
' ModCapture and clsVarSetup, which the rest of the class works with.
Imports cspModCommon
Imports cspVarSetup
Imports cspModels

Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Runtime.CompilerServices
Imports FarPoint.Win
Imports FarPoint.Win.Spread
Imports System.Drawing.Drawing2D

Imports VidGrab
Imports DevComponents.DotNetBar
Imports cspControls.Forms
Imports cspRefInterface

Imports cspHerbs

Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmEMRCapture
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' The container is released only on explicit disposal and only if it was created, so
            ' managed objects are left alone when called with disposing False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call tears down the form itself and its child controls, so it must run on
            ' every path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in other parts of this partial class bind to these controls,
    ''' and each grid field is paired with the sheet view field declared after it.
    ''' </summary>
    Friend WithEvents SprCap2 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SprCap2_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PnlHyun As Panel
    Friend WithEvents SprCap1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SprCap1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents SuperTabStrip3 As DevComponents.DotNetBar.SuperTabStrip
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabStrip2 As DevComponents.DotNetBar.SuperTabStrip
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents lblMovieStatus As DevComponents.DotNetBar.LabelX
    Friend WithEvents lblMovie As DevComponents.DotNetBar.LabelX
    Friend WithEvents HistoryEtcLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents HistoryDateLabel As DevComponents.DotNetBar.LabelX
    Friend WithEvents ControlContainerItem1 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents ControlContainerItem2 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents ContextMenuSpread1 As ContextMenuStrip
    Friend WithEvents ContextMenuSpread2 As ContextMenuStrip
    Friend WithEvents 그림지우기ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents 전체지우기ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents 소견서입력ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 출력ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents 그림지우기ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 전체지우기ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents 출력ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SuperTabItem3 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents TxtSearch As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnSearch As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' The serial port and the timer are non-visual components declared alongside the visible
    ''' controls.
    ''' </summary>
    Friend WithEvents SerialPort1 As IO.Ports.SerialPort
    Friend WithEvents Timer1 As Timer
    Friend WithEvents PnlCap As Panel
    Friend WithEvents PnlBottom As Panel
    Friend WithEvents PnlRight As Panel
    Friend WithEvents PnlSearch As Panel
    Friend WithEvents BtnReservelist As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnComplete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents TxtYkAuto As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents StabEndoComplete As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents ControlContainerItem3 As DevComponents.DotNetBar.ControlContainerItem
    Friend WithEvents btnViewer As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면초기화 As DevComponents.DotNetBar.ButtonItem

    ''' <summary>
    ''' Shared, so every instance of the form reads and overwrites the same settings record rather
    ''' than keeping its own copy.
    ''' </summary>
    Friend Shared CSet As ModCapture.CapSet         'CapSet 환경설정

    Private AVIFile As String   '파일명
    Private AVIFileNO As Integer    '녹화시 파일번호
    ''' <summary>
    ''' Per-instance movie state, kept separately from the shared records.
    ''' </summary>
    Private onMovieSaving As Boolean
    Private onMovieSize As Double
    ''' <summary>
    ''' The shared records CapR and Sop, like EXTNAME and YYYY, are single copies for the whole
    ''' class, so two open instances would interfere with each other.
    ''' </summary>
    Friend Shared CapR As ModCapture.CapRec               '캡쳐이미지 레코드

    Friend Shared Sop As ModCapture.SoPrt                 '소견서 출력용 레코드

    Private imgIdx As Integer
    Private CurrentPage As Integer
    Private ImageIdx As Integer
    Private PrintSetting As PrinterSettings
    Private SaveYn As Boolean
    Private WJ As ModCapture.WJrec
    Private CapP As ModCapture.CapPrt
    Private EndoCompleteGubun As Boolean
    Friend Shared EXTNAME As String
    ''' <summary>
    ''' Friend instance field, so code elsewhere in the assembly can set it on a particular form
    ''' instance.
    ''' </summary>
    Friend cusrR As clsVarSetup.userRecord
    Private Const LAYOUT_KEY As String = "FrmEMRCaptureLayoutKey20240702"
    ''' <summary>
    ''' Initialised to an empty string rather than left as Nothing, so string operations on it
    ''' before the first assignment do not meet a null reference.
    ''' </summary>
    Friend Shared YYYY As String = ""

End Class
