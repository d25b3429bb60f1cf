' Declares part of a DotNetBar office form that holds layout splitters, a resave button and a
' barcode label, plus per-form state: date parts, a calendar cell array, a print record, current
' and previous GdStruct records, a load flag and a layout setting record; none has an initializer,
' so other members must set them before use.
Imports cspChPrint
Imports FarPoint.Win.Spread
Imports FarPoint.Win
Imports FarPoint.Win.Design
Imports cspDrawPrint
Imports System.Windows.Forms
Imports System.ComponentModel
Imports Newtonsoft.Json
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports cspControls
Imports System.ComponentModel.DataAnnotations

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls through Handles clauses.
    ''' </summary>
    Friend WithEvents Splitter3 As Splitter
    Friend WithEvents Splitter4 As Splitter
    Friend WithEvents Splitter9 As Splitter
    Friend WithEvents Splitter8 As Splitter
    Friend WithEvents Splitter7 As Splitter
    Friend WithEvents btnReSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents lbBarCode As DevExpress.XtraEditors.LabelControl

    Private Month As String
    Private Year As String
    Private Day As String
    Private AKak As Boolean
    Private Jakup As String
    Private GijunCode As String
    ''' <summary>
    ''' No size is given, so the array is Nothing until ReDim or assignment, and indexing it before
    ''' then throws.
    ''' </summary>
    Dim GHDD() As modEMRGallevel.CalendarCell
    Dim NextCHK As String
    Dim injuk As modEMRGallevel.GallevelPrint
    Private BEEPCNT As Integer
    Friend LoadingHwnd As Integer
    ''' <summary>
    ''' Friend, so code in the same assembly can read and set it directly, unlike the private
    ''' _prevGd below.
    ''' </summary>
    Friend CurrentRecord As GdStruct

    Private FormLoad As Boolean ' 폼 로드 종료 여부 확인
    Friend LogAuto As Integer

    '''' <summary>
    '''' 레이아웃 저장 및 불러오기 설정 레코드 인스턴스
    '''' </summary>
    Private Const LAYOUT_KEY As String = "FrmEMRMulriLayoutKey20240702"
    Private SetR As SettingRecord   '설정 레코드 세이브


    Private _prevGd As GdStruct

End Class
