<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEMRYakgukMsg
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
        Me.btn4 = New DevComponents.DotNetBar.ButtonX()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btn5 = New DevComponents.DotNetBar.ButtonX()
        Me.btn0 = New DevComponents.DotNetBar.ButtonX()
        Me.btnCancel = New DevComponents.DotNetBar.ButtonX()
        Me.SuspendLayout()
        '
        'btn4
        '
        Me.btn4.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn4.BackColor = System.Drawing.Color.DarkMagenta
        Me.btn4.ColorTable = CType(4, DevComponents.DotNetBar.eButtonColor)
        Me.btn4.Location = New System.Drawing.Point(17, 36)
        Me.btn4.Name = "btn4"
        Me.btn4.Size = New System.Drawing.Size(197, 23)
        Me.btn4.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btn4.TabIndex = 0
        Me.btn4.Text = "반품"
        Me.btn4.TextColor = System.Drawing.Color.White
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkRed
        Me.Label1.Location = New System.Drawing.Point(4, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(225, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "DC건을 어떻게 처리하시겠습니까?"
        '
        'btn5
        '
        Me.btn5.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn5.BackColor = System.Drawing.Color.DarkMagenta
        Me.btn5.ColorTable = CType(4, DevComponents.DotNetBar.eButtonColor)
        Me.btn5.Location = New System.Drawing.Point(17, 65)
        Me.btn5.Name = "btn5"
        Me.btn5.Size = New System.Drawing.Size(197, 23)
        Me.btn5.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btn5.TabIndex = 2
        Me.btn5.Text = "폐기"
        Me.btn5.TextColor = System.Drawing.Color.White
        '
        'btn0
        '
        Me.btn0.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn0.BackColor = System.Drawing.Color.DarkMagenta
        Me.btn0.ColorTable = CType(4, DevComponents.DotNetBar.eButtonColor)
        Me.btn0.Location = New System.Drawing.Point(17, 94)
        Me.btn0.Name = "btn0"
        Me.btn0.Size = New System.Drawing.Size(197, 23)
        Me.btn0.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btn0.TabIndex = 3
        Me.btn0.Text = "DC기록삭제"
        Me.btn0.TextColor = System.Drawing.Color.White
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.BackColor = System.Drawing.Color.DarkMagenta
        Me.btnCancel.ColorTable = CType(4, DevComponents.DotNetBar.eButtonColor)
        Me.btnCancel.Location = New System.Drawing.Point(17, 123)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(197, 23)
        Me.btnCancel.Style = CType(9, DevComponents.DotNetBar.eDotNetBarStyle)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "취소"
        Me.btnCancel.TextColor = System.Drawing.Color.White
        '
        'FrmEMRYakgukMsg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(233, 160)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btn0)
        Me.Controls.Add(Me.btn5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btn4)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Name = "FrmEMRYakgukMsg"
        Me.ShowIcon = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn4 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btn5 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn0 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnCancel As DevComponents.DotNetBar.ButtonX
End Class
