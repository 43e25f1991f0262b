' Runs the main window of a registry hive backup tool. On load it keeps a single instance, applies
' the saved language, enables the backup and restore privileges, reads the hives, and then either
' shows the backup panel or acts on a command-line switch. Three check buttons switch between the
' backup, schedule and restore panels, and a fourth working panel shows progress while a restore
' runs. Restore_Registry walks the hives stored in the Tag of each LV item, matches each one to a
' zip in the chosen folder, swaps it in and offers a restart. Language and theme choices are saved
' under the current user's registry key and read back at startup.
Imports System.ComponentModel
Imports System.IO
Imports MzRegistryBackup.RegistryHive
Imports System.Xml
Imports ComponentFactory.Krypton.Toolkit
Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ScheduleButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents BackupButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents RestoreButton As ComponentFactory.Krypton.Toolkit.KryptonCheckButton
    Friend WithEvents BackupPanel As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents KryptonTextBox1 As ComponentFactory.Krypton.Toolkit.KryptonTextBox
    Friend WithEvents LV As System.Windows.Forms.ListView
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents KryptonManager1 As ComponentFactory.Krypton.Toolkit.KryptonManager
    Friend WithEvents WorkingPanel As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents KryptonLabel6 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel5 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel8 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents PB As System.Windows.Forms.ProgressBar
    Friend WithEvents SchedulePanel As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents KryptonDateTimePicker1 As ComponentFactory.Krypton.Toolkit.KryptonDateTimePicker
    Friend WithEvents backloc As System.Windows.Forms.TextBox
    Friend WithEvents RestorePanel As ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents LanguageToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2010BlueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Upper bound 15 gives 16 slots. This file shows messages from indexes 8 through 14, without
    ''' 13.
    ''' </summary>
    Private DLGS(15) As String

    ''' <summary>
    ''' Upper bound 6 gives 7 slots. Restore_Registry uses indexes 5 and 6 as label prefixes.
    ''' </summary>
    Private Back_Strs(6) As String

    ''' <summary>
    ''' Upper bound 4 gives 5 slots. Restore_Registry uses indexes 1 to 4 for headings and label
    ''' prefixes.
    ''' </summary>
    Private Res_Strs(4) As String

    Private Days(7) As String

    ''' <summary>
    ''' Starts False. It becomes True only after a restore in which no hive failed, and from then on
    ''' Restore_Registry refuses to run.
    ''' </summary>
    Dim notallowrestore As Boolean

    Public _Language_ As String

    ''' <summary>
    ''' One document shared by every opening of the context menu. Each language file is loaded into
    ''' it in turn, replacing the previous contents.
    ''' </summary>
    Dim xmlDoc As New XmlDocument

#Region " Constants "

    ''' <summary>
    ''' Appended to a hive's path to name the file each zip is decompressed into, so a hive at path
    ''' P is unpacked to P.tmp.
    ''' </summary>
    Const TempFileExt As String = ".tmp"
    ''' <summary>
    ''' Appended to a hive's path to name the file passed to ReplaceKey as its second argument,
    ''' P.bak.
    ''' </summary>
    Const BackupFileExt As String = ".bak"

#End Region

    ''' <summary>
    ''' Starts as an empty array, so it is never Nothing before Main_Load fills it from
    ''' GetRegistryHives.
    ''' </summary>
    Dim RegistryHives As RegistryHive() = {}

#Region " Restore Regedit "

    ''' <summary>
    ''' path is the folder that holds the zips, and desc is only shown on a label. A call from the
    ''' command line passes an empty desc.
    ''' </summary>
    Private Sub Restore_Registry(path, desc)

        If notallowrestore Then
            KryptonMessageBox.Show(DLGS(8), "Gartalin Registry Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        WorkingPanel.ValuesSecondary.Heading = Res_Strs(1)
        WorkingPanel.ValuesPrimary.Heading = Res_Strs(2)
        KryptonLabel5.Text = Back_Strs(5) & " " & desc
        KryptonLabel6.Text = Back_Strs(6) & " " & path

        PB.Minimum = 0
        ' One step more than the hive count, starting at 1 and rising once per hive. With 3 hives,
        ' Maximum is 4 and Value goes 1, 2, 3, 4, ending exactly at Maximum.
        PB.Maximum = LV.Items.Count + 1
        PB.Value = 1

        BackupPanel.Visible = False
        RestorePanel.Visible = False
        WorkingPanel.Visible = True
        ' Disables the layout and every control inside it while the restore runs on the UI thread.
        TableLayoutPanel1.Enabled = False

        ' The loop below runs on the UI thread, so this lets the panel switch and labels paint
        ' before the long work starts.
        Application.DoEvents()
        ' Each hive that could not be restored, with its reason, one per line.
        Dim failed As String = ""
        For Each LVI As ListViewItem In LV.Items
            ' LV items carry their RegistryHive object in Tag, so this loop covers each hive
            ' listed in LV.
            Dim Hive As RegistryHive = LVI.Tag
            ' Path of temporary file to decompress to
            Dim CurrentTempFilePath As String = String.Concat(Hive.Path, TempFileExt)
            'Load all files
            For Each currentfile As String In My.Computer.FileSystem.GetFiles(path, FileIO.SearchOption.SearchTopLevelOnly, "*.zip")
                ' Every zip in the folder is checked against every hive. A file that fails here is
                ' noted and the next one is still tried.
                Try

                    Dim finfo As FileInfo = My.Computer.FileSystem.GetFileInfo(currentfile)

                    ' Check that current file is the file we are searching for
                    If Hive.Name.EndsWith(finfo.Name.Replace(".zip", "")) Then
                        ' If yes, then decompress file 
                        DecompressFile(currentfile, CurrentTempFilePath)

                        ' Path of backup file
                        Dim bakpath As String = String.Concat(Hive.Path, BackupFileExt)

                        KryptonLabel1.Text = String.Concat(Res_Strs(3), " ", Hive.Name)
                        KryptonLabel8.Text = String.Concat(Res_Strs(4), " ", Hive.Path)

                        ' Repaints the labels naming the hive before the replace, which can take a
                        ' while.
                        Application.DoEvents()

                        ' Replace current key (if exists) with the one from the decompressed file
                        Try
                            ' A hive that cannot be replaced is noted, and the progress bar still
                            ' advances for it.
                            Hive.ReplaceKey(CurrentTempFilePath, bakpath)
                        Catch ex As Exception
                            failed &= Hive.Name & ": " & ex.Message & vbCrLf
                        End Try

                    End If

                Catch ex As Exception
                    failed &= Hive.Name & ": " & ex.Message & vbCrLf
                End Try
            Next
            ' Advances once per hive, whether or not any zip matched it.
            PB.Value += 1
        Next

        ' Locks further restores, since the replaced hives only load after a restart. A restore
        ' that failed for a hive is reported instead of asking to restart, and can be tried again.
        notallowrestore = (failed = "")

        BackupPanel.Visible = False
        RestorePanel.Visible = True
        WorkingPanel.Visible = False
        TableLayoutPanel1.Enabled = True

        ' If any hive failed, the error box lists every failure and no restart is offered.
        If failed <> "" Then
            KryptonMessageBox.Show(failed, "Gartalin Registry Backup", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf KryptonMessageBox.Show(DLGS(10), "Gartalin Registry Backup", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then
            Shell(Environment.SystemDirectory & "\shutdown.exe -r -t 0", vbHide)
            ' Adds a RunOnce entry that starts the program with -backok at the next logon.
            ' Main_Load handles that switch by showing DLGS(11) and closing.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\RunOnce", "MzRegistryBackup", Application.StartupPath & "\MzRegistryBackup.exe -backok")
        End If

    End Sub

    ''' <summary>
    ''' Column 2 of the selected row holds the backup folder, and the row's text is the description.
    ''' </summary>
    Private Sub Restore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KryptonButton7.Click
        If ListView1.SelectedItems.Count = 0 Then
            KryptonMessageBox.Show(DLGS(9), "Gartalin Registry Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Restore_Registry runs synchronously, so the wait cursor stays up for the whole restore,
        ' including its closing message boxes.
        Me.Cursor = Cursors.WaitCursor
        Restore_Registry(ListView1.SelectedItems(0).SubItems(2).Text, ListView1.SelectedItems(0).Text)
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

    ''' <summary>
    ''' The browser opens at the typed folder only if that folder exists.
    ''' </summary>
    Private Sub TextBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Click
        If My.Computer.FileSystem.DirectoryExists(TextBox1.Text) Then
            FolderBrowserDialog1.SelectedPath = TextBox1.Text
        End If
        Dim res As DialogResult
        ' Cancelling the dialog leaves the text box unchanged.
        res = FolderBrowserDialog1.ShowDialog
        If res = Windows.Forms.DialogResult.OK Then
            TextBox1.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

#Region " Load main "

    ''' <summary>
    ''' Order matters here. The language is loaded before any message can be shown, the hives are
    ''' read before LoadLV fills the list, and command-line switches are handled last.
    ''' </summary>
    Private Sub Main_Load() Handles Me.Load

        Diagnostics.Process.GetCurrentProcess.PriorityBoostEnabled = True
        Dim procname As String = Diagnostics.Process.GetCurrentProcess.ProcessName
        ' The count includes this process, so a value above 1 means another copy with the same
        ' process name is already running.
        Dim instances As Integer = Diagnostics.Process.GetProcessesByName(procname).Length
        If instances > 1 Then
            Me.Close()
            Exit Sub
        End If

        ' Falls back to English when the value is absent, and the name is passed to
        ' Load_Translation.
        _Language_ = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzRegistryBackup_Language", "English")
        Load_Translation(_Language_)

        ' A failure here only shows DLGS(14); loading continues either way.
        Try
            SetPrivilege("SeRestorePrivilege")
            SetPrivilege("SeBackupPrivilege")
        Catch ex As Exception
            KryptonMessageBox.Show(DLGS(14), Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Try
            ' The "/" in the format is the culture's date separator, and the Replace turns slashes
            ' into underscores. Day 5 of month 3 gives a folder name starting 05_03_ followed by
            ' the four-digit year.
            TextBox1.Text = Application.StartupPath & "\Backups\" & DateTime.Today.Date.ToString("dd/MM/yyyy").Replace("/", "_")
            backloc.Text = Application.StartupPath & "\Backups\Sheduled_" & DateTime.Today.Date.ToString("dd/MM/yyyy").Replace("/", "_")
            ' Stops the schedule picker from offering days before today.
            KryptonDateTimePicker1.MinDate = DateTime.Today.Date
        Catch
            ' Do nothing
        End Try

        Application.DoEvents()

        RegistryHives = RegistryHive.GetRegistryHives()
        CleanBackupFiles()

        LoadLV()

        ' Makes the backup panel the default view.
        BackupButton_Click()

        ' Holds the arguments after the executable name, or "" when there are none.
        Dim commandLine As String = Microsoft.VisualBasic.Command()

        ' Any argument at all hides the window, because switch runs only show message boxes.
        If Not commandLine = "" Then
            Me.Hide()
        End If

        ' Checked before the -b branch, since "-backok" also starts with "-b".
        If commandLine.Contains("-backok") Then
            Me.Hide()
            KryptonMessageBox.Show(DLGS(11), "Gartalin Registry Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Me.Close()
            Exit Sub
        End If

        ' When both switches appear, the program closes without doing anything.
        If commandLine.Contains("-b") And commandLine.Contains("-r") Then
            Me.Close()
            Exit Sub
        End If

        ' Expects "-b", one space, then a folder path that may be quoted. Length above 5 separates
        ' a path from a bare "-b".
        If commandLine.StartsWith("-b") Then
            If commandLine.Length > 5 Then
                ' Drops the first three characters, "-b ". For example, -b "C:\Bk" becomes
                ' "C:\Bk", and the next line strips the double and single quotes.
                Dim pathn As String = commandLine.Remove(0, 3)
                pathn = pathn.Replace(Chr(34), "").Replace(Chr(39), "")
                If My.Computer.FileSystem.DirectoryExists(pathn) Then
                    Load_backup_helper(pathn)
                Else
                    Try
                        ' The folder is created if missing; if it still does not exist, or
                        ' creation throws, the program closes.
                        My.Computer.FileSystem.CreateDirectory(pathn)
                        If My.Computer.FileSystem.DirectoryExists(pathn) Then
                            Load_backup_helper(pathn)
                        Else
                            Me.Close()
                        End If
                    Catch
                        Me.Close()
                    End Try
                End If
            Else
                ' A bare -b backs up to today's default folder, already placed in TextBox1 above.
                Dim pathn As String = TextBox1.Text
                Try
                    If Not My.Computer.FileSystem.DirectoryExists(pathn) Then
                        My.Computer.FileSystem.CreateDirectory(pathn)
                    End If
                Catch
                    Me.Close()
                    Exit Sub
                End Try
                Load_backup_helper(pathn)
            End If
        ElseIf commandLine.StartsWith("-r") Then
            ' Same layout as -b: the flag, one space, then an optionally quoted folder. Mid gives ""
            ' for "-r" alone.
            Dim pathn As String = Mid(commandLine, 4)
            pathn = pathn.Replace(Chr(34), "").Replace(Chr(39), "")
            If My.Computer.FileSystem.DirectoryExists(pathn) Then
                ' The restore runs with an empty description, and the window closes afterwards
                ' whether or not the folder existed.
                Restore_Registry(pathn, "")
                Me.Close()
            Else
                Me.Close()
            End If
        End If

        ' Branches that call Me.Close without Exit Sub still reach this line.
        Load_Theme()

    End Sub

#End Region

    ''' <summary>
    ''' Asks for confirmation, then runs the backup into pathn. The form closes whichever button is
    ''' pressed.
    ''' </summary>
    Private Sub Load_backup_helper(ByVal pathn)
        If KryptonMessageBox.Show("Gartalin Registry Backup, " & DLGS(12), Me.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = Windows.Forms.DialogResult.OK Then
            ' Puts "-" into KryptonTextBox1 and the folder into TextBox1 before StartBuild is
            ' called.
            KryptonTextBox1.Text = "-"
            TextBox1.Text = pathn
            Application.DoEvents()
            StartBuild()
            Me.Close()
        Else
            Me.Close()
        End If
    End Sub

#Region " Backup form "

    ''' <summary>
    ''' Each of the three panel switchers shows exactly one panel, hides WorkingPanel, and checks
    ''' only its own button, so the buttons act like a radio group.
    ''' </summary>
    Private Sub BackupButton_Click() Handles BackupButton.Click
        BackupPanel.Visible = True
        WorkingPanel.Visible = False
        SchedulePanel.Visible = False
        RestorePanel.Visible = False
        BackupButton.Checked = True
        ScheduleButton.Checked = False
        RestoreButton.Checked = False

    End Sub

#End Region

#Region " Restore form "

    ''' <summary>
    ''' Rebuilds the restore list on every visit by clearing ListView1 and passing each .mzrb file,
    ''' searched through all subfolders of the program folder, to Get_DATA_info. A file that throws
    ''' is skipped.
    ''' </summary>
    Private Sub RestoreButton_Click() Handles RestoreButton.Click
        BackupPanel.Visible = False
        WorkingPanel.Visible = False
        SchedulePanel.Visible = False
        RestorePanel.Visible = True
        BackupButton.Checked = False
        ScheduleButton.Checked = False
        RestoreButton.Checked = True

        ListView1.Items.Clear()
        For Each currentFile As String In My.Computer.FileSystem.GetFiles(Application.StartupPath, FileIO.SearchOption.SearchAllSubDirectories, "*.mzrb")
            Try
                Get_DATA_info(currentFile)
            Catch
                ' Do nothing
            End Try
        Next

    End Sub

#End Region

#Region " Schedule form "

    Private Sub ScheduleButton_Click() Handles ScheduleButton.Click
        BackupPanel.Visible = False
        WorkingPanel.Visible = False
        SchedulePanel.Visible = True
        RestorePanel.Visible = False
        BackupButton.Checked = False
        ScheduleButton.Checked = True
        RestoreButton.Checked = False
    End Sub

#End Region

#Region " Menu "

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        About.ShowDialog()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the language submenu every time the menu opens, so new files in the Languages
    ''' folder show up without a restart.
    ''' </summary>
    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        LanguageToolStripMenuItem.DropDownItems.Clear()

        ' One Try wraps the whole scan, so an exception from any file ends it and keeps the items
        ' added so far.
        Try
            For Each currentFile As String In My.Computer.FileSystem.GetFiles(Application.StartupPath & "\Languages", FileIO.SearchOption.SearchTopLevelOnly, "*.xml")
                xmlDoc.Load(currentFile)
                ' A file counts as a language only if it has exactly one
                ' MzUltimateTools/MzRegistryBackup node. The menu text is the file name without
                ' ".xml", and that text is what a click passes on as the language.
                If xmlDoc.SelectNodes("MzUltimateTools/MzRegistryBackup").Count = 1 Then
                    LanguageToolStripMenuItem.DropDownItems.Add(My.Computer.FileSystem.GetFileInfo(currentFile).Name.Replace(".xml", ""))
                End If
            Next
        Catch
            ' Do nothing
        End Try

        Try
            Check_Theme()
        Catch
            ' Do nothing
        End Try

        Try
            ' Checks the first item whose text equals the current language; if none matches, none
            ' is checked.
            For Each _LangItem_ As ToolStripMenuItem In LanguageToolStripMenuItem.DropDownItems
                If _LangItem_.Text = _Language_ Then
                    _LangItem_.Checked = True
                    Exit For
                End If
            Next
        Catch
            ' Do nothing
        End Try

    End Sub

    ''' <summary>
    ''' Sets the field, saves the name for the next start, and reloads the strings at once.
    ''' </summary>
    Private Sub LanToolStripMenuItem_Click(ByVal sender As System.Windows.Forms.ToolStripMenuItem, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles LanguageToolStripMenuItem.DropDownItemClicked
        _Language_ = e.ClickedItem.Text
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzRegistryBackup_Language", e.ClickedItem.Text)
        Load_Translation(e.ClickedItem.Text)
    End Sub

    Private Sub CheckForUpdatesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckForUpdatesToolStripMenuItem.Click
        ' Passes product name, product version and language, each prefixed with "-", and waits for
        ' the updater to exit before returning.
        Shell(Application.StartupPath & "\MzUltimateToolsUpdater.exe -" & Application.ProductName & " -" & Application.ProductVersion & " -" & _Language_, vbHide, True)
    End Sub

    Private Sub Change_Theme(ByVal sender As System.Windows.Forms.ToolStripMenuItem, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ThemeToolStripMenuItem.DropDownItemClicked
        ' Saves the clicked item's text as the theme. Load_Theme only recognises its listed
        ' strings, so any other text gives Office 2010 Blue.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzRegistryBackup_Theme", e.ClickedItem.Text)
        Load_Theme()
    End Sub

    ''' <summary>
    ''' Unchecks all eleven theme items, then checks the one matching the active palette. Any other
    ''' palette mode leaves them all unchecked.
    ''' </summary>
    Private Sub Check_Theme()
        Office2010BlueToolStripMenuItem.Checked = False
        Office2010BlackToolStripMenuItem.Checked = False
        Office2010SilverToolStripMenuItem.Checked = False

        Office2007BlueToolStripMenuItem.Checked = False
        Office2007BlackToolStripMenuItem.Checked = False
        Office2007SilverToolStripMenuItem.Checked = False

        SparkleToolStripMenuItem.Checked = False
        SparkleOrangeToolStripMenuItem.Checked = False
        SparklePurpleToolStripMenuItem.Checked = False

        Office2003ToolStripMenuItem.Checked = False
        ProfessionalSystemToolStripMenuItem.Checked = False

        If KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Blue Then
            Office2010BlueToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Black Then
            Office2010BlackToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Silver Then
            Office2010SilverToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Blue Then
            Office2007BlueToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Black Then
            Office2007BlackToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Silver Then
            Office2007SilverToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleBlue Then
            SparkleToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleOrange Then
            SparkleOrangeToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparklePurple Then
            SparklePurpleToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalOffice2003 Then
            Office2003ToolStripMenuItem.Checked = True
        ElseIf KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalSystem Then
            ProfessionalSystemToolStripMenuItem.Checked = True
        End If
    End Sub

    Private Sub Load_Theme()
        ' Uses "Office 2010 - Blue" when the value is absent, and the final Else gives the same
        ' palette for unknown text.
        Dim selected_theme As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools", "MzRegistryBackup_Theme", "Office 2010 - Blue")

        If selected_theme = "Office 2007 - Blue" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Blue
        ElseIf selected_theme = "Office 2007 - Silver" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Silver
        ElseIf selected_theme = "Office 2007 - Black" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2007Black

        ElseIf selected_theme = "Office 2010 - Blue" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Blue
        ElseIf selected_theme = "Office 2010 - Silver" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Silver
        ElseIf selected_theme = "Office 2010 - Black" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Black

        ElseIf selected_theme = "Sparkle - Blue" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleBlue
        ElseIf selected_theme = "Sparkle - Orange" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparkleOrange
        ElseIf selected_theme = "Sparkle - Purple" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.SparklePurple

        ElseIf selected_theme = "Professional - Office 2003" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalOffice2003
        ElseIf selected_theme = "Professional - System" Then
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.ProfessionalSystem

        Else
            KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Office2010Blue
        End If

    End Sub
#End Region

End Class
