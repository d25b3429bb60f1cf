<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class User기초검사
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
    '수정하려면 Windows Form 디자이너를 사용하십시오.  
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DateTimeCellType2 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(User기초검사))
        Dim DateTimeCellType3 As FarPoint.Win.Spread.CellType.DateTimeCellType = New FarPoint.Win.Spread.CellType.DateTimeCellType()
        Me.Spread = New FarPoint.Win.Spread.FpSpread()
        Me.spr_기초검사 = New FarPoint.Win.Spread.SheetView()
        CType(Me.Spread, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spr_기초검사, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Spread
        '
        Me.Spread.AccessibleDescription = "spr, 기초검사, Row 0, Column 0"
        Me.Spread.AllowDragDrop = True
        Me.Spread.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Spread.ButtonDrawMode = FarPoint.Win.Spread.ButtonDrawModes.CellBorder
        Me.Spread.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Spread.EditModeReplace = True
        Me.Spread.HorizontalScrollBarPolicy = FarPoint.Win.Spread.ScrollBarPolicy.AsNeeded
        Me.Spread.Location = New System.Drawing.Point(0, 0)
        Me.Spread.Name = "spr"
        Me.Spread.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.spr_기초검사})
        Me.Spread.Size = New System.Drawing.Size(884, 194)
        Me.Spread.Skin = FarPoint.Win.Spread.DefaultSpreadSkins.Office2016White
        Me.Spread.TabIndex = 4
        Me.Spread.TabStrip.ButtonPolicy = FarPoint.Win.Spread.TabStripButtonPolicy.AsNeeded
        Me.Spread.TabStripInsertTab = False
        Me.Spread.TabStripPolicy = FarPoint.Win.Spread.TabStripPolicy.AsNeeded
        Me.Spread.TextTipPolicy = FarPoint.Win.Spread.TextTipPolicy.Floating
        '
        'spr_기초검사
        '
        Me.spr_기초검사.Reset()
        Me.spr_기초검사.SheetName = "기초검사"
        '접두어가 '_'인 공식 이름을 지정할 수 없으며 공식 이름에 공백을 남겨둘 수 없으므로 
        '일부 속성이 수정되었습니다. 수정에 대한 책임을 지지 않습니다.
        Me.spr_기초검사.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.spr_기초검사.ColumnCount = 13
        Me.spr_기초검사.RowCount = 1
        Me.spr_기초검사.ActiveSkin = FarPoint.Win.Spread.DefaultSkins.Default
        Me.spr_기초검사.ColumnFooter.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_기초검사.ColumnFooter.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_기초검사.ColumnFooter.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_기초검사.ColumnFooter.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_기초검사.ColumnFooter.DefaultStyle.Locked = False
        Me.spr_기초검사.ColumnFooter.DefaultStyle.Parent = "ColumnFooterFlatOffice2016White"
        Me.spr_기초검사.ColumnFooter.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_기초검사.ColumnFooter.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_기초검사.ColumnFooter.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_기초검사.ColumnFooterSheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_기초검사.ColumnFooterSheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_기초검사.ColumnFooterSheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_기초검사.ColumnFooterSheetCornerStyle.Locked = False
        Me.spr_기초검사.ColumnFooterSheetCornerStyle.Parent = "CornerFooterFlatOffice2016White"
        Me.spr_기초검사.ColumnFooterSheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_기초검사.ColumnFooterSheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_기초검사.ColumnHeader.Cells.Get(0, 0).Value = "검사일자"
        Me.spr_기초검사.ColumnHeader.Cells.Get(0, 1).Value = "시간"
        Me.spr_기초검사.ColumnHeader.Cells.Get(0, 12).Value = "UserName"
        Me.spr_기초검사.ColumnHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_기초검사.ColumnHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_기초검사.ColumnHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_기초검사.ColumnHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_기초검사.ColumnHeader.DefaultStyle.Locked = False
        Me.spr_기초검사.ColumnHeader.DefaultStyle.Parent = "ColumnHeaderFlatOffice2016White"
        Me.spr_기초검사.ColumnHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_기초검사.ColumnHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_기초검사.ColumnHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        DateTimeCellType2.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType2.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType2.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType2.TimeDefault = New Date(2024, 11, 12, 20, 23, 31, 0)
        Me.spr_기초검사.Columns.Get(0).CellType = DateTimeCellType2
        Me.spr_기초검사.Columns.Get(0).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_기초검사.Columns.Get(0).Label = "검사일자"
        Me.spr_기초검사.Columns.Get(0).Tag = "검사일자"
        Me.spr_기초검사.Columns.Get(0).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_기초검사.Columns.Get(0).Width = 70.0!
        DateTimeCellType3.Calendar = New System.Globalization.GregorianCalendar(System.Globalization.GregorianCalendarTypes.Localized)
        DateTimeCellType3.CalendarSurroundingDaysColor = System.Drawing.SystemColors.GrayText
        DateTimeCellType3.DateTimeFormat = FarPoint.Win.Spread.CellType.DateTimeFormat.UserDefined
        DateTimeCellType3.MaximumTime = System.TimeSpan.Parse("23:59:59.9999999")
        DateTimeCellType3.TimeDefault = New Date(2024, 11, 12, 20, 24, 1, 0)
        DateTimeCellType3.UserDefinedFormat = "HH:mm"
        Me.spr_기초검사.Columns.Get(1).CellType = DateTimeCellType3
        Me.spr_기초검사.Columns.Get(1).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_기초검사.Columns.Get(1).Label = "시간"
        Me.spr_기초검사.Columns.Get(1).Tag = "시간"
        Me.spr_기초검사.Columns.Get(1).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_기초검사.Columns.Get(2).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_기초검사.Columns.Get(2).Tag = "kc1"
        Me.spr_기초검사.Columns.Get(2).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_기초검사.Columns.Get(2).Width = 80.0!
        Me.spr_기초검사.Columns.Get(3).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_기초검사.Columns.Get(3).Tag = "kc2"
        Me.spr_기초검사.Columns.Get(3).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_기초검사.Columns.Get(3).Width = 80.0!
        Me.spr_기초검사.Columns.Get(4).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_기초검사.Columns.Get(4).Tag = "kc3"
        Me.spr_기초검사.Columns.Get(4).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_기초검사.Columns.Get(4).Width = 80.0!
        Me.spr_기초검사.Columns.Get(5).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_기초검사.Columns.Get(5).Tag = "kc4"
        Me.spr_기초검사.Columns.Get(5).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_기초검사.Columns.Get(5).Width = 80.0!
        Me.spr_기초검사.Columns.Get(6).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_기초검사.Columns.Get(6).Tag = "kc5"
        Me.spr_기초검사.Columns.Get(6).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_기초검사.Columns.Get(6).Width = 80.0!
        Me.spr_기초검사.Columns.Get(7).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_기초검사.Columns.Get(7).Tag = "kc6"
        Me.spr_기초검사.Columns.Get(7).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_기초검사.Columns.Get(7).Width = 80.0!
        Me.spr_기초검사.Columns.Get(8).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_기초검사.Columns.Get(8).Tag = "kc7"
        Me.spr_기초검사.Columns.Get(8).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_기초검사.Columns.Get(8).Width = 80.0!
        Me.spr_기초검사.Columns.Get(9).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_기초검사.Columns.Get(9).Tag = "kc8"
        Me.spr_기초검사.Columns.Get(9).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_기초검사.Columns.Get(9).Width = 80.0!
        Me.spr_기초검사.Columns.Get(10).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_기초검사.Columns.Get(10).Tag = "kc9"
        Me.spr_기초검사.Columns.Get(10).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_기초검사.Columns.Get(10).Width = 80.0!
        Me.spr_기초검사.Columns.Get(11).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_기초검사.Columns.Get(11).Tag = "kc10"
        Me.spr_기초검사.Columns.Get(11).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_기초검사.Columns.Get(11).Width = 80.0!
        Me.spr_기초검사.Columns.Get(12).HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.Center
        Me.spr_기초검사.Columns.Get(12).Label = "UserName"
        Me.spr_기초검사.Columns.Get(12).Locked = True
        Me.spr_기초검사.Columns.Get(12).Tag = "UserName"
        Me.spr_기초검사.Columns.Get(12).VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.Center
        Me.spr_기초검사.Columns.Get(12).Width = 80.0!
        Me.spr_기초검사.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_기초검사.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_기초검사.DefaultStyle.Locked = False
        Me.spr_기초검사.DefaultStyle.Parent = "DataAreaDefault"
        Me.spr_기초검사.FilterBar.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_기초검사.FilterBar.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_기초검사.FilterBar.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_기초검사.FilterBar.DefaultStyle.Locked = False
        Me.spr_기초검사.FilterBar.DefaultStyle.Parent = "FilterBarFlatOffice2016White"
        Me.spr_기초검사.FilterBar.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_기초검사.FilterBar.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_기초검사.FilterBarHeaderStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_기초검사.FilterBarHeaderStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_기초검사.FilterBarHeaderStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_기초검사.FilterBarHeaderStyle.Locked = False
        Me.spr_기초검사.FilterBarHeaderStyle.Parent = "FilterBarHeaderFlatOffice2016White"
        Me.spr_기초검사.FilterBarHeaderStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_기초검사.FilterBarHeaderStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_기초검사.Protect = True
        Me.spr_기초검사.RowHeader.Columns.Default.Resizable = False
        Me.spr_기초검사.RowHeader.Columns.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_기초검사.RowHeader.DefaultStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_기초검사.RowHeader.DefaultStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_기초검사.RowHeader.DefaultStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_기초검사.RowHeader.DefaultStyle.Locked = False
        Me.spr_기초검사.RowHeader.DefaultStyle.Parent = "RowHeaderFlatOffice2016White"
        Me.spr_기초검사.RowHeader.DefaultStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_기초검사.RowHeader.DefaultStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_기초검사.RowHeader.Rows.Default.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_기초검사.SheetCornerStyle.BackColor = System.Drawing.Color.Empty
        Me.spr_기초검사.SheetCornerStyle.ForeColor = System.Drawing.Color.Empty
        Me.spr_기초검사.SheetCornerStyle.HorizontalAlignment = FarPoint.Win.Spread.CellHorizontalAlignment.General
        Me.spr_기초검사.SheetCornerStyle.Locked = False
        Me.spr_기초검사.SheetCornerStyle.Parent = "CornerHeaderFlatOffice2016White"
        Me.spr_기초검사.SheetCornerStyle.VerticalAlignment = FarPoint.Win.Spread.CellVerticalAlignment.[Default]
        Me.spr_기초검사.SheetCornerStyle.VisualStyles = FarPoint.Win.VisualStyles.Off
        Me.spr_기초검사.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'User기초검사
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Spread)
        Me.Name = "User기초검사"
        Me.Size = New System.Drawing.Size(884, 194)
        CType(Me.Spread, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spr_기초검사, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Spread As FarPoint.Win.Spread.FpSpread
    Friend WithEvents spr_기초검사 As FarPoint.Win.Spread.SheetView
End Class
