Imports System.Reflection
Imports System.Threading
Imports System.Xml

''' <summary>
''' Drives the program as its user would, on the stand-in machine that tests/run prepares: answers
''' its message boxes, waits for its work and starts it from the command line.
''' </summary>
Friend Module Driver
    Friend ReadOnly AppFolder As String = Application.StartupPath
    Friend ReadOnly WindowsFolder As String = Path.Combine(Environment.GetEnvironmentVariable("SystemDrive"), "Windows")
    Friend Const UserKey As String = "HKEY_CURRENT_USER\Software\Gartalin Ultimate Tools"

    ''' <summary>The file of a hive of the stand-in machine, such as MACHINE/SOFTWARE.</summary>
    Friend Function HiveFile(ByVal Name As String) As String
        Return Path.Combine(Environment.GetEnvironmentVariable("SystemDrive"), "REGISTRY", Name)
    End Function

    ''' <summary>A text of Languages/English.xml.</summary>
    Friend Function English(ByVal Key As String) As String
        Dim Document As New XmlDocument
        Document.Load(Path.Combine(AppFolder, "Languages", "English.xml"))
        Return Document.SelectSingleNode("MzUltimateTools/MzRegistryBackup/" & Key).InnerText
    End Function

    ''' <summary>A new folder of the stand-in machine.</summary>
    Friend Function NewFolder() As String
        Dim Folder As String = Path.Combine(Environment.GetEnvironmentVariable("SystemDrive"), "Users", Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Folder)
        Return Folder
    End Function

    ''' <summary>The names of the files in a folder, in ordinal order.</summary>
    Friend Function Files(ByVal Folder As String) As String()
        Return Directory.GetFiles(Folder).Select(AddressOf Path.GetFileName).OrderBy(Function(N) N, StringComparer.Ordinal).ToArray()
    End Function

    ''' <summary>Lets the program's windows work until Done holds; fails after a minute.</summary>
    Friend Sub WaitFor(ByVal Done As Func(Of Boolean))
        Dim Limit As Date = Date.Now.AddMinutes(1)
        Do Until Done()
            If Date.Now > Limit Then Throw New TimeoutException()
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>
    ''' Starts MzRegistryBackup.exe with the arguments, through the machine's runtime that bears the
    ''' program's name; Change may alter its environment.
    ''' </summary>
    Friend Function Launch(ByVal Arguments As String, Optional ByVal Change As Action(Of ProcessStartInfo) = Nothing) As Process
        Dim Start As New ProcessStartInfo("MzRegistryBackup", "MzRegistryBackup.exe " & Arguments) With {.UseShellExecute = False, .WorkingDirectory = AppFolder, .RedirectStandardOutput = True, .RedirectStandardError = True}
        If Change IsNot Nothing Then Change(Start)
        Return Process.Start(Start)
    End Function

    ''' <summary>
    ''' Runs MzRegistryBackup.exe as Launch does, clicking OK on each message box it shows, checks
    ''' that it writes no exception to its output (Mono's forms write there what a handler throws)
    ''' or its standard error, and gives the number of boxes.
    ''' </summary>
    Friend Function Run(ByVal Arguments As String, Optional ByVal Change As Action(Of ProcessStartInfo) = Nothing) As Integer
        Dim Clicked As New HashSet(Of String)
        Using Program As Process = Launch(Arguments, Change)
            Dim Output As Tasks.Task(Of String) = Program.StandardOutput.ReadToEndAsync()
            Dim Errors As Tasks.Task(Of String) = Program.StandardError.ReadToEndAsync()
            Dim Limit As Date = Date.Now.AddMinutes(1)
            Do Until Program.WaitForExit(300)
                For Each OK As String In Xdotool("search --onlyvisible --name ^OK$")
                    Clicked.Add(OK)
                    Xdotool("mousemove --window " & OK & " 5 5 click 1")
                Next
                If Date.Now > Limit Then Program.Kill() : Throw New TimeoutException()
            Loop
            Assert.DoesNotContain("Exception", Output.Result & Errors.Result)
        End Using
        Return Clicked.Count
    End Function

    ''' <summary>Clicks a control that has no PerformClick, such as a text box.</summary>
    Friend Sub Click(ByVal Target As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Once Dialog shows, types FileName into it (an open file dialog) and clicks its OK button.
    ''' </summary>
    Friend Sub Choose(ByVal Dialog As CommonDialog, Optional ByVal FileName As String = Nothing)
        Dim Field = Function(Name As String) If(TypeOf Dialog Is FileDialog, GetType(FileDialog), Dialog.GetType()).GetField(Name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Dialog)
        Dim OK As String = If(TypeOf Dialog Is FileDialog, "openSaveButton", "okButton")
        Dim Chooser As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler Chooser.Tick, Sub()
                                     If Not Field(OK).Visible Then Exit Sub
                                     Chooser.Dispose()
                                     If FileName IsNot Nothing Then Field("fileNameComboBox").Text = FileName
                                     Field(OK).PerformClick()
                                 End Sub
        Chooser.Start()
    End Sub

    Friend Function Xdotool(ByVal Arguments As String) As String()
        Using Tool As Process = Process.Start(New ProcessStartInfo("xdotool", Arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Dim Output As String = Tool.StandardOutput.ReadToEnd()
            Tool.WaitForExit()
            Return Output.Split({ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        End Using
    End Function
End Module

''' <summary>
''' Answers every message box the program shows with the button named Reply, and keeps their texts.
''' </summary>
Friend Class MessageBoxes
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Public Reply As String = "OK"
    Private ReadOnly Answered As New List(Of Form)
    Private WithEvents Timer As New Windows.Forms.Timer With {.Interval = 50, .Enabled = True}

    Private Sub Answer() Handles Timer.Tick
        For Each Box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Box.GetType().Name <> "MessageBoxForm" OrElse Not Box.Visible OrElse Answered.Contains(Box) Then Continue For
            Answered.Add(Box)
            Texts.Add(Box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box))
            Box.Controls.OfType(Of Button)().First(Function(B) B.Text = Reply).PerformClick()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Timer.Dispose()
    End Sub
End Class
