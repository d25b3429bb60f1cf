<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NTL_Upload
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
    '코드 편집기를 사용하여 수정하지 마십시오.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim CellType1 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType2 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType3 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType4 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType5 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType6 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType7 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType8 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType9 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType10 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType11 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType12 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType13 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType14 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType15 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType16 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType17 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType18 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType19 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType20 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType21 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType22 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType23 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Dim CellType24 As FarPoint.Win.Spread.CellType.TextCellType = New FarPoint.Win.Spread.CellType.TextCellType()
        Me.FpSpread1 = New FarPoint.Win.Spread.FpSpread()
        Me.FpSpread1_Sheet1 = New FarPoint.Win.Spread.SheetView()
        Me.FpSpread1_Sheet2 = New FarPoint.Win.Spread.SheetView()
        CType(Me.FpSpread1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread1_Sheet1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FpSpread1_Sheet2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FpSpread1
        '
        Me.FpSpread1.AccessibleDescription = "FpSpread1, Sheet1, Row 0, Column 0, "
        Me.FpSpread1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FpSpread1.Location = New System.Drawing.Point(0, 0)
        Me.FpSpread1.Name = "FpSpread1"
        Me.FpSpread1.Sheets.AddRange(New FarPoint.Win.Spread.SheetView() {Me.FpSpread1_Sheet1, Me.FpSpread1_Sheet2})
        Me.FpSpread1.Size = New System.Drawing.Size(684, 527)
        Me.FpSpread1.TabIndex = 0
        '
        'FpSpread1_Sheet1
        '
        Me.FpSpread1_Sheet1.Reset()
        Me.FpSpread1_Sheet1.SheetName = "송신"
        Me.FpSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.FpSpread1_Sheet1.ColumnCount = 12
        Me.FpSpread1_Sheet1.RowCount = 1
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 0).Value = "기타자료01"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 1).Value = "검체채취일시"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 3).Value = "차트번호"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 4).Value = "성별"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 6).Value = "주민번호"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 7).Value = "검사코드"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 8).Value = "검사명칭"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 9).Value = "결과 숫자+문자 통합"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 10).Value = "서술형 결과"
        Me.FpSpread1_Sheet1.ColumnHeader.Cells.Get(0, 11).Value = "검사판정"
        Me.FpSpread1_Sheet1.Columns.Get(0).CellType = CellType1
        Me.FpSpread1_Sheet1.Columns.Get(0).Label = "기타자료01"
        Me.FpSpread1_Sheet1.Columns.Get(0).Tag = "기타자료01"
        Me.FpSpread1_Sheet1.Columns.Get(0).Width = 74.0!
        Me.FpSpread1_Sheet1.Columns.Get(1).CellType = CellType2
        Me.FpSpread1_Sheet1.Columns.Get(1).Label = "검체채취일시"
        Me.FpSpread1_Sheet1.Columns.Get(1).Tag = "검체채취일시"
        Me.FpSpread1_Sheet1.Columns.Get(1).Width = 93.0!
        Me.FpSpread1_Sheet1.Columns.Get(2).CellType = CellType3
        Me.FpSpread1_Sheet1.Columns.Get(2).Label = "수진자명"
        Me.FpSpread1_Sheet1.Columns.Get(2).Tag = "수진자명"
        Me.FpSpread1_Sheet1.Columns.Get(3).CellType = CellType4
        Me.FpSpread1_Sheet1.Columns.Get(3).Label = "차트번호"
        Me.FpSpread1_Sheet1.Columns.Get(3).Tag = "차트번호"
        Me.FpSpread1_Sheet1.Columns.Get(4).CellType = CellType5
        Me.FpSpread1_Sheet1.Columns.Get(4).Label = "성별"
        Me.FpSpread1_Sheet1.Columns.Get(4).Tag = "성별"
        Me.FpSpread1_Sheet1.Columns.Get(5).CellType = CellType6
        Me.FpSpread1_Sheet1.Columns.Get(5).Label = "나이"
        Me.FpSpread1_Sheet1.Columns.Get(5).Tag = "나이"
        Me.FpSpread1_Sheet1.Columns.Get(6).CellType = CellType7
        Me.FpSpread1_Sheet1.Columns.Get(6).Label = "주민번호"
        Me.FpSpread1_Sheet1.Columns.Get(6).Tag = "주민번호"
        Me.FpSpread1_Sheet1.Columns.Get(7).CellType = CellType8
        Me.FpSpread1_Sheet1.Columns.Get(7).Label = "검사코드"
        Me.FpSpread1_Sheet1.Columns.Get(7).Tag = "검사코드"
        Me.FpSpread1_Sheet1.Columns.Get(8).CellType = CellType9
        Me.FpSpread1_Sheet1.Columns.Get(8).Label = "검사명칭"
        Me.FpSpread1_Sheet1.Columns.Get(8).Tag = "검사명칭"
        Me.FpSpread1_Sheet1.Columns.Get(9).CellType = CellType10
        Me.FpSpread1_Sheet1.Columns.Get(9).Label = "결과 숫자+문자 통합"
        Me.FpSpread1_Sheet1.Columns.Get(9).Tag = "결과 숫자+문자 통합"
        Me.FpSpread1_Sheet1.Columns.Get(9).Width = 120.0!
        Me.FpSpread1_Sheet1.Columns.Get(10).CellType = CellType11
        Me.FpSpread1_Sheet1.Columns.Get(10).Label = "서술형 결과"
        Me.FpSpread1_Sheet1.Columns.Get(10).Tag = "서술형 결과"
        Me.FpSpread1_Sheet1.Columns.Get(10).Width = 89.0!
        Me.FpSpread1_Sheet1.Columns.Get(11).CellType = CellType12
        Me.FpSpread1_Sheet1.Columns.Get(11).Label = "검사판정"
        Me.FpSpread1_Sheet1.Columns.Get(11).Tag = "검사판정"
        Me.FpSpread1_Sheet1.RowHeader.Columns.Default.Resizable = False
        Me.FpSpread1_Sheet1.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'FpSpread1_Sheet2
        '
        Me.FpSpread1_Sheet2.Reset()
        Me.FpSpread1_Sheet2.SheetName = "수신"
        Me.FpSpread1_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.R1C1
        Me.FpSpread1_Sheet2.ColumnCount = 12
        Me.FpSpread1_Sheet2.RowCount = 1
        Me.FpSpread1_Sheet2.ColumnHeader.Cells.Get(0, 0).Value = "기타자료01"
        Me.FpSpread1_Sheet2.ColumnHeader.Cells.Get(0, 1).Value = "검체채취일시"
        Me.FpSpread1_Sheet2.ColumnHeader.Cells.Get(0, 2).Value = "수진자명"
        Me.FpSpread1_Sheet2.ColumnHeader.Cells.Get(0, 3).Value = "차트번호"
        Me.FpSpread1_Sheet2.ColumnHeader.Cells.Get(0, 4).Value = "성별"
        Me.FpSpread1_Sheet2.ColumnHeader.Cells.Get(0, 5).Value = "나이"
        Me.FpSpread1_Sheet2.ColumnHeader.Cells.Get(0, 6).Value = "주민번호"
        Me.FpSpread1_Sheet2.ColumnHeader.Cells.Get(0, 7).Value = "검사코드"
        Me.FpSpread1_Sheet2.ColumnHeader.Cells.Get(0, 8).Value = "검사명칭"
        Me.FpSpread1_Sheet2.ColumnHeader.Cells.Get(0, 9).Value = "결과 숫자+문자 통합"
        Me.FpSpread1_Sheet2.ColumnHeader.Cells.Get(0, 10).Value = "서술형 결과"
        Me.FpSpread1_Sheet2.ColumnHeader.Cells.Get(0, 11).Value = "검사판정"
        Me.FpSpread1_Sheet2.Columns.Get(0).CellType = CellType13
        Me.FpSpread1_Sheet2.Columns.Get(0).Label = "기타자료01"
        Me.FpSpread1_Sheet2.Columns.Get(0).Tag = "기타자료01"
        Me.FpSpread1_Sheet2.Columns.Get(0).Width = 74.0!
        Me.FpSpread1_Sheet2.Columns.Get(1).CellType = CellType14
        Me.FpSpread1_Sheet2.Columns.Get(1).Label = "검체채취일시"
        Me.FpSpread1_Sheet2.Columns.Get(1).Tag = "검체채취일시"
        Me.FpSpread1_Sheet2.Columns.Get(1).Width = 93.0!
        Me.FpSpread1_Sheet2.Columns.Get(2).CellType = CellType15
        Me.FpSpread1_Sheet2.Columns.Get(2).Label = "수진자명"
        Me.FpSpread1_Sheet2.Columns.Get(2).Tag = "수진자명"
        Me.FpSpread1_Sheet2.Columns.Get(3).CellType = CellType16
        Me.FpSpread1_Sheet2.Columns.Get(3).Label = "차트번호"
        Me.FpSpread1_Sheet2.Columns.Get(3).Tag = "차트번호"
        Me.FpSpread1_Sheet2.Columns.Get(4).CellType = CellType17
        Me.FpSpread1_Sheet2.Columns.Get(4).Label = "성별"
        Me.FpSpread1_Sheet2.Columns.Get(4).Tag = "성별"
        Me.FpSpread1_Sheet2.Columns.Get(5).CellType = CellType18
        Me.FpSpread1_Sheet2.Columns.Get(5).Label = "나이"
        Me.FpSpread1_Sheet2.Columns.Get(5).Tag = "나이"
        Me.FpSpread1_Sheet2.Columns.Get(6).CellType = CellType19
        Me.FpSpread1_Sheet2.Columns.Get(6).Label = "주민번호"
        Me.FpSpread1_Sheet2.Columns.Get(6).Tag = "주민번호"
        Me.FpSpread1_Sheet2.Columns.Get(7).CellType = CellType20
        Me.FpSpread1_Sheet2.Columns.Get(7).Label = "검사코드"
        Me.FpSpread1_Sheet2.Columns.Get(7).Tag = "검사코드"
        Me.FpSpread1_Sheet2.Columns.Get(8).CellType = CellType21
        Me.FpSpread1_Sheet2.Columns.Get(8).Label = "검사명칭"
        Me.FpSpread1_Sheet2.Columns.Get(8).Tag = "검사명칭"
        Me.FpSpread1_Sheet2.Columns.Get(9).CellType = CellType22
        Me.FpSpread1_Sheet2.Columns.Get(9).Label = "결과 숫자+문자 통합"
        Me.FpSpread1_Sheet2.Columns.Get(9).Tag = "결과 숫자+문자 통합"
        Me.FpSpread1_Sheet2.Columns.Get(9).Width = 120.0!
        Me.FpSpread1_Sheet2.Columns.Get(10).CellType = CellType23
        Me.FpSpread1_Sheet2.Columns.Get(10).Label = "서술형 결과"
        Me.FpSpread1_Sheet2.Columns.Get(10).Tag = "서술형 결과"
        Me.FpSpread1_Sheet2.Columns.Get(10).Width = 89.0!
        Me.FpSpread1_Sheet2.Columns.Get(11).CellType = CellType24
        Me.FpSpread1_Sheet2.Columns.Get(11).Label = "검사판정"
        Me.FpSpread1_Sheet2.Columns.Get(11).Tag = "검사판정"
        Me.FpSpread1_Sheet2.RowHeader.Columns.Default.Resizable = False
        Me.FpSpread1_Sheet2.ReferenceStyle = FarPoint.Win.Spread.Model.ReferenceStyle.A1
        '
        'SendNTL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FpSpread1)
        Me.Name = "SendNTL"
        Me.Size = New System.Drawing.Size(684, 527)
        CType(Me.FpSpread1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread1_Sheet1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FpSpread1_Sheet2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FpSpread1 As FarPoint.Win.Spread.FpSpread
    Friend WithEvents FpSpread1_Sheet1 As FarPoint.Win.Spread.SheetView
    Friend WithEvents FpSpread1_Sheet2 As FarPoint.Win.Spread.SheetView
End Class
