<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class User환자리스트_입원외래설정
    Inherits System.Windows.Forms.UserControl

    'UserControl은 구성 요소 목록을 정리하는 Dispose를 재정의합니다.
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

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbAll = New System.Windows.Forms.RadioButton()
        Me.rbWe = New System.Windows.Forms.RadioButton()
        Me.rbIb = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.rbAll)
        Me.GroupBox1.Controls.Add(Me.rbWe)
        Me.GroupBox1.Controls.Add(Me.rbIb)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(217, 46)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "▣ 환자리스트 기본(입원/외래)설정"
        '
        'rbAll
        '
        Me.rbAll.AutoSize = True
        Me.rbAll.Location = New System.Drawing.Point(120, 21)
        Me.rbAll.Name = "rbAll"
        Me.rbAll.Size = New System.Drawing.Size(47, 16)
        Me.rbAll.TabIndex = 2
        Me.rbAll.TabStop = True
        Me.rbAll.Text = "전체"
        Me.rbAll.UseVisualStyleBackColor = True
        '
        'rbWe
        '
        Me.rbWe.AutoSize = True
        Me.rbWe.Location = New System.Drawing.Point(67, 21)
        Me.rbWe.Name = "rbWe"
        Me.rbWe.Size = New System.Drawing.Size(47, 16)
        Me.rbWe.TabIndex = 1
        Me.rbWe.TabStop = True
        Me.rbWe.Text = "외래"
        Me.rbWe.UseVisualStyleBackColor = True
        '
        'rbIb
        '
        Me.rbIb.AutoSize = True
        Me.rbIb.Location = New System.Drawing.Point(14, 21)
        Me.rbIb.Name = "rbIb"
        Me.rbIb.Size = New System.Drawing.Size(47, 16)
        Me.rbIb.TabIndex = 0
        Me.rbIb.TabStop = True
        Me.rbIb.Text = "입원"
        Me.rbIb.UseVisualStyleBackColor = True
        '
        'User환자리스트_입원외래설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "User환자리스트_입원외래설정"
        Me.Size = New System.Drawing.Size(217, 46)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rbAll As RadioButton
    Friend WithEvents rbWe As RadioButton
    Friend WithEvents rbIb As RadioButton
End Class
