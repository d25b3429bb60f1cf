' User control holding one spread, whose Sv returns the currently active sheet rather than a fixed
' sheet.
Imports cspModCommon.ModCommon
Partial Public Class PrevOprecord
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents sprOp As FarPoint.Win.Spread.FpSpread
    Friend WithEvents sprOp_Sheet1 As FarPoint.Win.Spread.SheetView

    Sub New()
        InitializeComponent()

    End Sub

    Function Sv() As FarPoint.Win.Spread.SheetView
        Return sprOp.ActiveSheet
    End Function

End Class
