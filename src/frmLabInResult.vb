<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmLabInResult
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws, so
        ' the form itself is still released.
        Try
            ' Components are disposed only on an explicit Dispose call, when disposing is True,
            ' and not during finalization. The Nothing check covers a form that never created a
            ' component container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call also releases the form's child controls, whether or not they were
            ' added to components.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field here is declared WithEvents, so event handlers in the partial class can
    ''' bind to it with Handles clauses. Assigning a new instance to one of these fields moves those
    ''' handlers to the new control. Friend access makes each control reachable from other code in
    ''' the same assembly.
    ''' </summary>
    Friend WithEvents pnlTop As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cmdExit As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnAllSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdPrint As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmdExcel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The FpSpread control and the SheetView field after it form a pair by name. In FarPoint
    ''' Spread, cell values, rows and columns are read and written through a SheetView rather than
    ''' through the FpSpread itself.
    ''' </summary>
    Friend WithEvents sprList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The same spread and SheetView pairing holds here and for sprInResult below. Code that fills
    ''' or reads cells uses the _Sheet1 field, not the spread control.
    ''' </summary>
    Friend WithEvents sprEqList As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprEqList_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents stabResult As DevComponents.DotNetBar.SuperTabStrip
    Friend WithEvents SuperTabItem1 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents SuperTabItem2 As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmbSort As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Each of these three option buttons is a separate field, so code that needs the chosen option
    ''' checks each one's Checked value in turn.
    ''' </summary>
    Friend WithEvents optWe As System.Windows.Forms.RadioButton
    Friend WithEvents optWeibALL As System.Windows.Forms.RadioButton
    Friend WithEvents optIb As System.Windows.Forms.RadioButton
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents txtPosition As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblPosition As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtRack As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents lblRack As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtLinkNO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents txtSampleNO As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtJinchal As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtJinchalMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtBirth As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX15 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX14 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtSex As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSuname As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtNai As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbTester As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtKwamok As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtKwamokMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX9 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents txtTestYmd As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtByungsil As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents cmbTerm As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtYuhyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents dtiYmd As DevComponents.Editors.DateTimeAdv.DateTimeInput
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtChamgo As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents sprInResult As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprInResult_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX

    ''' <summary>
    ''' One As clause types all three names, so Oper, LabMid and LabMidMyung are each String. They
    ''' start as Nothing. Being Friend, they can be set by other code in the assembly before the
    ''' form reads them.
    ''' </summary>
    Friend Oper, LabMid, LabMidMyung As String
    ''' <summary>
    ''' Friend, like the strings above, so a caller in the assembly can assign this key before the
    ''' form uses it. Its type, GdKey, is declared in modEMRLab.
    ''' </summary>
    Friend gKey As modEMRLab.GdKey

    ''' <summary>
    ''' Dim at class level makes this field Private to the form. As an Integer, it holds 0 until
    ''' code assigns it.
    ''' </summary>
    Dim BS200EMessageID As Integer
    '할당된 Equip 저장
    Friend Eqs As Equips

    ''' <summary>
    ''' Also Private through Dim. Unlike the Friend fields above, it holds a modEMRLab.PrtRec value
    ''' that only the form's own code can reach.
    ''' </summary>
    Dim pRec As modEMRLab.PrtRec

End Class
