Public Class Kernel32
    ''' <summary>
    ''' Returns a pseudo handle that stands for the current process and needs no closing.
    ''' </summary>
    Public Declare Function GetCurrentProcess Lib "kernel32.dll" () As IntPtr

    Public Declare Function OpenProcess Lib "kernel32.dll" (ByVal dwDesiredAccess As ProcessAccess, ByVal bInheritHandle As Boolean, ByVal dwProcessId As Integer) As IntPtr

    Public Declare Function CloseHandle Lib "kernel32.dll" (ByVal hObject As IntPtr) As Boolean
End Class
