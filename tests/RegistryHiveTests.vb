Imports System.ComponentModel

Public Class RegistryHiveTests
    <Fact>
    Public Sub ListsTheHivesOfTheHiveList()
        ' Keying by Name makes ToDictionary throw on a repeated name, so this also checks that
        ' each hive appears only once.
        Dim Hives As Dictionary(Of String, RegistryHive) = RegistryHive.GetRegistryHives().ToDictionary(Function(Hive) Hive.Name)
        Assert.Equal(7, Hives.Count)
        Dim Software As RegistryHive = Hives("\REGISTRY\MACHINE\SOFTWARE")
        ' Path is the hive name prefixed with the system drive, so a SystemDrive of "C:" gives
        ' "C:\REGISTRY\MACHINE\SOFTWARE".
        Assert.Equal(Environment.GetEnvironmentVariable("SystemDrive") & "\REGISTRY\MACHINE\SOFTWARE", Software.Path)
        Assert.True(Software.Exists)
        ' Size must equal the byte length of the hive's backing file.
        Assert.Equal(New FileInfo(HiveFile("MACHINE/SOFTWARE")).Length, Software.Size)
        Assert.True(Hives("\REGISTRY\USER\.DEFAULT").Exists)
        ' A hive with no backing file gets an empty Path and reports that it does not exist.
        Assert.Equal("", Hives("\REGISTRY\MACHINE\HARDWARE").Path)
        Assert.False(Hives("\REGISTRY\MACHINE\HARDWARE").Exists)
    End Sub

    <Fact>
    Public Sub SavesAndReplacesAHive()
        Dim Hive As RegistryHive = RegistryHive.GetRegistryHives().Single(Function(H) H.Name = "\REGISTRY\USER\.DEFAULT")
        Dim Folder As String = NewFolder()
        Dim Saved As String = Path.Combine(Folder, "DEFAULT")
        Dim Size As Long
        Dim Before As Byte() = File.ReadAllBytes(HiveFile("USER/.DEFAULT"))
        ' SaveKey writes the hive to Saved and returns the written length through the ByRef Size
        ' argument.
        Hive.SaveKey(Saved, Size)
        Assert.Equal(Before, File.ReadAllBytes(Saved))
        Assert.Equal(Before.Length, Size)
        ' A second save to the same path raises a Win32Exception instead of overwriting the first
        ' copy.
        Assert.Equal(183, Assert.Throws(Of Win32Exception)(Sub() Hive.SaveKey(Saved, Size)).NativeErrorCode)
        File.AppendAllText(HiveFile("USER/.DEFAULT"), "changed")
        Dim Changed As Byte() = File.ReadAllBytes(HiveFile("USER/.DEFAULT"))
        ' ReplaceKey puts the saved copy in place of the live file and moves the current contents
        ' to the second path.
        Hive.ReplaceKey(Saved, Path.Combine(Folder, "DEFAULT.old"))
        Assert.Equal(Before, File.ReadAllBytes(HiveFile("USER/.DEFAULT")))
        Assert.Equal(Changed, File.ReadAllBytes(Path.Combine(Folder, "DEFAULT.old")))
        ' If the replacement file does not exist, ReplaceKey raises a Win32Exception.
        Assert.Equal(2, Assert.Throws(Of Win32Exception)(Sub() Hive.ReplaceKey(Path.Combine(Folder, "missing"), Path.Combine(Folder, "x"))).NativeErrorCode)
    End Sub

    <Fact>
    Public Sub EnablesKnownPrivilegesOnly()
        Using Token As ProcessToken = ProcessToken.GetFromCurrentProcess()
            Token.Enable("SeBackupPrivilege")
            ' Enabling an unknown privilege name raises a Win32Exception, while the known name
            ' above succeeds.
            Assert.Equal(1313, Assert.Throws(Of Win32Exception)(Sub() Token.Enable("SeNoSuchPrivilege")).NativeErrorCode)
        End Using
    End Sub
End Class
