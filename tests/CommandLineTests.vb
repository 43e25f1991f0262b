''' <summary>The program started from its command line, as a scheduled task or RunOnce starts it.</summary>
Public Class CommandLineTests
    ''' <summary>
    ''' These are the file names a complete backup leaves in its folder. Driver.Files sorts names
    ''' ordinally, so the order here must match: '.' sorts before 'S', '-' before 'A', and 'S'
    ''' before '_'.
    ''' </summary>
    Private Shared ReadOnly AllHives As String() = {".DEFAULT.zip", "S-1-5-21-1004336348-1177238915-682003330-1001.zip", "SAM.zip", "SECURITY.zip", "SOFTWARE.zip", "SYSTEM.zip", "_DONOTDELETETHIS_BackupInfo.mzrb"}

    <Fact>
    Public Sub BacksUpIntoTheGivenFolderOrTheDatedOne()
        Dim Folder As String = Path.Combine(NewFolder(), "Nightly")
        Assert.Equal(2, Run("-b """ & Folder & """"))
        Assert.Equal(AllHives, Files(Folder))
        Assert.Equal("-", File.ReadAllLines(Path.Combine(Folder, "_DONOTDELETETHIS_BackupInfo.mzrb"))(0))
        Dim Dated As String = Path.Combine(AppFolder, "Backups", Date.Today.ToString("dd_MM_yyyy"))
        If Directory.Exists(Dated) Then Directory.Delete(Dated, True)
        Assert.Equal(2, Run("-b"))
        Assert.Equal(AllHives, Files(Dated))
    End Sub

    <Fact>
    Public Sub RestoresTheGivenFolderAndAsksToRestart()
        Dim Folder As String = NewFolder()
        Run("-b " & Folder)
        Dim Saved As Byte() = File.ReadAllBytes(HiveFile("MACHINE/SYSTEM"))
        File.WriteAllText(HiveFile("MACHINE/SYSTEM"), "changed")
        File.Delete(Path.Combine(WindowsFolder, "shutdown.txt"))
        Assert.Equal(1, Run("-r " & Folder))
        Assert.Equal(Saved, File.ReadAllBytes(HiveFile("MACHINE/SYSTEM")))
        Assert.Equal("-r -t 0" & vbLf, File.ReadAllText(Path.Combine(WindowsFolder, "shutdown.txt")))
    End Sub

    <Fact>
    Public Sub ReportsARestoreAndRefusesBackupWithRestore()
        Assert.Equal(1, Run("-backok"))
        Dim Folder As String = NewFolder()
        ' Giving -b and -r together is expected to show no box and to write nothing into the
        ' folder.
        Assert.Equal(0, Run("-b " & Folder & " -r " & Folder))
        Assert.Empty(Directory.GetFiles(Folder))
    End Sub

    ''' <summary>A second start closes quietly, before reading the hives, while the first runs on.</summary>
    <Fact>
    Public Sub ASecondStartClosesWhileTheFirstRuns()
        Dim Search As String = "search --onlyvisible --name ""Registry Backup"""
        ' Windows that are already open are recorded first, so WaitFor waits for a window that
        ' only the first instance can have opened.
        Dim Shown As String() = Xdotool(Search)
        Using First As Process = Launch("")
            Try
                WaitFor(Function() Xdotool(Search).Except(Shown).Any())
                Assert.Equal(0, Run(""))
                Assert.False(First.HasExited)
            Finally
                ' The first instance is killed in Finally, so it does not outlive a failing
                ' assert.
                First.Kill()
            End Try
        End Using
    End Sub

    ''' <summary>Without the Windows API the privileges can't be set: the program says so and goes on.</summary>
    <Fact>
    Public Sub GoesOnWithoutPrivileges()
        Dim Folder As String = NewFolder()
        ' With LD_LIBRARY_PATH removed, three boxes are expected and only the info file is
        ' written, so no hive gets saved.
        Assert.Equal(3, Run("-b " & Folder, Sub(Start) Start.EnvironmentVariables.Remove("LD_LIBRARY_PATH")))
        Assert.Equal({"_DONOTDELETETHIS_BackupInfo.mzrb"}, Files(Folder))
    End Sub
End Class
