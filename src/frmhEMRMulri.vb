' Declares the controls and form-level state of a DotNetBar Office-style form, and releases its
' component container when the form is disposed. Option Strict On forbids implicit narrowing
' conversions and late binding across the whole file, so every assignment into these fields must
' match types exactly.
Option Strict On

Imports miteNo.modEMRGallevel
Imports FarPoint.Win.Spread.CellType
Imports System.Drawing.Printing
Imports miteNo.cEmrSpdNeuron
Imports miteNo.clsEMRSpd
Imports FarPoint.Win.Spread.CustomRendererView
Imports System.Threading
Imports System.Windows.Forms
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports FarPoint.Win.Spread.CellType.NumberCellType
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json
Imports System.Net.Http
Imports cspChPrint.cChooseBunho
Imports System.Drawing.Text
Imports cspControls
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Data.Common
Imports miteNo.frmHGroupGroup
Imports DevExpress.XtraBars
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmhEMRMulri
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally guarantees that the base form's own cleanup runs even if disposing the
        ' component container throws.
        Try
            ' Components are released only on explicit disposal, not from a finalizer, and the
            ' container may be Nothing when no component was added to it.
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
    ''' WithEvents lets methods declared with a Handles clause on these fields receive their events,
    ''' and rebinds those handlers whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents PatientList1 As miteNo.PatientList
    Friend WithEvents ctmsList As ContextMenuStrip
    Friend WithEvents 대기상태로ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BtnPastMemo1 As BtnPastMemo
    Friend WithEvents ltxtBsCode As cspControls.LabeldTextBox
    Friend WithEvents EmrFormContextMenuStrip1 As cspControls.EMRFormContextMenuStrip
    Friend WithEvents flyPnlSetting As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl1 As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents defaultWeibControl As User환자리스트_입원외래설정
    Friend WithEvents btnSetting As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtHpTel As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmdMeditong As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면초기화 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Panel4 As Panel
    Friend WithEvents TableLayoutPanel4 As TableLayoutPanel
    Friend WithEvents Panel5 As Panel

#Region "< 변수 >"


    ''' <summary>
    ''' 폼로드 체크
    ''' </summary>
    Dim FormLoadChk As Boolean

    ''' <summary>
    ''' 기준코드
    ''' </summary>
    Dim GijunCode As String

    ''' <summary>
    ''' A class-level Dim makes these Private fields, and each String is Nothing until it is first
    ''' assigned.
    ''' </summary>
    Dim UserMyung As String
    Dim UserBuseo As String
    Dim Jakup As String
    Dim NextCHk As String

    Private injuk As GallevelPrint

    '내부스프레드에서 가져온 스트럭쳐값이들어있다
    Friend CurrentRecord As GdStruct


    Friend LoadingHwnd As Integer
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until it is assigned or ReDim'd; check it
    ''' before indexing.
    ''' </summary>
    Private Neyong() As NeyongPrint

    ''' <summary>
    ''' As an Integer field it starts at zero until it is set.
    ''' </summary>
    Friend LogAuto As Integer

#End Region



End Class
