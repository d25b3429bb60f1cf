' Declares the controls of a WinForms form built on the DotNetBar OfficeForm base. These are
' several FarPoint Spread grids, each paired with its sheet view and placed in SuperTab panels
' with splitters, plus labels, a text box, an integer input and a DevExpress spin editor. The
' constructor runs the designer-generated InitializeComponent, which assigns these WithEvents
' fields, so they are Nothing until it returns. Dispose releases the components container and then
' the base form.
Imports ComPublic.clsAction
Imports Newtonsoft.Json
Imports ConvenientLib

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmLabMid
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each FpSpread field comes with a matching _Sheet1 SheetView field for that grid's sheet.
    ''' </summary>
    Friend WithEvents sprStat As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprStat_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents SuperTabItem7 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents sprSample As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSample_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel3 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents SuperTabItem3 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel4 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents sprLabRlt1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprLabRlt1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter3 As System.Windows.Forms.Splitter
    Friend WithEvents sprLabRlt0 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprLabRlt0_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents sprLabCode1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprLabCode1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents SuperTabItem4 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel5 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents sprLabs As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprLabs_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents SuperTabItem5 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel6 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents sprBarType As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprBarType_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents SuperTabItem6 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents lblMyung As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtInitial As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents iiMaesu As DevComponents.Editors.IntegerInput
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents sedtTAT As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX

    ''' <summary>
    ''' Private flag that starts as False on every new instance of the form.
    ''' </summary>
    Private Chk As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first, because any code that touches a control before that call
    ''' finds Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block ensures the base OfficeForm is disposed even if disposing the
        ' components container throws.
        Try
            ' Components are released only when disposing is True, that is, on an explicit Dispose
            ' call, and only when the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
