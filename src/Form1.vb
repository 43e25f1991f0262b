Imports Microsoft.Win32
Imports Microsoft.VisualBasic.FileIO

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm


    Private Const TempFileExt As String = ".tmp"
    Private Const BackupFileExt As String = ".bak"
    Private RegistryHives() As RegistryHive
    Dim NameOfFolder As String
    Private finished As Boolean = False
    Private notallowrestore As Boolean = False


    Public Sub CompressFile(ByVal sourceFile As String, ByVal destinationFile As String)
        ' make sure the source file is there 
        If System.IO.File.Exists(sourceFile) = False Then
            Throw New System.IO.FileNotFoundException()
        End If

        ' create the streams and byte arrays needed 
        Dim buffer As Byte() = Nothing
        Dim sourceStream As System.IO.FileStream = Nothing
        Dim destinationStream As System.IO.FileStream = Nothing
        Dim compStream As System.IO.Compression.GZipStream = Nothing

        Try
            ' read the source file into a byte array 
            sourceStream = New System.IO.FileStream(sourceFile, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read)
            ' ReDim takes the upper bound, so a 2048-byte file gets 2049 elements. bytesRead, not
            ' the buffer length, limits what is compressed.
            ReDim buffer(CInt(sourceStream.Length))
            Dim bytesRead As Integer = sourceStream.Read(buffer, 0, buffer.Length)

            ' create the destination file 
            destinationStream = New System.IO.FileStream(destinationFile, System.IO.FileMode.OpenOrCreate, System.IO.FileAccess.Write)

            ' create a compression stream pointing to the destiantion stream 
            compStream = New System.IO.Compression.GZipStream(destinationStream, System.IO.Compression.CompressionMode.Compress, True)

            ' now write each byte the compression stream, causing it to be compressed 
            compStream.Write(buffer, 0, bytesRead)

        Catch ex As ApplicationException
            ' Only ApplicationException is handled here. I/O errors go to the caller, where Build
            ' skips that hive and names it.
            MessageBox.Show(ex.Message, "An Error occured during compression", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' make sure we allways close all streams 
            If (Not sourceStream Is Nothing) Then
                sourceStream.Close()
            End If
            ' The gzip stream was opened with leaveOpen True, so closing it does not close the
            ' file. It must be closed before the destination stream so its remaining data and
            ' trailer are written while the file is still open.
            If (Not compStream Is Nothing) Then
                compStream.Close()
            End If
            If (Not destinationStream Is Nothing) Then
                destinationStream.Close()
            End If
        End Try
    End Sub


    Public Sub DecompressFile(ByVal sourceFile As String, ByVal destinationFile As String)
        ' make sure the source file is there 
        If System.IO.File.Exists(sourceFile) = False Then
            Throw New System.IO.FileNotFoundException()
        End If

        ' create the streams and byte arrays needed 
        Dim sourceStream As System.IO.FileStream = Nothing
        Dim destinationStream As System.IO.FileStream = Nothing
        Dim decompStream As System.IO.Compression.GZipStream = Nothing
        Dim quartetBuffer As Byte() = Nothing

        Try
            ' create a stream for the source file 
            sourceStream = New System.IO.FileStream(sourceFile, System.IO.FileMode.Open)
            decompStream = New System.IO.Compression.GZipStream(sourceStream, System.IO.Compression.CompressionMode.Decompress, True)

            ' the last 4 bytes of the compressed file contain an integer value 
            ' specifying the original uncompressed file length. 
            ReDim quartetBuffer(4)
            ' This is the offset of the four-byte length trailer. A file shorter than four bytes
            ' gives a negative offset and throws, and the restore loop's Catch then names that
            ' archive's hive.
            Dim compressedLength As Integer = CInt(sourceStream.Length) - 4

            sourceStream.Position = compressedLength
            sourceStream.Read(quartetBuffer, 0, 4)
            ' The gzip stream reads from the source stream's current position. The position must
            ' go back to the start after the trailer is read, or decompression would begin at the
            ' last four bytes.
            sourceStream.Position = 0

            ' get the original, uncompressed, file length 
            Dim originalLength As Integer = BitConverter.ToInt32(quartetBuffer, 0)

            ' now create an array to read the bytes into from the 
            ' decompression stream. To do this, we allocate an extra 
            ' 100 bytes at the end of the original length, just to make 
            ' sure the decompression stream has a place to write into 
            ' which allows us to avoid constantly resizing the 
            ' destination byte array, as is done in memory streams. 
            Dim buffer(originalLength + 100) As Byte

            ' Loop reading 100 bytes at a time from the original stream, 
            ' decompress the bytes and write them to the destination array. 
            Dim currentLength As Integer = 0
            Dim totalLength As Integer = 0

            Do
                ' Read may return fewer than 100 bytes before the end. Only a return of 0 marks
                ' the end of the data.
                currentLength = decompStream.Read(buffer, totalLength, 100)
                If currentLength = 0 Then Exit Do

                totalLength += currentLength
            Loop

            ' create the desitination stream and write the 
            ' unzipped array to it 
            destinationStream = New System.IO.FileStream(destinationFile, System.IO.FileMode.Create)
            destinationStream.Write(buffer, 0, totalLength)
            destinationStream.Flush()
        Catch ex As ApplicationException
            MessageBox.Show(ex.Message, "An Error occured during compression", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            ' make sure we allways close all streams 
            If (Not sourceStream Is Nothing) Then
                sourceStream.Close()
            End If
            If (Not decompStream Is Nothing) Then
                decompStream.Close()
            End If
            If (Not destinationStream Is Nothing) Then
                destinationStream.Close()
            End If
        End Try
    End Sub


    Private Shared Sub SetPrivilege(ByVal privilege As String)
        Dim procToken As ProcessToken = ProcessToken.GetFromCurrentProcess()
        procToken.Enable(privilege)
    End Sub

    Private Sub CleanTempFiles()
        ' Make sure that no temp file left 
        For Each hive As RegistryHive In Me.RegistryHives
            Try
                If IO.File.Exists(hive.Path & TempFileExt) Then IO.File.Delete(hive.Path & TempFileExt)
            Catch
                ' we can not do anything, just ignore it 
            End Try
        Next
    End Sub

    Private Sub CleanBackupFiles()
        ' Make sure that no backup file left 
        For Each hive As RegistryHive In Me.RegistryHives
            Try
                If IO.File.Exists(hive.Path & BackupFileExt) Then IO.File.Delete(hive.Path & BackupFileExt)
            Catch
                ' we can not do anything, just ignore it 
            End Try
        Next
    End Sub

    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'Cleanup temp files 
        CleanTempFiles()
    End Sub

    Private Sub LoadLV()
        Dim lvi As ListViewItem
        For Each hive As RegistryHive In Me.RegistryHives
            lvi = LV.Items.Add(hive.Name)
            lvi.SubItems.Add(hive.Path)
            ' Hives that do not exist start unchecked and are shown in red.
            lvi.Checked = hive.Exists
            If Not hive.Exists Then lvi.ForeColor = Drawing.Color.Red
            ' Integer division gives whole kilobytes, so 1536 bytes shows as 1.
            lvi.SubItems.Add(hive.Size \ 1024)
            lvi.Tag = hive
        Next
    End Sub

    Private Sub RestorePoints()
        ListView1.Items.Clear()
        For Each folder As String In My.Computer.FileSystem.GetDirectories(My.Computer.FileSystem.CurrentDirectory)
            For Each infoFile As String In My.Computer.FileSystem.GetFiles(folder, _
             FileIO.SearchOption.SearchAllSubDirectories, "*.mzb")
                Dim info As String = IO.File.ReadAllText(infoFile)
                Dim time As String
                Dim desc As String
                ' The split is at the last separator, and 5 is its length. A description that
                ' itself contains the separator is cut at its last occurrence. A file without the
                ' separator gives -1, and Remove throws.
                Dim index As Integer = info.LastIndexOf("!<!>!")
                time = info.Remove(index)
                desc = info.Remove(0, index + 5)
                Dim row As System.Windows.Forms.ListViewItem
                row = Me.ListView1.Items.Add(time)
                row.SubItems.Add(desc)
                Dim fileInfo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(infoFile)
                ' The folder path goes into a third subitem. ListView1 has only two columns, so
                ' the path is not shown, but restore and delete read it as SubItems(2).
                row.SubItems.Add(fileInfo.Directory.FullName)
            Next infoFile
        Next folder
    End Sub

#Region "Events "

    Private Sub KryptonLinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Process.Start("http://www.regtools.example")
    End Sub

    Private Enum ListViewColumn As Integer
        Name = 0
        Path = 1
        Size = 2
    End Enum


#End Region

#Region "Form load"
    Private Sub Form1_Load() Handles MyBase.Load
        Try
            SetPrivilege("SeRestorePrivilege")
            SetPrivilege("SeBackupPrivilege")
        Catch ex As Exception
            ' If the privileges cannot be enabled, only a message is shown. Loading continues, and
            ' hives that then fail to save or replace are skipped and named.
            MessageBox.Show("You don't have required privilege to use this program , make sure that you run this program " _
            & "as a member of administrator group", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        RegistryHives = RegistryHive.GetRegistryHives()
        ' Removes the .bak files left by a restore in an earlier session.
        CleanBackupFiles()
        LoadLV()
        KryptonCheckButton11_Click()
        Label3.Visible = False
    End Sub
#End Region

#Region "Backup"

    Private Sub KryptonButton1_Click() Handles KryptonButton1.Click
        If KryptonTextBox1.Text = "" Then
            MsgBox("Please, enter a description and push 'Backup Registry Now' button again!", MsgBoxStyle.Information, "Gartalin Registry Backup")
            Return
        End If
        If LV.CheckedItems.Count > 0 Then
            If MsgBox("It is recommended to close any open programs, before continuing! Proceed?", MsgBoxStyle.OkCancel, "Gartalin Registry Backup") = MsgBoxResult.Ok Then
                ' On this thread, which owns the controls StartBuild changes; Build keeps them painting.
                StartBuild()
            End If
        End If
    End Sub

    Private Sub StartBuild()
        If LV.CheckedItems.Count = 0 Then
            MsgBox("Please, check at least one item.", MsgBoxStyle.Information, "Gartalin Registry Backup")
            Return
        End If
        Me.KryptonButton1.Enabled = False
        Me.KryptonCheckButton12.Enabled = False
        Me.KryptonButton3.Enabled = False
        Label3.Visible = True
        KryptonPanel1.Cursor = Cursors.WaitCursor
        Me.Cursor = Cursors.AppStarting
        PB.Value = 0
        PB.Maximum = LV.CheckedItems.Count
        Me.TopMost = True
        Dim x As Integer = 0
        ' Counts the existing Backup folders, then steps past any number already taken. With
        ' Backup1 and Backup3 present, x becomes 2; Backup3 exists, so x becomes 3, and Backup4 is
        ' created.
        For Each folder As String In My.Computer.FileSystem.GetDirectories(My.Computer.FileSystem.CurrentDirectory, FileIO.SearchOption.SearchTopLevelOnly, "Backup*.*")
            x = x + 1
        Next
        Do While My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.CurrentDirectory & "\" & "Backup" & x + 1)
            x = x + 1
        Loop
        My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.CurrentDirectory & "\" & "Backup" & x + 1)
        NameOfFolder = My.Computer.FileSystem.CurrentDirectory & "\" & "Backup" & x + 1
        ' The date is GMT. The file holds the date, the separator and the description, and
        ' RestorePoints splits it at the last separator.
        My.Computer.FileSystem.WriteAllText(NameOfFolder & "\BackInfo.mzb", My.Computer.Clock.GmtTime & "!<!>!" & KryptonTextBox1.Text, True)
        Dim failed As String = Build()
        Me.TopMost = False
        Me.KryptonButton1.Enabled = True
        Me.KryptonCheckButton12.Enabled = True
        Me.KryptonButton3.Enabled = True
        KryptonLabel1.Text = If(failed = "", "Backup created successfully!", "Backup finished with errors!")
        finished = True
        KryptonPanel1.Cursor = Cursors.Default
        Me.Cursor = Cursors.Default
        Label3.Visible = False
        If failed = "" Then
            MsgBox("Registry have backed up successfully!", MsgBoxStyle.Information, "Gartalin Registry Optimizer")
        Else
            MsgBox(failed, MsgBoxStyle.Critical, "Gartalin Registry Backup")
        End If
    End Sub

    ''' <summary>
    ''' Gives each hive that could not be saved with its reason, one per line, or "" when all were.
    ''' </summary>
    Private Function Build() As String
        ' RegSaveKey refuses a file that exists, so an earlier backup's or restore's temp files go
        ' first.
        CleanTempFiles()
        Dim failed As String = ""
       For Each lvi As ListViewItem In LV.CheckedItems
            Dim hive As RegistryHive = DirectCast(lvi.Tag, RegistryHive)
            Dim tempFile As String = hive.Path & TempFileExt
            KryptonLabel1.Text = "Backing up: " & hive.Name
            Application.DoEvents()
            Dim keySize As Long = 0
            Try
                hive.SaveKey(tempFile, keySize)
                Dim lastSlash As Integer = hive.Name.LastIndexOf("\")
                ' The archive is named after the last segment of hive.Name, so "A\B\C" gives
                ' "C.zip". The restore step finds it by matching the end of hive.Name, so both
                ' sides must keep this naming.
                Me.CompressFile(tempFile, NameOfFolder & "\" & hive.Name.Remove(0, lastSlash + 1) & ".zip")
            Catch ex As Exception
                'Skip current hive  
                failed &= hive.Name & ": " & ex.Message & vbCrLf
            End Try
            ' PB.Step is 1, so the bar advances once per checked hive, matching PB.Maximum whether
            ' the hive was saved or skipped.
            PB.PerformStep()
        Next
        Return failed
    End Function

 
#End Region

#Region "Restore"

    Private Sub Restore_Click() Handles KryptonButton2.Click
        If notallowrestore = True Then
            MsgBox("You have just restored a backup! Please, restart your system and then try again", MsgBoxStyle.Information, "Gartalin Registry Backup")
            Return
        End If
        If ListView1.SelectedItems.Count = 0 Then
            MsgBox("Please, make sure that you have selected a restore point.", MsgBoxStyle.Information, "Gartalin Registry Backup")
            Return
        End If
        Me.KryptonCheckButton11.Enabled = False
        Me.KryptonButton2.Enabled = False
        Me.KryptonButton3.Enabled = False
        KryptonLabel1.Text = "Please wait, restoring..."
        KryptonPanel1.Cursor = Cursors.WaitCursor
        Me.Cursor = Cursors.AppStarting
        Label3.Visible = True
        PB.Value = 0
        PB.Maximum = LV.Items.Count
        ' An earlier backup's temp files go first, so a hive the restore point holds no archive for
        ' is left as it is.
        CleanTempFiles()
        Dim failed As String = ""
        For Each lvi As ListViewItem In LV.Items
            Dim hive As RegistryHive = DirectCast(lvi.Tag, RegistryHive)
            Dim tempFile As String = hive.Path & TempFileExt
            For Each archive As String In My.Computer.FileSystem.GetFiles(ListView1.SelectedItems(0).SubItems(2).Text)
                Try
                    Dim fileInfo As IO.FileInfo = My.Computer.FileSystem.GetFileInfo(archive)
                    ' Every hive in LV is tried, checked or not, so a restore point brings back
                    ' every hive it holds an archive for.
                    If hive.Name.EndsWith(fileInfo.Name.Replace(".zip", "")) = True Then
                        Me.DecompressFile(archive, tempFile)
                    End If
                Catch ex As Exception
                    failed &= hive.Name & ": " & ex.Message & vbCrLf
                End Try
            Next
            If IO.File.Exists(tempFile) Then
                Dim backupFile As String = hive.Path & BackupFileExt
                Try
                    ' The hive's previous file is kept as hive.Path plus ".bak", and Form1_Load
                    ' deletes these on the next start.
                    hive.ReplaceKey(tempFile, backupFile)
                Catch ex As Exception
                    'skip current hive 
                    failed &= hive.Name & ": " & ex.Message & vbCrLf
                End Try
            End If
            PB.PerformStep()
        Next
        If failed = "" Then
            MsgBox("Registry backup, restored successfully! Please, restart your PC for changes to take effect.", MsgBoxStyle.Information, "Gartalin Registry Backup")
            KryptonLabel1.Text = "Backup file, restored successfully! Please, restart."
        Else
            MsgBox(failed, MsgBoxStyle.Critical, "Gartalin Registry Backup")
            KryptonLabel1.Text = "Restore finished with errors!"
        End If
        finished = True
        Me.KryptonCheckButton11.Enabled = False
        Me.KryptonButton2.Enabled = True
        Me.KryptonButton3.Enabled = True
        KryptonPanel1.Cursor = Cursors.Default
        Me.Cursor = Cursors.Default
        ' Blocks a second restore in this session, since the replaced hives only take effect after
        ' a restart. A restore that failed for a hive can be tried again.
        notallowrestore = (failed = "")
        Label3.Visible = False
    End Sub

#End Region

#Region "Mode"

    Private Sub KryptonRadioButton1_CheckedChanged() Handles KryptonRadioButton1.CheckedChanged
        For Each lvi As ListViewItem In LV.Items
            lvi.Checked = True
        Next
        ' Complete backup checks every hive and locks the list so the selection cannot be
        ' narrowed.
        LV.Enabled = False
    End Sub

    Private Sub KryptonRadioButton2_CheckedChanged() Handles KryptonRadioButton2.CheckedChanged
        LV.Enabled = True
    End Sub

#End Region

#Region "Custom Settings"

    Private Sub KryptonCheckButton11_Click() Handles KryptonCheckButton11.Click
        KryptonCheckButton11.Checked = True
        KryptonCheckButton12.Checked = False
        Panel1.Visible = True
        Panel2.Visible = False
        ' Once a backup or restore has finished, switching sections leaves its result message in
        ' the status label.
        If finished = True Then Return
        KryptonLabel1.Text = "Registry backup, will be compressed to save space!"
    End Sub

    Private Sub KryptonCheckButton12_Click() Handles KryptonCheckButton12.Click
        KryptonCheckButton11.Checked = False
        KryptonCheckButton12.Checked = True
        Panel2.Visible = True
        Panel1.Visible = False
        RestorePoints()
        If finished = True Then Return
        KryptonLabel1.Text = "Please select a restore point, for restoring..."
    End Sub

    Private Sub KryptonButton3_Click() Handles KryptonButton3.Click
        Try
            ' With nothing selected, SelectedItems(0) throws and the empty Catch ignores the
            ' click. The folder is deleted permanently, not sent to the Recycle Bin.
            My.Computer.FileSystem.DeleteDirectory(ListView1.SelectedItems(0).SubItems(2).Text, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            ListView1.SelectedItems(0).Remove()
        Catch
        End Try
    End Sub

#End Region

    Private Sub Timer1_Tick() Handles Timer1.Tick
        If Label3.Text = "Working, please wait." Then
            Label3.Text = "Working, please wait.."
        ElseIf Label3.Text = "Working, please wait.." Then
            Label3.Text = "Working, please wait..."
        ElseIf Label3.Text = "Working, please wait..." Then
            Label3.Text = "Working, please wait...."
        Else
            ' The text cycles from one to four dots, one step per 1000 ms tick. Any other text
            ' restarts at one dot.
            Label3.Text = "Working, please wait."
        End If


    End Sub


End Class
