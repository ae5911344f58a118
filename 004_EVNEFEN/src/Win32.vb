'Mouse stuff 
Class Win32
    ''' <summary>
    ''' The CallBack delegate passed here must stay referenced until UnhookWindowsHookEx, because
    ''' native code keeps only a function pointer to it.
    ''' </summary>
    Public Declare Auto Function SetWindowsHookEx Lib "User32.dll" (ByVal idHook As Integer, ByVal HookProc As CallBack, ByVal hInstance As IntPtr, ByVal wParam As Integer) As Integer
    Public Declare Auto Function CallNextHookEx Lib "User32.dll" (ByVal idHook As Integer, ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer
    Public Declare Auto Function UnhookWindowsHookEx Lib "User32.dll" (ByVal idHook As Integer) As Boolean
    Public Delegate Function CallBack(ByVal nCode As Integer, ByVal wParam As IntPtr, ByVal lParam As IntPtr) As Integer

    ''' <summary>
    ''' Fields follow the native mouse hook data in order, so this structure can be read from the
    ''' lParam of a mouse hook callback.
    ''' </summary>
    Public Structure MouseHookStruct
        Public pt As Point
        Public hwnd As Integer
        Public wHitTestCode As Integer
        Public dwExtraInfo As Integer
    End Structure
    Public Structure Point
        Public x As Integer
        Public y As Integer
    End Structure

End Class
