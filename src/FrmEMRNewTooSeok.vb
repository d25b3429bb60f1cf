Imports ComPublic.clsFindText
Imports ComPublic.clsPreviewPrint
Imports ComPublic.Glob

Imports cspControls.commonControl
Imports cspModels
Imports cspModels.DataModels
Imports cspModels.DataModels.Cs1003
Imports cspModels.DataModels.Cs2002
Imports cspModels.DataModels.Emr
Imports DevComponents.Editors
Imports DevComponents.DotNetBar
Imports DevComponents.WinForms

Imports cspModels.DataModels.Cs1003.Cs1003
Imports cspModComRecord.modComRecord
Imports DevComponents.Schedule.Model
Imports cspLogs.logsUtil

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmEMRNewTooSeok
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.

    Private _isLoaded As Boolean                                                    '폼 LOAD 완료여부 체크
    ''' <summary>
    ''' Starts as Nothing, so any read before it is assigned must handle a null list.
    ''' </summary>
    Private ListGdData As List(Of gdRecord)
    ''' <summary>
    ''' Public, so code outside the form can set it; it holds 0 until assigned.
    ''' </summary>
    Public LoadingHwnd As Integer
    ''' <summary>
    ''' Friend access limits it to code in the same assembly; it holds 0 until assigned.
    ''' </summary>
    Friend LogAuto As Integer

#Region " Class 선언 "
    Private _clsEMRGallevel As clsEMRGallevel
#End Region

    ''' <summary>
    ''' As a Const, the value is fixed at compile time and is the same for every instance of the
    ''' form.
    ''' </summary>
    Private Const LAYOUT_KEY = "FrmEMRTooSeokLayoutKey20240702"

    Private _isToosuk As Boolean

    ''' <summary>
    ''' Holds False for each new form instance until set.
    ''' </summary>
    Private LoadChk As Boolean

    Private _toosukPickupActing As CustomPickupActing
    ''' <summary>
    ''' FarPoint Spread check-box cell type, held in its own field apart from the one below; starts
    ''' as Nothing.
    ''' </summary>
    Private _chkPickUpCell As FarPoint.Win.Spread.CellType.CheckBoxCellType
    Private _chkActingCell As FarPoint.Win.Spread.CellType.CheckBoxCellType
    Private _gdRList As List(Of gdRecord)
    Private _chList As List(Of cspModels.Cs2002.ChartRecord)
End Class
