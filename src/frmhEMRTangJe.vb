Imports cspControls
Imports EmrTangJe
Imports System.Net.Http
Imports System.Runtime.Caching
Imports System.Security.Cryptography
Imports cspCalculateStructure.CalculateStructure
Imports cspModels.DataAccessLayer.Repository.Cache
Imports cspModels.DomainLayer.Models.DTO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmhEMRTangJe
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form is disposed even if disposing the designer
        ' components throws, so the form's own handle and child controls are still released.
        Try
            ' Components are only disposed on an explicit Dispose call; when the finalizer calls
            ' this with disposing False, the managed objects may already be gone and are left
            ' alone. The field stays Nothing when the designer created no component that needs a
            ' container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This must run after the component container is disposed and on every path, including
            ' when disposing is False.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer


    Friend WithEvents Panel10 As Panel
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Splitter3 As Splitter
    Friend WithEvents Splitter4 As Splitter
    Friend WithEvents Splitter2 As Splitter
    Friend WithEvents sprCheopSibeom As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprCheopSibeom_Sheet1 As FarPoint.Win.Spread.SheetView

    ''' <summary>
    ''' The array has no bounds here, so it is Nothing until it is ReDim'd or assigned. Code that
    ''' reads it must check for Nothing before using Length or an index. Being Public, it can be
    ''' replaced from outside the form.
    ''' </summary>
    Public Dinjuk() As DGallevelPrint
    ''' <summary>
    ''' Class-level Dim is Private and starts as False.
    ''' </summary>
    Dim FormLoadChk As Boolean
    ''' <summary>
    ''' Starts as Nothing, not an empty string. VB's = operator treats Nothing and "" as equal, but
    ''' String methods called on Nothing throw.
    ''' </summary>
    Dim NextCHk As String
    Dim injuk As GallevelPrint

    ''' <summary>
    ''' Neyong and SuNeyong have the same element type but are separate arrays. Both are Nothing
    ''' until sized, and a ReDim without Preserve clears the existing elements.
    ''' </summary>
    Dim Neyong() As NeyongPrint
    Dim SuNeyong() As NeyongPrint
    Friend GdState As GdStruct
    ''' <summary>
    ''' Both Int32 fields start at 0, so 0 cannot be told apart from a field that was never set.
    ''' </summary>
    Friend LoadingHwnd As Int32
    Friend LogAuto As Int32

End Class
