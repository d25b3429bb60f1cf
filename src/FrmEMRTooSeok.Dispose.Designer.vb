Imports miteNo
Imports System.ComponentModel
Imports cspCalculateStructure
Imports cspControls
Imports EmrDrugList.eGallevel
Imports cspModCommon
Imports cspModComRecord.modComRecord
Imports cspModComSpread.modComSpread
Imports cspVarSetup.ModuleClass
Imports DevComponents.DotNetBar
Imports FarPoint.Win.Spread
Imports DevComponents.DotNetBar.Controls
Imports cspChPrint.ModReturnValue
Imports ConvenientLib.ConvenientModule

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmEMRTooSeok
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer
    Friend WithEvents dtiYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput


    Private _isLoaded As Boolean
    Public LoadingHwnd As Integer
    Friend LogAuto As Integer

    Private Const LAYOUT_KEY = "FrmEMRTooSeokLayoutKey20240702"

End Class
