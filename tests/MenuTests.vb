Imports System.Net
Imports Microsoft.Win32

''' <summary>The File, Options and Help menus and the windows they open.</summary>
Public Class MenuTests
    Inherits FormTest

    Private Const RunKey As String = "Software\Microsoft\Windows\CurrentVersion\Run"

    <Fact>
    Public Sub SettingsApplyStoresTheOptionsTheRunEntryAndSwitchesForm1()
        ' The Run key is created before the program runs, so the OpenSubKey calls below always get
        ' a key, and GetValue can answer Nothing once the program removes its entry.
        Registry.CurrentUser.CreateSubKey(RunKey).Close()
        Dim form = StartForm1()
        ' The assertions after the menu click at 199 rely on that click not returning until this
        ' action has applied and closed Form2; the Closer timer runs the action from inside the
        ' dialog's message loop.
        WhenOpen("Form2", Sub(settings)
                              Dim dialog = CType(settings, Form2)
                              ' Six boxes are turned on and CheckBox3 is turned off. The asserts
                              ' below expect six options stored as the text "True" and KeepLog
                              ' stored as "False".
                              For Each box In {dialog.CheckBox2, dialog.CheckBox4, dialog.CheckBox5, dialog.CheckBox6, dialog.CheckBox7, dialog.CheckBox9}
                                  box.Checked = True
                              Next
                              dialog.CheckBox3.Checked = False
                              dialog.Button1.PerformClick()
                          End Sub)
        form.SettingsToolStripMenuItem.PerformClick()
        For Each name In {"RunAtStartUp", "StartMinimized", "AtomicSyncAtStart", "RefreshFolderSize", "RealTimeRefreshFolderSize", "StopShowingBaloons"}
            Assert.Equal("True", GetSetting(Title, "Options", name))
        Next
        Assert.Equal("False", GetSetting(Title, "Options", "KeepLog"))
        ' The Run entry is stored under the value name Title, and its data is the program's path.
        Dim program As String = CStr(Registry.CurrentUser.OpenSubKey(RunKey).GetValue(Title))
        Assert.EndsWith("AdvancedTimer.exe", program)
        ' Applying also changes the running Form1 at once. Its tooltips go inactive and View Log
        ' is disabled without a restart.
        Assert.False(form.ToolTip1.Active)
        Assert.False(form.ViewLogFileToolStripMenuItem.Enabled)
        ' The second pass clears only CheckBox2. The Run value is gone afterwards, so applying
        ' deletes an existing entry rather than merely not writing one.
        WhenOpen("Form2", Sub(settings)
                              CType(settings, Form2).CheckBox2.Checked = False
                              CType(settings, Form2).Button1.PerformClick()
                          End Sub)
        form.SettingsToolStripMenuItem.PerformClick()
        Assert.Null(Registry.CurrentUser.OpenSubKey(RunKey).GetValue(Title))
    End Sub

    <Fact>
    Public Sub SettingsDefaultResetsTheBoxesAndCancelStoresNothing()
        Dim form = StartForm1()
        Dim shown As Boolean() = Nothing
        WhenOpen("Form2", Sub(settings)
                              Dim dialog = CType(settings, Form2)
                              dialog.CheckBox4.Checked = True
                              dialog.CheckBox3.Checked = False
                              dialog.Button3.PerformClick()
                              ' The states are read between Default and Cancel, in the order of
                              ' the array expected at 229. After Default only CheckBox3 is on,
                              ' which undoes the changes made at 222 and 223.
                              shown = {dialog.CheckBox2, dialog.CheckBox3, dialog.CheckBox4, dialog.CheckBox5, dialog.CheckBox6, dialog.CheckBox7, dialog.CheckBox9}.Select(Function(box) box.Checked).ToArray()
                              dialog.Button2.PerformClick()
                          End Sub)
        form.SettingsToolStripMenuItem.PerformClick()
        Assert.Equal({False, True, False, False, False, False, False}, shown)
        ' GetAllSettings gives Nothing for a section with no values, so Cancel stored nothing, not
        ' even the defaults that Default showed.
        Assert.Null(GetAllSettings(Title, "Options"))
    End Sub

    ''' <summary>
    ''' Answers one SNTP request on 127.0.0.2, a loopback address of the tests' own, with this
    ''' machine's time moved by offset.
    ''' </summary>
    Private Shared Sub ServeTime(offset As TimeSpan)
        SaveSetting(Title, "Options", "TimeServer", "127.0.0.2")
        ' The socket is bound before the task starts, so a request sent right after ServeTime
        ' returns waits in the socket instead of being lost. Port 123 is the NTP port.
        Dim server As New Sockets.UdpClient(New IPEndPoint(IPAddress.Parse("127.0.0.2"), 123))
        Threading.Tasks.Task.Run(Sub()
                                     Using server
                                         Dim client As IPEndPoint = Nothing
                                         ' Receive blocks the worker until one datagram arrives
                                         ' and fills client with the sender, so the reply goes
                                         ' back to it. One request is served, and then Using
                                         ' closes the socket.
                                         server.Receive(client)
                                         ' NTP counts seconds from 1900-01-01 UTC. An offset of
                                         ' one hour adds 3600 to the count.
                                         Dim seconds As Double = (Date.UtcNow.Add(offset) - New Date(1900, 1, 1, 0, 0, 0, DateTimeKind.Utc)).TotalSeconds
                                         ' The reply is a 48-byte NTP packet. All bytes stay zero
                                         ' except the first byte and the transmit timestamp.
                                         Dim answer(47) As Byte
                                         answer(0) = &H1C
                                         ' The whole seconds go to byte 40, the transmit
                                         ' timestamp's seconds field. BitConverter gives
                                         ' little-endian bytes on usual hosts, and Reverse puts
                                         ' them in network order.
                                         BitConverter.GetBytes(CUInt(Math.Floor(seconds))).Reverse().ToArray().CopyTo(answer, 40)
                                         ' The fraction is scaled by 2^32, so 0.25 s becomes
                                         ' 1073741824 in the field at byte 44.
                                         BitConverter.GetBytes(CUInt((seconds - Math.Floor(seconds)) * 4294967296.0)).Reverse().ToArray().CopyTo(answer, 44)
                                         server.Send(answer, answer.Length, client)
                                     End Using
                                 End Sub)
    End Sub

    <Fact>
    Public Sub ClockSyncSaysTheClockIsCorrectWhenTheServerAgrees()
        Dim form = StartForm1()
        ' The server must be listening before the click, because the request goes out during the
        ' click.
        ServeTime(TimeSpan.Zero)
        form.AtomicClockSyncToolStripMenuItem.PerformClick()
        Assert.Equal({"No Sync Needed"}, Boxes)
        Assert.Contains("The Windows clock is running corectly.", Log())
    End Sub

    <Fact>
    Public Sub ClockSyncAtStartAsksTheServer()
        ' The option is saved before StartForm1 because the program reads it while Form1 loads.
        SaveSetting(Title, "Options", "AtomicSyncAtStart", "True")
        ServeTime(TimeSpan.Zero)
        StartForm1()
        Assert.Contains("Timer auto-initiating Windows clock sync.", Log())
        Assert.Contains("The Windows clock is running corectly.", Log())
    End Sub

    <Fact>
    Public Sub ClockIsIncorrectOnlyWhenTheServerDiffers()
        Dim form = StartForm1()
        ServeTime(TimeSpan.Zero)
        ' Each call queries the server itself, and each ServeTime answers only one request, so
        ' every call needs its own ServeTime.
        Assert.False(form.WindowsClockIncorrect())
        ServeTime(TimeSpan.FromHours(1))
        Assert.True(form.WindowsClockIncorrect())
        ' No listener runs on 127.0.0.3. An unreachable server is not reported as a wrong clock,
        ' but it is logged.
        SaveSetting(Title, "Options", "TimeServer", "127.0.0.3")
        Assert.False(form.WindowsClockIncorrect())
        Assert.Contains("could not reach the time server", Log())
    End Sub

    <Fact>
    Public Sub ShowCurrentTimeShowsTheTime()
        StartForm1().ShowCurrentTimeToolStripMenuItem.PerformClick()
        Assert.Equal({"Current Time"}, Boxes)
    End Sub

    <Fact>
    Public Sub StartWindowsCalculatorRunsCalc()
        ' The script named calc stands first on PATH, so the program's launch of calc runs it.
        ' WaitForFile is used because the script runs as a separate process.
        OnPath("calc", "touch " & Path.Combine(Work, "calculator"))
        StartForm1().StartWindowsCalculatorToolStripMenuItem.PerformClick()
        Assert.NotNull(WaitForFile(Path.Combine(Work, "calculator")))
    End Sub

    <Fact>
    Public Sub AttachRefusesWithoutAFileToOpen()
        StartForm1().AttachTimerToProcessToolStripMenuItem.PerformClick()
        Assert.Equal({"No File to Launch"}, Boxes)
        Assert.Contains("No file to launch.", Log())
    End Sub

    ''' <summary>The attached program writes more than a pipe holds before it ends.</summary>
    <Fact>
    Public Sub AttachRunsTheProgramWaitsForItThenActs()
        Dim form = StartForm1()
        UseTimerAction(form, form.RadioButton6)
        ' If after.sh ran before the attached script finished, ls would find no marker, print only
        ' to stderr, and leave "after" without the word "attached".
        form.TextBox3.Text = Script("after.sh", "ls " & Path.Combine(Work, "attached") & " > " & Path.Combine(Work, "after"))
        ' The seq output is 588,895 bytes. If it stalled, timeout would end seq with failure and
        ' && would skip the marker, so the assert at 313 fails. The sleep keeps the process alive
        ' past the attach message.
        PickFile(form.OpenFileDialog1, Script("attached.sh", "sleep 1; timeout 5 seq 100000 && touch " & Path.Combine(Work, "attached")))
        form.AttachTimerToProcessToolStripMenuItem.PerformClick()
        Assert.Equal({"Advanced Timer Attached"}, Boxes)
        Assert.Contains("attached", WaitForFile(Path.Combine(Work, "after")))
        Assert.True(form.Button1.Enabled)
    End Sub

    <Fact>
    Public Sub AttachToAFileThatCannotStartGivesTheWindowBack()
        Dim form = StartForm1()
        UseTimerAction(form, form.RadioButton6)
        Dim notAProgram As String = Path.Combine(Work, "notes.txt")
        File.WriteAllText(notAProgram, "")
        PickFile(form.OpenFileDialog1, notAProgram)
        form.AttachTimerToProcessToolStripMenuItem.PerformClick()
        ' The attach confirmation shows before the start fails, so both captions appear in that
        ' order.
        Assert.Equal({"Advanced Timer Attached", "Error Detected"}, Boxes)
        ' These checks show that a failed start leaves the window usable: Set, the context menu
        ' and the normal window state are all back.
        Assert.True(form.Button1.Enabled)
        Assert.True(form.ContextMenuStrip1.Enabled)
        Assert.Equal(FormWindowState.Normal, form.WindowState)
        Assert.Contains("Advanced Timer could not start the process " & notAProgram, Log())
    End Sub

    <Fact>
    Public Sub TemplateDoActionFileIsReadByTheLocalMonitor()
        Dim form = StartForm1()
        form.GenerateTemplateDoActionFileToolStripMenuItem.PerformClick()
        Assert.Equal({"Done!"}, Boxes)
        ShowMessage(form, "Template read")
        form.MonitorTheTimeToolStripMenuItem.PerformClick()
        form.MonitorTheActionFileToolStripMenuItem.PerformClick()
        form.TextBox9.Text = Path.Combine(Path.GetDirectoryName(LogPath), "doaction.xml")
        ' Acting with "False" chosen shows that the template's ActNow value is False, because the
        ' action file monitor acts only on a match.
        form.ComboBox1.SelectedItem = "False"
        Tick(form)
        Assert.Equal({"Done!", "Advanced Timer Alert!"}, Boxes)
    End Sub

    <Fact>
    Public Sub ViewLogShowsTheLogOrSaysThereIsNone()
        Dim form = StartForm1()
        ' A log exists here because starting Form1 logs the user. Form4 reads the log when it
        ' loads.
        form.ViewLogFileToolStripMenuItem.PerformClick()
        Assert.Contains("initiated on user", Advanced_Timer.My.MyProject.Forms.Form4.TextBox1.Text)
        ' Dispose clears only Form1 and Form2, so Form4's default instance is cleared here.
        Advanced_Timer.My.MyProject.Forms.Form4 = Nothing
        ' With no log, View Log reports that there is none and writes a fresh log that says it was
        ' forced.
        File.Delete(LogPath)
        form.ViewLogFileToolStripMenuItem.PerformClick()
        Assert.Equal({"No Log Found!"}, Boxes)
        Assert.Contains("Software forced the creation of a Log File", Log())
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersion()
        StartForm1().AboutTheTimerToolStripMenuItem.PerformClick()
        Dim about = Advanced_Timer.My.MyProject.Forms.Form3
        Assert.True(about.Visible)
        Assert.Contains(GetType(Form1).Assembly.GetName().Version.ToString(), about.Label2.Text)
        ' Form3 is cleared here for the same reason as Form4 above.
        Advanced_Timer.My.MyProject.Forms.Form3 = Nothing
    End Sub

    <Fact>
    Public Sub RegistrationRefusesAndClearsAWrongKey()
        ' Shown without a modal loop: closing Form5 in any way ends the program, test run included.
        Dim dialog = Advanced_Timer.My.MyProject.Forms.Form5
        dialog.Show()
        dialog.TextBox6.Text = "Ann Smith"
        dialog.TextBox1.Text = "ann@example.org"
        dialog.TextBox2.Text = "0000-0000-0000-0000-0000-0000-0000-0000"
        dialog.Button2.PerformClick()
        ' The dialog is hidden, not closed, after the click.
        dialog.Hide()
        Assert.Equal("", dialog.TextBox2.Text)
        Assert.Contains("Failed to register Avanced Timer! User Name: Ann Smith, E-Mail: ann@example.org", Log())
        ' GetSetting gives "" for a missing value, so a refused key is never stored.
        Assert.Equal("", GetSetting(Title, "Info", "RegKey"))
    End Sub
End Class
