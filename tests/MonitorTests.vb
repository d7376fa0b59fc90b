Imports System.Net

''' <summary>The folder size, process and action file monitors, each driven by Timer1's tick.</summary>
Public Class MonitorTests
    Inherits FormTest

    ''' <summary>
    ''' This is the caption of the box that the message action shows.
    ''' </summary>
    Private Const Alert As String = "Advanced Timer Alert!"

    ''' <summary>Form1 with the message action and only the monitor behind menuItem on.</summary>
    Private Function Watch(menuItem As String) As Form1
        Dim form = StartForm1()
        ShowMessage(form, "Seen it")
        ' The time monitor item switches Form1 into monitor mode. The named item then picks which
        ' monitor runs.
        form.MonitorTheTimeToolStripMenuItem.PerformClick()
        CType(form.ToolStripDropDownButton1.DropDownItems(menuItem), ToolStripMenuItem).PerformClick()
        Return form
    End Function

    ''' <summary>A folder of 350 bytes: 100 and 200 in it, 50 in a folder below.</summary>
    Private Function Folder() As String
        Dim root As String = Directory.CreateDirectory(Path.Combine(Work, "watched")).FullName
        ' A VB array's bound is its last index, so New Byte(99) holds 100 bytes.
        File.WriteAllBytes(Path.Combine(root, "a"), New Byte(99) {})
        File.WriteAllBytes(Path.Combine(root, "b"), New Byte(199) {})
        ' The 50 bytes sit in a subfolder, so a total of 350 only comes out if the size counts the
        ' whole tree.
        File.WriteAllBytes(Path.Combine(Directory.CreateDirectory(Path.Combine(root, "sub")).FullName, "c"), New Byte(49) {})
        Return root
    End Function

    ''' <summary>
    ''' Each row gives the comparison radio button, a limit that makes it act, and a limit that does
    ''' not. For RadioButton10, 350 &lt; 351 acts but 350 &lt; 350 does not. RadioButton11 acts
    ''' because 350 &gt; 349.
    ''' </summary>
    <Theory>
    <InlineData("RadioButton9", 350, 349)>
    <InlineData("RadioButton10", 351, 350)>
    <InlineData("RadioButton11", 349, 350)>
    <InlineData("RadioButton12", 350, 349)>
    <InlineData("RadioButton13", 350, 351)>
    Public Sub FolderSizeActsWhenTheComparisonHolds(comparison As String, acts As Long, waits As Long)
        Dim form = Watch("MonitorTheFolderSizeToolStripMenuItem")
        form.TextBox4.Text = Folder()
        CType(form.GroupBox8.Controls(comparison), RadioButton).Checked = True
        form.TextBox5.Text = CStr(waits)
        ' The failing limit is ticked first, so the single box at 424 can only come from the
        ' second tick.
        Tick(form)
        Assert.Empty(Boxes)
        form.TextBox5.Text = CStr(acts)
        Tick(form)
        Assert.Equal({Alert}, Boxes)
    End Sub

    <Fact>
    Public Sub SizeLabelShowsTheWholeTreeAndCopiesItToTheTarget()
        ' Real-time refresh is saved before the start, so the tick updates Label7.
        SaveSetting(Title, "Options", "RealTimeRefreshFolderSize", "True")
        Dim form = Watch("MonitorTheFolderSizeToolStripMenuItem")
        form.TextBox4.Text = Folder()
        form.TextBox5.Text = "0"
        form.RadioButton9.Checked = True
        Tick(form)
        Assert.Equal("Folder Size: 350 Bytes", form.Label7.Text)
        Raise(form, "Label7_Click")
        Assert.Equal("350", form.TextBox5.Text)
        ' The handler needs a MouseEventArgs with the right button, and Raise passes only
        ' EventArgs.Empty, so the method is invoked directly.
        form.GetType().GetMethod("TextBox5_MouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(form, {form.TextBox5, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)})
        Assert.Equal("350", Clipboard.GetText())
    End Sub

    ''' <summary>A process of a name no other process has, started from a copy of sleep.</summary>
    Private Function StartWatched() As Process
        ' A copy of sleep under its own name gives a process named atwatched. The copy is made
        ' only when the file is missing, so a second call reuses it.
        Dim program As String = Path.Combine(Work, "atwatched")
        If Not File.Exists(program) Then File.Copy("/bin/sleep", program)
        Process.Start("chmod", "+x " & program).WaitForExit()
        ' The argument keeps the process alive for 30 s. Dispose kills any that are still running.
        Dim watched As Process = Process.Start(program, "30")
        Started.Add(watched)
        Return watched
    End Function

    Private ReadOnly Started As New List(Of Process)

    Public Overrides Sub Dispose()
        ' Processes are killed before MyBase.Dispose, whose Assert may throw, so none outlive a
        ' failed test.
        For Each watched In Started.Where(Function(p) Not p.HasExited)
            watched.Kill()
        Next
        MyBase.Dispose()
    End Sub

    ''' <summary>Chooses the process's line in the process list, as a click on it does.</summary>
    Private Shared Sub Choose(form As Form1, watched As Process)
        form.RefreshProcessListToolStripButton.PerformClick()
        ' List lines begin with the PID and a space, so PID 12 does not match a line for 123.
        ' FindIndex gives -1 when nothing matches, which clears the selection.
        form.ListBox1.SelectedIndex = form.ListBox1.Items.Cast(Of String).ToList().FindIndex(Function(line) line.StartsWith(watched.Id & " "))
    End Sub

    Private Shared Sub Kill(watched As Process)
        watched.Kill()
        ' WaitForExit ensures the next tick finds the process gone.
        watched.WaitForExit()
    End Sub

    <Fact>
    Public Sub ProcessListRefreshesAndChoosingALineFillsItsFields()
        Dim form = StartForm1()
        Dim watched = StartWatched()
        ' A process started after load is missing from the list until it is refreshed.
        Assert.DoesNotContain(form.ListBox1.Items.Cast(Of String), Function(line) line.StartsWith(watched.Id & " "))
        Choose(form, watched)
        Assert.Equal(CStr(watched.Id), form.Label9.Text)
        Assert.Equal("atwatched", form.Label10.Text)
        Assert.Equal(watched.MainWindowTitle, form.Label11.Text)
    End Sub

    <Fact>
    Public Sub ProcessEndActsOnceTheProcessIsGone()
        Dim form = Watch("MonitorAProcessToolStripMenuItem")
        Dim watched = StartWatched()
        Choose(form, watched)
        ' RadioButton14 acts once the chosen process has ended.
        form.RadioButton14.Checked = True
        Tick(form)
        Assert.Empty(Boxes)
        Kill(watched)
        Tick(form)
        Assert.Equal({Alert}, Boxes)
    End Sub

    <Fact>
    Public Sub ProcessThatComesBackUnderAnotherPidActs()
        Dim form = Watch("MonitorAProcessToolStripMenuItem")
        Dim watched = StartWatched()
        Choose(form, watched)
        ' RadioButton16 acts when a process of the same name runs under a new PID. Label9 then
        ' takes the new PID.
        form.RadioButton16.Checked = True
        Tick(form)
        Assert.Empty(Boxes)
        Kill(watched)
        watched = StartWatched()
        Tick(form)
        Assert.Equal({Alert}, Boxes)
        Assert.Equal(CStr(watched.Id), form.Label9.Text)
    End Sub

    <Fact>
    Public Sub ProcessTitleActsWhenItEqualsTheText()
        Dim form = Watch("MonitorAProcessToolStripMenuItem")
        Dim watched = StartWatched()
        Choose(form, watched)
        ' RadioButton15 compares the window title with TextBox6. Non-matching text is ticked
        ' first.
        form.RadioButton15.Checked = True
        form.TextBox6.Text = "Backup done"
        Tick(form)
        Assert.Empty(Boxes)
        form.TextBox6.Text = watched.MainWindowTitle
        Tick(form)
        Assert.Equal({Alert}, Boxes)
    End Sub

    <Fact>
    Public Sub WatchedFileActsWhenItsProcessStarts()
        Dim form = Watch("MonitorAProcessToolStripMenuItem")
        form.CheckBox1.Checked = True
        ' The watched path ends in the process name. While only an empty file sits there and
        ' nothing runs, no action follows.
        form.TextBox7.Text = Path.Combine(Work, "atwatched")
        File.WriteAllText(form.TextBox7.Text, "")
        Tick(form)
        Assert.Empty(Boxes)
        ' StartWatched copies sleep only to a missing path, so the empty file must go first.
        File.Delete(form.TextBox7.Text)
        Dim watched = StartWatched()
        Tick(form)
        Assert.Equal({Alert}, Boxes)
    End Sub

    <Fact>
    Public Sub MissingWatchedFileStopsAndResetsTheTimer()
        Dim form = Watch("MonitorAProcessToolStripMenuItem")
        form.CheckBox1.Checked = True
        form.TextBox7.Text = Path.Combine(Work, "gone.exe")
        ' The timer is set first so the tick can show that a missing file stops it and re-enables
        ' Set.
        form.Button1.PerformClick()
        Tick(form)
        Assert.Equal({"File Error"}, Boxes)
        Assert.False(form.Timer1.Enabled)
        Assert.True(form.Button1.Enabled)
        Assert.Contains("User watching a missing file at: " & form.TextBox7.Text, Log())
        Assert.Contains("Timer forced a reset by software", Log())
    End Sub

    Private Function DoActionFile(name As String, actNow As String) As String
        Dim file As String = Path.Combine(Work, name)
        GenerateDoActionXML(file, actNow)
        ' Clearing drops any box that generation showed, so tests count only what their ticks
        ' show.
        Boxes.Clear()
        Return file
    End Function

    <Fact>
    Public Sub LocalActionFileActsWhenActNowMatchesTheChosenValue()
        Dim form = Watch("MonitorTheActionFileToolStripMenuItem")
        form.TextBox9.Text = DoActionFile("doaction.xml", "True")
        ' Label16 shows the file's ActNow as soon as TextBox9 changes, before any tick.
        Assert.Equal("True", form.Label16.Text)
        form.ComboBox1.SelectedItem = "False"
        Tick(form)
        Assert.Empty(Boxes)
        form.ComboBox1.SelectedItem = "True"
        Tick(form)
        Assert.Equal({Alert}, Boxes)
    End Sub

    <Fact>
    Public Sub BrowseAcceptsOnlyAFileNamedDoAction()
        Dim form = StartForm1()
        form.TabControl1.SelectedTab = form.TabPage4
        ' A file not named DoAction is refused.
        PickFile(form.OpenFileDialog1, DoActionFile("notes.xml", "True"))
        form.Button7.PerformClick()
        Assert.Equal({"No DoAction File Found"}, Boxes)
        Assert.Equal("", form.TextBox9.Text)
        Assert.False(form.ComboBox1.Enabled)
        Assert.Contains("User selected an invalid DoAction file.", Log())
        ' DoAction.XML is accepted, so the name check ignores case.
        Dim accepted As String = DoActionFile("DoAction.XML", "True")
        PickFile(form.OpenFileDialog1, accepted)
        form.Button7.PerformClick()
        Assert.Equal(accepted, form.TextBox9.Text)
        Assert.True(form.ComboBox1.Enabled)
        Assert.Equal("True", form.Label16.Text)
    End Sub

    ''' <summary>Answers that many requests with body, on a free port of 127.0.0.1.</summary>
    Private Shared Function Serve(body As Byte(), requests As Integer) As HttpListener
        ' Binding port 0 lets the system pick a free port. The listener is stopped so HttpListener
        ' can take that port.
        Dim free As New Sockets.TcpListener(IPAddress.Loopback, 0)
        free.Start()
        Dim port As Integer = CType(free.LocalEndpoint, IPEndPoint).Port
        free.Stop()
        Dim server As New HttpListener()
        server.Prefixes.Add("http://127.0.0.1:" & port & "/")
        server.Start()
        Dim left As Integer = requests
        Dim answer As AsyncCallback = Nothing
        ' Each answer lowers left and listens again until left reaches zero. With requests = 2,
        ' two answers go out and no more.
        answer = Sub(result)
                     Dim context = server.EndGetContext(result)
                     context.Response.OutputStream.Write(body, 0, body.Length)
                     context.Response.Close()
                     left -= 1
                     If left > 0 Then server.BeginGetContext(answer, Nothing)
                 End Sub
        server.BeginGetContext(answer, Nothing)
        Return server
    End Function

    <Fact>
    Public Sub ActionFileAtAUrlIsDownloadedOnTheTick()
        Dim url As String
        Using server = Serve(File.ReadAllBytes(DoActionFile("served.xml", "True")), 1)
            ' The server ignores the path, so any path gets the body.
            url = server.Prefixes.First() & "doaction.xml"
            Dim form = Watch("MonitorTheActionFileToolStripMenuItem")
            form.RadioButton18.Checked = True
            form.TextBox8.Text = url
            form.ComboBox1.SelectedItem = "True"
            ' The download finishes within the tick, before Using stops the server.
            Tick(form)
        End Using
        Assert.Equal({Alert}, Boxes)
        Assert.Contains("Trying to download the new DoAction file from " & url, Log())
    End Sub

    ''' <summary>
    ''' The first tick downloads into a new file, the second deletes and replaces it; neither leaves
    ''' the file open.
    ''' </summary>
    <Fact>
    Public Sub MalformedActionFileAtAUrlIsLoggedAndClosed()
        Dim downloaded As String = Path.Combine(Path.GetDirectoryName(GetType(Form1).Assembly.Location), "syterio_doaction.xml")
        File.Delete(downloaded)
        ' The body is cut off mid-tag, so it cannot be parsed. Two requests are served, one per
        ' tick.
        Using server = Serve(Text.Encoding.ASCII.GetBytes("<resources><actnow>True</act"), 2)
            Dim form = Watch("MonitorTheActionFileToolStripMenuItem")
            form.RadioButton18.Checked = True
            form.TextBox8.Text = server.Prefixes.First() & "doaction.xml"
            For Each attempt In {1, 2}
                Tick(form)
                ' ls -l shows each descriptor's target path, so the download's path appears while
                ' it is still open.
                Assert.DoesNotContain(downloaded, OpenFiles())
            Next
        End Using
        Assert.Contains("An error occured while trying to download a remote SYTERIO_DoAction.XML file.", Log())
    End Sub

    ''' <summary>The files this process holds open, as ls lists them.</summary>
    Private Shared Function OpenFiles() As String
        ' /proc/<pid>/fd holds one entry for each file this process has open.
        Dim ls As Process = Process.Start(New ProcessStartInfo("ls", "-l /proc/" & Process.GetCurrentProcess().Id & "/fd") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Return ls.StandardOutput.ReadToEnd()
    End Function
End Class
