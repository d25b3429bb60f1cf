' Fills a DotNetBar list with the operation names of the current operation model and forwards the
' user's selection to OpSubController. Names also found in the table list for Op.auto are blue,
' others black. The selection handler forwards only while loadChk is true; SetData sets it after
' filling, and ReLoad keeps the selected name across a rebuild and reselects it.
Namespace Op.Sub.Control
Public Class OpList
    Private loadChk As Boolean

    Private ReadOnly Property Op As cspModCommon.OperationModel
        Get
            Return Controller.OpSubController.Ins.lisener.Op
        End Get
    End Property

#Region "1. Set Data"
    Public Sub SetData()
        Dim autoList As List(Of String) = Op.SusulList
        Dim tableList As List(Of String) = Controller.OpSubController.GetOpNameListInTable(Op.auto)
        Call Clear()

        For Each item In autoList
            Dim li As New DevComponents.DotNetBar.ListBoxItem With {.Text = item}
            li.TextColor = If(tableList.Contains(item), Color.Blue, Color.Black)
            ItemList.Items.Add(li)
        Next

        loadChk = True
    End Sub

    Public Sub SelectOpName(opName As String)
        For i As Integer = 0 To ItemList.Items.Count - 1
            ' Matches on the item's display text and stops at the first hit; if none matches, the
            ' selection is left as it is.
            If ItemList.Items.Item(i).ToString() = opName Then
                ItemList.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub
#End Region

#Region "2 Get Data"
    Public Sub ReLoad()
        loadChk = False
        Dim opName = GetOpName()
        Call SetData()
        Call SelectOpName(opName)
        loadChk = True
    End Sub
    Public Function GetOpName() As String
        ' Returns Nothing when no item is selected.
        Return ItemList.SelectedItem?.ToString()
    End Function

#Region "3 List Events"
    Private Sub ItemList_ItemClick(sender As Object, e As EventArgs) Handles ItemList.ItemClick

    End Sub

    Private Sub ItemList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ItemList.SelectedIndexChanged
        If loadChk Then
            Controller.OpSubController.Ins.SetOpName(GetOpName)
        End If
    End Sub

    Friend Sub Clear()
        ItemList.Items.Clear()
    End Sub
#End Region

#End Region
End Class
End Namespace
