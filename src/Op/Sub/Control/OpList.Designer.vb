Namespace Op.Sub.Control
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OpList
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
    '수정하려면 Windows Form 디자이너를 사용하여 수정하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ItemList = New DevComponents.DotNetBar.ListBoxAdv
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX
        Me.SuspendLayout()
        '
        'ItemList
        '
        Me.ItemList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ItemList.AutoScroll = True
        '
        '
        '
        Me.ItemList.BackgroundStyle.Class = "ListBoxAdv"
        Me.ItemList.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.ItemList.ContainerControlProcessDialogKey = True
        Me.ItemList.DragDropSupport = True
        Me.ItemList.LicenseKey = "F962CEC7-CD8F-4911-A9E9-CAB39962FC1F"
        Me.ItemList.Location = New System.Drawing.Point(12, 24)
        Me.ItemList.Name = "ItemList"
        Me.ItemList.Size = New System.Drawing.Size(371, 147)
        Me.ItemList.TabIndex = 11
        Me.ItemList.Text = "ListBoxAdv1"
        '
        'LabelX1
        '
        Me.LabelX1.AutoSize = True
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("새굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.LabelX1.Location = New System.Drawing.Point(3, 3)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(84, 19)
        Me.LabelX1.Symbol = ChrW(&HF0CA)
        Me.LabelX1.SymbolSize = 10.0!
        Me.LabelX1.TabIndex = 12
        Me.LabelX1.Text = "수술목록"
        '
        'OpList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.ItemList)
        Me.Controls.Add(Me.LabelX1)
        Me.Name = "OpList"
        Me.Size = New System.Drawing.Size(386, 174)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ItemList As DevComponents.DotNetBar.ListBoxAdv
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
End Class
End Namespace
