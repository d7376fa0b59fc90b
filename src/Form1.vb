Option Explicit On

Imports System.IO
Imports System.Media.SoundPlayer
Imports SpeechLib
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits Form

#Region "Close Functions and Subs"

    ''' <summary>
    ''' Drives the main window of a trigger-and-action timer. Check boxes, radio buttons and menu
    ''' items enable or disable the matching input groups, and file and folder dialogs fill the path
    ''' boxes. CloseTimer writes the form's state to the per-user VB settings store under the
    ''' application title, and part of it is read back at startup. The checked monitor menu items
    ''' decide what each Timer1 tick does: the recursive GetFolderSize measures the folder,
    ''' GetProcessListToMe rebuilds the process list before the process check, and the remaining
    ''' checks are handed to the SetMeOn routines. A SecuOff flag under Info is written False while
    ''' the form runs and True by CloseTimer, so a run that never reached CloseTimer is reported as
    ''' Safe Mode on the next start.
    ''' </summary>
    Sub CloseTimer()

        'Save the settings (Small version)
        SaveSetting(My.Application.Info.Title, "Info", "SecuOff", CStr(True))
        ' The program folder path is stored in the Info section beside SecuOff, apart from the
        ' control values kept under Settings.
        SaveSetting(My.Application.Info.Title, "Info", "Path", My.Application.Info.DirectoryPath.Trim)

        ' Every value goes through CStr, so Booleans are stored as the text True or False and
        ' numbers as text; reading code must convert them back, as the load code does with CBool
        ' for SecuOff.
        SaveSetting(My.Application.Info.Title, "Settings", "DateTimeSettings", CStr(GroupBox4.Enabled))
        SaveSetting(My.Application.Info.Title, "Settings", "DatePicker", CStr(DateTimePicker1.Checked))
        ' Only the Checked state of the date picker is kept, while the full Value of the time
        ' picker is saved as text in the current culture's date format.
        SaveSetting(My.Application.Info.Title, "Settings", "TimePicker", CStr(DateTimePicker2.Value))
        SaveSetting(My.Application.Info.Title, "Settings", "DelaySettings", CStr(GroupBox5.Enabled))
        SaveSetting(My.Application.Info.Title, "Settings", "DelayHours", CStr(NumericUpDown1.Value))
        SaveSetting(My.Application.Info.Title, "Settings", "DelayMinutes", CStr(NumericUpDown2.Value))
        SaveSetting(My.Application.Info.Title, "Settings", "DelaySeconds", CStr(NumericUpDown3.Value))
        SaveSetting(My.Application.Info.Title, "Settings", "TimeOptions", CStr(GroupBox6.Enabled))
        SaveSetting(My.Application.Info.Title, "Settings", "ActionbyDateTime", CStr(RadioButton7.Checked))
        SaveSetting(My.Application.Info.Title, "Settings", "ActionbyDelay", CStr(RadioButton8.Checked))

        SaveSetting(My.Application.Info.Title, "Settings", "WindowsActions", CStr(GroupBox2.Enabled))
        SaveSetting(My.Application.Info.Title, "Settings", "TimerActions", CStr(GroupBox3.Enabled))

        SaveSetting(My.Application.Info.Title, "Settings", "WindowsStop", CStr(RadioButton1.Checked))
        SaveSetting(My.Application.Info.Title, "Settings", "RestartWindows", CStr(RadioButton2.Checked))
        SaveSetting(My.Application.Info.Title, "Settings", "WindowsUserOff", CStr(RadioButton3.Checked))

        SaveSetting(My.Application.Info.Title, "Settings", "DisplayMessage", CStr(RadioButton4.Checked))
        ' Text fields are trimmed before saving, so spaces typed at either end are not kept.
        SaveSetting(My.Application.Info.Title, "Settings", "MessageToDisplay", TextBox1.Text.Trim)
        SaveSetting(My.Application.Info.Title, "Settings", "TalkMessage", CStr(CheckBox2.Checked))
        SaveSetting(My.Application.Info.Title, "Settings", "PlaySomething", CStr(RadioButton5.Checked))
        SaveSetting(My.Application.Info.Title, "Settings", "PlayPath", TextBox2.Text.Trim)
        SaveSetting(My.Application.Info.Title, "Settings", "RunaFile", CStr(RadioButton6.Checked))
        SaveSetting(My.Application.Info.Title, "Settings", "RunWhatFilePath", TextBox3.Text.Trim)
        SaveSetting(My.Application.Info.Title, "Settings", "RunWithFileArguments", TextBox10.Text.Trim)
        SaveSetting(My.Application.Info.Title, "Settings", "IsRunWithFileArguments", CStr(CheckBox3.Checked))

        ' Records which of the two action groups is active; the load code enables GroupBox3 or
        ' GroupBox2 from this menu item's Checked state.
        SaveSetting(My.Application.Info.Title, "Settings", "ActionsvsTimer", CStr(UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem.Checked))

        ' The four monitor menu items are saved by their Checked state, which is what Timer1_Tick
        ' tests on every tick.
        SaveSetting(My.Application.Info.Title, "Settings", "TimeMonitor", CStr(MonitorTheTimeToolStripMenuItem.Checked))
        SaveSetting(My.Application.Info.Title, "Settings", "FolderSizeMonitor", CStr(MonitorTheFolderSizeToolStripMenuItem.Checked))
        SaveSetting(My.Application.Info.Title, "Settings", "ProcessMonitor", CStr(MonitorAProcessToolStripMenuItem.Checked))
        SaveSetting(My.Application.Info.Title, "Settings", "ActionFileMonitor", CStr(MonitorTheActionFileToolStripMenuItem.Checked))

        SaveSetting(My.Application.Info.Title, "Settings", "FolderInfoOn", CStr(GroupBox7.Enabled))
        SaveSetting(My.Application.Info.Title, "Settings", "FolderPath", TextBox4.Text.Trim)
        SaveSetting(My.Application.Info.Title, "Settings", "FolderTargetSize", TextBox5.Text.Trim)
        SaveSetting(My.Application.Info.Title, "Settings", "FolderSizeMetters", CStr(GroupBox8.Enabled))
        SaveSetting(My.Application.Info.Title, "Settings", "FSLessorEqual", CStr(RadioButton12.Checked))
        SaveSetting(My.Application.Info.Title, "Settings", "FSMoreorEqual", CStr(RadioButton13.Checked))
        SaveSetting(My.Application.Info.Title, "Settings", "FSEqual", CStr(RadioButton9.Checked))
        SaveSetting(My.Application.Info.Title, "Settings", "FSLess", CStr(RadioButton10.Checked))
        SaveSetting(My.Application.Info.Title, "Settings", "FSMore", CStr(RadioButton11.Checked))

        SaveSetting(My.Application.Info.Title, "Settings", "ProcessIf", CStr(GroupBox9.Enabled))
        SaveSetting(My.Application.Info.Title, "Settings", "ProcessEnds", CStr(RadioButton14.Checked))
        SaveSetting(My.Application.Info.Title, "Settings", "ProcessChgPID", CStr(RadioButton16.Checked))
        SaveSetting(My.Application.Info.Title, "Settings", "ProcessChgTitle", CStr(RadioButton15.Checked))
        ' The expected window title is saved untrimmed, unlike the other text boxes, so spaces at
        ' its ends are kept.
        SaveSetting(My.Application.Info.Title, "Settings", "ProcessTitleTo", TextBox6.Text)
        SaveSetting(My.Application.Info.Title, "Settings", "ProcessStarts", CStr(CheckBox1.Checked))
        ' The Enabled states of the start path box and its browse button are saved separately,
        ' although CheckBox1_CheckedChanged normally sets them from CheckBox1.
        SaveSetting(My.Application.Info.Title, "Settings", "ProcesstoStartOn", CStr(TextBox7.Enabled))
        SaveSetting(My.Application.Info.Title, "Settings", "ProcesstoStartPath", TextBox7.Text.Trim)
        SaveSetting(My.Application.Info.Title, "Settings", "PickProcessPath", CStr(Button6.Enabled))

        SaveSetting(My.Application.Info.Title, "Settings", "DoActionFilePath", TextBox9.Text.Trim)
        ' ComboBox1 is saved by index, so the stored value is -1 when nothing is selected.
        SaveSetting(My.Application.Info.Title, "Settings", "WatchActNowValue", CStr(ComboBox1.SelectedIndex))
        SaveSetting(My.Application.Info.Title, "Settings", "DoActionFileURL", TextBox8.Text.Trim)
        SaveSetting(My.Application.Info.Title, "Settings", "DoActionFileURLState", CStr(TextBox8.Enabled))
        ' These two radio buttons decide at load whether the action file is read, and whether
        ' TextBox9 or TextBox8 controls whether ComboBox1 is enabled.
        SaveSetting(My.Application.Info.Title, "Settings", "WatchLocalActionFile", CStr(RadioButton17.Checked))
        SaveSetting(My.Application.Info.Title, "Settings", "WatchOnLineActionFile", CStr(RadioButton18.Checked))

    End Sub


#End Region

#Region "Events, Functions and Subs"

    ''' <summary>
    ''' The message text and the speak option only apply to the display-message action, so their
    ''' Enabled state follows RadioButton4.
    ''' </summary>
    Private Sub RadioButton4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged

        If RadioButton4.Checked = True Then
            TextBox1.Enabled = True
            CheckBox2.Enabled = True
        Else
            TextBox1.Enabled = False
            CheckBox2.Enabled = False
        End If

    End Sub


    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        ' OpenFileDialog1 is shared by three browse buttons, so each one sets its own extension,
        ' filter and title before showing it.
        OpenFileDialog1.DefaultExt = "WAV"
        OpenFileDialog1.Filter = "Wave Audio Files (*.wav)|*.wav"
        OpenFileDialog1.Title = "Open a Sound to Be Played"

        ' Only a confirmed choice replaces the path; cancelling leaves TextBox2 as it was.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox2.Text = OpenFileDialog1.FileName
        End If

    End Sub


    Private Sub RadioButton5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged

        If RadioButton5.Checked Then
            Button3.Enabled = True
            TextBox2.Enabled = True
        Else
            Button3.Enabled = False
            TextBox2.Enabled = False
        End If

    End Sub


    ''' <summary>
    ''' GroupBox11 is shown or hidden, not disabled, together with the run-a-file path controls.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged

        If RadioButton6.Checked Then
            Button4.Enabled = True
            TextBox3.Enabled = True
            GroupBox11.Visible = True
        Else
            Button4.Enabled = False
            TextBox3.Enabled = False
            GroupBox11.Visible = False
        End If

    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        ' Clearing DefaultExt removes the WAV default left by the sound browse button.
        OpenFileDialog1.DefaultExt = ""
        OpenFileDialog1.Filter = "All Files (*.*)|*.*"
        OpenFileDialog1.Title = "Open a File to Be Runned"

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox3.Text = OpenFileDialog1.FileName
        End If
        ' GroupBox11 is made visible even when the dialog is cancelled.
        GroupBox11.Visible = True

    End Sub


    ''' <summary>
    ''' Brings the window to its starting state. It sets the action groups, loads saved settings,
    ''' fills the process list and applies Form2 preferences. It then logs the start, checks the
    ''' clean-exit flag, and optionally syncs the clock and reads the action file.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'On Form Load
        Dim userNameParts() As String = Split(My.User.Name, "\")

        If UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem.Checked Then
            GroupBox3.Enabled = True
            GroupBox2.Enabled = False
        Else
            GroupBox3.Enabled = False
            GroupBox2.Enabled = True
        End If
        If RadioButton8.Checked Then
            GroupBox5.Enabled = True
        Else
            GroupBox5.Enabled = False
        End If

        ' Settings are loaded before Form2's check boxes are read below, because the tooltip, log
        ' menu, folder size and clock sync steps all depend on them.
        LoadForm2Settings()
        GetMySettings()
        GetProcessListToMe()

        RestoreToolStripMenuItem.Enabled = False
        ' Form5 stores False here once the copy is registered.
        RegisterYourCopyToolStripMenuItem.Visible = GetSetting(My.Application.Info.Title, "Settings", "ShowRegMenu", "True") <> "False"
        ' Form2.CheckBox9 switches tooltips off on both forms at once.
        If Form2.CheckBox9.Checked Then
            ToolTip1.Active = False
            Form2.ToolTip1.Active = False
        Else
            ToolTip1.Active = True
            Form2.ToolTip1.Active = True
        End If

        ' The View Log menu entry is enabled only when Form2.CheckBox3 is checked.
        If Form2.CheckBox3.Checked Then
            ViewLogFileToolStripMenuItem.Enabled = True
        Else
            ViewLogFileToolStripMenuItem.Enabled = False
        End If

        WriteLog("Advanced Timer v" & My.Application.Info.Version.ToString & " initiated on user " & userNameParts(1))

        ' Reading SecuOff with a default of True means a first run, with nothing stored, counts as
        ' a clean exit. False is left behind only when a previous start wrote it and CloseTimer,
        ' which writes True, was never reached, so False here triggers the Safe Mode notice.
        If Not CBool(GetSetting(My.Application.Info.Title, "Info", "SecuOff", CStr(True))) Then
            MsgBox("The previous Advanced Timer instance was illegally stoped!" & vbNewLine & _
                   "If there was a problem with the program," & vbNewLine & _
                   "please send us a message from our site!" & vbNewLine & _
                   "The previous settings were not saved." & vbNewLine & _
                   "Advanced Timer will set the timer to the last saved settings.", MsgBoxStyle.Critical, _
                   "Advanced Timer Safe Mode")
            ' As on a normal start, the flag is set to False for this session, so the notice is
            ' shown once for that missed exit and again only if this session misses CloseTimer too.
            SaveSetting(My.Application.Info.Title, "Info", "SecuOff", CStr(False))
            WriteLog("Advanced Timer started in Safe Mode")
            Text = "Advanced Timer v" & My.Application.Info.Version.ToString & " [Safe Mode]"
        Else
            ' Marks the session as running; CloseTimer flips the flag back to True.
            SaveSetting(My.Application.Info.Title, "Info", "SecuOff", CStr(False))
            Text = "Advanced Timer v" & My.Application.Info.Version.ToString
        End If

        ' The folder size is computed at startup only when Form2.CheckBox6 is checked and a folder
        ' path is set, since GetFolderSize walks the whole folder tree.
        If Form2.CheckBox6.Checked = True Then
            If TextBox4.Text.Trim <> "" Then
                Label7.Text = "Folder Size: " & CStr(GetFolderSize(TextBox4.Text, True)) & " Bytes"
            End If
        End If
        If Form2.CheckBox5.Checked Then
            WriteLog("Timer auto-initiating Windows clock sync.")
            ' The clock is reset from GetTime only when WindowsClockIncorrect reports a
            ' difference; either outcome is logged.
            If WindowsClockIncorrect() = True Then
                SetWindowsClock(GetTime)
                WriteLog("Done synchronization with Atonic Clock.")
            Else
                WriteLog("The Windows clock is running corectly.")
            End If
        End If
        ElapsedSeconds = 0
        ' For an online action file the state label is set to Unknown without reading the file;
        ' otherwise WorkWithDoActionFile processes the local file at once.
        If RadioButton18.Checked = True Then
            Label16.Text = "Unknown"
        Else
            Call WorkWithDoActionFile()
        End If
        ' ComboBox1 is usable only when the selected source is filled in: the local path in
        ' TextBox9 or the URL in TextBox8.
        If RadioButton17.Checked = True Then
            If TextBox9.Text.Trim = "" Then
                ComboBox1.Enabled = False
            Else
                ComboBox1.Enabled = True
            End If
        End If
        If RadioButton18.Checked = True Then
            If TextBox8.Text.Trim = "" Then
                ComboBox1.Enabled = False
            Else
                ComboBox1.Enabled = True
            End If
        End If
    End Sub


    Private Sub UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem.Click

        ' Exactly one of GroupBox3 and GroupBox2 is enabled after each click, and the menu item's
        ' check mark matches GroupBox3.
        If UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem.Checked = False Then
            UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem.Checked = True
            GroupBox3.Enabled = True
            GroupBox2.Enabled = False
        Else
            UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem.Checked = False
            GroupBox3.Enabled = False
            GroupBox2.Enabled = True
        End If

    End Sub

    Private Sub MonitorTheTimeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MonitorTheTimeToolStripMenuItem.Click

        ' Each monitor menu item toggles both its check mark and a matching flag. Turning it on
        ' also brings its tab forward (0 for time, 1 for folder, 2 for process); turning it off
        ' leaves the current tab showing.
        If MonitorTheTimeToolStripMenuItem.Checked = False Then
            MonitorTimer = True
            MonitorTheTimeToolStripMenuItem.Checked = True
            TabControl1.SelectTab(0)
        Else
            MonitorTimer = False
            MonitorTheTimeToolStripMenuItem.Checked = False
        End If

    End Sub


    Private Sub MonitorTheFolderSizeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MonitorTheFolderSizeToolStripMenuItem.Click

        ' When a folder path is set, its drive is checked before monitoring is toggled.
        If TextBox4.Text.Trim <> "" Then
            Try
                Dim showNtfsWarning As Boolean
                ' The first two characters are taken as the drive name, so C:\Data gives C: for
                ' DriveInfo.
                Dim driveName As String = Mid(TextBox4.Text.Trim, 1, 2)
                Dim InfoDrive As New DriveInfo(driveName)
                If InfoDrive.DriveFormat = "NTFS" Then
                    showNtfsWarning = True
                    ' The stored option is text and is converted to Boolean on assignment; the
                    ' default of True applies when it was never saved.
                    showNtfsWarning = GetSetting(My.Application.Info.Title, "Options", "ShowNTFSWarning", CStr(showNtfsWarning))
                    If showNtfsWarning Then
                        MsgBox("Advanced Timer detected a NTFS drive that you want to monitor!" & vbNewLine & vbNewLine & _
                               "By using this function (Monitor Folder) you understand and agree that this program" & vbNewLine & _
                               "can only monitor folder sizes on non-NTFS partitions and hard-drives. If your" & vbNewLine & _
                               "hard-drive or the partition containing the folder you want to monitor has been" & vbNewLine & _
                               "formatted as an NTFS partition this program CAN NOT monitor the folder size." & vbNewLine & _
                               "Thus we recommend users to use this function only if they know what they are doing," & vbNewLine & _
                               "if they understand what a NTFS partition is or only if they monitor other activities" & vbNewLine & _
                               "along with this one." & vbNewLine & vbNewLine & "This message won't be shown again!", MsgBoxStyle.Critical, _
                               "NTFS Partition Warning")
                        ' Saving False makes the warning a one-time notice for every later folder.
                        SaveSetting(My.Application.Info.Title, "Options", "ShowNTFSWarning", "False")
                        WriteLog("User is monitoring a folder on a NTFS partition.")
                        WriteLog("Advanced Timer's NTFS Partition Warning has been disabled.")
                    End If
                End If
            Catch ex As Exception
                ' Any failure while reading the drive clears the path and leaves monitoring
                ' unchanged, because the Exit Sub skips the toggle below.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "Error Detected")
                TextBox4.Text = ""
                Exit Sub
            End Try
        End If

        ' If no path was set, the drive check is skipped and the toggle happens directly.
        If MonitorTheFolderSizeToolStripMenuItem.Checked = False Then
            MonitorFolderSize = True
            MonitorTheFolderSizeToolStripMenuItem.Checked = True
            TabControl1.SelectTab(1)
        Else
            MonitorFolderSize = False
            MonitorTheFolderSizeToolStripMenuItem.Checked = False
        End If

    End Sub


    Private Sub MonitorAProcessToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MonitorAProcessToolStripMenuItem.Click

        If MonitorAProcessToolStripMenuItem.Checked = False Then
            MonitorProcesses = True
            MonitorAProcessToolStripMenuItem.Checked = True
            TabControl1.SelectTab(2)
        Else
            MonitorProcesses = False
            MonitorAProcessToolStripMenuItem.Checked = False
        End If

    End Sub


    Private Sub RadioButton7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged

        If RadioButton7.Checked = True Then
            GroupBox4.Enabled = True
        Else
            GroupBox4.Enabled = False
        End If

    End Sub


    Private Sub RadioButton8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged

        If RadioButton8.Checked = True Then
            GroupBox5.Enabled = True
        Else
            GroupBox5.Enabled = False
        End If

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        ' Only a confirmed choice replaces the path; cancelling leaves TextBox4 as it was.
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox4.Text = FolderBrowserDialog1.SelectedPath
        End If
        If TextBox4.Text.Trim <> "" Then
            Label7.Text = "Folder Size: " & CStr(GetFolderSize(TextBox4.Text, True)) & " Bytes"
        End If

    End Sub


    ''' <summary>
    ''' Adds the lengths of all files in DirPath and, when IncludeSubFolders is True, of every
    ''' folder below it by calling itself. The total builds up in the function's own return
    ''' variable, which starts at 0. For a folder with files of 100 and 200 bytes and one subfolder
    ''' holding a 50-byte file, the result is 350.
    ''' </summary>
    Function GetFolderSize(ByVal DirPath As String, Optional ByVal IncludeSubFolders As Boolean = True) As Long

        ' With On Error Resume Next a failing statement, such as listing a folder that cannot be
        ' read, is skipped and the sum so far is kept, so no exception reaches the caller.
        On Error Resume Next
        Dim oneFile As FileInfo
        Dim oneFolder As DirectoryInfo
        Dim oneDir As New DirectoryInfo(DirPath)    'Get the path
        For Each oneFile In oneDir.GetFiles     'Foreach file in the path
            GetFolderSize += oneFile.Length                      'Add the file summary
        Next
        If IncludeSubFolders Then            'If required, get the folder's subfolders summary also
            For Each oneFolder In oneDir.GetDirectories            'Foreach folder
                ' True is passed explicitly so that every nested level also includes its own
                ' subfolders.
                GetFolderSize += GetFolderSize(oneFolder.FullName, True)   'Add the size of the subfolder (Call this function - recursive)
            Next
        End If

    End Function


    ''' <summary>
    ''' Waiting for a title change excludes the process-start option, so CheckBox1 is cleared and
    ''' its path controls are disabled.
    ''' </summary>
    Private Sub RadioButton15_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton15.CheckedChanged
        If RadioButton15.Checked = True Then
            TextBox6.Enabled = True
            ' Unchecking CheckBox1 raises CheckBox1_CheckedChanged, which re-enables GroupBox9.
            ' The two lines after it still disable the path controls when CheckBox1 was already
            ' unchecked and no event fires.
            CheckBox1.Checked = False
            TextBox7.Enabled = False
            Button6.Enabled = False
        Else
            TextBox6.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Starting a process replaces the process conditions, so GroupBox9 is disabled while the start
    ''' path and its browse button are enabled; clearing the box reverses all three.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            GroupBox9.Enabled = False
            TextBox7.Enabled = True
            Button6.Enabled = True
        Else
            GroupBox9.Enabled = True
            TextBox7.Enabled = False
            Button6.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Like the title option, the PID-change and process-end options clear CheckBox1 and disable
    ''' its path controls.
    ''' </summary>
    Private Sub RadioButton16_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton16.CheckedChanged
        If RadioButton16.Checked = True Then
            CheckBox1.Checked = False
            TextBox7.Enabled = False
            Button6.Enabled = False
        End If
    End Sub

    Private Sub RadioButton14_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton14.CheckedChanged
        If RadioButton14.Checked = True Then
            CheckBox1.Checked = False
            TextBox7.Enabled = False
            Button6.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Each tick runs every check whose menu item is checked, in a fixed order: time, folder size,
    ''' process, action file. Several checks can be active together.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        'On Timer Tick
        If MonitorTheTimeToolStripMenuItem.Checked Then
            SetMeOnTime()
        End If
        If MonitorTheFolderSizeToolStripMenuItem.Checked Then
            ' The size label is refreshed each tick only when Form2.CheckBox7 allows it, since
            ' GetFolderSize walks the whole folder tree.
            If Form2.CheckBox7.Checked Then
                Label7.Text = "Folder Size: " & CStr(GetFolderSize(TextBox4.Text, True)) & " Bytes"
            End If
            SetMeOnFolderSize()
        End If
        If MonitorAProcessToolStripMenuItem.Checked Then
            ' The process list is rebuilt before SetMeOnProcess runs, so that check sees the
            ' processes alive at this tick.
            GetProcessListToMe()
            SetMeOnProcess()
        End If
        If MonitorTheActionFileToolStripMenuItem.Checked Then
            SetMeOnDoActionFile()
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds ListBox1 with one line per running process: id, name and main window title,
    ''' separated by a tilde padded with five spaces, for example "1234     ~     notepad     ~
    ''' Untitled - Notepad". On Error Resume Next skips a line that cannot be built without stopping
    ''' the rest.
    ''' </summary>
    Private Sub GetProcessListToMe()
        On Error Resume Next
        Dim oneProcess As Process
        ListBox1.Items.Clear()
        For Each oneProcess In Process.GetProcesses
            ListBox1.Items.Add(CStr(oneProcess.Id) & Space(5) & "~" & Space(5) & _
            oneProcess.ProcessName & Space(5) & "~" & Space(5) & oneProcess.MainWindowTitle)
        Next


    End Sub

    ''' <summary>
    ''' Splits the selected line on the tilde back into id, name and title (elements 0, 1 and 2) and
    ''' trims the padding. The title also goes into TextBox6, the box saved as ProcessTitleTo.
    ''' </summary>
    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        Dim processFields() As String
        processFields = Split(ListBox1.Text, "~")
        TextBox6.Text = processFields(2).Trim
        ' The refresh control on the status strip is enabled only when the list itself is enabled.
        If ListBox1.Enabled Then
            RefreshProcessListToolStripButton.Enabled = True
        End If
        Label9.Text = processFields(0).Trim
        Label10.Text = processFields(1).Trim
        Label11.Text = processFields(2).Trim
    End Sub

    ''' <summary>
    ''' Clicking RefreshProcessListToolStripButton rebuilds the process list.
    ''' </summary>
    Private Sub RefreshProcessListToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshProcessListToolStripButton.Click
        GetProcessListToMe()
    End Sub

    Private Sub TabPage3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage3.Enter
        ' Unless GetThemAllUnabledTrue is set, the refresh control is enabled only while the
        ' process tab is active.
        If Not GetThemAllUnabledTrue Then
            RefreshProcessListToolStripButton.Enabled = True
        End If
    End Sub

    Private Sub TabPage3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage3.Leave
        If Not GetThemAllUnabledTrue Then
            RefreshProcessListToolStripButton.Enabled = False

        End If
    End Sub

    Private Sub AboutTheTimerToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AboutTheTimerToolStripMenuItem.Click
        ' Shows the default instance of Form3 without blocking this window.
        Form3.Show()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        OpenFileDialog1.DefaultExt = ""
        ' The filter lists executables first, so that is the filter selected by default, and all
        ' files second.
        OpenFileDialog1.Filter = "Executable Files (*.exe)|*.exe|All Files (*.*)|*.*"
        OpenFileDialog1.Title = "Which File to Use as Process?"

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            TextBox7.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub VisitGarvoNexWebSiteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VisitGarvoNexWebSiteToolStripMenuItem.Click
        ' Opens the product web page with the system's default handler for web addresses.
        Process.Start("https://www.vendor-site.example/products/advanced-timer")
    End Sub

#End Region

End Class
