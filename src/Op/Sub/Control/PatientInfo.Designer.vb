Namespace Op.Sub.Control
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PatientInfo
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
    '다음을 사용하여 수정할 수 있습니다. Windows Form 디자이너.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtChart = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.txtSuname = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSex = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtBirthday = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtJinchal = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtBsCode = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("새굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "차트번호"
        '
        'txtChart
        '
        '
        '
        '
        Me.txtChart.Border.Class = "TextBoxBorder"
        Me.txtChart.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChart.Location = New System.Drawing.Point(68, 3)
        Me.txtChart.Name = "txtChart"
        Me.txtChart.PreventEnterBeep = True
        Me.txtChart.Size = New System.Drawing.Size(92, 21)
        Me.txtChart.TabIndex = 1
        '
        'txtSuname
        '
        '
        '
        '
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.Location = New System.Drawing.Point(226, 3)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.Size = New System.Drawing.Size(92, 21)
        Me.txtSuname.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("새굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label2.Location = New System.Drawing.Point(166, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "수진자명"
        '
        'txtSex
        '
        '
        '
        '
        Me.txtSex.Border.Class = "TextBoxBorder"
        Me.txtSex.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSex.Location = New System.Drawing.Point(343, 3)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.PreventEnterBeep = True
        Me.txtSex.Size = New System.Drawing.Size(27, 21)
        Me.txtSex.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("새굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label3.Location = New System.Drawing.Point(324, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 12)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "성"
        '
        'txtBirthday
        '
        '
        '
        '
        Me.txtBirthday.Border.Class = "TextBoxBorder"
        Me.txtBirthday.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBirthday.Location = New System.Drawing.Point(435, 3)
        Me.txtBirthday.Name = "txtBirthday"
        Me.txtBirthday.PreventEnterBeep = True
        Me.txtBirthday.Size = New System.Drawing.Size(73, 21)
        Me.txtBirthday.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("새굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label4.Location = New System.Drawing.Point(376, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 12)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "생년월일"
        '
        'txtJinchal
        '
        '
        '
        '
        Me.txtJinchal.Border.Class = "TextBoxBorder"
        Me.txtJinchal.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJinchal.Location = New System.Drawing.Point(559, 3)
        Me.txtJinchal.Name = "txtJinchal"
        Me.txtJinchal.PreventEnterBeep = True
        Me.txtJinchal.Size = New System.Drawing.Size(73, 21)
        Me.txtJinchal.TabIndex = 9
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("새굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label5.Location = New System.Drawing.Point(514, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 12)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "진료실"
        '
        'txtBsCode
        '
        '
        '
        '
        Me.txtBsCode.Border.Class = "TextBoxBorder"
        Me.txtBsCode.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtBsCode.Location = New System.Drawing.Point(670, 3)
        Me.txtBsCode.Name = "txtBsCode"
        Me.txtBsCode.PreventEnterBeep = True
        Me.txtBsCode.Size = New System.Drawing.Size(97, 21)
        Me.txtBsCode.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("새굴림", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label6.Location = New System.Drawing.Point(638, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 12)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "병동"
        '
        '수술세부인적사항
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtBsCode)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtJinchal)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtBirthday)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtSex)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtSuname)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtChart)
        Me.Controls.Add(Me.Label1)
        Me.Name = "수술세부인적사항"
        Me.Size = New System.Drawing.Size(841, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtChart As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents txtSuname As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSex As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtBirthday As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtJinchal As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtBsCode As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
End Namespace
