''' <summary>
''' Delegate signature taking an integer code and two pointer-sized arguments, returning an integer.
''' </summary>
Public Delegate Function CallBack(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
