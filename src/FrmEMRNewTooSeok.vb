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

    ''' <summary>
    ''' Boolean fields start as False, so anything that checks this flag treats the form as not yet
    ''' loaded until it is explicitly set.
    ''' </summary>
    Private _isLoaded As Boolean                                                    '폼 LOAD 완료여부 체크
    ''' <summary>
    ''' This field and _gdRList have the same list type but are separate fields. Both stay Nothing
    ''' until assigned, so code that reads either one must allow for Nothing as well as an empty
    ''' list.
    ''' </summary>
    Private ListGdData As List(Of gdRecord)
    ''' <summary>
    ''' Starts at 0 until assigned. Because it is Public, code outside this form can read or change
    ''' it.
    ''' </summary>
    Public LoadingHwnd As Integer
    ''' <summary>
    ''' Friend scope makes it reachable from the rest of the assembly. It defaults to 0.
    ''' </summary>
    Friend LogAuto As Integer

#Region " Class 선언 "
    ''' <summary>
    ''' Stays Nothing until an instance is assigned, so members that use it before then would fail.
    ''' </summary>
    Private _clsEMRGallevel As clsEMRGallevel
#End Region

    ''' <summary>
    ''' Declared without an As clause, so the constant takes the type of its literal, String. Layout
    ''' saved under one value of this key cannot be found under another, so changing the text leaves
    ''' any earlier layout unread.
    ''' </summary>
    Private Const LAYOUT_KEY = "FrmEMRTooSeokLayoutKey20240702"

    ''' <summary>
    ''' Defaults to False until set.
    ''' </summary>
    Private _isToosuk As Boolean

    ''' <summary>
    ''' This flag is kept separate from _isLoaded, and both start as False. Setting one does not
    ''' change the other.
    ''' </summary>
    Private LoadChk As Boolean

    Private _toosukPickupActing As CustomPickupActing
    ''' <summary>
    ''' Both checkbox cell types are Nothing until created, so each must be built before it is
    ''' assigned to any cells.
    ''' </summary>
    Private _chkPickUpCell As FarPoint.Win.Spread.CellType.CheckBoxCellType
    Private _chkActingCell As FarPoint.Win.Spread.CellType.CheckBoxCellType
    ''' <summary>
    ''' Nothing until assigned. An empty list and Nothing need separate handling.
    ''' </summary>
    Private _gdRList As List(Of gdRecord)
    ''' <summary>
    ''' Nothing until assigned, so it has the same null rule as the gdRecord lists above.
    ''' </summary>
    Private _chList As List(Of cspModels.Cs2002.ChartRecord)
End Class
