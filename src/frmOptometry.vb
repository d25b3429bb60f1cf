' Declares the designer-generated part of the form: a Dispose override that releases the form's
' component container, WithEvents fields holding its controls, and a set of state fields. Because
' the controls are declared WithEvents, handlers can be bound to them with Handles clauses. The
' state fields hold their default values (Nothing or False) until code assigns them.
Imports cspControls.userInputCalculationDrug
Imports FarPoint.Win
Imports FarPoint.Win.Spread

Imports cspModels.modelsIM
Imports cspModels.modelsPAT
Imports DevComponents.DotNetBar
Imports cspModels.modelsRES
Imports cspChPrint
Imports cspModCommon
Imports cspVarSetup

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmOptometry
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base disposal run even if disposing the container throws.
        Try
            ' This runs only on explicit disposal and only when a container was created; during
            ' finalization disposing is False, so managed components are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tabi과거력 As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' This one spread control carries the three sheet views declared just below it.
    ''' </summary>
    Friend WithEvents sprOrder As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprOrder_처방내역 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprOrder_과거내역 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprOrder_DC처방 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PatientList1 As PatientList
    Friend WithEvents InputTab As cspControls.UserInputWithTab
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSetting As DevComponents.DotNetBar.ButtonX
    Friend WithEvents OptometrySettings2 As OptometrySettings
    Friend WithEvents ToolStripDropDownControl1 As cspControls.ToolStripDropDownControl
    Friend WithEvents pnlBody_Bottom_Bottom As System.Windows.Forms.Panel
    Friend WithEvents pnlKichoGumsa As System.Windows.Forms.Panel
    Friend WithEvents btnSave_기초검사 As cspControls.ButtonXP
    Friend WithEvents User기초검사1 As User기초검사
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cclStatus As cspControls.ComboCheckList
    Friend WithEvents btnForum As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnForum로그인 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents sprP As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprP_외래환자분류 As FarPoint.Win.Spread.SheetView
    Friend WithEvents tabi외래환자분류 As DevComponents.DotNetBar.TabItem

    ''' <summary>
    ''' Because it is Shared, every instance of the form sees this one value rather than one each.
    ''' </summary>
    Public Shared Current As frmOptometry
    Public OptometryData As cspModCommon.OptometryModel
    Private smNet As cspModCommon.ZalriLixNetworks
    Private _userRecord As cspVarSetup.clsVarSetup.userRecord
    ''' <summary>
    ''' This field and isEyeExamCall start as False until set.
    ''' </summary>
    Private LoadChk As Boolean
    Private _currentOrder As frmOptometry.Order
    Private isEyeExamCall As Boolean
    Private mySet As My.MySettings

End Class
