<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmEMRCapCDWrite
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
        Dim FlatFocusIndicatorRenderer1 As FarPoint.Win.Spread.FlatFocusIndicatorRenderer = New FarPoint.Win.Spread.FlatFocusIndicatorRenderer()
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmEMRCapCDWrite))
        Me.LabelX1 = New DevComponents.DotNetBar.LabelX()
        Me.cmbCDList = New DevComponents.DotNetBar.Controls.ComboBoxEx()
        Me.BtnAddFile = New DevComponents.DotNetBar.ButtonX()
        Me.LabelX2 = New DevComponents.DotNetBar.LabelX()
        Me.BtnDelFile = New DevComponents.DotNetBar.ButtonX()
        Me.BtnFind = New DevComponents.DotNetBar.ButtonX()
        Me.BtnStart = New DevComponents.DotNetBar.ButtonX()
        Me.SprCDDrive = New FarPoint.Win.Spread.FpSpread()
        Me.SprCDDrive_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.LblStagingArea = New DevComponents.DotNetBar.LabelX()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        CType(Me.SprCDDrive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SprCDDrive_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'LabelX1
        '
        '
        '
        '
        Me.LabelX1.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX1.Location = New System.Drawing.Point(12, 13)
        Me.LabelX1.Name = "LabelX1"
        Me.LabelX1.Size = New System.Drawing.Size(81, 23)
        Me.LabelX1.TabIndex = 1
        Me.LabelX1.Text = "Drive : "
        Me.LabelX1.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'cmbCDList
        '
        Me.cmbCDList.DisplayMember = "Text"
        Me.cmbCDList.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbCDList.FormattingEnabled = True
        Me.cmbCDList.ItemHeight = 15
        Me.cmbCDList.Location = New System.Drawing.Point(99, 15)
        Me.cmbCDList.Name = "cmbCDList"
        Me.cmbCDList.Size = New System.Drawing.Size(378, 21)
        Me.cmbCDList.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.cmbCDList.TabIndex = 23
        '
        'BtnAddFile
        '
        Me.BtnAddFile.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnAddFile.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnAddFile.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnAddFile.Location = New System.Drawing.Point(3, 3)
        Me.BtnAddFile.Name = "BtnAddFile"
        Me.BtnAddFile.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnAddFile.Size = New System.Drawing.Size(90, 32)
        Me.BtnAddFile.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnAddFile.Symbol = ChrW(&HF01D)
        Me.BtnAddFile.SymbolSize = 15.0!
        Me.BtnAddFile.TabIndex = 311
        Me.BtnAddFile.Text = "추가"
        '
        'LabelX2
        '
        '
        '
        '
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Location = New System.Drawing.Point(3, 42)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(90, 23)
        Me.LabelX2.TabIndex = 312
        Me.LabelX2.Text = "Staging Area :"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Far
        '
        'BtnDelFile
        '
        Me.BtnDelFile.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnDelFile.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnDelFile.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnDelFile.Location = New System.Drawing.Point(3, 41)
        Me.BtnDelFile.Name = "BtnDelFile"
        Me.BtnDelFile.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnDelFile.Size = New System.Drawing.Size(90, 32)
        Me.BtnDelFile.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnDelFile.Symbol = ChrW(&HF00D)
        Me.BtnDelFile.SymbolSize = 15.0!
        Me.BtnDelFile.TabIndex = 313
        Me.BtnDelFile.Text = "삭제"
        '
        'BtnFind
        '
        Me.BtnFind.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnFind.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnFind.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnFind.Location = New System.Drawing.Point(3, 79)
        Me.BtnFind.Name = "BtnFind"
        Me.BtnFind.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnFind.Size = New System.Drawing.Size(90, 32)
        Me.BtnFind.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnFind.Symbol = ChrW(&HF00E)
        Me.BtnFind.SymbolSize = 15.0!
        Me.BtnFind.TabIndex = 314
        Me.BtnFind.Text = "파일추가"
        '
        'BtnStart
        '
        Me.BtnStart.AccessibleRole = System.Windows.Forms.AccessibleRole.PushButton
        Me.BtnStart.ColorTable = DevComponents.DotNetBar.eButtonColor.OrangeWithBackground
        Me.BtnStart.Font = New System.Drawing.Font("돋움", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.BtnStart.ImagePosition = DevComponents.DotNetBar.eImagePosition.Top
        Me.BtnStart.Location = New System.Drawing.Point(3, 117)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.Shape = New DevComponents.DotNetBar.RoundRectangleShapeDescriptor()
        Me.BtnStart.Size = New System.Drawing.Size(90, 61)
        Me.BtnStart.Style = DevComponents.DotNetBar.eDotNetBarStyle.StyleManagerControlled
        Me.BtnStart.Symbol = ChrW(&HF0C7)
        Me.BtnStart.SymbolSize = 18.0!
        Me.BtnStart.TabIndex = 315
        Me.BtnStart.Text = "Burn..."
        '
        'SprCDDrive
        '
        Me.SprCDDrive.AccessibleDescription = "SprCDDrive, Sheet1, Row 0, Column 0, "
        Me.SprCDDrive.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SprCDDrive.FocusRenderer = FlatFocusIndicatorRenderer1
        '
        '
        '
        Me.SprCDDrive.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprCDDrive.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprCDDrive.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.SprCDDrive.HorizontalScrollBar.TabIndex = 10
        Me.SprCDDrive.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.SprCDDrive.Location = New System.Drawing.Point(0, 0)
        Me.SprCDDrive.Name = "SprCDDrive"
        Me.SprCDDrive.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.SprCDDrive_Sheet1})
        Me.SprCDDrive.Size = New System.Drawing.Size(484, 481)
        Me.SprCDDrive.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.SprCDDrive.TabIndex = 316
        '
        '
        '
        Me.SprCDDrive.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.SprCDDrive.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.SprCDDrive.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        Me.SprCDDrive.VerticalScrollBar.TabIndex = 11
        '
        'SprCDDrive_Sheet1
        '
        Me.SprCDDrive_Sheet1.Reset()
        Me.SprCDDrive_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.SprCDDrive_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.SprCDDrive_Sheet1.ColumnCount = 4
        Me.SprCDDrive_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCDDrive_Sheet1.ColumnFooter.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprCDDrive_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.SprCDDrive_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCDDrive_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCDDrive_Sheet1.ColumnFooterSheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprCDDrive_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.SprCDDrive_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCDDrive_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "이름"
        Me.SprCDDrive_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "크기"
        Me.SprCDDrive_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "종류"
        Me.SprCDDrive_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "수정한날짜"
        Me.SprCDDrive_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCDDrive_Sheet1.ColumnHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprCDDrive_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.SprCDDrive_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCDDrive_Sheet1.Columns.Get(0).Label = "이름"
        Me.SprCDDrive_Sheet1.Columns.Get(0).Width = 160.0!
        Me.SprCDDrive_Sheet1.Columns.Get(1).Label = "크기"
        Me.SprCDDrive_Sheet1.Columns.Get(1).Width = 70.0!
        Me.SprCDDrive_Sheet1.Columns.Get(2).Label = "종류"
        Me.SprCDDrive_Sheet1.Columns.Get(2).Width = 70.0!
        Me.SprCDDrive_Sheet1.Columns.Get(3).Label = "수정한날짜"
        Me.SprCDDrive_Sheet1.Columns.Get(3).Width = 160.0!
        Me.SprCDDrive_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCDDrive_Sheet1.DefaultStyle.Locked = True
        Me.SprCDDrive_Sheet1.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprCDDrive_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.SprCDDrive_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCDDrive_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCDDrive_Sheet1.FilterBar.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprCDDrive_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.SprCDDrive_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCDDrive_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCDDrive_Sheet1.FilterBarHeaderStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprCDDrive_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.SprCDDrive_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCDDrive_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.SprCDDrive_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCDDrive_Sheet1.RowHeader.DefaultStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprCDDrive_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.SprCDDrive_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCDDrive_Sheet1.RowHeader.Visible = False
        Me.SprCDDrive_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.SprCDDrive_Sheet1.SheetCornerStyle.NoteIndicatorColor = System.Drawing.Color.Red
        Me.SprCDDrive_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.SprCDDrive_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.SprCDDrive_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'LblStagingArea
        '
        '
        '
        '
        Me.LblStagingArea.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LblStagingArea.Location = New System.Drawing.Point(100, 44)
        Me.LblStagingArea.Name = "LblStagingArea"
        Me.LblStagingArea.Size = New System.Drawing.Size(472, 23)
        Me.LblStagingArea.TabIndex = 317
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.LabelX1)
        Me.Panel1.Controls.Add(Me.LblStagingArea)
        Me.Panel1.Controls.Add(Me.cmbCDList)
        Me.Panel1.Controls.Add(Me.LabelX2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(584, 80)
        Me.Panel1.TabIndex = 318
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.SprCDDrive)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 80)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(484, 481)
        Me.Panel2.TabIndex = 319
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.BtnAddFile)
        Me.Panel3.Controls.Add(Me.BtnDelFile)
        Me.Panel3.Controls.Add(Me.BtnFind)
        Me.Panel3.Controls.Add(Me.BtnStart)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(484, 80)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(100, 481)
        Me.Panel3.TabIndex = 320
        '
        'FrmEMRCapCDWrite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(584, 561)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.EnableGlass = False
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmEMRCapCDWrite"
        Me.Text = "CD저장"
        CType(Me.SprCDDrive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SprCDDrive_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LabelX1 As DevComponents.DotNetBar.LabelX
    Friend WithEvents cmbCDList As DevComponents.DotNetBar.Controls.ComboBoxEx
    Friend WithEvents BtnAddFile As DevComponents.DotNetBar.ButtonX
    Friend WithEvents LabelX2 As DevComponents.DotNetBar.LabelX
    Friend WithEvents BtnDelFile As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnFind As DevComponents.DotNetBar.ButtonX
    Friend WithEvents BtnStart As DevComponents.DotNetBar.ButtonX
    Friend WithEvents SprCDDrive As FarPoint.Win.Spread.FpSpread
    Friend WithEvents SprCDDrive_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents LblStagingArea As DevComponents.DotNetBar.LabelX
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
