' Partial designer half of a DotNetBar OfficeForm: it declares the form's buttons, panels and
' splitters, then private and assembly-level fields holding text, printing coordinates, sizes,
' limits, font values and Boolean flags. Dispose releases the designer component container before
' the base form cleans up.
Imports cspCalculateStructure.clsCalculate
Imports System.Drawing.Printing
Imports System.Net.Http
Imports System.Threading
Imports Newtonsoft.Json
Imports cspRefInterface.cspRefInterface
Imports miteNo.modEMRGallevel
Imports cspDrawPrint
Imports CefSharp

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmEMRBang
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees MyBase.Dispose still runs even if disposing the component
        ' container throws.
        Try
            ' The container is released only on an explicit dispose (disposing True), and only if
            ' one exists.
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
    ''' WithEvents lets methods declared with Handles bind to these controls' events, and assigning
    ''' a new control to the field moves that binding to it.
    ''' </summary>
    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면초기화 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Splitter6 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter5 As System.Windows.Forms.Splitter
    Friend WithEvents Splitter4 As System.Windows.Forms.Splitter
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Splitter10 As System.Windows.Forms.Splitter
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Splitter9 As System.Windows.Forms.Splitter
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Splitter8 As System.Windows.Forms.Splitter

    ''' <summary>
    ''' Class-level Dim fields are Private and start as Nothing, zero or False until code assigns
    ''' them.
    ''' </summary>
    Dim PendingText As String
    Dim _yearText As String
    Dim _dayText As String
    Dim _printTarget As Object
    ''' <summary>
    ''' Both coordinate arrays are Nothing until dimensioned, so indexing them before a ReDim
    ''' throws.
    ''' </summary>
    Dim Xpos() As Single
    Dim YPos() As Single
    Dim ppSize As Single
    Dim _printHeight As Single
    Dim _printWidth As Single
    Dim inLine As Integer
    Dim outLine As Integer
    Dim labelfont As Integer
    Dim coreFont As Integer
    Dim _xLimit As Integer
    Dim _yLimit As Integer
    Dim x As Integer
    Dim y As Integer
    Dim _startX As Integer
    Dim _startY As Integer
    Dim _endX As Integer
    Dim _endY As Integer
    Dim _akakChecked As Boolean
    Dim BangChk As Boolean
    Dim DprintChk As Boolean
    ''' <summary>
    ''' Friend fields, unlike the Dim fields, can be read and set by other code in the same
    ''' assembly.
    ''' </summary>
    Friend LoadingHwnd As Integer
    Dim injuk As GallevelPrint
    Dim NextCHk As String
    Friend ChartData As GdStruct
    Dim FormLoadChk As Boolean
    Dim FormLoad As Boolean
    Friend LogAuto As Integer

End Class
