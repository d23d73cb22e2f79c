' Stand-ins for the Windows DLL functions RMISProject declares (winmm timeGetTime, user32 system-menu
' calls), which Mono cannot load: same names and arguments, so the callers stay as they are.
Namespace Win32
    Public Module WindowsApi
        ''' <summary>Milliseconds since the system started, wrapping at 2^32 as winmm's does.</summary>
        Public Function timeGetTime() As Long
            Return CLng(Environment.TickCount) And &HFFFFFFFFL
        End Function

        ''' <summary>No window menu to hand out here: always 0.</summary>
        Public Function GetSystemMenu(ByVal hwnd As IntPtr, ByVal bRevert As Boolean) As IntPtr
            Return IntPtr.Zero
        End Function

        ''' <summary>Nothing is removed: returns 0, as user32 does for a menu it cannot change.</summary>
        Public Function RemoveMenu(ByVal hMenu As Integer, ByVal nPosition As Integer, ByVal wFlags As Integer) As Integer
            Return 0
        End Function

        Public Function DrawMenuBar(ByVal hwnd As Integer) As Integer
            Return 0
        End Function
    End Module
End Namespace
