<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmEMRJusa
    Inherits DevComponents.DotNetBar.OfficeForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declares, as designer-generated fields, the controls of a DotNetBar office form: splitters
    ''' and panels, two rich text boxes, a batch-count text box with its save button, six combo
    ''' boxes, a tab item and a print save button. Each control is declared WithEvents, so handler
    ''' methods can bind to its events through Handles clauses. The Friend fields can also be
    ''' reached by other code in the same assembly.
    ''' </summary>
    Friend WithEvents Splitter6 As System.Windows.Forms.Splitter
    Friend WithEvents PanelEx5 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtJujung As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents Splitter4 As System.Windows.Forms.Splitter
    Friend WithEvents PanelEx7 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents txtTki As DevComponents.DotNetBar.Controls.RichTextBoxEx
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnBatchCntSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents txtBatchCnt As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents cmbWonnae As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbPrintWeibgu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbMayag As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbHangJeong As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbDPrintWeibgu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbPPrintWeibgu As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents stabiAdd As DevComponents.DotNetBar.SuperTabItem
    Friend WithEvents GroupBox11 As GroupBox
    Friend WithEvents btnPrintSave As DevComponents.DotNetBar.ButtonX

    Public LoadingHwnd As Int32
    Friend LogAuto As Integer
    ''' <summary>
    ''' Because it is a Const, the key is fixed at compile time, so changing its text means anything
    ''' stored under the old key is no longer found.
    ''' </summary>
    Private Const LAYOUT_KEY As String = "FrmEMRJusaLayoutKey20240702"

    Private chStr As String

End Class
