Imports Microsoft.Win32

Public Class RestoreTests
    ''' <summary>
    ''' These relative hive names are passed to HiveFile, and their files are snapshotted, changed
    ''' and compared after a restore.
    ''' </summary>
    Private Shared ReadOnly Hives As String() = {"MACHINE/SOFTWARE", "MACHINE/SAM", "USER/.DEFAULT"}

    ''' <summary>A complete backup into Folder through Main, then the hives changed.</summary>
    Private Shared Function BackUp(ByVal Form As Main, ByVal Boxes As MessageBoxes, ByVal Folder As String) As Dictionary(Of String, Byte())
        ' This name reappears as the text of the backup's row in the restore list.
        Form.KryptonTextBox1.Text = "Weekly"
        Form.TextBox1.Text = Folder
        ' KryptonButton4 runs the backup, which must end with exactly one message, keyed dlg5.
        Form.KryptonButton4.PerformClick()
        Assert.Equal({English("dlg5")}, Boxes.Texts)
        ' Clearing the messages lets callers assert only on the messages that follow the backup.
        Boxes.Texts.Clear()
        ' The snapshot is taken after the backup and before the change, so it holds the contents a
        ' restore must bring back.
        Dim Saved As Dictionary(Of String, Byte()) = Hives.ToDictionary(Function(H) H, Function(H) File.ReadAllBytes(HiveFile(H)))
        For Each Hive As String In Hives
            ' Appending text makes every live hive differ from the backup, so a restore can be
            ' observed.
            File.AppendAllText(HiveFile(Hive), "changed")
        Next
        Return Saved
    End Function

    Private Shared Function Row(ByVal Form As Main, ByVal Folder As String) As ListViewItem
        ' Column 2 holds the backup folder; SingleOrDefault gives Nothing when no row matches and
        ' throws when two rows share the folder.
        Return Form.ListView1.Items.Cast(Of ListViewItem)().SingleOrDefault(Function(Item) Item.SubItems(2).Text = Folder)
    End Function

    <Fact>
    Public Sub ListsTheBackupsUnderTheProgramFolder()
        ' A unique folder under the program's Backups folder lets each test find only its own row,
        ' listed without browsing.
        Dim Folder As String = Path.Combine(AppFolder, "Backups", Guid.NewGuid().ToString("N"))
        Using Boxes As New MessageBoxes, Form As New Main()
            Form.Show()
            BackUp(Form, Boxes, Folder)
            Form.RestoreButton.PerformClick()
            Assert.True(Form.RestorePanel.Visible)
            Dim Item As ListViewItem = Row(Form, Folder)
            Assert.Equal("Weekly", Item.Text)
            ' Only the date part of column 1 is compared, since the time of the backup varies.
            Assert.Equal(Date.Today, Date.Parse(Item.SubItems(1).Text).Date)
            ' Column 3 is the total byte size of the files in the folder, integer-divided by 1024,
            ' so 5000 bytes shows "4".
            Assert.Equal((Directory.GetFiles(Folder).Sum(Function(F) New FileInfo(F).Length) \ 1024).ToString(), Item.SubItems(3).Text)
        End Using
    End Sub

    <Fact>
    Public Sub RestoresTheSelectedBackupAndAsksToRestart()
        Dim Folder As String = Path.Combine(AppFolder, "Backups", Guid.NewGuid().ToString("N"))
        Using Boxes As New MessageBoxes, Form As New Main()
            Form.Show()
            Dim Saved As Dictionary(Of String, Byte()) = BackUp(Form, Boxes, Folder)
            Form.RestoreButton.PerformClick()
            Form.KryptonButton7.PerformClick()
            ' Restoring with no row selected shows only the dlg9 message.
            Assert.Equal({English("dlg9")}, Boxes.Texts)
            Row(Form, Folder).Selected = True
            Form.KryptonButton7.PerformClick()
            Assert.Equal(English("dlg10"), Boxes.Texts.Last())
            For Each Hive As String In Hives
                ' Each hive is back to its snapshot.
                Assert.Equal(Saved(Hive), File.ReadAllBytes(HiveFile(Hive)))
                ' The replaced live file, the snapshot followed by "changed", is kept beside the
                ' hive with a ".bak" suffix.
                Assert.Equal(Saved(Hive).Concat(Text.Encoding.ASCII.GetBytes("changed")), File.ReadAllBytes(HiveFile(Hive) & ".bak"))
            Next
            ' The restore asks for an immediate restart with "-r -t 0"; EndsWith allows earlier
            ' lines in the log.
            Assert.EndsWith("-r -t 0" & vbLf, File.ReadAllText(Path.Combine(WindowsFolder, "shutdown.txt")))
            ' A RunOnce value starts the program again with -backok at the next logon.
            Assert.Equal(AppFolder & "\MzRegistryBackup.exe -backok", Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\RunOnce", "MzRegistryBackup", Nothing))
        End Using
        ' The next start removes the old hives.
        Using Form As New Main()
            Form.Show()
            Assert.False(File.Exists(HiveFile("MACHINE/SAM") & ".bak"))
        End Using
    End Sub

    <Fact>
    Public Sub NamesTheHivesItCannotRestoreAndLetsItBeTriedAgain()
        Dim Folder As String = Path.Combine(AppFolder, "Backups", Guid.NewGuid().ToString("N"))
        Dim Unwritable As String = HiveFile("MACHINE/SAM") & ".bak"
        Using Boxes As New MessageBoxes, Form As New Main()
            Form.Show()
            Dim Saved As Dictionary(Of String, Byte()) = BackUp(Form, Boxes, Folder)
            ' Ten zero bytes replace the backup's SOFTWARE archive, so that hive cannot be
            ' restored from it.
            File.WriteAllBytes(Path.Combine(Folder, "SOFTWARE.zip"), New Byte(9) {})
            ' A directory at SAM's ".bak" path blocks moving the live SAM file aside, so SAM's
            ' restore fails.
            Directory.CreateDirectory(Unwritable)
            Try
                Form.RestoreButton.PerformClick()
                Row(Form, Folder).Selected = True
                Form.KryptonButton7.PerformClick()
            Finally
                ' The blocker is removed in Finally so that it is gone even when a click throws,
                ' and so the retry below can succeed.
                Directory.Delete(Unwritable)
            End Try
            ' A single message names every failed hive, each with a ": " suffix.
            Assert.Contains("\REGISTRY\MACHINE\SAM: ", Boxes.Texts.Single())
            Assert.Contains("\REGISTRY\MACHINE\SOFTWARE: ", Boxes.Texts.Single())
            ' A failure in one hive does not stop the others from being restored.
            Assert.Equal(Saved("USER/.DEFAULT"), File.ReadAllBytes(HiveFile("USER/.DEFAULT")))
            Form.KryptonButton7.PerformClick()
            ' On retry SAM now restores, and only SOFTWARE, whose archive is still unreadable, is
            ' reported.
            Assert.StartsWith("\REGISTRY\MACHINE\SOFTWARE: ", Boxes.Texts.Last())
            Assert.Equal(Saved("MACHINE/SAM"), File.ReadAllBytes(HiveFile("MACHINE/SAM")))
        End Using
    End Sub

    <Fact>
    Public Sub BrowsedBackupIsListedOnceAndRestoredOnce()
        ' This folder is outside the Backups folder, so it is listed only after it is browsed to.
        Dim Folder As String = NewFolder()
        Using Boxes As New MessageBoxes, Form As New Main()
            Form.Show()
            Dim Saved As Dictionary(Of String, Byte()) = BackUp(Form, Boxes, Folder)
            Form.RestoreButton.PerformClick()
            For Each Time As Integer In {1, 2}
                Choose(Form.OpenFileDialog1, Path.Combine(Folder, "_DONOTDELETETHIS_BackupInfo.mzrb"))
                Form.KryptonButton6.PerformClick()
                ' Row throws if the same folder is listed twice, so this checks that a repeated
                ' browse adds no second row.
                Assert.NotNull(Row(Form, Folder))
            Next
            ' The first browse is followed by dlg10, the message that follows a restore above,
            ' while the second ends with dlg8 and restores nothing more.
            Assert.Equal({English("dlg7"), English("dlg10"), English("dlg7"), English("dlg8")}, Boxes.Texts)
            Assert.Equal(Saved("MACHINE/SAM"), File.ReadAllBytes(HiveFile("MACHINE/SAM")))
        End Using
    End Sub

    <Fact>
    Public Sub DeletesTheSelectedBackup()
        Dim Folder As String = Path.Combine(AppFolder, "Backups", Guid.NewGuid().ToString("N"))
        Using Boxes As New MessageBoxes, Form As New Main()
            Form.Show()
            BackUp(Form, Boxes, Folder)
            Form.RestoreButton.PerformClick()
            Row(Form, Folder).Selected = True
            ' KryptonButton5 deletes the selected backup folder and removes its row, then shows
            ' dlg13.
            Form.KryptonButton5.PerformClick()
            Assert.Equal({English("dlg13")}, Boxes.Texts)
            Assert.False(Directory.Exists(Folder))
            Assert.Null(Row(Form, Folder))
        End Using
    End Sub
End Class
