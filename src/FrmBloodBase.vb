' Designer half of a DotNetBar Office-style form: it declares the form's controls, builds them in
' the constructor before anything else, and frees its component container on disposal.
Imports System.Net.Http
Imports System.Windows.Forms
Imports Newtonsoft.Json
Imports cspControls
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmBloodBase
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base form's disposal run even if releasing the container throws.
        Try
            ' Components are released only on explicit disposal, and only when a container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmbDanwi As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbUnit As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents txtYsMyung As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtYsCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents LabelX10 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX11 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX12 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX13 As DevComponents.DotNetBar.LabelX
    Friend WithEvents UserResizeControl1 As UserResizeControl.UserResizeControl
    Friend WithEvents spnlTools As DevExpress.Utils.Layout.StackPanel

    ''' <summary>
    ''' Starts False for every new form instance.
    ''' </summary>
    Dim BaseChk As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first so the declared controls exist before later setup uses
    ''' them.
    ''' </summary>
    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        ' InitializeComponent() 호출 뒤에 초기화 코드를 추가하세요.

    End Sub
End Class
