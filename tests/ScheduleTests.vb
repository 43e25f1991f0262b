Imports System.Text.RegularExpressions

Public Class ScheduleTests
    ''' <summary>
    ''' The lines of this file are read as the arguments of the created task, and its absence shows
    ''' that the task was deleted.
    ''' </summary>
    Private Shared ReadOnly Task As String = Path.Combine(WindowsFolder, "Tasks", "MzRegistryBackup")

    ''' <summary>Each type's radio, the pickers it enables and the task it has schtasks create.</summary>
    <Fact>
    Public Sub CreatesEachTypeOfTaskAndDeletesIt()
        Using Boxes As New MessageBoxes, Form As New Main()
            Form.Show()
            Form.ScheduleButton.PerformClick()
            Assert.True(Form.SchedulePanel.Visible)
            Form.backloc.Text = Path.Combine(AppFolder, "Backups", "Sheduled")
            Form.FolderBrowserDialog2.SelectedPath = AppFolder
            Choose(Form.FolderBrowserDialog2)
            ' Clicking backloc opens FolderBrowserDialog2, and the chosen path replaces the typed
            ' location.
            Click(Form.backloc)
            Assert.Equal(AppFolder, Form.backloc.Text)
            ' Adding 13.75 hours gives 13:45, hence the "/st 13:45:00" in every timed task.
            Form.KryptonDateTimePicker2.Value = Date.Today.AddHours(13.75)
            Form.KryptonDateTimePicker1.Value = Date.Today.AddDays(3)
            Dim Once As String = "/sc once" & vbLf & "/sd " & Date.Today.AddDays(3).ToShortDateString() & vbLf & "/st 13:45:00" & vbLf
            ' Index 2 is expected to give "/d Wed".
            Form.weeklypick.SelectedIndex = 2
            Form.monthlypick.Value = 17
            ' Each tuple holds a radio, the enabled flags of the date, time, monthly and weekly
            ' pickers in that order, and the expected arguments; Once comes twice to check that
            ' the pickers are set again after other types.
            For Each Type In {(Form.KryptonRadioButton6, "1100", Once),
                              (Form.KryptonRadioButton4, "0101", "/sc weekly" & vbLf & "/d Wed" & vbLf & "/st 13:45:00" & vbLf),
                              (Form.KryptonRadioButton3, "0100", "/sc daily" & vbLf & "/st 13:45:00" & vbLf),
                              (Form.KryptonRadioButton5, "0110", "/sc monthly" & vbLf & "/d 17" & vbLf & "/st 13:45:00" & vbLf),
                              (Form.KryptonRadioButton6, "1100", Once),
                              (Form.KryptonRadioButton7, "0000", "/sc onstart" & vbLf)}
                Type.Item1.Checked = True
                Dim Pickers As String = String.Concat({Form.KryptonDateTimePicker1, Form.KryptonDateTimePicker2, Form.monthlypick, Form.weeklypick}.Select(Function(C As Control) If(C.Enabled, "1", "0")))
                Assert.Equal(Type.Item2, Pickers)
                ' KryptonButton2 creates the task and shows dlg6 each time; clearing the messages
                ' keeps Last from seeing an earlier message.
                Form.KryptonButton2.PerformClick()
                Assert.Equal(English("dlg6"), Boxes.Texts.Last())
                Boxes.Texts.Clear()
                ' Mono hands the quoted /tr on without its inner quotes.
                Dim Lines As String() = File.ReadAllLines(Task)
                Assert.Matches("^/tr .*" & Regex.Escape(AppFolder & "\MzRegistryBackup.exe") & ".* -b " & Regex.Escape(Form.backloc.Text) & "$", Lines(0))
                ' The remaining lines must match exactly; the added vbLf stands for the newline
                ' that ReadAllLines drops from the last line.
                Assert.Equal(Type.Item3, String.Join(vbLf, Lines.Skip(1)) & vbLf)
            Next
            Form.KryptonButton3.PerformClick()
            Dim Shown As String = Path.Combine(WindowsFolder, "control.txt")
            ' The file is written asynchronously, so the test polls until it has content before
            ' reading it.
            WaitFor(Function() File.Exists(Shown) AndAlso New FileInfo(Shown).Length > 0)
            Assert.Equal("MzRegistryBackup" & vbLf, File.ReadAllText(Shown))
            ' KryptonButton8 deletes the task, which must show exactly one message, keyed dlg13.
            Form.KryptonButton8.PerformClick()
            Assert.Equal(English("dlg13"), Boxes.Texts.Single())
            Assert.False(File.Exists(Task))
        End Using
    End Sub
End Class
