Imports System.ComponentModel
Imports System.Text.RegularExpressions
Imports Microsoft.Win32

''' <summary>
''' A loaded registry hive as the hivelist key names it: Name is the key (such as
''' \REGISTRY\MACHINE\SOFTWARE) and Path the file that holds it.
''' </summary>
Public Class RegistryHive
    Const HKEY_LOCAL_MACHINE As Integer = &H80000002
    Const HKEY_USERS As Integer = &H80000003
    Const KEY_READ As Integer = &H20019
    Const UserPrefix As String = "\REGISTRY\USER\"

    Public ReadOnly Name As String
    Public ReadOnly Path As String

    Private Sub New(ByVal Name As String, ByVal Path As String)
        Me.Name = Name
        Me.Path = Path
    End Sub

    ''' <summary>
    ''' One hive per value of the hivelist key. Its data is a device path such as
    ''' \Device\HarddiskVolume1\Windows\System32\config\SOFTWARE, whose volume becomes the system
    ''' drive.
    ''' </summary>
    Public Shared Function GetRegistryHives() As RegistryHive()
        Dim HiveList As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\CurrentControlSet\Control\hivelist")
        Dim Hives As New List(Of RegistryHive)
        For Each ValueName As String In HiveList.GetValueNames()
            Dim DevicePath As String = HiveList.GetValue(ValueName, "")
            Hives.Add(New RegistryHive(ValueName, Regex.Replace(DevicePath, "^\\Device\\HarddiskVolume\d+", Environment.GetEnvironmentVariable("SystemDrive"))))
        Next
        HiveList.Close()
        Return Hives.ToArray()
    End Function

    Public ReadOnly Property Exists As Boolean
        Get
            Return IO.File.Exists(Path)
        End Get
    End Property

    Public ReadOnly Property Size As Long
        Get
            Return If(Exists, New IO.FileInfo(Path).Length, 0)
        End Get
    End Property

    Private ReadOnly Property Root As IntPtr
        Get
            Return New IntPtr(If(Name.StartsWith(UserPrefix, StringComparison.OrdinalIgnoreCase), HKEY_USERS, HKEY_LOCAL_MACHINE))
        End Get
    End Property

    ''' <summary>The name below \REGISTRY\MACHINE\ or \REGISTRY\USER\.</summary>
    Private ReadOnly Property SubKey As String
        Get
            Return Name.Substring(Name.IndexOf("\", Name.IndexOf("\", 1) + 1) + 1)
        End Get
    End Property

    ''' <summary>
    ''' Saves the hive to File, which must not exist yet, and gives its length in Size.
    ''' </summary>
    Public Sub SaveKey(ByVal File As String, ByRef Size As Long)
        Dim Key As IntPtr
        Check(Advapi32.RegOpenKeyEx(Root, SubKey, 0, KEY_READ, Key))
        Try
            Check(Advapi32.RegSaveKey(Key, File, IntPtr.Zero))
        Finally
            Advapi32.RegCloseKey(Key)
        End Try
        Size = New IO.FileInfo(File).Length
    End Sub

    ''' <summary>
    ''' Moves the hive's file to OldFile and loads NewFile in its place.
    ''' </summary>
    Public Sub ReplaceKey(ByVal NewFile As String, ByVal OldFile As String)
        Check(Advapi32.RegReplaceKey(Root, SubKey, NewFile, OldFile))
    End Sub

    Private Shared Sub Check(ByVal Result As Integer)
        If Result <> 0 Then Throw New Win32Exception(Result)
    End Sub
End Class
