''' <summary>
''' Layout of a decoction dispensing print page: the drawer, the top of the current line block
''' (_topY) and the height of one line (_offsetY); draws the dashed rule between two lines.
''' </summary>
Friend Class DashLineDrawer
    Public _drawer As cspDrawPrint.clsDrawPrint
    Public _topY As Integer
    Public _offsetY As Integer

    Public Sub New(previous As DashLineDrawer)
        If previous Is Nothing Then Return
        _drawer = previous._drawer
        _topY = previous._topY
        _offsetY = previous._offsetY
    End Sub

    ''' <summary>The rule goes where the previous line (term high) ends and the next one starts.</summary>
    Public Sub DrawDashLine(term As Integer)
        Dim y As Integer = _topY + 24
        _drawer.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Dash)
        _drawer.myDrawBox(5, y, 95, y)
        _drawer.Pen(Brushes.Black, 1, Drawing2D.DashStyle.Solid)
    End Sub
End Class
