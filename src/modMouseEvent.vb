''' <summary>
''' The mouse input call of user32 that the web-lab browsers use to click a button inside a page
''' frame: the cursor is moved onto the button first, then a left down and up is sent where it sits.
''' </summary>
Module modMouseEvent

    Public Const MOUSEEVENTF_LEFTDOWN As Integer = &H2
    Public Const MOUSEEVENTF_LEFTUP As Integer = &H4

    Public Declare Sub mouse_event Lib "user32" (ByVal dwFlags As Integer, ByVal dx As Integer, ByVal dy As Integer, ByVal cButtons As Integer, ByVal dwExtraInfo As IntPtr)

End Module
