Imports System.Threading
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Net.NetworkInformation
Imports System.Security.Cryptography
Imports System.Xml

Partial Public Class Form1
    Inherits Form

#Region "GroupBox Options Manage"

    'GET SETTINGS
    Private Sub GetMySettings()
        ' Each value is read with VB's GetSetting from the per-user registry area for this
        ' application's title, under the "Settings" section. The control's current value is passed
        ' as the default, so a key that was never saved leaves the control unchanged. Stored
        ' values come back as strings and are implicitly converted to Boolean, Decimal, Date or
        ' Integer when assigned.
        GroupBox4.Enabled = GetSetting(My.Application.Info.Title, "Settings", "DateTimeSettings", GroupBox4.Enabled)
        DateTimePicker1.Checked = GetSetting(My.Application.Info.Title, "Settings", "DatePicker", DateTimePicker1.Checked)
        DateTimePicker2.Value = GetSetting(My.Application.Info.Title, "Settings", "TimePicker", DateTimePicker2.Value)
        GroupBox5.Enabled = GetSetting(My.Application.Info.Title, "Settings", "DelaySettings", GroupBox5.Enabled)
        NumericUpDown1.Value = GetSetting(My.Application.Info.Title, "Settings", "DelayHours", NumericUpDown1.Value)
        NumericUpDown2.Value = GetSetting(My.Application.Info.Title, "Settings", "DelayMinutes", NumericUpDown2.Value)
        NumericUpDown3.Value = GetSetting(My.Application.Info.Title, "Settings", "DelaySeconds", NumericUpDown3.Value)
        GroupBox6.Enabled = GetSetting(My.Application.Info.Title, "Settings", "TimeOptions", GroupBox6.Enabled)
        ' RadioButton7 and RadioButton8 are restored one after the other. Setting a radio button
        ' to True clears the others in its container, so the order only matters if the saved
        ' values conflict; the last one set to True wins.
        RadioButton7.Checked = GetSetting(My.Application.Info.Title, "Settings", "ActionbyDateTime", RadioButton7.Checked)
        RadioButton8.Checked = GetSetting(My.Application.Info.Title, "Settings", "ActionbyDelay", RadioButton8.Checked)
        GroupBox2.Enabled = GetSetting(My.Application.Info.Title, "Settings", "WindowsActions", GroupBox2.Enabled)
        GroupBox3.Enabled = GetSetting(My.Application.Info.Title, "Settings", "TimerActions", GroupBox3.Enabled)
        RadioButton1.Checked = GetSetting(My.Application.Info.Title, "Settings", "WindowsStop", RadioButton1.Checked)
        RadioButton2.Checked = GetSetting(My.Application.Info.Title, "Settings", "RestartWindows", RadioButton2.Checked)
        RadioButton3.Checked = GetSetting(My.Application.Info.Title, "Settings", "WindowsUserOff", RadioButton3.Checked)
        RadioButton4.Checked = GetSetting(My.Application.Info.Title, "Settings", "DisplayMessage", RadioButton4.Checked)
        ' The text boxes are assigned without trimming; only the fallback value is trimmed.
        TextBox1.Text = GetSetting(My.Application.Info.Title, "Settings", "MessageToDisplay", TextBox1.Text.Trim)
        CheckBox2.Checked = GetSetting(My.Application.Info.Title, "Settings", "TalkMessage", CheckBox2.Checked)
        RadioButton5.Checked = GetSetting(My.Application.Info.Title, "Settings", "PlaySomething", RadioButton5.Checked)
        TextBox2.Text = GetSetting(My.Application.Info.Title, "Settings", "PlayPath", TextBox2.Text.Trim)
        RadioButton6.Checked = GetSetting(My.Application.Info.Title, "Settings", "RunaFile", RadioButton6.Checked)
        TextBox3.Text = GetSetting(My.Application.Info.Title, "Settings", "RunWhatFilePath", TextBox3.Text.Trim)
        TextBox10.Text = GetSetting(My.Application.Info.Title, "Settings", "RunWithFileArguments", TextBox10.Text.Trim)
        CheckBox3.Checked = GetSetting(My.Application.Info.Title, "Settings", "IsRunWithFileArguments", CheckBox3.Checked)
        UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem.Checked = GetSetting(My.Application.Info.Title, "Settings", "ActionsvsTimer", UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem.Checked)
        MonitorTheTimeToolStripMenuItem.Checked = GetSetting(My.Application.Info.Title, "Settings", "TimeMonitor", MonitorTheTimeToolStripMenuItem.Checked)
        MonitorTheFolderSizeToolStripMenuItem.Checked = GetSetting(My.Application.Info.Title, "Settings", "FolderSizeMonitor", MonitorTheFolderSizeToolStripMenuItem.Checked)
        MonitorAProcessToolStripMenuItem.Checked = GetSetting(My.Application.Info.Title, "Settings", "ProcessMonitor", MonitorAProcessToolStripMenuItem.Checked)
        MonitorTheActionFileToolStripMenuItem.Checked = GetSetting(My.Application.Info.Title, "Settings", "ActionFileMonitor", MonitorTheActionFileToolStripMenuItem.Checked)
        GroupBox7.Enabled = GetSetting(My.Application.Info.Title, "Settings", "FolderInfoOn", GroupBox7.Enabled)
        TextBox4.Text = GetSetting(My.Application.Info.Title, "Settings", "FolderPath", TextBox4.Text.Trim)
        TextBox5.Text = GetSetting(My.Application.Info.Title, "Settings", "FolderTargetSize", TextBox5.Text.Trim)
        ' RadioButton9 to RadioButton13 pick the size comparison used by the folder-size monitor.
        ' Restoring them in this order means a stored True for a later button overrides an earlier
        ' one.
        GroupBox8.Enabled = GetSetting(My.Application.Info.Title, "Settings", "FolderSizeMetters", GroupBox8.Enabled)
        RadioButton12.Checked = GetSetting(My.Application.Info.Title, "Settings", "FSLessorEqual", RadioButton12.Checked)
        RadioButton13.Checked = GetSetting(My.Application.Info.Title, "Settings", "FSMoreorEqual", RadioButton13.Checked)
        RadioButton9.Checked = GetSetting(My.Application.Info.Title, "Settings", "FSEqual", RadioButton9.Checked)
        RadioButton10.Checked = GetSetting(My.Application.Info.Title, "Settings", "FSLess", RadioButton10.Checked)
        RadioButton11.Checked = GetSetting(My.Application.Info.Title, "Settings", "FSMore", RadioButton11.Checked)
        GroupBox9.Enabled = GetSetting(My.Application.Info.Title, "Settings", "ProcessIf", GroupBox9.Enabled)
        RadioButton14.Checked = GetSetting(My.Application.Info.Title, "Settings", "ProcessEnds", RadioButton14.Checked)
        RadioButton16.Checked = GetSetting(My.Application.Info.Title, "Settings", "ProcessChgPID", RadioButton16.Checked)
        RadioButton15.Checked = GetSetting(My.Application.Info.Title, "Settings", "ProcessChgTitle", RadioButton15.Checked)
        TextBox6.Text = GetSetting(My.Application.Info.Title, "Settings", "ProcessTitleTo", TextBox6.Text)
        CheckBox1.Checked = GetSetting(My.Application.Info.Title, "Settings", "ProcessStarts", CheckBox1.Checked)
        ' TextBox7 and Button6 have their enabled state restored directly, instead of taking it
        ' from CheckBox1 on the line above.
        TextBox7.Enabled = GetSetting(My.Application.Info.Title, "Settings", "ProcesstoStartOn", TextBox7.Enabled)
        TextBox7.Text = GetSetting(My.Application.Info.Title, "Settings", "ProcesstoStartPath", TextBox7.Text.Trim)
        Button6.Enabled = GetSetting(My.Application.Info.Title, "Settings", "PickProcessPath", Button6.Enabled)
        ' Assigning TextBox9.Text raises TextBox9_TextChanged. If the path exists, that handler
        ' enables ComboBox1 and calls WorkWithDoActionFile while the settings are still loading.
        TextBox9.Text = GetSetting(My.Application.Info.Title, "Settings", "DoActionFilePath", TextBox9.Text.Trim)
        ' SelectedIndex must be -1 or within ComboBox1's item range. A stored index outside that
        ' range would make this assignment throw.
        ComboBox1.SelectedIndex = GetSetting(My.Application.Info.Title, "Settings", "WatchActNowValue", ComboBox1.SelectedIndex)
        TextBox8.Text = GetSetting(My.Application.Info.Title, "Settings", "DoActionFileURL", TextBox8.Text.Trim)
        ' This restored enabled state can be overridden. Restoring RadioButton17 or RadioButton18
        ' to True raises their CheckedChanged handlers, which set TextBox8.Enabled themselves.
        TextBox8.Enabled = GetSetting(My.Application.Info.Title, "Settings", "DoActionFileURLState", TextBox8.Enabled)
        RadioButton17.Checked = GetSetting(My.Application.Info.Title, "Settings", "WatchLocalActionFile", RadioButton17.Checked)
        RadioButton18.Checked = GetSetting(My.Application.Info.Title, "Settings", "WatchOnLineActionFile", RadioButton18.Checked)
    End Sub

    ''' <summary>
    ''' The clock is only changed when WindowsClockIncorrect returns True. In that case the time
    ''' from GetTime is passed straight to SetWindowsClock, and the result is both shown and logged.
    ''' </summary>
    Private Sub AtomicClockSyncToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AtomicClockSyncToolStripMenuItem.Click
        WriteLog("User initiating Windows clock sync.")
        If WindowsClockIncorrect() = True Then
            SetWindowsClock(GetTime())
            MsgBox("Done synchronization with Atonic Clock.", MsgBoxStyle.Information, "Sync Done!")
            WriteLog("Done synchronization with Atonic Clock.")
        Else
            MsgBox("The Windows clock is running corectly.", MsgBoxStyle.Information, "No Sync Needed")
            WriteLog("The Windows clock is running corectly.")
        End If
    End Sub

    ''' <summary>
    ''' Asks the time server named by the TimeServer option over SNTP (UDP port 123) and returns its
    ''' time as local time. A server that doesn't answer within five seconds throws.
    ''' </summary>
    Public Function GetTime() As Date
        Dim request(47) As Byte
        ' Leap indicator 0, version 3, mode 3 (client).
        request(0) = &H1B
        Using client As New System.Net.Sockets.UdpClient()
            client.Client.ReceiveTimeout = 5000
            client.Connect(GetSetting(My.Application.Info.Title, "Options", "TimeServer", "pool.ntp.org"), 123)
            client.Send(request, request.Length)
            Dim server As System.Net.IPEndPoint = Nothing
            Dim answer() As Byte = client.Receive(server)
            ' The transmit timestamp: whole seconds since 1900 and their fraction, big-endian.
            Dim seconds, fraction As Double
            For i As Integer = 0 To 3
                seconds = seconds * 256 + answer(40 + i)
                fraction = fraction * 256 + answer(44 + i)
            Next
            Return New Date(1900, 1, 1, 0, 0, 0, DateTimeKind.Utc).AddSeconds(seconds + fraction / 4294967296.0).ToLocalTime()
        End Using
    End Function

    ''' <summary>
    ''' True when the time server and the local clock differ by more than a second. A server that
    ''' can't be reached is logged and counts as a correct clock.
    ''' </summary>
    Public Function WindowsClockIncorrect() As Boolean
        Try
            Return Math.Abs((GetTime() - Now).TotalSeconds) > 1
        Catch ex As Exception
            WriteLog("The Advanced Timer could not reach the time server: " & ex.Message.Trim)
            Return False
        End Try
    End Function

    Public Sub SetWindowsClock(time As Date)
        Try
            Today = time
            TimeOfDay = time
        Catch ex As Exception
            MsgBox("The Advanced Timer encountered an error!" & vbCrLf & "Can not set the Windows clock.", MsgBoxStyle.Critical, "Error setting the Windows clock")
            WriteLog("The Advanced Timer encountered an error while trying to set the Windows clock: " & ex.Message.Trim)
        End Try
    End Sub

    Private Sub TextBox5_MouseDown(sender As Object, e As MouseEventArgs) Handles TextBox5.MouseDown
        ' Right-clicking the target-size box copies its trimmed text to the clipboard. Empty text
        ' is skipped because Clipboard.SetText throws on an empty string.
        If e.Button = MouseButtons.Right Then
            If TextBox5.Text.Trim <> "" Then My.Computer.Clipboard.SetText(TextBox5.Text.Trim)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Returns the form to its idle state after an action finishes. It re-enables the controls,
    ''' zeroes the ElapsedSeconds counter, hides the progress bar and its separator, and then
    ''' calls GetProcessListToMe.
    ''' </summary>
    Private Sub CallThemAllBecauseItsDone()
        GetThemAllEnabled()
        ElapsedSeconds = 0
        ToolStripProgressBar2.Value = 0
        ToolStripProgressBar2.Visible = False
        ToolStripSeparator2.Visible = False
        GetProcessListToMe()
    End Sub

    Public Sub BangBangYouShutMeDown()
        ' A late-bound WMI connection with impersonation and the Debug and Shutdown privileges
        ' enabled. The same moniker is used by the restart and log-off routines below.
        Dim wmiService As Object = GetObject("Winmgmts:{impersonationLevel=impersonate,(Debug,Shutdown)}")
        For Each operatingSystem As Object In wmiService.InstancesOf("Win32_OperatingSystem")
            ' Win32Shutdown flag 12 is power-off (8) combined with force (4), so running
            ' applications are closed without prompting. A nonzero return code means the request
            ' failed, and that is both reported and logged.
            If CSng(operatingSystem.Win32Shutdown(12, 0)) <> 0 Then
                MsgBox("The Advanced Timer encountered an error!" & vbCrLf & "Can not find a computer to turn-off.", MsgBoxStyle.Critical, "Error turning-off Windows")
                WriteLog("The Advanced Timer encountered an error while trying to shut-down Windows!")
            End If
        Next
    End Sub

    Public Sub MeGoesToRestartWithoutThePro()
        Dim wmiService As Object = GetObject("Winmgmts:{impersonationLevel=impersonate,(Debug,Shutdown)}")
        For Each operatingSystem As Object In wmiService.InstancesOf("Win32_OperatingSystem")
            ' Flag 6 is reboot (2) combined with force (4).
            If CSng(operatingSystem.Win32Shutdown(6, 0)) <> 0 Then
                MsgBox("The Advanced Timer encountered an error!" & vbCrLf & "Can not find a computer to restart.", MsgBoxStyle.Critical, "Error restarting Windows")
                WriteLog("The Advanced Timer encountered an error while trying to restart Windows!")
            End If
        Next
    End Sub

    Public Sub LogMeOffNow()
        Dim wmiService As Object = GetObject("Winmgmts:{impersonationLevel=impersonate,(Debug,Shutdown)}")
        For Each operatingSystem As Object In wmiService.InstancesOf("Win32_OperatingSystem")
            ' Flag 0 is a normal, non-forced log-off of the current user.
            If CSng(operatingSystem.Win32Shutdown(0, 0)) <> 0 Then
                MsgBox("The Advanced Timer encountered an error!" & vbCrLf & "Can not find a computer to log-off.", MsgBoxStyle.Critical, "Error logging-off Windows user")
                WriteLog("The Advanced Timer encountered an error while trying to log-off Windows user!")
            End If
        Next
    End Sub

    Private Sub TurnOffWindowsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TurnOffWindowsToolStripMenuItem.Click
        WriteLog("Menu forced computer to turn-off.")
        BangBangYouShutMeDown()
    End Sub

    Private Sub RestartWindowsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles RestartWindowsToolStripMenuItem.Click
        ' Unlike the turn-off and log-off menu items, this one writes its log line after the
        ' restart has already been requested.
        MeGoesToRestartWithoutThePro()
        WriteLog("Menu forced computer to restart.")
    End Sub

    Private Sub LogOffUserToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LogOffUserToolStripMenuItem.Click
        WriteLog("Menu forced computer to log-off.")
        LogMeOffNow()
    End Sub

    Private Sub ExitTimerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ExitTimerToolStripMenuItem.Click, ExitToolStripMenuItem.Click
        ' CloseTimer runs before the form closes, so any timer cleanup happens while the form
        ' still exists.
        CloseTimer()
        Close()
    End Sub

    Private Sub AttachTimerToProcessToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AttachTimerToProcessToolStripMenuItem.Click
        ' Attaching requires a file to run when the process ends. AreTheFilesThere returns False
        ' when the play option points to a missing file, and also when neither the play option nor
        ' the run option is selected.
        If Not AreTheFilesThere() Then
            MsgBox("Cannot attach Advanced Timer to a process" & vbCrLf & "because there is no file to open when the process ends.", MsgBoxStyle.Exclamation, "No File to Launch")
            WriteLog("No file to launch. Advanced Timer can not attach a process to it. Solution: Select a program to run or a file to open.")
            Exit Sub
        End If
        OpenFileDialog1.DefaultExt = "EXE"
        OpenFileDialog1.Filter = "Executable File (*.exe)|*.exe|Command File (*.com)|*.com"
        OpenFileDialog1.Title = "Pick Process to Attach Timer to"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK AndAlso OpenFileDialog1.FileName.Trim <> "" Then
            Dim startInfo As New ProcessStartInfo(OpenFileDialog1.FileName)
            startInfo.RedirectStandardOutput = True
            startInfo.WindowStyle = ProcessWindowStyle.Normal
            ' UseShellExecute must be False for RedirectStandardOutput to be allowed. This also
            ' means FileName is started directly as an executable rather than through a file
            ' association.
            startInfo.UseShellExecute = False
            MsgBox("Advanced Timer has been attached to the process: " & vbCrLf & OpenFileDialog1.FileName, MsgBoxStyle.Information, "Advanced Timer Attached")
            WriteLog("User attached the Timer to the process " & OpenFileDialog1.FileName & vbCrLf & "Press OK and wait for the process to start!")
            WriteLog("Advanced Timer set process " & OpenFileDialog1.FileName & " to start")
            ' The controls and the context menu are disabled and the window is minimized before
            ' the process starts, so the user cannot change settings while it runs.
            GetThemAllUnabled()
            WindowState = FormWindowState.Minimized
            ContextMenuStrip1.Enabled = False
            Dim attachedProcess As Process
            Try
                attachedProcess = Process.Start(startInfo)
            Catch ex As System.ComponentModel.Win32Exception
                ' A file that cannot be started gives the window, its controls and the context
                ' menu back.
                GetThemAllEnabled()
                ContextMenuStrip1.Enabled = True
                WindowState = FormWindowState.Normal
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error Detected")
                WriteLog("Advanced Timer could not start the process " & OpenFileDialog1.FileName & ": " & ex.Message)
                Exit Sub
            End Try
            ' The redirected output is read to its end, so a program that writes more than the pipe
            ' holds is not left waiting for a reader. WaitForExit with no timeout then blocks the UI
            ' thread until the started process ends, and the form stays unresponsive until then.
            ' As a result HasExited is always True afterwards, and the controls are re-enabled and
            ' AdvancedTimerEvents runs.
            attachedProcess.StandardOutput.ReadToEnd()
            attachedProcess.WaitForExit()
            If attachedProcess.HasExited Then
                GetThemAllEnabled()
                ContextMenuStrip1.Enabled = True
                AdvancedTimerEvents()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Validates the file the chosen action needs. For the play option the path in TextBox2 must
    ''' exist; if it does not, the user is told, the progress bar is hidden and the result is False.
    ''' The run option is accepted without checking TextBox3.
    ''' </summary>
    Public Function AreTheFilesThere() As Boolean
        If RadioButton5.Checked Then
            If Not My.Computer.FileSystem.FileExists(TextBox2.Text.Trim) Then
                MsgBox("File " & TextBox2.Text.Trim & " does not exist!", MsgBoxStyle.Critical, "File Not Found")
                AreTheFilesThere = False
                ToolStripSeparator2.Visible = False
                ToolStripProgressBar2.Visible = False
                Exit Function
            End If
            AreTheFilesThere = True
        End If
        If RadioButton6.Checked Then
            ' The run option sets True even if the play branch above has already returned.
            AreTheFilesThere = True
        End If
    End Function

    Private Sub ShowCurrentTimeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowCurrentTimeToolStripMenuItem.Click
        ' CStr(Now) formats the date and time according to the current culture.
        MsgBox("Current time is: " & CStr(Now), MsgBoxStyle.Information, "Current Time")
    End Sub

    Private Sub MonitorTheActionFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MonitorTheActionFileToolStripMenuItem.Click
        ' Toggles the menu check and the MonitorActionFile flag together, so the two always match.
        ' Turning monitoring on also switches to the fourth tab, index 3, where the action file is
        ' chosen.
        If Not MonitorTheActionFileToolStripMenuItem.Checked Then
            MonitorActionFile = True
            MonitorTheActionFileToolStripMenuItem.Checked = True
            TabControl1.SelectTab(3)
        Else
            MonitorActionFile = False
            MonitorTheActionFileToolStripMenuItem.Checked = False
        End If
    End Sub

    Private Sub Button7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button7.Click
        OpenFileDialog1.DefaultExt = "XML"
        OpenFileDialog1.Filter = "Extended Mark-Up Language (*.xml)|*.xml"
        OpenFileDialog1.Title = "Open the DoAction File"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Only a file whose name without its extension is "doaction", in any letter case, is
            ' accepted. For example "D:\x\DoAction.XML" passes, while "doaction_old.xml" is
            ' rejected, which clears the path and disables ComboBox1.
            If LCase(Path.GetFileNameWithoutExtension(OpenFileDialog1.FileName)) = "doaction" Then
                ' Setting the path here also raises TextBox9_TextChanged, which calls
                ' WorkWithDoActionFile again because the chosen file exists.
                TextBox9.Text = OpenFileDialog1.FileName
                ComboBox1.Enabled = True
                WorkWithDoActionFile()
            Else
                MsgBox("The file you specified is not a valid DoAction file!" & vbCrLf & "You may generate a templete file from the Options menu.", MsgBoxStyle.Exclamation, "No DoAction File Found")
                TextBox9.Text = ""
                ComboBox1.Enabled = False
                WriteLog("User selected an invalid DoAction file.")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs on every edit of the path, including while typing. ComboBox1 stays disabled and Label16
    ''' shows "Unknown" until the text names an existing file.
    ''' </summary>
    Private Sub TextBox9_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox9.TextChanged
        If Not File.Exists(TextBox9.Text.Trim) Then
            ComboBox1.Enabled = False
            Label16.Text = "Unknown"
        Else
            ComboBox1.Enabled = True
            WorkWithDoActionFile()
        End If
    End Sub

    Private Sub GenerateTemplateDoActionFileToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GenerateTemplateDoActionFileToolStripMenuItem.Click
        ' The template is written to "Wellatec\Advanced Timer\doaction.xml" under the user's
        ' Documents folder. That name satisfies the "doaction" check that Button7 applies.
        GenerateDoActionXML(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Wellatec", "Advanced Timer", "doaction.xml"), "False")
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when RadioButton17 becomes checked and when it becomes unchecked.
    ''' The first block only runs on checking, which switches input to the local path. The rest runs
    ''' on both transitions.
    ''' </summary>
    Private Sub RadioButton17_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton17.CheckedChanged
        If RadioButton17.Checked Then
            TextBox9.Enabled = True
            Button7.Enabled = True
            TextBox8.Enabled = False
        End If
        ' ComboBox1 is enabled only when a local path has been entered and its box is enabled.
        ' When RadioButton18 takes over, TextBox9 is disabled, so ComboBox1 turns off here unless
        ' the online handler enables it again.
        If TextBox9.Text.Trim <> "" And TextBox9.Enabled Then
            ComboBox1.Enabled = True
        Else
            ComboBox1.Enabled = False
        End If
        ' The local file is processed whenever a path is present, even on the unchecking
        ' transition.
        If TextBox9.Text.Trim <> "" Then
            WorkWithDoActionFile()
        End If
    End Sub

    ''' <summary>
    ''' Mirror of RadioButton17_CheckedChanged for the online source. It enables the URL box,
    ''' disables the local path box and its browse button, and gates ComboBox1 on a non-empty,
    ''' enabled URL.
    ''' </summary>
    Private Sub RadioButton18_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton18.CheckedChanged
        If RadioButton18.Checked Then
            TextBox9.Enabled = False
            Button7.Enabled = False
            TextBox8.Enabled = True
        End If
        If TextBox8.Text.Trim <> "" And TextBox8.Enabled Then
            ComboBox1.Enabled = True
        Else
            ComboBox1.Enabled = False
        End If
        ' No online file is read here, so the displayed value is reset to "Unknown" rather than
        ' refreshed.
        Label15.Text = "Current value is: Unknown"
    End Sub

End Class
