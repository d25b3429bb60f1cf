Imports miteNo.modEMRGallevel
Imports FarPoint.Win.Spread.CellType
Imports DevComponents.DotNetBar.Controls
Imports ComPublic.Glossary

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmPtProgress
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets other code in the class bind handlers to the control's events with
    ''' Handles clauses, and a reassigned field moves those handlers to the new object. The same
    ''' holds for every control field below.
    ''' </summary>
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents StyleManager1 As DevComponents.DotNetBar.StyleManager
    ''' <summary>
    ''' sprCode, like sprList, has one sheet, so cell access through sprCode_Sheet1 reaches the
    ''' whole grid.
    ''' </summary>
    Friend WithEvents sprCode As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprCode_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents txtProgress As DevComponents.DotNetBar.Controls.RichTextBoxEx
    ''' <summary>
    ''' Each TabControlPanel holds the content of the TabItem with the same number, giving five tab
    ''' and panel pairs.
    ''' </summary>
    Friend WithEvents tabProgress As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel5 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem5 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel4 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem4 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    ''' <summary>
    ''' sprProgressHistory carries five SheetView fields, one per history sheet, so code can address
    ''' a sheet directly instead of looking it up by index in the Sheets collection.
    ''' </summary>
    Friend WithEvents sprProgressHistory As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprProgressHistory_물리치료경과기록 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprProgressHistory_치료별경과기록 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprProgressHistory_환자경과기록 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprProgressHistory_의사지시기록 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprProgressHistory_간호기록 As FarPoint.Win.Spread.SheetView
    Friend WithEvents cmdFont As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdInput As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdBatch As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents fdlgProgress As System.Windows.Forms.FontDialog
    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl

    ''' <summary>
    ''' Starts as Nothing and New does not set it, so code reading it must allow for Nothing.
    ''' </summary>
    Private _progressRecord As PtProgressRecord

    ''' <summary>
    ''' Also Nothing after construction, because the constructor takes no arguments and assigns no
    ''' fields.
    ''' </summary>
    Private _globalData As GdStruct

    ''' <summary>
    ''' InitializeComponent creates the controls that the WithEvents fields point to, and they are
    ''' Nothing until it returns. Any setup code added here must therefore come after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components stays Nothing when the designer placed no container-owned component. When
            ' disposing is False (the finalizer path), managed objects must not be touched.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container also disposes each component that was registered with
                ' it.
                components.Dispose()
            End If
        Finally
            ' This runs in Finally so the base form still releases its handle and child controls
            ' even if disposing the container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
