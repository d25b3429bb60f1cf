' Designer-side half of a DevComponents Office-style form that declares its controls: a FarPoint
' spread with one sheet view, a splitter, and a tab control whose panels carry text boxes and
' cancel buttons. Dispose releases the designer's component container before the base form cleans
' up. Three plain fields sit alongside the controls.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmPtOrderList
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base form is disposed even if releasing the container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents sprOrderList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprOrderList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter4 As System.Windows.Forms.Splitter
    Friend WithEvents tabChamgo As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel3 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents txtDayjung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabItem3 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents txtTki As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents TabItem2 As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel1 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents TabItem1 As DevComponents.DotNetBar.TabItem
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnBatchCancel As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents txtJujung As DevComponents.DotNetBar.Controls.RichTextBoxEx

    Public JinchalShow As Boolean '진찰 보여주기 flag
    Dim _currentInstrOrder As modEMRGallevel.InstrOrderRecord
    ''' <summary>
    ''' Starts False, as Boolean fields do, until code elsewhere sets it.
    ''' </summary>
    Dim FormLoadChk As Boolean
End Class
