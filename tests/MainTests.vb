Imports System.Xml
Imports ComponentFactory.Krypton.Toolkit
Imports Microsoft.Win32
Imports System.IO.Compression

Public Class MainTests
    <Fact>
    Public Sub ShowsEnglishCaptions()
        Using Form As New Main()
            Form.Show()
            Assert.Equal("Backup Registry", Form.BackupButton.Text)
            Assert.Equal({"Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Sunday"}, Form.weeklypick.Items.Cast(Of String)())
        End Using
    End Sub

    ''' <summary>
    ''' The .zip files are read as a single gzip stream, and the test compares the inflated bytes
    ''' with the hive file itself.
    ''' </summary>
    Private Shared Function Unzipped(ByVal Archive As String) As Byte()
        Using Input As New GZipStream(File.OpenRead(Archive), CompressionMode.Decompress), Output As New MemoryStream
            Input.CopyTo(Output)
            Return Output.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub BacksUpTheCheckedHivesAgainAndAgain()
        ' Two fresh folders are used, so the second pass checks that the same form can back up
        ' again.
        Dim Folders As String() = {NewFolder(), NewFolder()}
        Using Boxes As New MessageBoxes, Form As New Main()
            Form.Show()
            ' KryptonRadioButton2 lets the user pick hives from LV. Each item's text ends in its
            ' hive's name, so only SAM and .DEFAULT get checked.
            Form.KryptonRadioButton2.Checked = True
            For Each Item As ListViewItem In Form.LV.Items
                Item.Checked = Item.Text.EndsWith("\SAM") OrElse Item.Text.EndsWith("\.DEFAULT")
            Next
            For Each Folder As String In Folders
                Form.KryptonTextBox1.Text = "Before the update"
                Form.TextBox1.Text = Folder
                Form.KryptonButton4.PerformClick()
                ' Each backup shows exactly one box, with the dlg5 text. The list is cleared so
                ' the next pass starts empty.
                Assert.Equal({English("dlg5")}, Boxes.Texts)
                Boxes.Texts.Clear()
                Assert.Equal({".DEFAULT.zip", "SAM.zip", "_DONOTDELETETHIS_BackupInfo.mzrb"}, Files(Folder))
                Assert.Equal(File.ReadAllBytes(HiveFile("MACHINE/SAM")), Unzipped(Path.Combine(Folder, "SAM.zip")))
                Assert.Equal(File.ReadAllBytes(HiveFile("USER/.DEFAULT")), Unzipped(Path.Combine(Folder, ".DEFAULT.zip")))
                Dim Info As String() = File.ReadAllLines(Path.Combine(Folder, "_DONOTDELETETHIS_BackupInfo.mzrb"))
                Assert.Equal("Before the update", Info(0))
                ' The second line of the info file must parse as a date, and that date must be
                ' today.
                Assert.Equal(Date.Today, Date.Parse(Info(1)).Date)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub NamesAHiveItCannotSaveInsteadOfReportingSuccess()
        Dim Folder As String = NewFolder()
        Directory.CreateDirectory(Path.Combine(Folder, "SAM.zip"))
        Using Boxes As New MessageBoxes, Form As New Main()
            Form.Show()
            Form.KryptonTextBox1.Text = "Partial"
            Form.TextBox1.Text = Folder
            Form.KryptonButton4.PerformClick()
            Assert.StartsWith("\REGISTRY\MACHINE\SAM: ", Boxes.Texts.Single())
            Assert.Contains("SYSTEM.zip", Files(Folder))
        End Using
    End Sub

    <Fact>
    Public Sub CompleteBackupChecksEveryHiveAndLocksTheList()
        Using Form As New Main()
            Form.Show()
            ' The test opens the restore panel first, so that pressing BackupButton has to switch
            ' the panels back.
            Form.RestoreButton.PerformClick()
            Form.BackupButton.PerformClick()
            Assert.True(Form.BackupPanel.Visible)
            Assert.False(Form.RestorePanel.Visible)
            Form.KryptonRadioButton2.Checked = True
            Assert.True(Form.LV.Enabled)
            ' One item is unchecked before KryptonRadioButton1 is chosen. This proves that
            ' choosing a complete backup checks every item again and disables the list.
            Form.LV.Items(0).Checked = False
            Form.KryptonRadioButton1.Checked = True
            Assert.All(Form.LV.Items.Cast(Of ListViewItem)(), Sub(Item) Assert.True(Item.Checked))
            Assert.False(Form.LV.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub BackupRefusesMissingInputAndAsksBeforeFillingAFolder()
        Dim Folder As String = NewFolder()
        Using Boxes As New MessageBoxes, Form As New Main()
            Form.Show()
            Form.TextBox1.Text = Folder
            ' The first click has a folder but no description and is expected to give dlg1. The
            ' second has a description but no checked hive and is expected to give dlg3, in that
            ' order.
            Form.KryptonButton4.PerformClick()
            Form.KryptonTextBox1.Text = "Nothing checked"
            Form.KryptonRadioButton2.Checked = True
            For Each Item As ListViewItem In Form.LV.Items
                Item.Checked = False
            Next
            Form.KryptonButton4.PerformClick()
            Assert.Equal({English("dlg1"), English("dlg3")}, Boxes.Texts)
            ' A folder that already holds a file makes the backup ask with dlg4. Answering Cancel
            ' must leave notes.txt as the folder's only file.
            File.WriteAllText(Path.Combine(Folder, "notes.txt"), "")
            Form.LV.Items(0).Checked = True
            Boxes.Reply = "Cancel"
            Form.KryptonButton4.PerformClick()
            Assert.Equal(English("dlg4"), Boxes.Texts.Last())
            Assert.Equal({Path.Combine(Folder, "notes.txt")}, Directory.GetFiles(Folder))
        End Using
    End Sub

    <Fact>
    Public Sub SwitchesLanguageAndFallsBackToEnglish()
        Dim Languages As String = Path.Combine(AppFolder, "Languages")
        Dim Document As New XmlDocument
        Document.Load(Path.Combine(Languages, "English.xml"))
        Dim Texts As XmlNode = Document.SelectSingleNode("MzUltimateTools/MzRegistryBackup")
        Texts("bckb").InnerText = "Sauvegarder"
        Document.Save(Path.Combine(Languages, "Test.xml"))
        Texts.RemoveChild(Texts("d7"))
        Document.Save(Path.Combine(Languages, "Partial.xml"))
        File.WriteAllText(Path.Combine(Languages, "Other.xml"), "<MzUltimateTools><Other/></MzUltimateTools>")
        Try
            Using Boxes As New MessageBoxes, Form As New Main()
                Form.Show()
                Form.KryptonButton1.PerformClick()
                Dim Items As ToolStripItem() = Form.LanguageToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem)().ToArray()
                Assert.Equal({"English", "Partial", "Test"}, Items.Select(Function(Item) Item.Text).OrderBy(Function(T) T))
                Items.First(Function(Item) Item.Text = "Test").PerformClick()
                Assert.Equal("Sauvegarder", Form.BackupButton.Text)
                ' Choosing a language is expected to store its name under UserKey and to load
                ' without any box.
                Assert.Equal("Test", Registry.GetValue(UserKey, "MzRegistryBackup_Language", Nothing))
                Assert.Empty(Boxes.Texts)
                Items.First(Function(Item) Item.Text = "Partial").PerformClick()
                ' Loading Partial.xml must show this fallback message once and put the English
                ' texts back, including the weekday list (Sunday at index 6).
                Assert.Equal({"An error has occurred, while loading the language file. The default language file (English) will be loaded."}, Boxes.Texts)
                Assert.Equal("Backup Registry", Form.BackupButton.Text)
                Assert.Equal("Sunday", Form.weeklypick.Items(6))
            End Using
        Finally
            ' The stored language is reset and the extra files are deleted even if an assert
            ' fails, so later tests start in English.
            Registry.SetValue(UserKey, "MzRegistryBackup_Language", "English")
            For Each Name As String In {"Test.xml", "Partial.xml", "Other.xml"}
                File.Delete(Path.Combine(Languages, Name))
            Next
        End Try
    End Sub

    <Fact>
    Public Sub SwitchesThemeAndMarksIt()
        Try
            Using Form As New Main()
                Form.Show()
                Form.KryptonButton1.PerformClick()
                Form.SparkleOrangeToolStripMenuItem.PerformClick()
                Assert.Equal("Sparkle - Orange", Registry.GetValue(UserKey, "MzRegistryBackup_Theme", Nothing))
                ' The theme's menu text is stored under UserKey, and its palette is set on
                ' KryptonManager1.
                Assert.Equal(PaletteModeManager.SparkleOrange, Form.KryptonManager1.GlobalPaletteMode)
                ' The menu is closed and reopened so that the check marks are read as the menu
                ' shows them after a theme change.
                Form.ContextMenuStrip1.Close()
                Form.KryptonButton1.PerformClick()
                Assert.True(Form.SparkleOrangeToolStripMenuItem.Checked)
                Assert.False(Form.Office2010BlueToolStripMenuItem.Checked)
            End Using
            ' A stored theme name that matches no menu item is expected to fall back to Office
            ' 2010 Blue.
            Registry.SetValue(UserKey, "MzRegistryBackup_Theme", "Neon")
            Using Form As New Main()
                Form.Show()
                Assert.Equal(PaletteModeManager.Office2010Blue, Form.KryptonManager1.GlobalPaletteMode)
            End Using
        Finally
            Registry.SetValue(UserKey, "MzRegistryBackup_Theme", "Office 2010 - Blue")
        End Try
    End Sub

    <Fact>
    Public Sub ChecksForUpdatesShowsAboutAndExits()
        Using Form As New Main()
            Form.Show()
            Form.CheckForUpdatesToolStripMenuItem.PerformClick()
            ' Checking for updates is expected to leave this file holding the updater's arguments:
            ' program name, version and language, each with a leading dash.
            Assert.Equal("-MzRegistryBackup -1.0.0 -English" & vbLf, File.ReadAllText(Path.Combine(WindowsFolder, "updater.txt")))
            Dim Shown As String = Nothing
            ' Closer is enabled before the About click and disposed after it. It presses
            ' AcceptButton on each visible About form and keeps the text of its single label,
            ' which Shown holds once the click returns.
            Dim Closer As New Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
            AddHandler Closer.Tick, Sub()
                                        For Each Box As About In Application.OpenForms.OfType(Of About)().Where(Function(F) F.Visible).ToList()
                                            Shown = Box.Controls.OfType(Of Label)().Single().Text
                                            Box.AcceptButton.PerformClick()
                                        Next
                                    End Sub
            Form.AboutToolStripMenuItem.PerformClick()
            Closer.Dispose()
            Assert.Equal("MzRegistryBackup 1.0.0", Shown)
            ' A .tmp file is placed beside the SAM hive. Exit must remove it as well as dispose
            ' the form.
            File.WriteAllText(HiveFile("MACHINE/SAM") & ".tmp", "")
            Form.ExitToolStripMenuItem.PerformClick()
            Assert.True(Form.IsDisposed)
            Assert.False(File.Exists(HiveFile("MACHINE/SAM") & ".tmp"))
        End Using
    End Sub
End Class
