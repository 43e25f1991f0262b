''' <summary>
''' Declares the advapi32.dll entry points the program calls for saving and replacing registry
''' hives, opening and closing keys, looking up privilege LUIDs, opening a process token and
''' adjusting its privileges. Every function that takes strings is marked Auto, so the runtime picks
''' its ANSI or Unicode variant. The registry functions return a Win32 error code, zero on success,
''' while the token and lookup functions return a Boolean.
''' </summary>
Public Class Advapi32
    Public Declare Auto Function RegSaveKey Lib "advapi32.dll" (ByVal hKey As IntPtr, ByVal lpFile As String, ByVal lpSecurityAttributes As IntPtr) As Integer


    Public Declare Auto Function RegReplaceKey Lib "advapi32.dll" (ByVal hKey As IntPtr, ByVal lpSubKey As String, ByVal lpNewFile As String, ByVal lpOldFile As String) As Integer

    Public Declare Auto Function RegOpenKey Lib "advapi32.dll" (ByVal hKey As IntPtr, ByVal lpSubKey As String, ByRef phkResult As IntPtr) As Integer


    Public Declare Function RegCloseKey Lib "advapi32.dll" (ByVal hKey As IntPtr) As Integer

    Public Declare Function AdjustTokenPrivileges Lib "advapi32.dll" (ByVal tokenhandle As IntPtr, ByVal disableprivs As Boolean, ByVal Newstate As IntPtr, ByVal bufferlength As Integer, ByVal PreviousState As IntPtr, ByRef Returnlength As Integer) As Boolean

    Public Declare Auto Function LookupPrivilegeValue Lib "advapi32.dll" (ByVal lpSystemName As String, ByVal lpName As String, ByRef lpLuid As LUID) As Boolean

    Public Declare Auto Function RegOpenKeyEx Lib "advapi32.dll" (ByVal hKey As IntPtr, ByVal lpSubKey As String, ByVal ulOptions As Integer, ByVal samDesired As Integer, ByRef phkResult As IntPtr) As Integer

    Public Declare Function OpenProcessToken Lib "advapi32.dll" (ByVal ProcessHandle As IntPtr, ByVal DesiredAccess As TokenAccessRight, ByRef TokenHandle As IntPtr) As Boolean
End Class
