<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 기본의뢰기관설정
    Inherits System.ComponentModel.Component

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyClass.New()

        'Windows.Forms 클래스 컴퍼지션 디자이너 지원에 필요합니다.
        If (container IsNot Nothing) Then
            container.Add(Me)
        End If

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        '구성 요소 디자이너에 필요한 호출입니다.
        InitializeComponent()

    End Sub

    'Component은(는) Component를 재정의합니다.
    'Dispose는 구성 요소 목록을 정리하는데 사용됩니다.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Visual Basic 구성 요소 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 구성 요소 디자이너에 필요합니다.
    '수정하려면 구성 요소 디자이너를 사용하십시오.
    '코드 편집기를 사용해서 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ctms = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi기본의뢰기관 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ctms.SuspendLayout()
        '
        'ctms
        '
        Me.ctms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi기본의뢰기관})
        Me.ctms.Name = "ctms"
        Me.ctms.Size = New System.Drawing.Size(199, 26)
        '
        'tsmi기본의뢰기관
        '
        Me.tsmi기본의뢰기관.Name = "tsmi기본의뢰기관"
        Me.tsmi기본의뢰기관.Size = New System.Drawing.Size(198, 22)
        Me.tsmi기본의뢰기관.Text = "기본의뢰기관으로 설정"
        Me.ctms.ResumeLayout(False)

    End Sub

    Friend WithEvents ctms As ContextMenuStrip
    Friend WithEvents tsmi기본의뢰기관 As ToolStripMenuItem
End Class
