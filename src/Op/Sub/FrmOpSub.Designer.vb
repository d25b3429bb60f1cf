Namespace Op.Sub
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmOpSub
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
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.btnSave = New cspControls.ButtonXP()
        Me.btnDelete = New cspControls.ButtonXP()
        Me.btnPrint = New cspControls.ButtonXP()
        Me.btnExit = New cspControls.ButtonXP()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtPreDiagnosis = New miteNo.Op.Sub.Control.HotTextBox()
        Me.txtPostDiagnosis = New miteNo.Op.Sub.Control.HotTextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.OpList = New miteNo.Op.Sub.Control.OpList()
        Me.OpInfo = New miteNo.Op.Sub.Control.OpInfo()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtProcedure = New miteNo.Op.Sub.Control.HotTextBox()
        Me.txtOpFinding = New miteNo.Op.Sub.Control.HotTextBox()
        Me.PatientInfo = New miteNo.Op.Sub.Control.PatientInfo()
        Me.PanelEx1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelEx1
        '
        Me.PanelEx1.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx1.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.PanelEx1.Controls.Add(Me.btnSave)
        Me.PanelEx1.Controls.Add(Me.btnDelete)
        Me.PanelEx1.Controls.Add(Me.btnPrint)
        Me.PanelEx1.Controls.Add(Me.btnExit)
        Me.PanelEx1.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(1053, 33)
        Me.PanelEx1.Style.Alignment = System.Drawing.StringAlignment.Center
        Me.PanelEx1.Style.BackColor1.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground
        Me.PanelEx1.Style.BackColor2.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBackground2
        Me.PanelEx1.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx1.Style.BorderColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelBorder
        Me.PanelEx1.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx1.Style.GradientAngle = 90
        Me.PanelEx1.TabIndex = 0
        '
        'btnSave
        '
        Me.btnSave.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnSave.Location = New System.Drawing.Point(743, 3)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnSave.Size = New System.Drawing.Size(75, 27)
        Me.btnSave.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnSave.TabIndex = 3
        Me.btnSave.Text = "저장"
        '
        'btnDelete
        '
        Me.btnDelete.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnDelete.Location = New System.Drawing.Point(820, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnDelete.Size = New System.Drawing.Size(75, 27)
        Me.btnDelete.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "삭제"
        '
        'btnPrint
        '
        Me.btnPrint.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnPrint.Location = New System.Drawing.Point(897, 3)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnPrint.Size = New System.Drawing.Size(75, 27)
        Me.btnPrint.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "출력"
        '
        'btnExit
        '
        Me.btnExit.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.btnExit.Location = New System.Drawing.Point(974, 3)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.btnExit.Size = New System.Drawing.Size(75, 27)
        Me.btnExit.Style = DevComponents.DotNetBar.eDotNetBarStyle.Office2010
        Me.btnExit.TabIndex = 0
        Me.btnExit.Text = "종료"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.OpInfo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 60)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1053, 411)
        Me.Panel1.TabIndex = 9
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.txtPreDiagnosis, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtPostDiagnosis, 0, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 167)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(743, 244)
        Me.TableLayoutPanel1.TabIndex = 18
        '
        'txtPreDiagnosis
        '
        Me.txtPreDiagnosis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPreDiagnosis.HotText = miteNo.Op.Sub.Controller.eHotText.PreDiagnosis
        Me.txtPreDiagnosis.Location = New System.Drawing.Point(3, 3)
        Me.txtPreDiagnosis.Name = "txtPreDiagnosis"
        Me.txtPreDiagnosis.Size = New System.Drawing.Size(737, 116)
        Me.txtPreDiagnosis.TabIndex = 21
        Me.txtPreDiagnosis.Title = "PreDiagnosis"
        '
        'txtPostDiagnosis
        '
        Me.txtPostDiagnosis.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPostDiagnosis.HotText = miteNo.Op.Sub.Controller.eHotText.PostDiagnosis
        Me.txtPostDiagnosis.Location = New System.Drawing.Point(3, 125)
        Me.txtPostDiagnosis.Name = "txtPostDiagnosis"
        Me.txtPostDiagnosis.Size = New System.Drawing.Size(737, 116)
        Me.txtPostDiagnosis.TabIndex = 14
        Me.txtPostDiagnosis.Title = "PostDiagnosis"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.OpList)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(743, 167)
        Me.Panel2.TabIndex = 13
        '
        'OpList
        '
        Me.OpList.BackColor = System.Drawing.Color.Transparent
        Me.OpList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.OpList.Location = New System.Drawing.Point(0, 0)
        Me.OpList.Name = "OpList"
        Me.OpList.Size = New System.Drawing.Size(743, 167)
        Me.OpList.TabIndex = 0
        '
        'OpInfo
        '
        Me.OpInfo.Dock = System.Windows.Forms.DockStyle.Right
        Me.OpInfo.Location = New System.Drawing.Point(743, 0)
        Me.OpInfo.Name = "OpInfo"
        Me.OpInfo.Size = New System.Drawing.Size(310, 411)
        Me.OpInfo.TabIndex = 17
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.txtProcedure, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.txtOpFinding, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 471)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 213.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1053, 213)
        Me.TableLayoutPanel2.TabIndex = 17
        '
        'txtProcedure
        '
        Me.txtProcedure.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtProcedure.HotText = miteNo.Op.Sub.Controller.eHotText.Procedure
        Me.txtProcedure.Location = New System.Drawing.Point(529, 3)
        Me.txtProcedure.Name = "txtProcedure"
        Me.txtProcedure.Size = New System.Drawing.Size(521, 207)
        Me.txtProcedure.TabIndex = 13
        Me.txtProcedure.Title = "Procedure"
        '
        'txtOpFinding
        '
        Me.txtOpFinding.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtOpFinding.HotText = miteNo.Op.Sub.Controller.eHotText.OPFinding
        Me.txtOpFinding.Location = New System.Drawing.Point(3, 3)
        Me.txtOpFinding.Name = "txtOpFinding"
        Me.txtOpFinding.Size = New System.Drawing.Size(520, 207)
        Me.txtOpFinding.TabIndex = 11
        Me.txtOpFinding.Title = "Op Finding"
        '
        'PatientInfo
        '
        Me.PatientInfo.BackColor = System.Drawing.Color.White
        Me.PatientInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.PatientInfo.Location = New System.Drawing.Point(0, 33)
        Me.PatientInfo.Name = "PatientInfo"
        Me.PatientInfo.Size = New System.Drawing.Size(1053, 27)
        Me.PatientInfo.TabIndex = 8
        '
        'FrmOpSub
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1053, 684)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PatientInfo)
        Me.Controls.Add(Me.PanelEx1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = My.Resources.Resources.eClickIcon
        Me.Name = "FrmOpSub"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "수술 세부사항"
        Me.PanelEx1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelEx1 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents btnPrint As cspControls.ButtonXP
    Friend WithEvents btnExit As cspControls.ButtonXP
    Friend WithEvents btnSave As cspControls.ButtonXP
    Friend WithEvents btnDelete As cspControls.ButtonXP
    Friend WithEvents PatientInfo As Control.PatientInfo
    Friend WithEvents Panel1 As Panel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents txtProcedure As Control.HotTextBox
    Friend WithEvents txtOpFinding As Control.HotTextBox
    Friend WithEvents OpInfo As Control.OpInfo
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents txtPreDiagnosis As Control.HotTextBox
    Friend WithEvents txtPostDiagnosis As Control.HotTextBox
    Friend WithEvents Panel2 As Panel
    Friend WithEvents OpList As Control.OpList
End Class
End Namespace
