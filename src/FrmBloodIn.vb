' Declares the controls of a designer-generated partial form built on the DevComponents
' OfficeForm. Dates and times are typed into separate text boxes, one for each part. Two FarPoint
' spreads sit beside splitters, which resize the docked controls next to them. The constructor
' only calls InitializeComponent, and Dispose releases the components container before handing off
' to the base form.
Imports miteNo.clsBloodBank

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmBloodIn
    Inherits DevComponents.DotNetBar.OfficeForm

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmbDisused As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX29 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX30 As DevComponents.DotNetBar.LabelX
    ''' <summary>
    ''' Year, month and day of one date are held in three separate boxes rather than in a single
    ''' date control.
    ''' </summary>
    Friend WithEvents txtDuDd As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtDuMm As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtDuYy As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX31 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX32 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbDisuser As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX33 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtBloodID As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtDisusedCause As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdDelete As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdSave As DevComponents.DotNetBar.ButtonX
    ''' <summary>
    ''' The in time is split across six boxes, from year down to seconds.
    ''' </summary>
    Friend WithEvents txtInSs As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtInMin As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtInHh As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtInDd As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtInMm As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtInYy As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel1 As Windows.Forms.Panel
    Friend WithEvents Splitter1 As Windows.Forms.Splitter
    ''' <summary>
    ''' Each FpSpread shows its rows through the SheetView declared right after it.
    ''' </summary>
    Friend WithEvents sprBloodList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprBloodList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter2 As Windows.Forms.Splitter
    Friend WithEvents sprBloodList1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprBloodList1_Sheet1 As FarPoint.Win.Spread.SheetView
    ''' <summary>
    ''' The out time has only hour, minute and second boxes, with no date parts.
    ''' </summary>
    Friend WithEvents txtOutHh As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOutMin As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtOutSs As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX28 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX34 As DevComponents.DotNetBar.LabelX

    ''' <summary>
    ''' A plain Dim at class level makes this field Private, and it starts as Nothing.
    ''' </summary>
    Dim BarCode As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' The container is released only on an explicit Dispose (disposing True), and it is
            ' skipped when it was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The flag is passed through unchanged so the base form decides what else to release.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
