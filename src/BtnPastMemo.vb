''' <summary>
''' The "과거내역" button next to a visit memo: after Init it shows only when the patient has memos
''' of earlier visits in the same visit table, and a click lists them; the one picked is added to
''' the memo box.
''' </summary>
Public Class BtnPastMemo
    Inherits DevComponents.DotNetBar.ButtonX

    Private Class PastMemo
        Public Property gd_ymd As String
        Public Property gd_chamgo As String
    End Class

    Private ReadOnly _menu As New ContextMenuStrip()
    Private _memos As New List(Of PastMemo)
    Private _memoBox As Control

    ''' <summary>
    ''' Reads the memos of chart's visits before ymd from table (gd01, hgd02 ...), newest first.
    ''' sebuGubun, when given, keeps that kind of visit only. The button shows only when there are some.
    ''' </summary>
    Public Sub Init(table As String, chart As String, ymd As String, memoBox As Control, Optional sebuGubun As String = Nothing)
        Clear()
        _memoBox = memoBox
        If String.IsNullOrEmpty(table) OrElse String.IsNullOrEmpty(chart) Then Return
        ' The table name comes from the screens (fixed names), never from user input; keep letters and digits only.
        Dim tbl As String = System.Text.RegularExpressions.Regex.Replace(table, "[^A-Za-z0-9_]", "")
        Dim sql As String = "SELECT gd_ymd, gd_chamgo FROM " & tbl &
            " WHERE gd_chart = @chart AND gd_ymd < @ymd AND gd_dc <> '1' AND gd_chamgo <> '' "
        If Not String.IsNullOrEmpty(sebuGubun) Then sql &= " AND gd_sebugubun = @sebu "
        sql &= " ORDER BY gd_ymd DESC"
        Try
            _memos = cspModCommon.modCommon.DpQuery(Of PastMemo)(cspModCommon.modCommon.myCon, sql,
                New With {.chart = chart, .ymd = If(ymd, ""), .sebu = sebuGubun}, cspModCommon.modCommon.WSREC.DBDir).ToList()
        Catch ex As Exception
            _memos = New List(Of PastMemo)
        End Try
        Me.Visible = _memos.Count > 0
    End Sub

    ''' <summary>Forgets the patient and hides the button.</summary>
    Public Sub Clear()
        _memos = New List(Of PastMemo)
        _memoBox = Nothing
        _menu.Items.Clear()
        Me.Visible = False
    End Sub

    Protected Overrides Sub OnClick(e As EventArgs)
        MyBase.OnClick(e)
        If _memos.Count = 0 Then Return
        _menu.Items.Clear()
        For Each m In _memos
            Dim text As String = Format(Val(m.gd_ymd & ""), "0000-00-00") & "  " & Replace(Replace(m.gd_chamgo & "", vbCr, " "), vbLf, " ")
            Dim item As New ToolStripMenuItem(If(text.Length > 80, text.Substring(0, 80) & "…", text)) With {.Tag = m}
            AddHandler item.Click, AddressOf MemoItem_Click
            _menu.Items.Add(item)
        Next
        _menu.Show(Me, New System.Drawing.Point(0, Me.Height))
    End Sub

    Private Sub MemoItem_Click(sender As Object, e As EventArgs)
        Dim m = TryCast(DirectCast(sender, ToolStripMenuItem).Tag, PastMemo)
        If m Is Nothing OrElse _memoBox Is Nothing Then Return
        If Trim(_memoBox.Text) = "" Then
            _memoBox.Text = m.gd_chamgo
        Else
            _memoBox.Text = _memoBox.Text & vbCrLf & m.gd_chamgo
        End If
    End Sub
End Class
