' Designer half of a DotNetBar office form that holds the form's private state fields and releases
' its component container on disposal.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmEMRBangPan
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Private MM As String
    Private YY As String
    Private SelectedDay As String
    Private Prt As Object
    ''' <summary>
    ''' Declared without bounds, so Xpos and YPos stay Nothing until sized elsewhere.
    ''' </summary>
    Private Xpos() As Single
    Private YPos() As Single
    Private ppSize As Single
    Private Hprt As Single
    Private WPrt As Single
    Private inLine As Integer
    Private outLine As Integer
    Private labelfont As Integer
    Private coreFont As Integer
    Private XL As Integer
    Private YL As Integer

    ''' <summary>
    ''' One trailing As clause types every name in the list, so all six are Integer.
    ''' </summary>
    Private _currentX, _currentY, _boxLeft, _boxTop, _boxRight, _boxBottom As Integer
    Private COMNAME As String

    Private view() As String
    Private MPage As Integer


    Private ComFontName As String

    Private BangPanChk As Boolean
    Private CalendarCells() As modEMRGallevel.CalendarCell
    Friend LoadingHwnd As Integer
    Friend CurrentPatient As GdStruct
    Friend LogAuto As Integer
    Private FormLoad As Boolean
    Private Const LAYOUT_KEY As String = "FrmEMRBangPanLayoutKey20240702"

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit Dispose, not from the finalizer path,
            ' and only when a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Inside Finally, so the base form is disposed even if releasing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
