<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class User설정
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
    '코드 편집 관리자를 사용하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnPrintSave = New DevComponents.DotNetBar.ButtonX()
        Me.cmbPrinter = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.LabelX7 = New DevComponents.DotNetBar.LabelX()
        Me.btn안경처방전설정 = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX6 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.btn검사후설정 = New DevComponents.DotNetBar.ButtonX()
        Me.btn안과검사설정 = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.btnDispSave = New DevComponents.DotNetBar.ButtonX()
        Me.btnDispReset = New DevComponents.DotNetBar.ButtonX()
        Me.btn처방설정 = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX3 = New DevComponents.DotNetBar.LabelX()
        Me.btnOpRecords = New DevComponents.DotNetBar.ButtonX()
        Me.btnMyChart = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX4 = New DevComponents.DotNetBar.LabelX()
        Me.LabelX5 = New DevComponents.DotNetBar.LabelX()
        Me.btn검사결과출력설정 = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX8 = New DevComponents.DotNetBar.LabelX()
        Me.chkSort = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.chkSort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPrintSave
        '
        Me.btnPrintSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrintSave.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnPrintSave.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnPrintSave.Location = New System.Drawing.Point(206, 144)
        Me.btnPrintSave.Name = "btnPrintSave"
        Me.btnPrintSave.Size = New System.Drawing.Size(35, 20)
        Me.btnPrintSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btnPrintSave.TabIndex = 21
        Me.btnPrintSave.Text = "저장"
        Me.btnPrintSave.TextColor = System.Drawing.Color.White
        '
        'cmbPrinter
        '
        Me.cmbPrinter.DisplayMember = "Text"
        Me.cmbPrinter.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbPrinter.DropDownWidth = 200
        Me.cmbPrinter.FormattingEnabled = True
        Me.cmbPrinter.ItemHeight = 15
        Me.cmbPrinter.Location = New System.Drawing.Point(72, 144)
        Me.cmbPrinter.Name = "cmbPrinter"
        Me.cmbPrinter.Size = New System.Drawing.Size(132, 21)
        Me.cmbPrinter.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.cmbPrinter.TabIndex = 20
        '
        'LabelX7
        '
        Me.LabelX7.AutoSize = True
        Me.LabelX7.BackColor = System.Drawing.Color.White
        Me.LabelX7.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX7.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX7.ForeColor = System.Drawing.Color.Teal
        Me.LabelX7.Location = New System.Drawing.Point(14, 144)
        Me.LabelX7.Name = "LabelX7"
        Me.LabelX7.Size = New System.Drawing.Size(59, 21)
        Me.LabelX7.TabIndex = 19
        Me.LabelX7.Text = "· 프린터:"
        '
        'btn안경처방전설정
        '
        Me.btn안경처방전설정.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn안경처방전설정.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btn안경처방전설정.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btn안경처방전설정.Location = New System.Drawing.Point(14, 207)
        Me.btn안경처방전설정.Name = "btn안경처방전설정"
        Me.btn안경처방전설정.Size = New System.Drawing.Size(111, 20)
        Me.btn안경처방전설정.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btn안경처방전설정.TabIndex = 18
        Me.btn안경처방전설정.Text = "설정"
        Me.btn안경처방전설정.TextColor = System.Drawing.Color.White
        '
        'LabelX6
        '
        Me.LabelX6.BackColor = System.Drawing.Color.White
        Me.LabelX6.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX6.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX6.ForeColor = System.Drawing.Color.Teal
        Me.LabelX6.Location = New System.Drawing.Point(3, 179)
        Me.LabelX6.Name = "LabelX6"
        Me.LabelX6.Size = New System.Drawing.Size(238, 22)
        Me.LabelX6.TabIndex = 17
        Me.LabelX6.Text = "▣ 안경처방전"
        '
        'LabelX1
        '
        Me.LabelX1.BackColor = System.Drawing.Color.White
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX1.ForeColor = System.Drawing.Color.Teal
        Me.LabelX1.Location = New System.Drawing.Point(3, 57)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(238, 22)
        Me.LabelX1.TabIndex = 14
        Me.LabelX1.Text = "▣ 안과검사 설정"
        '
        'btn검사후설정
        '
        Me.btn검사후설정.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn검사후설정.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btn검사후설정.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btn검사후설정.Location = New System.Drawing.Point(14, 111)
        Me.btn검사후설정.Name = "btn검사후설정"
        Me.btn검사후설정.Size = New System.Drawing.Size(111, 20)
        Me.btn검사후설정.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btn검사후설정.TabIndex = 16
        Me.btn검사후설정.Text = "검사 후 항목 추가"
        Me.btn검사후설정.TextColor = System.Drawing.Color.White
        '
        'btn안과검사설정
        '
        Me.btn안과검사설정.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn안과검사설정.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btn안과검사설정.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btn안과검사설정.Location = New System.Drawing.Point(14, 85)
        Me.btn안과검사설정.Name = "btn안과검사설정"
        Me.btn안과검사설정.Size = New System.Drawing.Size(111, 20)
        Me.btn안과검사설정.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btn안과검사설정.TabIndex = 15
        Me.btn안과검사설정.Text = "항목추가"
        Me.btn안과검사설정.TextColor = System.Drawing.Color.White
        '
        'LabelX2
        '
        Me.LabelX2.BackColor = System.Drawing.Color.White
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Teal
        Me.LabelX2.Location = New System.Drawing.Point(3, 3)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(238, 22)
        Me.LabelX2.TabIndex = 22
        Me.LabelX2.Text = "▣ 화면 저장"
        '
        'btnDispSave
        '
        Me.btnDispSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDispSave.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnDispSave.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnDispSave.Location = New System.Drawing.Point(14, 31)
        Me.btnDispSave.Name = "btnDispSave"
        Me.btnDispSave.Size = New System.Drawing.Size(111, 20)
        Me.btnDispSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btnDispSave.TabIndex = 24
        Me.btnDispSave.Text = "저장"
        Me.btnDispSave.TextColor = System.Drawing.Color.White
        '
        'btnDispReset
        '
        Me.btnDispReset.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDispReset.BackColor = System.Drawing.SystemColors.GrayText
        Me.btnDispReset.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnDispReset.Location = New System.Drawing.Point(130, 31)
        Me.btnDispReset.Name = "btnDispReset"
        Me.btnDispReset.Size = New System.Drawing.Size(111, 20)
        Me.btnDispReset.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btnDispReset.TabIndex = 23
        Me.btnDispReset.Text = "초기화"
        Me.btnDispReset.TextColor = System.Drawing.Color.White
        '
        'btn처방설정
        '
        Me.btn처방설정.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn처방설정.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btn처방설정.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btn처방설정.Location = New System.Drawing.Point(130, 85)
        Me.btn처방설정.Name = "btn처방설정"
        Me.btn처방설정.Size = New System.Drawing.Size(111, 20)
        Me.btn처방설정.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btn처방설정.TabIndex = 25
        Me.btn처방설정.Text = "처방설정"
        Me.btn처방설정.TextColor = System.Drawing.Color.White
        '
        'LabelX3
        '
        Me.LabelX3.BackColor = System.Drawing.Color.White
        Me.LabelX3.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX3.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX3.ForeColor = System.Drawing.Color.Teal
        Me.LabelX3.Location = New System.Drawing.Point(3, 233)
        Me.LabelX3.Name = "LabelX3"
        Me.LabelX3.Size = New System.Drawing.Size(238, 22)
        Me.LabelX3.TabIndex = 26
        Me.LabelX3.Text = "▣ Operation Data"
        '
        'btnOpRecords
        '
        Me.btnOpRecords.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnOpRecords.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnOpRecords.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnOpRecords.Location = New System.Drawing.Point(14, 261)
        Me.btnOpRecords.Name = "btnOpRecords"
        Me.btnOpRecords.Size = New System.Drawing.Size(111, 20)
        Me.btnOpRecords.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btnOpRecords.TabIndex = 27
        Me.btnOpRecords.Text = "설정"
        Me.btnOpRecords.TextColor = System.Drawing.Color.White
        '
        'btnMyChart
        '
        Me.btnMyChart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnMyChart.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnMyChart.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btnMyChart.Location = New System.Drawing.Point(14, 315)
        Me.btnMyChart.Name = "btnMyChart"
        Me.btnMyChart.Size = New System.Drawing.Size(111, 20)
        Me.btnMyChart.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btnMyChart.TabIndex = 29
        Me.btnMyChart.Text = "설정"
        Me.btnMyChart.TextColor = System.Drawing.Color.White
        '
        'LabelX4
        '
        Me.LabelX4.BackColor = System.Drawing.Color.White
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX4.ForeColor = System.Drawing.Color.Teal
        Me.LabelX4.Location = New System.Drawing.Point(3, 287)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(238, 22)
        Me.LabelX4.TabIndex = 28
        Me.LabelX4.Text = "▣ MyChart"
        '
        'LabelX5
        '
        Me.LabelX5.BackColor = System.Drawing.Color.White
        Me.LabelX5.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX5.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX5.ForeColor = System.Drawing.Color.Teal
        Me.LabelX5.Location = New System.Drawing.Point(3, 341)
        Me.LabelX5.Name = "LabelX5"
        Me.LabelX5.Size = New System.Drawing.Size(238, 22)
        Me.LabelX5.TabIndex = 30
        Me.LabelX5.Text = "▣ 검사결과 출력 설정"
        '
        'btn검사결과출력설정
        '
        Me.btn검사결과출력설정.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btn검사결과출력설정.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btn검사결과출력설정.ColorTable = DevComponents.DotNetBar.eButtonColor.Flat
        Me.btn검사결과출력설정.Location = New System.Drawing.Point(14, 369)
        Me.btn검사결과출력설정.Name = "btn검사결과출력설정"
        Me.btn검사결과출력설정.Size = New System.Drawing.Size(111, 20)
        Me.btn검사결과출력설정.Style = DevComponents.DotNetBar.eDotNetBarStyle.OfficeMobile2014
        Me.btn검사결과출력설정.TabIndex = 31
        Me.btn검사결과출력설정.Text = "설정"
        Me.btn검사결과출력설정.TextColor = System.Drawing.Color.White
        '
        'LabelX8
        '
        Me.LabelX8.BackColor = System.Drawing.Color.White
        Me.LabelX8.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX8.Font = New System.Drawing.Font("맑은 고딕", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX8.ForeColor = System.Drawing.Color.Teal
        Me.LabelX8.Location = New System.Drawing.Point(3, 395)
        Me.LabelX8.Name = "LabelX8"
        Me.LabelX8.Size = New System.Drawing.Size(238, 22)
        Me.LabelX8.TabIndex = 32
        Me.LabelX8.Text = "▣ 대기리스트 정렬 설정"
        '
        'chkSort
        '
        Me.chkSort.Location = New System.Drawing.Point(14, 422)
        Me.chkSort.Margin = New System.Windows.Forms.Padding(14, 22, 3, 3)
        Me.chkSort.Name = "chkSort"
        Me.chkSort.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSort.Properties.Appearance.Options.UseFont = True
        Me.chkSort.Properties.Caption = "[우선] 입력일시로 정렬"
        Me.chkSort.Size = New System.Drawing.Size(203, 20)
        Me.chkSort.TabIndex = 358
        '
        'User설정
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.chkSort)
        Me.Controls.Add(Me.LabelX8)
        Me.Controls.Add(Me.btn검사결과출력설정)
        Me.Controls.Add(Me.LabelX5)
        Me.Controls.Add(Me.btnMyChart)
        Me.Controls.Add(Me.LabelX4)
        Me.Controls.Add(Me.btnOpRecords)
        Me.Controls.Add(Me.LabelX3)
        Me.Controls.Add(Me.btn처방설정)
        Me.Controls.Add(Me.LabelX2)
        Me.Controls.Add(Me.btnDispSave)
        Me.Controls.Add(Me.btnDispReset)
        Me.Controls.Add(Me.btnPrintSave)
        Me.Controls.Add(Me.cmbPrinter)
        Me.Controls.Add(Me.LabelX7)
        Me.Controls.Add(Me.btn안경처방전설정)
        Me.Controls.Add(Me.LabelX6)
        Me.Controls.Add(Me.LabelX1)
        Me.Controls.Add(Me.btn검사후설정)
        Me.Controls.Add(Me.btn안과검사설정)
        Me.Name = "User설정"
        Me.Size = New System.Drawing.Size(247, 455)
        CType(Me.chkSort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnPrintSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents cmbPrinter As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents LabelX7 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btn안경처방전설정 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX6 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btn검사후설정 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn안과검사설정 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnDispSave As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnDispReset As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btn처방설정 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX3 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btnOpRecords As DevComponents.DotNetBar.ButtonX
    Friend WithEvents btnMyChart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX4 As DevComponents.DotNetBar.LabelX
    Friend WithEvents LabelX5 As DevComponents.DotNetBar.LabelX
    Friend WithEvents btn검사결과출력설정 As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX8 As DevComponents.DotNetBar.LabelX
    Friend WithEvents chkSort As DevExpress.XtraEditors.CheckEdit
End Class
