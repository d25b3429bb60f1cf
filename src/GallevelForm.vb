' Declares the designer-managed part of GallevelForm, an OfficeForm: its toolbar buttons, progress
' bars, spreadsheet grids, text boxes and layout panels, plus a Dispose override and a few
' form-level fields that the rest of the class can use.
Imports cspCalculateStructure.clsCalStructure
Imports cspChPrint.clsPrtDb
Imports cspChPrint.clsPrtLine
Imports cspControls.cControlFarpoint
Imports miteNo.clsCommon
Imports cspModels
Imports cspLogs.clsLogs
Imports FarPoint.Win.Spread.CellType
Imports FarPoint.Win.Spread.Model
Imports miteNo.clsShared
Imports miteNo.modHiraSetup
Imports miteNo.modPatientInfoSearch
Imports miteNo.modPrinterInfomation
Imports cspModels.SharedModels
Imports cspRefInterface.RefPatientInfoSearch
Imports System.Windows.Forms
Imports FarPoint.Win.Spread
Imports cspChPrint.clsPrtSpd
Imports ConvenientLib.Extension
Imports FarPoint.Win.Spread.CellType.NumberCellType
Imports FarPoint.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class GallevelForm
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base form's disposal still runs even if disposing the
        ' component container throws.
        Try
            ' Contained components are released only on an explicit Dispose (disposing True), not
            ' during finalization, and only if the container was ever created.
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
    ''' Declaring the controls WithEvents lets Handles clauses anywhere in this partial class bind
    ''' to their events, and Friend makes them reachable from other code in the same assembly.
    ''' </summary>
    Friend WithEvents btnSprYs As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents 추가 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents Bar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnSpr As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents 줄삭제 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents 모두삭제 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents CodeGrid As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents pBar As DevComponents.DotNetBar.Controls.ProgressBarX
    Friend WithEvents txtMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents sprList_Sheet2 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprList_Sheet3 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprList_Sheet4 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprList_Sheet5 As FarPoint.Win.Spread.SheetView
    Friend WithEvents 전체조회 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면저장 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn화면초기화 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TablePanel1 As DevExpress.Utils.Layout.TablePanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

    ''' <summary>
    ''' A plain Dim at class level is Private, so these three fields are visible only inside
    ''' GallevelForm, across all of its partial parts.
    ''' </summary>
    Dim TblName As String
    Dim DoEventsIndex As Integer
    Dim SearchCancel As Boolean


    ''' <summary>
    ''' Unlike the Dim fields above, these are Friend, so other code in the assembly can read or
    ''' assign them.
    ''' </summary>
    Friend Grid As GdStruct
    Friend CurrentUser As cspVarSetup.clsVarSetup.userRecord
    ''' <summary>
    ''' This is a compile-time constant, so every instance of the form sees the same key string.
    ''' </summary>
    Private Const LAYOUT_KEY As String = "frmGallevelGaeLayoutKey20240702"
End Class
