''' <summary>
''' Counts loop passes: SetLoop(True) restarts the count at zero, and each SetLoop(False) adds one,
''' read back through LoopIndex.
''' </summary>
Public Class InfinitiveLoopUtil
    Public Const LimitCount As Integer = 20
    Private _loopIndex As Integer = 0

    ReadOnly Property LoopIndex As Integer
        Get
            Return _loopIndex
        End Get
    End Property

    Public Sub SetLoop(isInit As Boolean)
        If isInit Then
            _loopIndex = 0
        Else
            _loopIndex += 1
        End If
    End Sub
End Class
