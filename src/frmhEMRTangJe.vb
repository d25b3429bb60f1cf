' Declares the designer-managed half of a form class: a Dispose override that releases the
' component container, a spread grid with panels and splitters, and fields that hold form-level
' state.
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
        ' The Finally block makes the base Dispose run even if disposing the component container
        ' throws.
        Try
            ' Components are released only on an explicit dispose rather than during finalization,
            ' and only when a container was created.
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
    ''' WithEvents lets Handles clauses bind directly to these controls' events.
    ''' </summary>
    Friend WithEvents Panel10 As Panel
    Friend WithEvents Panel9 As Panel
    Friend WithEvents Splitter3 As Splitter
    Friend WithEvents Splitter4 As Splitter
    Friend WithEvents Splitter2 As Splitter
    Friend WithEvents sprCheopSibeom As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprCheopSibeom_Sheet1 As FarPoint.Win.Spread.SheetView

    Public Dinjuk() As DGallevelPrint
    Dim FormLoadChk As Boolean
    Dim NextCHk As String
    Dim injuk As GallevelPrint

    Dim Neyong() As NeyongPrint
    Dim SuNeyong() As NeyongPrint
    Friend GdState As GdStruct
    Friend LoadingHwnd As Int32
    Friend LogAuto As Int32

End Class
