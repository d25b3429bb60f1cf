Namespace Op.Sub.Control
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class HotTextBox
    Inherits System.Windows.Forms.UserControl

    'UserControl은 Dispose를 재정의하여 구성 요소 목록을 정리합니다.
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
    '수정하려면 Windows Form 디자이너를 사용하여 수정하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblTitle = New DevComponents.DotNetBar.LabelX()
        Me.TextBoxX1 = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.btnHotkey = New cspControls.ButtonXP()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        '
        '
        '
        Me.lblTitle.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblTitle.Font = New System.Drawing.Font("새굴림", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Teal
        Me.lblTitle.Location = New System.Drawing.Point(3, 3)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(3, 5, 3, 3)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(129, 18)
        Me.lblTitle.Symbol = ChrW(&HF005)
        Me.lblTitle.SymbolSize = 10.0!
        Me.lblTitle.TabIndex = 12
        Me.lblTitle.Text = "title"
        '
        'TextBoxX1
        '
        Me.TextBoxX1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        '
        '
        Me.TextBoxX1.Border.Class = "TextBoxBorder"
        Me.TextBoxX1.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.TextBoxX1.DisabledBackColor = System.Drawing.Color.White
        Me.TextBoxX1.Location = New System.Drawing.Point(3, 23)
        Me.TextBoxX1.Multiline = True
        Me.TextBoxX1.Name = "TextBoxX1"
        Me.TextBoxX1.PreventEnterBeep = True
        Me.TextBoxX1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBoxX1.Size = New System.Drawing.Size(375, 169)
        Me.TextBoxX1.TabIndex = 14
        '
        'btnHotkey
        '
        Me.btnHotkey.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnHotkey.BackColor = System.Drawing.Color.Transparent
        Me.btnHotkey.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnHotkey.Location = New System.Drawing.Point(130, 3)
        Me.btnHotkey.Name = "btnHotkey"
        Me.btnHotkey.Size = New System.Drawing.Size(41, 23)
        Me.btnHotkey.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btnHotkey.Symbol = ChrW(&HF02D)
        Me.btnHotkey.SymbolSize = 12.0!
        Me.btnHotkey.TabIndex = 13
        Me.btnHotkey.TextColor = System.Drawing.Color.RoyalBlue
        '
        'HotTextBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TextBoxX1)
        Me.Controls.Add(Me.btnHotkey)
        Me.Controls.Add(Me.lblTitle)
        Me.Name = "HotTextBox"
        Me.Size = New System.Drawing.Size(381, 195)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTitle As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnHotkey As cspControls.ButtonXP
    Friend WithEvents TextBoxX1 As DevComponents.DotNetBar.Controls.TextBoxX
End Class
End Namespace
