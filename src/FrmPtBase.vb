' Designer half of a DevComponents Office-style form that declares its tab items, tab panels, a
' FarPoint spreadsheet with five sheet views, two date-time inputs and a Boolean flag, and
' disposes its component container when the form is disposed.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmPtBase
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls' events, and hooks them again
    ''' whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents SuperTabItem4 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem3 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents sprBase As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprBase_분류 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprBase_종류 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprBase_실시시간 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprBase_담당자설정 As FarPoint.Win.Spread.SheetView
    Friend WithEvents sprBase_치료사별 As FarPoint.Win.Spread.SheetView
    Friend WithEvents dtiEtime As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents dtiStime As DevComponents.Editors.DateTimeAdv.DateTimeInput

    Private PtBaseChk As Boolean = False

    ''' <summary>
    ''' The WithEvents fields stay Nothing until InitializeComponent assigns them, so nothing may
    ''' touch them before this call.
    ''' </summary>
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base class dispose even when disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose, not from a finalizer, and only
            ' when the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
