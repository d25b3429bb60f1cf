<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmTooSeokBase
    Inherits DevComponents.DotNetBar.OfficeForm

    'Form은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    '코드 편집기의 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTooSeokBase))
        Me.TooSeokBase1 = New cspControls.TooSeokBase()
        Me.SuspendLayout()
        '
        'TooSeokBase1
        '
        Me.TooSeokBase1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TooSeokBase1.Location = New System.Drawing.Point(0, 0)
        Me.TooSeokBase1.Name = "TooSeokBase1"
        Me.TooSeokBase1.Size = New System.Drawing.Size(636, 587)
        Me.TooSeokBase1.TabIndex = 0
        '
        'FrmTooSeokBase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(636, 587)
        Me.Controls.Add(Me.TooSeokBase1)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmTooSeokBase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "투석 기초 등록"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TooSeokBase1 As cspControls.TooSeokBase
End Class
