''' <summary>
''' Delegate for a function that takes an integer and two IntPtr values and returns an integer.
''' </summary>
Public Delegate Function CallBack(nCode As Integer, wParam As IntPtr, lParam As IntPtr) As Integer
