Imports miteNo
Partial Class DrugListForm
    Inherits DevExpress.XtraEditors.XtraForm

    '참고: 다음 프로시저는 Windows Form 디자이너에 필요합니다.
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기에서는 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DrugListForm))
        Dim FlatScrollBarRenderer1 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Dim FlatScrollBarRenderer2 As FarPoint.Win.Spread.FlatScrollBarRenderer = New FarPoint.Win.Spread.FlatScrollBarRenderer()
        Me.txtDayJung.Rtf = resources.GetString("txtDayJung.Rtf")
        Me.txtDayJung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtDayJung.Size = New System.Drawing.Size(206, 86)
        Me.txtDayJung.TabIndex = 408
        '
        'Splitter5
        '
        Me.Splitter5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter5.Location = New System.Drawing.Point(0, 218)
        Me.Splitter5.Name = "Splitter5"
        Me.Splitter5.Size = New System.Drawing.Size(903, 3)
        Me.Splitter5.TabIndex = 475
        Me.Splitter5.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.PanelEx9, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(903, 218)
        Me.TableLayoutPanel1.TabIndex = 466
        '
        'PanelEx9
        '
        Me.PanelEx9.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx9.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.PanelEx9.Controls.Add(Me.txtHpTel)
        Me.PanelEx9.Controls.Add(Me.btnShowSelfMed)
        Me.PanelEx9.Controls.Add(Me.ltxtBsCode)
        Me.PanelEx9.Controls.Add(Me.txtChartNum)
        Me.PanelEx9.Controls.Add(Me.sprPState)
        Me.PanelEx9.Controls.Add(Me.txtNai)
        Me.PanelEx9.Controls.Add(Me.LabelX14)
        Me.PanelEx9.Controls.Add(Me.LabelX13)
        Me.PanelEx9.Controls.Add(Me.lblJumin)
        Me.PanelEx9.Controls.Add(Me.LabelX12)
        Me.PanelEx9.Controls.Add(Me.cmbYuhyung)
        Me.PanelEx9.Controls.Add(Me.LabelX2)
        Me.PanelEx9.Controls.Add(Me.txtSuname)
        Me.PanelEx9.Controls.Add(Me.txtSex)
        Me.PanelEx9.Controls.Add(Me.txtJuso)
        Me.PanelEx9.Controls.Add(Me.txtTel)
        Me.PanelEx9.Controls.Add(Me.LabelX11)
        Me.PanelEx9.Controls.Add(Me.cmbJinchal)
        Me.PanelEx9.Controls.Add(Me.LabelX4)
        Me.PanelEx9.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx9.Location = New System.Drawing.Point(1, 0)
        Me.PanelEx9.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.PanelEx9.Name = "PanelEx9"
        Me.PanelEx9.Size = New System.Drawing.Size(449, 218)
        Me.PanelEx9.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx9.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx9.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx9.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx9.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx9.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx9.Style.GradientAngle = 90
        Me.PanelEx9.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx9.Style.MarginLeft = 5
        Me.PanelEx9.Style.MarginTop = 5
        Me.PanelEx9.TabIndex = 399
        '
        'txtHpTel
        '
        Me.txtHpTel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHpTel.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtHpTel.Border.Class = "TextBoxBorder"
        Me.txtHpTel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtHpTel.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtHpTel.Location = New System.Drawing.Point(217, 143)
        Me.txtHpTel.Name = "txtHpTel"
        Me.txtHpTel.PreventEnterBeep = True
        Me.txtHpTel.ReadOnly = True
        Me.txtHpTel.Size = New System.Drawing.Size(224, 25)
        Me.txtHpTel.TabIndex = 225
        Me.txtHpTel.Text = "010-1111-1111"
        '
        'btnShowSelfMed
        '
        Me.btnShowSelfMed.Location = New System.Drawing.Point(319, 14)
        Me.btnShowSelfMed.Name = "btnShowSelfMed"
        Me.btnShowSelfMed.Size = New System.Drawing.Size(117, 25)
        Me.btnShowSelfMed.TabIndex = 224
        Me.btnShowSelfMed.Text = "지참약 처방 조회"
        '
        'ltxtBsCode
        '
        Me.ltxtBsCode.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ltxtBsCode.ForeColor = System.Drawing.Color.Maroon
        Me.ltxtBsCode.LabelBackColor = System.Drawing.Color.Transparent
        Me.ltxtBsCode.LabelFont = New System.Drawing.Font("돋움", 9.0!)
        Me.ltxtBsCode.LabelForeColor = System.Drawing.Color.Maroon
        Me.ltxtBsCode.LabelText = " 병실"
        Me.ltxtBsCode.LabelWidth = 40
        Me.ltxtBsCode.Location = New System.Drawing.Point(176, 81)
        Me.ltxtBsCode.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ltxtBsCode.MaximumSize = New System.Drawing.Size(999, 25)
        Me.ltxtBsCode.MinimumSize = New System.Drawing.Size(20, 25)
        Me.ltxtBsCode.Name = "ltxtBsCode"
        Me.ltxtBsCode.ReadOnly = False
        Me.ltxtBsCode.Size = New System.Drawing.Size(158, 25)
        Me.ltxtBsCode.TabIndex = 223
        Me.ltxtBsCode.TextBackColor = System.Drawing.SystemColors.Window
        Me.ltxtBsCode.TextFont = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.ltxtBsCode.TextForeColor = System.Drawing.SystemColors.WindowText
        Me.ltxtBsCode.Visible = False
        '
        'txtChartNum
        '
        Me.txtChartNum.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtChartNum.Border.Class = "TextBoxBorder"
        Me.txtChartNum.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtChartNum.ButtonCustom.Symbol = ChrW(&HF00D)
        Me.txtChartNum.ButtonCustom2.Symbol = ChrW(&HF002)
        Me.txtChartNum.ButtonCustom2.Visible = True
        Me.txtChartNum.Font = New System.Drawing.Font("돋움", 11.25!)
        Me.txtChartNum.Location = New System.Drawing.Point(73, 15)
        Me.txtChartNum.Name = "txtChartNum"
        Me.txtChartNum.PreventEnterBeep = True
        Me.txtChartNum.ReadOnly = True
        Me.txtChartNum.ShowSuname = False
        Me.txtChartNum.Size = New System.Drawing.Size(137, 25)
        Me.txtChartNum.TabIndex = 222
        '
        'sprPState
        '
        Me.sprPState.AccessibleDescription = "sprPState, Sheet1, Row 0, Column 0, 환자정보:"
        Me.sprPState.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.sprPState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprPState.Font = New System.Drawing.Font("돋움", 9.0!)
        Me.sprPState.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprPState.Location = New System.Drawing.Point(37, 171)
        Me.sprPState.Name = "sprPState"
        Me.sprPState.RetainSelectionBlock = False
        Me.sprPState.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprPState_Sheet1})
        Me.sprPState.Size = New System.Drawing.Size(402, 42)
        Me.sprPState.TabIndex = 221
        Me.sprPState.VerticalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprPState.Visible = False
        '
        'sprPState_Sheet1
        '
        Me.sprPState_Sheet1.Reset()
        Me.sprPState_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprPState_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprPState_Sheet1.ColumnCount = 12
        Me.sprPState_Sheet1.ColumnHeader.RowCount = 0
        Me.sprPState_Sheet1.RowCount = 2
        Me.sprPState_Sheet1.RowHeader.ColumnCount = 0
        Me.sprPState_Sheet1.Cells.Get(0, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(0, 0).ColumnSpan = 2
        Me.sprPState_Sheet1.Cells.Get(0, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(0, 0).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 0).Value = "환자정보:"
        Me.sprPState_Sheet1.Cells.Get(0, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(0, 1).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 2).ColumnSpan = 10
        Me.sprPState_Sheet1.Cells.Get(0, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprPState_Sheet1.Cells.Get(0, 2).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 2).Tag = "환자정보"
        Me.sprPState_Sheet1.Cells.Get(0, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(0, 3).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 4).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 5).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 6).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 7).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 8).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 9).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 10).Locked = True
        Me.sprPState_Sheet1.Cells.Get(0, 11).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 0).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 0).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 0).Value = "낙상:"
        Me.sprPState_Sheet1.Cells.Get(1, 0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 1).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 1).Tag = "낙상"
        Me.sprPState_Sheet1.Cells.Get(1, 2).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 2).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 2).Value = "욕창:"
        Me.sprPState_Sheet1.Cells.Get(1, 2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 3).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 3).Tag = "욕창"
        Me.sprPState_Sheet1.Cells.Get(1, 4).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 4).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 4).Value = "통증:"
        Me.sprPState_Sheet1.Cells.Get(1, 4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 5).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 5).Tag = "통증"
        Me.sprPState_Sheet1.Cells.Get(1, 6).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 6).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 6).Value = "MMSE:"
        Me.sprPState_Sheet1.Cells.Get(1, 6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 7).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 7).Tag = "MMSE"
        Me.sprPState_Sheet1.Cells.Get(1, 8).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 8).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 8).Value = "GDS:"
        Me.sprPState_Sheet1.Cells.Get(1, 8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 9).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 9).Tag = "GDS"
        Me.sprPState_Sheet1.Cells.Get(1, 10).BackColor = System.Drawing.Color.FromArgb(CType(CType(245, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(214, Byte), Integer))
        Me.sprPState_Sheet1.Cells.Get(1, 10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Right
        Me.sprPState_Sheet1.Cells.Get(1, 10).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 10).Value = "CDR:"
        Me.sprPState_Sheet1.Cells.Get(1, 10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Cells.Get(1, 11).Locked = True
        Me.sprPState_Sheet1.Cells.Get(1, 11).Tag = "CDR"
        Me.sprPState_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterDefaultEnhanced"
        Me.sprPState_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(0).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(1).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(2).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(3).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(4).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(5).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(6).Width = 48.0!
        Me.sprPState_Sheet1.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(7).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(8).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(9).Width = 25.0!
        Me.sprPState_Sheet1.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(10).Width = 37.0!
        Me.sprPState_Sheet1.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.Columns.Get(11).Width = 25.0!
        Me.sprPState_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprPState_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprPState_Sheet1.FilterBarHeaderStyle.Parent = "RowHeaderDefaultEnhanced"
        Me.sprPState_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprPState_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprPState_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprPState_Sheet1.SheetCornerStyle.Locked = False
        Me.sprPState_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprPState_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'txtNai
        '
        Me.txtNai.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtNai.Border.Class = "TextBoxBorder"
        Me.txtNai.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtNai.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtNai.ForeColor = System.Drawing.Color.Red
        Me.txtNai.Location = New System.Drawing.Point(216, 48)
        Me.txtNai.Name = "txtNai"
        Me.txtNai.PreventEnterBeep = True
        Me.txtNai.ReadOnly = True
        Me.txtNai.Size = New System.Drawing.Size(35, 25)
        Me.txtNai.TabIndex = 35
        Me.txtNai.Text = "28"
        Me.txtNai.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'LabelX14
        '
        Me.LabelX14.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX14.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX14.Location = New System.Drawing.Point(3, 16)
        Me.LabelX14.Name = "LabelX14"
        Me.LabelX14.Size = New System.Drawing.Size(65, 25)
        Me.LabelX14.TabIndex = 24
        Me.LabelX14.Text = "차트번호"
        Me.LabelX14.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX13
        '
        Me.LabelX13.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX13.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX13.Location = New System.Drawing.Point(3, 48)
        Me.LabelX13.Name = "LabelX13"
        Me.LabelX13.Size = New System.Drawing.Size(65, 25)
        Me.LabelX13.TabIndex = 25
        Me.LabelX13.Text = "수진자명"
        Me.LabelX13.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'lblJumin
        '
        Me.lblJumin.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.lblJumin.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.lblJumin.ForeColor = System.Drawing.Color.Maroon
        Me.lblJumin.Location = New System.Drawing.Point(278, 48)
        Me.lblJumin.Name = "lblJumin"
        Me.lblJumin.Size = New System.Drawing.Size(118, 25)
        Me.lblJumin.TabIndex = 38
        Me.lblJumin.Text = "( 1977-01-01 )"
        Me.lblJumin.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX12
        '
        Me.LabelX12.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX12.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX12.Location = New System.Drawing.Point(3, 112)
        Me.LabelX12.Name = "LabelX12"
        Me.LabelX12.Size = New System.Drawing.Size(65, 25)
        Me.LabelX12.TabIndex = 26
        Me.LabelX12.Text = "주       소"
        Me.LabelX12.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbYuhyung
        '
        Me.cmbYuhyung.DisplayMember = "Text"
        Me.cmbYuhyung.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbYuhyung.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbYuhyung.FormattingEnabled = True
        Me.cmbYuhyung.ItemHeight = 20
        Me.cmbYuhyung.Location = New System.Drawing.Point(216, 14)
        Me.cmbYuhyung.Name = "cmbYuhyung"
        Me.cmbYuhyung.Size = New System.Drawing.Size(97, 26)
        Me.cmbYuhyung.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmbYuhyung.TabIndex = 37
        '
        'LabelX2
        '
        Me.LabelX2.AutoSize = True
        Me.LabelX2.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX2.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.LabelX2.ForeColor = System.Drawing.Color.Red
        Me.LabelX2.Location = New System.Drawing.Point(249, 53)
        Me.LabelX2.Name = "LabelX2"
        Me.LabelX2.Size = New System.Drawing.Size(23, 22)
        Me.LabelX2.TabIndex = 36
        Me.LabelX2.Text = "세"
        Me.LabelX2.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'txtSuname
        '
        Me.txtSuname.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSuname.Border.Class = "TextBoxBorder"
        Me.txtSuname.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSuname.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSuname.ForeColor = System.Drawing.Color.Blue
        Me.txtSuname.Location = New System.Drawing.Point(74, 48)
        Me.txtSuname.Name = "txtSuname"
        Me.txtSuname.PreventEnterBeep = True
        Me.txtSuname.ReadOnly = True
        Me.txtSuname.Size = New System.Drawing.Size(100, 25)
        Me.txtSuname.TabIndex = 28
        Me.txtSuname.Text = "홍길순"
        '
        'txtSex
        '
        Me.txtSex.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtSex.Border.Class = "TextBoxBorder"
        Me.txtSex.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtSex.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtSex.ForeColor = System.Drawing.Color.Red
        Me.txtSex.Location = New System.Drawing.Point(180, 48)
        Me.txtSex.Name = "txtSex"
        Me.txtSex.PreventEnterBeep = True
        Me.txtSex.ReadOnly = True
        Me.txtSex.Size = New System.Drawing.Size(30, 25)
        Me.txtSex.TabIndex = 34
        Me.txtSex.Text = "남"
        Me.txtSex.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtJuso
        '
        Me.txtJuso.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtJuso.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtJuso.Border.Class = "TextBoxBorder"
        Me.txtJuso.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtJuso.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtJuso.Location = New System.Drawing.Point(74, 112)
        Me.txtJuso.Name = "txtJuso"
        Me.txtJuso.PreventEnterBeep = True
        Me.txtJuso.ReadOnly = True
        Me.txtJuso.Size = New System.Drawing.Size(367, 25)
        Me.txtJuso.TabIndex = 29
        Me.txtJuso.Text = "예시시 예시구 예시로"
        '
        'txtTel
        '
        Me.txtTel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTel.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtTel.Border.Class = "TextBoxBorder"
        Me.txtTel.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtTel.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.txtTel.Location = New System.Drawing.Point(74, 143)
        Me.txtTel.Name = "txtTel"
        Me.txtTel.PreventEnterBeep = True
        Me.txtTel.ReadOnly = True
        Me.txtTel.Size = New System.Drawing.Size(142, 25)
        Me.txtTel.TabIndex = 33
        Me.txtTel.Text = "010-1111-1111"
        '
        'LabelX11
        '
        Me.LabelX11.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX11.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX11.Location = New System.Drawing.Point(3, 80)
        Me.LabelX11.Name = "LabelX11"
        Me.LabelX11.Size = New System.Drawing.Size(65, 26)
        Me.LabelX11.TabIndex = 30
        Me.LabelX11.Text = "진  료  실"
        Me.LabelX11.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'cmbJinchal
        '
        Me.cmbJinchal.DisplayMember = "Text"
        Me.cmbJinchal.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmbJinchal.Font = New System.Drawing.Font("돋움", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(129, Byte))
        Me.cmbJinchal.FormattingEnabled = True
        Me.cmbJinchal.ItemHeight = 20
        Me.cmbJinchal.Location = New System.Drawing.Point(74, 80)
        Me.cmbJinchal.Name = "cmbJinchal"
        Me.cmbJinchal.Size = New System.Drawing.Size(100, 26)
        Me.cmbJinchal.Style = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.cmbJinchal.TabIndex = 32
        Me.cmbJinchal.Text = "01 홍길동"
        '
        'LabelX4
        '
        Me.LabelX4.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX4.ForeColor = System.Drawing.Color.Maroon
        Me.LabelX4.Location = New System.Drawing.Point(3, 143)
        Me.LabelX4.Name = "LabelX4"
        Me.LabelX4.Size = New System.Drawing.Size(65, 25)
        Me.LabelX4.TabIndex = 31
        Me.LabelX4.Text = "전화번호"
        Me.LabelX4.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.PanelEx2, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.sprSk, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.pnlMemo, 0, 2)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(451, 0)
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(452, 218)
        Me.TableLayoutPanel2.TabIndex = 450
        '
        'PanelEx2
        '
        Me.PanelEx2.CanvasColor = System.Drawing.SystemColors.Control
        Me.PanelEx2.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.PanelEx2.Controls.Add(Me.txtIbMonhap)
        Me.PanelEx2.Controls.Add(Me.txtWeMonhap)
        Me.PanelEx2.Controls.Add(Me.txtIbDayhap)
        Me.PanelEx2.Controls.Add(Me.txtWeDayhap)
        Me.PanelEx2.Controls.Add(Me.LabelX38)
        Me.PanelEx2.Controls.Add(Me.LabelX39)
        Me.PanelEx2.DisabledBackColor = System.Drawing.Color.Empty
        Me.PanelEx2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx2.Location = New System.Drawing.Point(1, 0)
        Me.PanelEx2.Margin = New System.Windows.Forms.Padding(1, 0, 1, 1)
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(450, 29)
        Me.PanelEx2.Style.BackColor1.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.BackColor2.Color = System.Drawing.Color.White
        Me.PanelEx2.Style.Border = DevComponents.DotNetBar.eBorderType.SingleLine
        Me.PanelEx2.Style.BorderColor.Color = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.PanelEx2.Style.Font = New System.Drawing.Font("굴림", 11.0!, System.Drawing.FontStyle.Bold)
        Me.PanelEx2.Style.ForeColor.ColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.PanelText
        Me.PanelEx2.Style.GradientAngle = 90
        Me.PanelEx2.Style.LineAlignment = System.Drawing.StringAlignment.Near
        Me.PanelEx2.Style.MarginLeft = 5
        Me.PanelEx2.Style.MarginTop = 5
        Me.PanelEx2.TabIndex = 393
        '
        'txtIbMonhap
        '
        Me.txtIbMonhap.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtIbMonhap.Border.Class = "TextBoxBorder"
        Me.txtIbMonhap.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbMonhap.Location = New System.Drawing.Point(372, 6)
        Me.txtIbMonhap.Name = "txtIbMonhap"
        Me.txtIbMonhap.PreventEnterBeep = True
        Me.txtIbMonhap.ReadOnly = True
        Me.txtIbMonhap.Size = New System.Drawing.Size(54, 21)
        Me.txtIbMonhap.TabIndex = 36
        Me.txtIbMonhap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWeMonhap
        '
        Me.txtWeMonhap.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtWeMonhap.Border.Class = "TextBoxBorder"
        Me.txtWeMonhap.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWeMonhap.Location = New System.Drawing.Point(156, 6)
        Me.txtWeMonhap.Name = "txtWeMonhap"
        Me.txtWeMonhap.PreventEnterBeep = True
        Me.txtWeMonhap.ReadOnly = True
        Me.txtWeMonhap.Size = New System.Drawing.Size(54, 21)
        Me.txtWeMonhap.TabIndex = 35
        Me.txtWeMonhap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIbDayhap
        '
        Me.txtIbDayhap.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtIbDayhap.Border.Class = "TextBoxBorder"
        Me.txtIbDayhap.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtIbDayhap.Location = New System.Drawing.Point(315, 6)
        Me.txtIbDayhap.Name = "txtIbDayhap"
        Me.txtIbDayhap.PreventEnterBeep = True
        Me.txtIbDayhap.ReadOnly = True
        Me.txtIbDayhap.Size = New System.Drawing.Size(54, 21)
        Me.txtIbDayhap.TabIndex = 30
        Me.txtIbDayhap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtWeDayhap
        '
        Me.txtWeDayhap.BackColor = System.Drawing.Color.White
        '
        '
        '
        Me.txtWeDayhap.Border.Class = "TextBoxBorder"
        Me.txtWeDayhap.Border.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.txtWeDayhap.Location = New System.Drawing.Point(99, 6)
        Me.txtWeDayhap.Name = "txtWeDayhap"
        Me.txtWeDayhap.PreventEnterBeep = True
        Me.txtWeDayhap.ReadOnly = True
        Me.txtWeDayhap.Size = New System.Drawing.Size(54, 21)
        Me.txtWeDayhap.TabIndex = 29
        Me.txtWeDayhap.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'LabelX38
        '
        Me.LabelX38.BackColor = System.Drawing.Color.Transparent
        Me.LabelX38.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX38.ForeColor = System.Drawing.Color.Black
        Me.LabelX38.Location = New System.Drawing.Point(219, 6)
        Me.LabelX38.Name = "LabelX38"
        Me.LabelX38.Size = New System.Drawing.Size(95, 21)
        Me.LabelX38.TabIndex = 28
        Me.LabelX38.Text = "입원일계/월계 :"
        Me.LabelX38.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'LabelX39
        '
        Me.LabelX39.BackColor = System.Drawing.Color.Transparent
        Me.LabelX39.BackgroundStyle.CornerType = DevComponents.DotNetBar.eCornerType.Square
        Me.LabelX39.ForeColor = System.Drawing.Color.Black
        Me.LabelX39.Location = New System.Drawing.Point(3, 6)
        Me.LabelX39.Name = "LabelX39"
        Me.LabelX39.Size = New System.Drawing.Size(95, 21)
        Me.LabelX39.TabIndex = 27
        Me.LabelX39.Text = "외래일계/월계 :"
        Me.LabelX39.TextAlignment = System.Drawing.StringAlignment.Center
        '
        'sprSk
        '
        Me.sprSk.AccessibleDescription = "sprSk, Sheet1, Row 0, Column 0, "
        Me.sprSk.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.sprSk.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sprSk.HorizontalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSk.HorizontalScrollBar.Name = ""
        FlatScrollBarRenderer1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSk.HorizontalScrollBar.Renderer = FlatScrollBarRenderer1
        Me.sprSk.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.Never
        Me.sprSk.Location = New System.Drawing.Point(1, 31)
        Me.sprSk.Margin = New System.Windows.Forms.Padding(1)
        Me.sprSk.MaximumSize = New System.Drawing.Size(1900, 1000)
        Me.sprSk.Name = "sprSk"
        Me.sprSk.RetainSelectionBlock = False
        Me.sprSk.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.sprSk_Sheet1})
        Me.sprSk.Size = New System.Drawing.Size(450, 92)
        Me.sprSk.TabIndex = 19
        Me.sprSk.VerticalScrollBar.Buttons = New FarPoint.Win.Spread.FpScrollBarButtonCollection("BackwardLineButton,ThumbTrack,ForwardLineButton")
        Me.sprSk.VerticalScrollBar.Name = ""
        FlatScrollBarRenderer2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.sprSk.VerticalScrollBar.Renderer = FlatScrollBarRenderer2
        '
        'sprSk_Sheet1
        '
        Me.sprSk_Sheet1.Reset()
        Me.sprSk_Sheet1.SheetName = "Sheet1"
        '  Formulas and custom names must be loaded with R1C1 reference style
        Me.sprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.sprSk_Sheet1.ColumnCount = 9
        Me.sprSk_Sheet1.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.Locked = False
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "코드"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "명     칭"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "P"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "과"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "개시일자"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "결"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "상"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "특정기호"
        Me.sprSk_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "UserName"
        Me.sprSk_Sheet1.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSk_Sheet1.Columns.Get(0).Label = "코드"
        Me.sprSk_Sheet1.Columns.Get(0).Locked = True
        Me.sprSk_Sheet1.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(0).Width = 50.0!
        Me.sprSk_Sheet1.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Left
        Me.sprSk_Sheet1.Columns.Get(1).Label = "명     칭"
        Me.sprSk_Sheet1.Columns.Get(1).Locked = True
        Me.sprSk_Sheet1.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(1).Width = 160.0!
        Me.sprSk_Sheet1.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(2).Label = "P"
        Me.sprSk_Sheet1.Columns.Get(2).Locked = True
        Me.sprSk_Sheet1.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.sprSk_Sheet1.Columns.Get(2).Width = 25.0!
        Me.sprSk_Sheet1.Columns.Get(3).Label = "과"
        Me.sprSk_Sheet1.Columns.Get(3).Locked = True
        Me.sprSk_Sheet1.Columns.Get(3).Width = 40.0!
        Me.sprSk_Sheet1.Columns.Get(4).Label = "개시일자"
        Me.sprSk_Sheet1.Columns.Get(4).Locked = True
        Me.sprSk_Sheet1.Columns.Get(4).Width = 75.0!
        Me.sprSk_Sheet1.Columns.Get(5).Label = "결"
        Me.sprSk_Sheet1.Columns.Get(5).Locked = True
        Me.sprSk_Sheet1.Columns.Get(5).Width = 40.0!
        Me.sprSk_Sheet1.Columns.Get(6).Label = "상"
        Me.sprSk_Sheet1.Columns.Get(6).Locked = True
        Me.sprSk_Sheet1.Columns.Get(6).Width = 40.0!
        Me.sprSk_Sheet1.Columns.Get(7).Label = "특정기호"
        Me.sprSk_Sheet1.Columns.Get(7).Locked = True
        Me.sprSk_Sheet1.Columns.Get(7).Width = 70.0!
        Me.sprSk_Sheet1.Columns.Get(8).Label = "UserName"
        Me.sprSk_Sheet1.Columns.Get(8).Locked = True
        Me.sprSk_Sheet1.Columns.Get(8).Width = 80.0!
        Me.sprSk_Sheet1.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.DefaultStyle.Parent = "DataAreaDefault"
        Me.sprSk_Sheet1.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.FilterBarHeaderStyle.Locked = False
        Me.sprSk_Sheet1.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.sprSk_Sheet1.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.Locked = False
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.Rows.Default.Height = 18.0!
        Me.sprSk_Sheet1.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.sprSk_Sheet1.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.sprSk_Sheet1.SheetCornerStyle.Locked = False
        Me.sprSk_Sheet1.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.sprSk_Sheet1.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.General
        Me.sprSk_Sheet1.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.sprSk_Sheet1.VerticalGridLine = New FarPoint.Win.Spread.GridLine(FarPoint.Win.Spread.GridLineType.None)
        Me.sprSk_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'pnlMemo
        '
        Me.pnlMemo.CanvasColor = System.Drawing.SystemColors.Control
        Me.pnlMemo.ColorSchemeStyle = DevComponents.DotNetBar.eDotNetBarStyle.VS2005
        Me.pnlMemo.Controls.Add(Me.BtnPastMemo1)
        Me.pnlMemo.Controls.Add(Me.txtMemo)
    End Sub

End Class
