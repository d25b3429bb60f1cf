' Runs the designer setup first, then empties both spread grids, docks them to fill their
' containers, and opens the first tab.
Imports FarPoint.Win.Spread

Partial Public Class FrmBesikCount
    Inherits DevComponents.DotNetBar.OfficeForm

    Public Sub New()

        ' 이 호출은 디자이너에 필요합니다.
        InitializeComponent()

        '탭 고정
        FdSpread.Sheets(0).RowCount = 0
        FdSpread.Dock = DockStyle.Fill
        sprSum.Sheets(0).RowCount = 0
        sprSum.Dock = DockStyle.Fill
        sTab.SelectedTabIndex = 0
    End Sub
End Class
