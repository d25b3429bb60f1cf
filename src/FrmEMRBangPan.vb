<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmEMRBangPan
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Private MM As String
    Private YY As String
    Private SelectedDay As String
    ''' <summary>
    ''' Prt is typed As Object, so member calls on it are late-bound and resolved at run time. A
    ''' misspelled member or a wrong argument count fails only when that line runs, not at compile
    ''' time.
    ''' </summary>
    Private Prt As Object
    ''' <summary>
    ''' Xpos and YPos are declared without bounds, so they are Nothing until something ReDims them.
    ''' Indexing them before that throws NullReferenceException.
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
    ''' In VB.NET the trailing As Integer applies to every name in the list, so all six of these
    ''' fields are Integer and start at 0.
    ''' </summary>
    Private _currentX, _currentY, _boxLeft, _boxTop, _boxRight, _boxBottom As Integer
    Private COMNAME As String

    ''' <summary>
    ''' view is also unsized and stays Nothing until it is assigned or ReDim'd.
    ''' </summary>
    Private view() As String
    Private MPage As Integer


    Private ComFontName As String

    ''' <summary>
    ''' BangPanChk likewise defaults to False.
    ''' </summary>
    Private BangPanChk As Boolean
    ''' <summary>
    ''' CalendarCells starts as Nothing too. Code that walks it must size it first or check for
    ''' Nothing.
    ''' </summary>
    Private CalendarCells() As modEMRGallevel.CalendarCell
    ''' <summary>
    ''' LoadingHwnd, CurrentPatient and LogAuto are Friend, so any code in the same assembly can
    ''' read or overwrite them, not only this form.
    ''' </summary>
    Friend LoadingHwnd As Integer
    Friend CurrentPatient As GdStruct
    Friend LogAuto As Integer
    ''' <summary>
    ''' FormLoad defaults to False until something in the class sets it.
    ''' </summary>
    Private FormLoad As Boolean
    ''' <summary>
    ''' This is a Const, so its value is fixed at compile time. Any code that reads or writes data
    ''' under this key sees a different key if the text is edited.
    ''' </summary>
    Private Const LAYOUT_KEY As String = "FrmEMRBangPanLayoutKey20240702"

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base OfficeForm is always disposed, even if disposing the
        ' contained components throws.
        Try
            ' When disposing is False the call comes from the finalizer, so the managed components
            ' container is left alone and only the base cleanup runs.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
