<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OptometrySettings
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(OptometrySettings))
        Me.FlowLayoutPanelEx1 = New ConvenientLib.WinForm.Controls.FlowLayoutPanelEx()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.FlowLayoutPanelEx2 = New ConvenientLib.WinForm.Controls.FlowLayoutPanelEx()
        Me.btn화면저장 = New DevExpress.XtraEditors.SimpleButton()
        Me.btn화면초기화 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.FlowLayoutPanelEx4 = New ConvenientLib.WinForm.Controls.FlowLayoutPanelEx()
        Me.btn안경처방전설정 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.FlowLayoutPanelEx3 = New ConvenientLib.WinForm.Controls.FlowLayoutPanelEx()
        Me.btn검사결과출력설정 = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me.chkSort = New DevExpress.XtraEditors.CheckEdit()
        Me.chkKicho = New DevExpress.XtraEditors.CheckEdit()
        Me.defaultWeibControl = New miteNo.User환자리스트_입원외래설정()
        Me.FlowLayoutPanelEx1.SuspendLayout()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        Me.FlowLayoutPanelEx2.SuspendLayout()
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl2.SuspendLayout()
        Me.FlowLayoutPanelEx4.SuspendLayout()
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl3.SuspendLayout()
        Me.FlowLayoutPanelEx3.SuspendLayout()
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl4.SuspendLayout()
        CType(Me.chkSort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkKicho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FlowLayoutPanelEx1
        '
        Me.FlowLayoutPanelEx1.Controls.Add(Me.GroupControl1)
        Me.FlowLayoutPanelEx1.Controls.Add(Me.GroupControl2)
        Me.FlowLayoutPanelEx1.Controls.Add(Me.GroupControl3)
        Me.FlowLayoutPanelEx1.Controls.Add(Me.defaultWeibControl)
        Me.FlowLayoutPanelEx1.Controls.Add(Me.GroupControl4)
        Me.FlowLayoutPanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanelEx1.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.FlowLayoutPanelEx1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanelEx1.Name = "FlowLayoutPanelEx1"
        Me.FlowLayoutPanelEx1.Size = New System.Drawing.Size(292, 621)
        Me.FlowLayoutPanelEx1.TabIndex = 1
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.FlowLayoutPanelEx2)
        Me.GroupControl1.Location = New System.Drawing.Point(10, 10)
        Me.GroupControl1.LookAndFeel.SkinName = "WXI"
        Me.GroupControl1.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(10, 10, 3, 3)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(273, 80)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "화면저장"
        '
        'FlowLayoutPanelEx2
        '
        Me.FlowLayoutPanelEx2.Controls.Add(Me.btn화면저장)
        Me.FlowLayoutPanelEx2.Controls.Add(Me.btn화면초기화)
        Me.FlowLayoutPanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanelEx2.Location = New System.Drawing.Point(2, 29)
        Me.FlowLayoutPanelEx2.Name = "FlowLayoutPanelEx2"
        Me.FlowLayoutPanelEx2.Size = New System.Drawing.Size(269, 49)
        Me.FlowLayoutPanelEx2.TabIndex = 0
        '
        'btn화면저장
        '
        Me.btn화면저장.ImageOptions.Image = CType(resources.GetObject("btn화면저장.ImageOptions.Image"), System.Drawing.Image)
        Me.btn화면저장.Location = New System.Drawing.Point(3, 7)
        Me.btn화면저장.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn화면저장.Name = "btn화면저장"
        Me.btn화면저장.Size = New System.Drawing.Size(75, 35)
        Me.btn화면저장.TabIndex = 0
        Me.btn화면저장.Text = "저장"
        '
        'btn화면초기화
        '
        Me.btn화면초기화.ImageOptions.Image = CType(resources.GetObject("btn화면초기화.ImageOptions.Image"), System.Drawing.Image)
        Me.btn화면초기화.Location = New System.Drawing.Point(84, 7)
        Me.btn화면초기화.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn화면초기화.Name = "btn화면초기화"
        Me.btn화면초기화.Size = New System.Drawing.Size(75, 35)
        Me.btn화면초기화.TabIndex = 1
        Me.btn화면초기화.Text = "초기화"
        '
        'GroupControl2
        '
        Me.GroupControl2.Controls.Add(Me.FlowLayoutPanelEx4)
        Me.GroupControl2.Location = New System.Drawing.Point(10, 103)
        Me.GroupControl2.LookAndFeel.SkinName = "WXI"
        Me.GroupControl2.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl2.Margin = New System.Windows.Forms.Padding(10, 10, 3, 3)
        Me.GroupControl2.Name = "GroupControl2"
        Me.GroupControl2.Size = New System.Drawing.Size(273, 80)
        Me.GroupControl2.TabIndex = 3
        Me.GroupControl2.Text = "안경처방전"
        '
        'FlowLayoutPanelEx4
        '
        Me.FlowLayoutPanelEx4.Controls.Add(Me.btn안경처방전설정)
        Me.FlowLayoutPanelEx4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanelEx4.Location = New System.Drawing.Point(2, 29)
        Me.FlowLayoutPanelEx4.Name = "FlowLayoutPanelEx4"
        Me.FlowLayoutPanelEx4.Size = New System.Drawing.Size(269, 49)
        Me.FlowLayoutPanelEx4.TabIndex = 2
        '
        'btn안경처방전설정
        '
        Me.btn안경처방전설정.ImageOptions.Image = CType(resources.GetObject("btn안경처방전설정.ImageOptions.Image"), System.Drawing.Image)
        Me.btn안경처방전설정.Location = New System.Drawing.Point(3, 7)
        Me.btn안경처방전설정.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn안경처방전설정.Name = "btn안경처방전설정"
        Me.btn안경처방전설정.Size = New System.Drawing.Size(75, 35)
        Me.btn안경처방전설정.TabIndex = 0
        Me.btn안경처방전설정.Text = "설정"
        '
        'GroupControl3
        '
        Me.GroupControl3.Controls.Add(Me.FlowLayoutPanelEx3)
        Me.GroupControl3.Location = New System.Drawing.Point(10, 196)
        Me.GroupControl3.LookAndFeel.SkinName = "WXI"
        Me.GroupControl3.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl3.Margin = New System.Windows.Forms.Padding(10, 10, 3, 3)
        Me.GroupControl3.Name = "GroupControl3"
        Me.GroupControl3.Size = New System.Drawing.Size(273, 80)
        Me.GroupControl3.TabIndex = 355
        Me.GroupControl3.Text = "검사결과출력설정"
        '
        'FlowLayoutPanelEx3
        '
        Me.FlowLayoutPanelEx3.Controls.Add(Me.btn검사결과출력설정)
        Me.FlowLayoutPanelEx3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanelEx3.Location = New System.Drawing.Point(2, 29)
        Me.FlowLayoutPanelEx3.Name = "FlowLayoutPanelEx3"
        Me.FlowLayoutPanelEx3.Size = New System.Drawing.Size(269, 49)
        Me.FlowLayoutPanelEx3.TabIndex = 2
        '
        'btn검사결과출력설정
        '
        Me.btn검사결과출력설정.ImageOptions.Image = CType(resources.GetObject("btn검사결과출력설정.ImageOptions.Image"), System.Drawing.Image)
        Me.btn검사결과출력설정.Location = New System.Drawing.Point(3, 7)
        Me.btn검사결과출력설정.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn검사결과출력설정.Name = "btn검사결과출력설정"
        Me.btn검사결과출력설정.Size = New System.Drawing.Size(75, 35)
        Me.btn검사결과출력설정.TabIndex = 0
        Me.btn검사결과출력설정.Text = "설정"
        '
        'GroupControl4
        '
        Me.GroupControl4.Controls.Add(Me.chkSort)
        Me.GroupControl4.Controls.Add(Me.chkKicho)
        Me.GroupControl4.Location = New System.Drawing.Point(10, 357)
        Me.GroupControl4.LookAndFeel.SkinName = "WXI"
        Me.GroupControl4.LookAndFeel.UseDefaultLookAndFeel = False
        Me.GroupControl4.Margin = New System.Windows.Forms.Padding(10, 2, 3, 3)
        Me.GroupControl4.Name = "GroupControl4"
        Me.GroupControl4.Size = New System.Drawing.Size(273, 96)
        Me.GroupControl4.TabIndex = 358
        Me.GroupControl4.Text = "체크설정"
        '
        'chkSort
        '
        Me.chkSort.Location = New System.Drawing.Point(8, 62)
        Me.chkSort.Margin = New System.Windows.Forms.Padding(14, 22, 3, 3)
        Me.chkSort.Name = "chkSort"
        Me.chkSort.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSort.Properties.Appearance.Options.UseFont = True
        Me.chkSort.Properties.Caption = "[우선] 입력일시로 정렬"
        Me.chkSort.Size = New System.Drawing.Size(203, 22)
        Me.chkSort.TabIndex = 357
        '
        'chkKicho
        '
        Me.chkKicho.Location = New System.Drawing.Point(8, 35)
        Me.chkKicho.Margin = New System.Windows.Forms.Padding(14, 22, 3, 3)
        Me.chkKicho.Name = "chkKicho"
        Me.chkKicho.Properties.Appearance.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkKicho.Properties.Appearance.Options.UseFont = True
        Me.chkKicho.Properties.Caption = "기초검사 사용"
        Me.chkKicho.Size = New System.Drawing.Size(203, 22)
        Me.chkKicho.TabIndex = 356
        '
        'defaultWeibControl
        '
        Me.defaultWeibControl.Font = New System.Drawing.Font("돋움", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.defaultWeibControl.IsAllRadioButtonVisible = True
        Me.defaultWeibControl.Location = New System.Drawing.Point(13, 306)
        Me.defaultWeibControl.Margin = New System.Windows.Forms.Padding(13, 27, 3, 3)
        Me.defaultWeibControl.Name = "defaultWeibControl"
        Me.defaultWeibControl.Size = New System.Drawing.Size(267, 46)
        Me.defaultWeibControl.TabIndex = 354
        Me.defaultWeibControl.CheckedIndex = 0
        '
        'OptometrySettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FlowLayoutPanelEx1)
        Me.Name = "OptometrySettings"
        Me.Size = New System.Drawing.Size(292, 621)
        Me.FlowLayoutPanelEx1.ResumeLayout(False)
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.FlowLayoutPanelEx2.ResumeLayout(False)
        CType(Me.GroupControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl2.ResumeLayout(False)
        Me.FlowLayoutPanelEx4.ResumeLayout(False)
        CType(Me.GroupControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl3.ResumeLayout(False)
        Me.FlowLayoutPanelEx3.ResumeLayout(False)
        CType(Me.GroupControl4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl4.ResumeLayout(False)
        CType(Me.chkSort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkKicho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FlowLayoutPanelEx1 As ConvenientLib.WinForm.Controls.FlowLayoutPanelEx
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btn화면저장 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btn화면초기화 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FlowLayoutPanelEx2 As ConvenientLib.WinForm.Controls.FlowLayoutPanelEx
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FlowLayoutPanelEx4 As ConvenientLib.WinForm.Controls.FlowLayoutPanelEx
    Friend WithEvents btn안경처방전설정 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents defaultWeibControl As miteNo.User환자리스트_입원외래설정
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FlowLayoutPanelEx3 As ConvenientLib.WinForm.Controls.FlowLayoutPanelEx
    Friend WithEvents btn검사결과출력설정 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkKicho As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl4 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkSort As DevExpress.XtraEditors.CheckEdit
End Class
