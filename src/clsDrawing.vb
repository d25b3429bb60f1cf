''' <summary>
''' Drawing helpers of the screens: Ani opens the slide-out side panels (a SlidePanel and the
''' ItemPanel menu inside it) and closes the other side panels of the same screen.
''' </summary>
Public Module clsDrawing

    ''' <summary>How a side panel goes back when it closes (None: it is hidden at once).</summary>
    Public Enum eBackwardType
        None = 0
    End Enum

    ''' <summary>How a side panel comes forward when it opens (None: it is shown at once).</summary>
    Public Enum eForwardType
        None = 0
    End Enum

    ''' <summary>
    ''' Opens <paramref name="target"/>: a SlidePanel is opened (IsOpen) and brought to the front, and
    ''' the other panels of <paramref name="others"/> are closed; <paramref name="show"/> False closes
    ''' it instead. A panel inside one of the side panels of <paramref name="group"/> (the menu of a
    ''' side panel) is made <paramref name="size"/> wide together with its side panel, shown, and
    ''' given the focus, so that leaving it closes the side panel.
    ''' </summary>
    Public Sub Ani(ByVal target As Control, Optional ByVal others As DevComponents.DotNetBar.Controls.SlidePanel() = Nothing,
                   Optional ByVal show As Boolean = True, Optional ByVal group As DevComponents.DotNetBar.Controls.SlidePanel() = Nothing,
                   Optional ByVal size As Integer = 0, Optional ByVal backward As eBackwardType = eBackwardType.None,
                   Optional ByVal forward As eForwardType = eForwardType.None)
        If target Is Nothing Then Exit Sub

        If others IsNot Nothing Then
            For Each p As DevComponents.DotNetBar.Controls.SlidePanel In others
                If p IsNot Nothing AndAlso p IsNot target Then p.IsOpen = False
            Next
        End If

        Dim slide = TryCast(target, DevComponents.DotNetBar.Controls.SlidePanel)
        If slide IsNot Nothing Then
            slide.IsOpen = show
            Exit Sub
        End If

        If group IsNot Nothing Then
            For Each p As DevComponents.DotNetBar.Controls.SlidePanel In group
                If p Is Nothing OrElse Not p.Contains(target) Then Continue For
                If size > 0 Then p.Width = size
                p.IsOpen = show
            Next
        End If
        If size > 0 AndAlso target.Dock <> DockStyle.Fill Then target.Width = size
        target.Visible = show
        If show Then target.Focus()
    End Sub

End Module
