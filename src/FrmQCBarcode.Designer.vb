<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmQCBarcode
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmQCBarcode))
        Me.cmbGubun = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.cmbLevel = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.btnPrint = New cspControls.ButtonXP()
        Me.btnCancel = New cspControls.ButtonXP()
        Me.SuspendLayout()
        '
        'cmbGubun
        '
        Me.cmbGubun.DisplayMember = "Text"
        Me.cmbGubun.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbGubun.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGubun.FormattingEnabled = True
        Me.cmbGubun.ItemHeight = 16
        Me.cmbGubun.Location = New System.Drawing.Point(12, 12)
        Me.cmbGubun.Name = "cmbGubun"
        Me.cmbGubun.Size = New System.Drawing.Size(125, 22)
        Me.cmbGubun.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.cmbGubun.TabIndex = 0
        '
        'cmbLevel
        '
        Me.cmbLevel.DisplayMember = "Text"
        Me.cmbLevel.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbLevel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLevel.FormattingEnabled = True
        Me.cmbLevel.ItemHeight = 16
        Me.cmbLevel.Location = New System.Drawing.Point(139, 12)
        Me.cmbLevel.Name = "cmbLevel"
        Me.cmbLevel.Size = New System.Drawing.Size(125, 22)
        Me.cmbLevel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.cmbLevel.TabIndex = 1
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrint.BackColor = System.Drawing.SystemColors.HotTrack
        Me.btnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnPrint.Location = New System.Drawing.Point(57, 39)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnPrint.Symbol = ChrW(&HF02A)
        Me.btnPrint.SymbolSize = 13.0!
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "출력"
        Me.btnPrint.TextColor = System.Drawing.Color.White
        '
        'btnCancel
        '
        Me.btnCancel.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnCancel.BackColor = System.Drawing.Color.Maroon
        Me.btnCancel.ColorTable = DevComponents.DotNetBar.eButtonColor.BlueWithBackground
        Me.btnCancel.Location = New System.Drawing.Point(144, 39)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.Style = DevComponents.DotNetBar.eDotNetBarStyle.Windows7
        Me.btnCancel.Symbol = ChrW(&HF00D)
        Me.btnCancel.SymbolSize = 13.0!
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "취소"
        Me.btnCancel.TextColor = System.Drawing.Color.White
        '
        'FrmQCBarcode
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(274, 73)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.cmbLevel)
        Me.Controls.Add(Me.cmbGubun)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmQCBarcode"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "QC 바코드 출력"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbGubun As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents cmbLevel As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents btnPrint As cspControls.ButtonXP
    Friend WithEvents btnCancel As cspControls.ButtonXP
End Class
