Imports System.ComponentModel
Imports System.Runtime.InteropServices

<Flags()>
Public Enum ProcessAccess As Integer
    QueryInformation = &H400
End Enum

<Flags()>
Public Enum TokenAccessRight As Integer
    QUERY = &H8
    ADJUST_PRIVILEGES = &H20
End Enum

Public Enum SePrivilegeAction As Integer
    Enabled = &H2
    Removed = &H4
End Enum

''' <summary>
''' The locally unique identifier that a system gives each privilege name.
''' </summary>
<StructLayout(LayoutKind.Sequential)>
Public Structure LUID
    Public LowPart As Integer
    Public HighPart As Integer

    Public Shared Function FromPrivilegeName(ByVal PrivilegeName As String) As LUID
        Dim Result As LUID
        If Not Advapi32.LookupPrivilegeValue("", PrivilegeName, Result) Then Throw New Win32Exception
        Return Result
    End Function
End Structure

<StructLayout(LayoutKind.Sequential)>
Public Structure LUIDAndAttributes
    Public LUID As LUID
    Public Attributes As SePrivilegeAction
End Structure

Public Class TokenPrivileges
    Private ReadOnly Privileges As New List(Of LUIDAndAttributes)

    Public Sub Add(ByVal Privilege As LUIDAndAttributes)
        Privileges.Add(Privilege)
    End Sub

    ''' <summary>
    ''' Writes the TOKEN_PRIVILEGES block to unmanaged memory: the count, then each LUID with its
    ''' attributes. The caller owns the block.
    ''' </summary>
    Public Function AllocHGlobal() As IntPtr
        Dim ItemSize As Integer = Marshal.SizeOf(GetType(LUIDAndAttributes))
        Dim Block As IntPtr = Marshal.AllocHGlobal(4 + ItemSize * Privileges.Count)
        Marshal.WriteInt32(Block, Privileges.Count)
        For Index As Integer = 0 To Privileges.Count - 1
            Marshal.StructureToPtr(Privileges(Index), Block + 4 + Index * ItemSize, False)
        Next
        Return Block
    End Function
End Class
