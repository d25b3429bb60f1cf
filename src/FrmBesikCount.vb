' Designer half of a partial form class that declares its controls: text and combo boxes, check
' boxes, date inputs, group panels, a two-tab SuperTabControl, two Spread grids with their sheets,
' and a print dialog. Dispose releases the designer's component container before the base form
' tears down its own resources.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmBesikCount
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally ensures the base class disposal still runs if releasing the container
        ' throws, so the form's own handles are never left undisposed.
        Try
            ' Managed components are released only on an explicit Dispose (disposing True) and
            ' only when the container was created; a False call skips this branch.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs last so the container is released before OfficeForm disposes the form itself.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents on each control field lets event handlers bind to it through Handles clauses.
    ''' </summary>
    Friend WithEvents txtEnd As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtStart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmbJogun As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Line1 As DevComponents.DotNetBar.Controls.Line
    Friend WithEvents GroupPanel3 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents EndYsCombo As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents StartYsCombo As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX25 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX26 As DevComponents.DotNetBar.LabelX
    Friend WithEvents optYs As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GroupPanel2 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents EndDongCombo1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents StartDongCombo1 As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX23 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX24 As DevComponents.DotNetBar.LabelX
    Friend WithEvents optBD As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optBS As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents GroupPanel1 As DevComponents.DotNetBar.Controls.GroupPanel
    Friend WithEvents EndYmdPicker1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents StartYmdPicker1 As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX22 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX21 As DevComponents.DotNetBar.LabelX
    Friend WithEvents optYY As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optYm As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents optYmd As DevComponents.DotNetBar.Controls.CheckBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents YmdPicker As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents lblSaup As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbSaup As DevComponents.DotNetBar.Controls.ComboBoxEx
    ''' <summary>
    ''' The print dialog is held as a field, so any code in the class can open it and reuse its
    ''' settings.
    ''' </summary>
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents sTab As DevComponents.DotNetBar.SuperTabControl
    Friend WithEvents SuperTabControlPanel1 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabControlPanel2 As DevComponents.DotNetBar.SuperTabControlPanel
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    ''' <summary>
    ''' Each FpSpread grid is paired with the SheetView field declared right after it, which holds
    ''' that grid's sheet.
    ''' </summary>
    Friend WithEvents sprSum As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprSum_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents FdSpread As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprFD_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents PanelEx8 As DevComponents.DotNetBar.PanelEx

    ''' <summary>
    ''' Boolean field with no initializer, so it starts as False for each new form instance.
    ''' </summary>
    Private FormLoadChk As Boolean

End Class
