<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm안과검사과거력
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
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm안과검사과거력))
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btn반복 = New cspControls.ButtonXP()
        Me.btn저장 = New cspControls.ButtonXP()
        Me.User안과검사과거력1 = New cspControls.안과검사.User안과검사과거력()
        Me.PanelEx1.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.PanelEx1.Controls.Add(Me.btn반복)
        Me.PanelEx1.Controls.Add(Me.btn저장)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(637, 34)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'btn반복
        '
        Me.btn반복.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn반복.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn반복.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn반복.Location = New System.Drawing.Point(525, 2)
        Me.btn반복.Margin = New System.Windows.Forms.Padding(1)
        Me.btn반복.Name = "btn반복"
        Me.btn반복.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn반복.Size = New System.Drawing.Size(53, 30)
        Me.btn반복.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn반복.SymbolSize = 11.0!
        Me.btn반복.TabIndex = 19
        Me.btn반복.Text = "반복"
        '
        'btn저장
        '
        Me.btn저장.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn저장.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn저장.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btn저장.Location = New System.Drawing.Point(580, 2)
        Me.btn저장.Margin = New System.Windows.Forms.Padding(1)
        Me.btn저장.Name = "btn저장"
        Me.btn저장.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btn저장.Size = New System.Drawing.Size(53, 30)
        Me.btn저장.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.btn저장.SymbolSize = 11.0!
        Me.btn저장.TabIndex = 18
        Me.btn저장.Text = "종료"
        '
        'User안과검사과거력1
        '
        Me.User안과검사과거력1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.User안과검사과거력1.Location = New System.Drawing.Point(0, 34)
        Me.User안과검사과거력1.Name = "User안과검사과거력1"
        Me.User안과검사과거력1.Size = New System.Drawing.Size(637, 635)
        Me.User안과검사과거력1.TabIndex = 8
        '
        'Frm안과검사과거력
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(637, 669)
        Me.Controls.Add(Me.User안과검사과거력1)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Frm안과검사과거력"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "안과검사과거력"
        Me.PanelEx1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btn반복 As cspControls.ButtonXP
    Friend WithEvents btn저장 As cspControls.ButtonXP
    Friend WithEvents User안과검사과거력1 As cspControls.안과검사.User안과검사과거력
End Class
