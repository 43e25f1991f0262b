' Wraps a Win32 access token handle opened for querying and adjusting privileges. The shared
' factory methods reach GetFromProcessHandle, which returns Nothing when the token cannot be
' opened. Enable and Remove turn a privilege name into a LUID, wrap it in a one-entry
' TokenPrivileges and pass its unmanaged buffer to AdjustTokenPrivileges. Dispose closes the token
' handle.
Imports System.ComponentModel

''' <seealso cref="TokenPrivileges"/>
Public Class ProcessToken
    Implements IDisposable

    Private Sub New(ByVal TokenHandle As IntPtr)
        Me.TokenHandle = TokenHandle
    End Sub

    Private TokenHandle As IntPtr

    Public Shared Function GetFromCurrentProcess() As ProcessToken
        ' GetCurrentProcess returns a pseudo-handle, which does not need closing.
        Return GetFromProcessHandle(Kernel32.GetCurrentProcess)
    End Function

    ''' <summary>
    ''' The process handle is closed once the token is open; the token stays valid without it.
    ''' </summary>
    Public Shared Function GetFromProcessID(ByVal ProcessID As Integer) As ProcessToken
        ' QueryInformation is enough access to open the process's token.
        Dim ProcessHandle As IntPtr = Kernel32.OpenProcess(ProcessAccess.QueryInformation, False, ProcessID)
        Try
            Return GetFromProcessHandle(ProcessHandle)
        Finally
            ' Runs even if opening the token throws, so the process handle is never left open.
            Kernel32.CloseHandle(ProcessHandle)
        End Try
    End Function

    Public Shared Function GetFromProcess(ByVal Process As Process) As ProcessToken
        ' Process.Handle belongs to the Process object, so it is not closed here.
        Return GetFromProcessHandle(Process.Handle)
    End Function

    Public Shared Function GetFromProcessHandle(ByVal ProcessHandle As IntPtr) As ProcessToken
        Dim Token As System.IntPtr
        Advapi32.OpenProcessToken(ProcessHandle, TokenAccessRight.QUERY Or TokenAccessRight.ADJUST_PRIVILEGES, Token)
        If Token = IntPtr.Zero Then Return Nothing
        Return New ProcessToken(Token)
    End Function

    Public Sub Enable(ByVal PrivilegeName As String)
        AdjustPrivilege(LUID.FromPrivilegeName(PrivilegeName), SePrivilegeAction.Enabled)
    End Sub

    Public Sub Remove(ByVal PrivilegeName As String)
        AdjustPrivilege(LUID.FromPrivilegeName(PrivilegeName), SePrivilegeAction.Removed)
    End Sub

    Public Sub AdjustPrivilege(ByVal LUID As LUID, ByVal Attributes As SePrivilegeAction)
        Dim TP As New TokenPrivileges
        TP.Add(New LUIDAndAttributes With {.LUID = LUID,
                                           .Attributes = Attributes})
        AdjustPrivilege(TP)
    End Sub

    Public Sub AdjustPrivilege(ByVal TokenPrivileges As TokenPrivileges)
        ' Passing False changes only the listed privileges. A zero buffer length and Nothing mean
        ' the previous state is not returned. Win32Exception reads the last Win32 error.
        If Not Advapi32.AdjustTokenPrivileges(TokenHandle, False, TokenPrivileges.AllocHGlobal, 0, Nothing, Nothing) Then Throw New Win32Exception
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean = False

    ''' <summary>
    ''' disposedValue lets the handle be closed only once, however many times Dispose is called.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not disposedValue Then
            Kernel32.CloseHandle(TokenHandle)
        End If
        disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
