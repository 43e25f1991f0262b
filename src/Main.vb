' A form that backs up checked registry hives into a chosen folder, lists earlier backups,
' schedules unattended runs and starts restores. The backup path is Build_Click, which validates
' input and shows the working panel, then StartBuild, which calls BuildingRegistry.
' BuildingRegistry saves each hive to its path plus TempFileExt and gzips that file into the
' folder, and StartBuild then appends to the folder's info file. Get_DATA_info reads that info
' file back into ListView1, and Search_OK passes a folder and description to Restore_Registry.
' Create_Schedule builds a schtasks command line from the scheduling controls, and temp files are
' removed both before each build and when the form closes.
Imports System.IO
Imports System
Imports ComponentFactory.Krypton
Imports ComponentFactory.Krypton.Toolkit
Imports System.IO.Compression
Partial Public Class Main
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Friend WithEvents Office2010BlackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2010SilverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Office2007BlueToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2007BlackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Office2007SilverToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SparkleOrangeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SparklePurpleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SparkleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Office2003ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ProfessionalSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckForUpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KryptonButton8 As ComponentFactory.Krypton.Toolkit.KryptonButton

    ''' <summary>
    ''' Fetches the token of this process through ProcessToken and enables the named privilege on
    ''' it.
    ''' </summary>
    Private Shared Sub SetPrivilege(ByVal privilege As String)
        Dim currentProcessToken As ProcessToken = ProcessToken.GetFromCurrentProcess()
        currentProcessToken.Enable(privilege)
    End Sub
    ''' <summary>
    ''' Runs on FormClosed and at the start of BuildingRegistry. Every hive's temp file is tried in
    ''' turn, and a delete that throws is ignored so one locked file does not stop the rest.
    ''' </summary>
    Private Sub CleanTempFiles() Handles Me.FormClosed
        For Each reghv In RegistryHives
            Try
                If IO.File.Exists(reghv.Path & TempFileExt) Then
                    IO.File.Delete(reghv.Path & TempFileExt)
                End If
            Catch
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Same pattern as CleanTempFiles but for each hive's path plus BackupFileExt; failures are
    ''' ignored per file.
    ''' </summary>
    Private Sub CleanBackupFiles()
        For Each reghv In RegistryHives
            Try
                If IO.File.Exists(reghv.Path & BackupFileExt) Then
                    IO.File.Delete(reghv.Path & BackupFileExt)
                End If
            Catch
            End Try
        Next
    End Sub
    ''' <summary>
    ''' Each existing hive gets a row of name, path and size in KB, with the hive object kept in Tag
    ''' so BuildingRegistry can read it back. A missing hive's row is added and then removed, so it
    ''' never shows.
    ''' </summary>
    Private Sub LoadLV()
        Dim row As ListViewItem
        For Each Reghive In RegistryHives
            row = LV.Items.Add(Reghive.Name)
            row.SubItems.Add(Reghive.Path)
            row.Checked = Reghive.Exists
            If Not Reghive.Exists Then
                row.Remove() : Continue For
            End If
            ' Integer division truncates, so a 5000-byte hive shows as 4.
            row.SubItems.Add(Reghive.Size \ 1024)
            row.Tag = Reghive
        Next
    End Sub
    ''' <summary>
    ''' Loads the whole source into memory and writes it through a GZipStream into destinationFile,
    ''' which is created or overwritten. A missing source throws before the Try, and only
    ''' ApplicationException is shown here; other exceptions reach the caller, where
    ''' BuildingRegistry records them.
    ''' </summary>
    Private Sub CompressFile(ByVal sourceFile As String, ByVal destinationFile As String)
        If Not System.IO.File.Exists(sourceFile) Then Throw New System.IO.FileNotFoundException()

        Dim Buffer As Byte() = Nothing
        Dim infile As FileStream = Nothing
        Dim outfile As FileStream = Nothing
        Dim Compress_Stream As GZipStream = Nothing
        Try
            infile = New FileStream(sourceFile, FileMode.Open, FileAccess.Read, FileShare.Read)
            ' The upper bound is length minus one, so a 10-byte file fills indices 0 to 9; CInt
            ' limits the file to the Int32 range.
            ReDim Buffer(CInt(infile.Length) - 1)
            infile.Read(Buffer, 0, Buffer.Length)
            outfile = New FileStream(destinationFile, FileMode.Create, FileAccess.Write)
            ' leaveOpen is True, so closing the GZipStream leaves outfile open for the Finally
            ' block to close.
            Compress_Stream = New GZipStream(outfile, CompressionMode.Compress, True)
            Compress_Stream.Write(Buffer, 0, Buffer.Length)
        Catch errorOpening As ApplicationException
            KryptonMessageBox.Show(errorOpening.Message, "An Error occured during compression", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If infile IsNot Nothing Then infile.Close()
            ' The GZipStream is closed before outfile so its last compressed block and trailer are
            ' written while the file stream is still open.
            If Compress_Stream IsNot Nothing Then Compress_Stream.Close()
            If outfile IsNot Nothing Then outfile.Close()
        End Try
    End Sub
    ''' <summary>
    ''' The gzip trailer's last four bytes hold the uncompressed length (modulo 2^32), which sizes
    ''' the output array. The data is then decompressed in reads of up to 100 bytes, and only the
    ''' bytes actually produced are written.
    ''' </summary>
    Private Sub DecompressFile(ByVal sourceFile As String, ByVal destinationFile As String)


        ' Make sure the source file exist
        If Not System.IO.File.Exists(sourceFile) Then Throw New System.IO.FileNotFoundException()

        Dim infile As FileStream = Nothing
        Dim outfile As FileStream = Nothing
        Dim Decompress_Stream As GZipStream = Nothing
        Dim Buffer As Byte() = Nothing
        Try
            ' Create the FileStreams to read-from and write-to
            infile = New FileStream(sourceFile, FileMode.Open)
            Decompress_Stream = New GZipStream(infile, CompressionMode.Decompress, True)
            ' This allocates five bytes, of which only the first four are filled and converted.
            ReDim Buffer(4)
            Dim Compressed_File_Length As Integer = infile.Length - 4 'File ending
            Dim Original_File_Length As Int32 ' File size
            Dim Original_File_Content As Byte() ' File contents
            Dim File_Pointer As Integer = 0
            Dim Read_Bytes As Integer ' Bytes read
            Dim Total_Read_Bytes As Integer
            ' For a 1000-byte file this reads bytes 996 to 999, then rewinds so the GZipStream
            ' starts at the header.
            infile.Position = Compressed_File_Length
            infile.Read(Buffer, 0, 4)
            infile.Position = 0
            Original_File_Length = BitConverter.ToInt32(Buffer, 0)
            ' The array has the stored length plus 101 slots, so a 100-byte read that starts at or
            ' below the stored length still fits.
            ReDim Original_File_Content(Original_File_Length + 100)
            ' Read the decompressed bytes from the GZipStream in chunks of 100 bytes.
            Do
                ' Read returns 0 only at the end of the stream, which ends the loop; File_Pointer
                ' and Total_Read_Bytes advance together.
                Read_Bytes = Decompress_Stream.Read(Original_File_Content, File_Pointer, 100)
                If Read_Bytes = 0 Then Exit Do
                File_Pointer += Read_Bytes
                Total_Read_Bytes += Read_Bytes
            Loop
            ' Create a new File stream and write ALL the stream into the Destination File

            outfile = New FileStream(destinationFile, FileMode.Create)
            ' Only Total_Read_Bytes are written, so the spare slots at the end of the array never
            ' reach the file.
            outfile.Write(Original_File_Content, 0, Total_Read_Bytes)
            outfile.Flush()
        Catch ex As ApplicationException
            KryptonMessageBox.Show(ex.Message, "An Error occured during compression", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            If Not (infile Is Nothing) Then infile.Close()
            If Not (Decompress_Stream Is Nothing) Then Decompress_Stream.Close()
            If Not (outfile Is Nothing) Then outfile.Close()
        End Try
    End Sub
    ''' <summary>
    ''' The all-hives option checks every row and locks the list; KryptonRadioButton2 unlocks it and
    ''' leaves the checks as they are.
    ''' </summary>
    Private Sub KryptonRadioButton1_CheckedChanged() Handles KryptonRadioButton1.CheckedChanged
        Dim builditem As ListViewItem
        For Each builditem In LV.Items
            builditem.Checked = True
        Next
        LV.Enabled = False
    End Sub
    Private Sub KryptonRadioButton2_CheckedChanged() Handles KryptonRadioButton2.CheckedChanged
        LV.Enabled = True
    End Sub
    ''' <summary>
    ''' Both folders are created first. The checks then run in order: empty description, missing
    ''' folder, no checked hive. A folder that already holds files only asks for confirmation, and
    ''' Cancel stops the build.
    ''' </summary>
    Private Sub Build_Click() Handles KryptonButton4.Click
        If Not My.Computer.FileSystem.DirectoryExists(Application.StartupPath & "\" & "Backups") Then
            My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\" & "Backups")
        End If
        If Not My.Computer.FileSystem.DirectoryExists(TextBox1.Text) Then
            My.Computer.FileSystem.CreateDirectory(TextBox1.Text)
        End If

        If KryptonTextBox1.Text = "" Then
            KryptonMessageBox.Show(DLGS(1), "Gartalin Registry Backup", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
        ElseIf Not My.Computer.FileSystem.DirectoryExists(TextBox1.Text) Then
            KryptonMessageBox.Show(DLGS(2), "Gartalin Registry Backup", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
        ElseIf LV.CheckedItems.Count = 0 Then
            KryptonMessageBox.Show(DLGS(3), "Gartalin Registry Backup", MessageBoxButtons.OK, MessageBoxIcon.Error) : Exit Sub
        ElseIf My.Computer.FileSystem.GetFiles(TextBox1.Text).Count > 0 Then
            If KryptonMessageBox.Show(DLGS(4), "Gartalin Registry Backup", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Cancel Then Exit Sub
        End If
        WorkingPanel.ValuesPrimary.Heading = Back_Strs(1)
        WorkingPanel.ValuesSecondary.Heading = Back_Strs(2)
        KryptonLabel5.Text = Back_Strs(5) & " " & KryptonTextBox1.Text
        KryptonLabel6.Text = Back_Strs(6) & " " & TextBox1.Text
        Me.Cursor = Cursors.WaitCursor
        ' Three checked hives give a range of 1 to 4; BuildingRegistry adds one per hive, so the
        ' bar ends full.
        PB.Minimum = 0 : PB.Maximum = LV.CheckedItems.Count + 1 : PB.Value = 1
        BackupPanel.Visible = False : WorkingPanel.Visible = True
        TableLayoutPanel1.Enabled = False
        ' Lets the working panel paint before the work starts. It runs on this thread, which owns
        ' the controls it updates; BuildingRegistry keeps them painting.
        Application.DoEvents()
        StartBuild()
    End Sub
    ''' <summary>
    ''' Runs after the working panel is shown and restores the panels and input whatever
    ''' BuildingRegistry returns, before the info file is written.
    ''' </summary>
    Private Sub StartBuild()
        Dim failed As String = BuildingRegistry()

        BackupPanel.Visible = True
        WorkingPanel.Visible = False
        TableLayoutPanel1.Enabled = True
        ' The info file is appended to, the name and the date each ended by vbCr. Get_DATA_info
        ' reads only its first two lines, so later builds into the same folder leave the listed
        ' name and date unchanged.
        My.Computer.FileSystem.WriteAllText(TextBox1.Text & "\" & "_DONOTDELETETHIS_BackupInfo.mzrb", KryptonTextBox1.Text & vbCr & DateTime.Now & vbCr, True)
        Me.Cursor = Cursors.Arrow
        ' An empty string means every checked hive was saved and compressed; otherwise the
        ' collected lines are shown as the error.
        If failed = "" Then
            KryptonMessageBox.Show(DLGS(5), "Gartalin Registry Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            KryptonMessageBox.Show(failed, "Gartalin Registry Backup", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    ''' <summary>
    ''' Gives each hive that could not be saved with its reason, one per line, or "" when all were.
    ''' </summary>
    Private Function BuildingRegistry() As String
        ' RegSaveKey refuses a file that exists, so an earlier backup's temp files go first.
        CleanTempFiles()
        Dim failed As String = ""
        Dim litem As ListViewItem
        ' Each row's Tag holds the hive set by LoadLV. Temp files stay on disk until the next
        ' build or form close.
        For Each litem In LV.CheckedItems
            Dim reghv As RegistryHive = litem.Tag
            Dim tempFile As String = reghv.Path & TempFileExt
            Dim keySize As Long = 0
            KryptonLabel1.Text = Back_Strs(3) & " " & reghv.Name
            KryptonLabel8.Text = Back_Strs(4) & " " & reghv.Path
            ' Repaints the two labels before the save, which can take a while.
            Application.DoEvents()
            Try

                reghv.SaveKey(tempFile, keySize)
                ' The zip is named after the text past the last backslash, so "HKLM\SOFTWARE"
                ' gives "SOFTWARE.zip". With no backslash, LastIndexOf is -1 and Remove(0, 0)
                ' keeps the whole name.
                Dim lastslash As Integer = reghv.Name.LastIndexOf("\")
                CompressFile(tempFile, TextBox1.Text & "\" & reghv.Name.Remove(0, lastslash + 1) & ".zip")
            Catch ex As Exception
                ' The exception stops only this hive, and its message is added as one line of the
                ' result.
                failed &= reghv.Name & ": " & ex.Message & vbCrLf
            End Try
            ' A failing hive is skipped, but the progress bar still advances so it reaches its
            ' maximum.
            PB.Value += 1
        Next
        Return failed
    End Function
    Private Sub backloc_Click() Handles backloc.Click
        ' The dialog opens at the current text when that folder exists, and only OK replaces the
        ' text.
        If My.Computer.FileSystem.DirectoryExists(backloc.Text) Then FolderBrowserDialog2.SelectedPath = backloc.Text
        Dim Result As DialogResult = FolderBrowserDialog2.ShowDialog()
        If (Result = Windows.Forms.DialogResult.OK) Then
            backloc.Text = FolderBrowserDialog2.SelectedPath
        End If
    End Sub
    Private Sub CreateSchedule_Click() Handles KryptonButton2.Click
        Create_Schedule()
    End Sub
    ''' <summary>
    ''' Any task of the same name is deleted first, hidden, with the call waiting for it to finish;
    ''' errors are ignored so a first run with no task proceeds. Exactly one of the option buttons
    ''' adds its own arguments to the create command.
    ''' </summary>
    Private Sub Create_Schedule()
        Try
            Shell(Environment.SystemDirectory & "\schtasks.exe" & " /delete /tn MzRegistryBackup /f", vbHide, True)
        Catch
        End Try
        Dim args As String = Environment.SystemDirectory & "\schtasks.exe" & " /create /tn MzRegistryBackup "
        ' Gives /tr "\"<startup>\MzRegistryBackup.exe\" -b <folder>", with the inner quotes
        ' escaped; quotes in the folder text are stripped so they cannot end the quoted command
        ' early.
        Dim task As String = "/tr " & Chr(34) & "\" & Chr(34) & Application.StartupPath & "\MzRegistryBackup.exe\" & Chr(34) & " -b " & backloc.Text.Replace(Chr(34), "") & Chr(34) & " "
        ' The time is given in 24-hour form, for example 14:05:00.
        Dim starttime As String = "/st " & KryptonDateTimePicker2.Value.ToString("HH:mm:ss") & " "
        ' The date alone, in the short format: a time after it would be an argument of its own.
        Dim startdate As String = "/sd " & KryptonDateTimePicker1.Value.ToShortDateString & " "
        Dim every As String = ""
        Dim monthlyday As String = "/d " & monthlypick.Value & " "
        ' This is computed whatever option is chosen, so weeklypick needs a selection of at least
        ' three characters. "Monday" gives "/d Mon ".
        Dim weeklyday As String = "/d " & weeklypick.SelectedItem.Remove(3) & " "

        Dim schedule As String

        If KryptonRadioButton3.Checked Then schedule = "/sc daily "
        If KryptonRadioButton4.Checked Then schedule = "/sc weekly "
        If KryptonRadioButton5.Checked Then schedule = "/sc monthly "
        If KryptonRadioButton6.Checked Then schedule = "/sc once "
        If KryptonRadioButton7.Checked Then schedule = "/sc onstart "

        ' With Wait True, each Shell call blocks until schtasks exits, and the confirmation
        ' follows.
        If KryptonRadioButton3.Checked Then Shell(args & task & schedule & starttime & every, AppWinStyle.NormalFocus, True)
        If KryptonRadioButton4.Checked Then Shell(args & task & schedule & weeklyday & starttime & every, AppWinStyle.NormalFocus, True)
        If KryptonRadioButton5.Checked Then Shell(args & task & schedule & monthlyday & starttime & every, AppWinStyle.NormalFocus, True)
        If KryptonRadioButton6.Checked Then Shell(args & task & schedule & startdate & starttime & every, AppWinStyle.NormalFocus, True)
        If KryptonRadioButton7.Checked Then Shell(args & task & schedule & every, AppWinStyle.NormalFocus, True)
        KryptonMessageBox.Show(DLGS(6), "Gartalin Registry Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub


    Private Sub ExploreSchedules() Handles KryptonButton3.Click
        ' Opens the scheduled tasks panel without waiting for it to close.
        Shell(Environment.SystemDirectory & "\control schedtasks", AppWinStyle.NormalFocus, False)
    End Sub

    ''' <summary>
    ''' Each schedule handler enables only the inputs its command uses: daily uses the time, weekly
    ''' the time and weekday, monthly the time and day number, at-startup nothing.
    ''' </summary>
    Private Sub Daily_Picked() Handles KryptonRadioButton3.CheckedChanged
        If KryptonRadioButton3.Checked Then
            KryptonDateTimePicker1.Enabled = False
            KryptonDateTimePicker2.Enabled = True
            monthlypick.Enabled = False
            weeklypick.Enabled = False
        End If
    End Sub
    Private Sub RunOnce_picked() Handles KryptonRadioButton6.CheckedChanged
        If KryptonRadioButton3.Checked = False Then
            KryptonDateTimePicker1.Enabled = True
            KryptonDateTimePicker2.Enabled = True
            monthlypick.Enabled = False
            weeklypick.Enabled = False
        End If
    End Sub
    Private Sub Monthly_Picked() Handles KryptonRadioButton5.CheckedChanged
        If KryptonRadioButton5.Checked Then
            KryptonDateTimePicker1.Enabled = False
            KryptonDateTimePicker2.Enabled = True
            monthlypick.Enabled = True
            weeklypick.Enabled = False
        End If
    End Sub
    Private Sub Weekly_Picked() Handles KryptonRadioButton4.CheckedChanged
        If KryptonRadioButton4.Checked Then
            KryptonDateTimePicker1.Enabled = False
            KryptonDateTimePicker2.Enabled = True
            monthlypick.Enabled = False
            weeklypick.Enabled = True
        End If
    End Sub
    Private Sub ComputerStart_Picked() Handles KryptonRadioButton7.CheckedChanged
        If KryptonRadioButton7.Checked Then
            KryptonDateTimePicker1.Enabled = False
            KryptonDateTimePicker2.Enabled = False
            monthlypick.Enabled = False
            weeklypick.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' The first two lines are the description and date that StartBuild wrote. ReadAllLines also
    ''' splits on a lone vbCr, and a file with fewer than two lines throws.
    ''' </summary>
    Private Sub Get_DATA_info(ByVal infoFile As String)
        Dim info As String() = File.ReadAllLines(infoFile)
        Dim description As String = info(0)
        Dim created As String = info(1)
        Dim row As ListViewItem
        row = ListView1.Items.Add(description)
        row.SubItems.Add(created)
        row.SubItems.Add(My.Computer.FileSystem.GetFileInfo(infoFile).Directory.FullName)
        Dim totalSize As Int32
        ' Every file in the folder is counted, the info file included.
        For Each backupFile As String In My.Computer.FileSystem.GetFiles(My.Computer.FileSystem.GetFileInfo(infoFile).Directory.FullName)
            totalSize += My.Computer.FileSystem.GetFileInfo(backupFile).Length
        Next
        ' The total is converted to KB and truncated, so 3000 bytes shows as 2.
        row.SubItems.Add(Int(totalSize / 1024))
    End Sub
    ''' <summary>
    ''' Deletes the folder in the selected row's third column with all its contents, then removes
    ''' the row. Any failure, including no selection, is ignored and the row stays.
    ''' </summary>
    Private Sub Delete_Click() Handles KryptonButton5.Click
        Try
            My.Computer.FileSystem.DeleteDirectory(ListView1.SelectedItems.Item(0).SubItems(2).Text, FileIO.DeleteDirectoryOption.DeleteAllContents)
            ListView1.SelectedItems.Item(0).Remove()
            KryptonMessageBox.Show(DLGS(13), "Gartalin Registry Backup", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' The dialog result is ignored here; the work happens in the FileOk handler Search_OK.
    ''' </summary>
    Private Sub Browse_Restore() Handles KryptonButton6.Click
        OpenFileDialog1.Title = DLGS(15)
        OpenFileDialog1.Filter = "Gartalin Registry Backup data (*.mzrb)|*.mzrb"
        OpenFileDialog1.ShowDialog()
    End Sub
    ''' <summary>
    ''' A backup folder already in ListView1 is restored from its existing row, so no duplicate is
    ''' added. Otherwise the info file is appended as a new row, and that last row's description is
    ''' passed to Restore_Registry; Cancel still leaves the new row listed.
    ''' </summary>
    Private Sub Search_OK() Handles OpenFileDialog1.FileOk
        For Each aLV In ListView1.Items
            If My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Directory.FullName = aLV.SubItems.Item(2).Text Then
                Dim Result As DialogResult = KryptonMessageBox.Show(DLGS(7), Me.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
                If Result = Windows.Forms.DialogResult.OK Then
                    Restore_Registry(aLV.SubItems(2).Text, aLV.Text)

                End If
                Exit Sub
            End If
        Next
        Get_DATA_info(OpenFileDialog1.FileName)
        Dim Result_main As DialogResult = KryptonMessageBox.Show(DLGS(7), Me.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Information)
        If Result_main = Windows.Forms.DialogResult.OK Then
            Restore_Registry(My.Computer.FileSystem.GetFileInfo(OpenFileDialog1.FileName).Directory.FullName, ListView1.Items.Item(ListView1.Items.Count - 1).Text)
        End If
    End Sub
End Class
