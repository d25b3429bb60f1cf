<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrevOprecord

    'Windows Form 디자이너에 필요합니다.
    Private components As System.ComponentModel.IContainer

    ' The designer part of PrevOprecord (its grid of previous operation records): one spread with one sheet, filling the control.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.sprOp = New FarPoint.Win.Spread.FpSpread()
        Me.sprOp_Sheet1 = New FarPoint.Win.Spread.SheetView()
        CType(Me.sprOp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sprOp_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sprOp
        '
        Me.sprOp.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprOp.Location = New System.Drawing.Point(0, 0)
        Me.sprOp.Name = "sprOp"
        Me.sprOp.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprOp_Sheet1})
        Me.sprOp.Size = New System.Drawing.Size(600, 400)
        Me.sprOp.TabIndex = 0
        '
        'sprOp_Sheet1
        '
        Me.sprOp_Sheet1.Reset()
        Me.sprOp_Sheet1.SheetName = "Sheet1"
        '
        'PrevOprecord
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.sprOp)
        Me.Name = "PrevOprecord"
        Me.Size = New System.Drawing.Size(600, 400)
        CType(Me.sprOp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sprOp_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
