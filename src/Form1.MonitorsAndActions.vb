Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Target date for the set-time mode, taken from DateTimePicker1 or from today's date on each
    ''' call of SetMeOnTime.
    ''' </summary>
    Private TargetDate As Date
    ''' <summary>
    ''' Target time for the set-time mode, always read from DateTimePicker2.
    ''' </summary>
    Private TargetTime As Date
    ''' <summary>
    ''' Time of the previous set-time call of SetMeOnTime, or of Set Timer before the first one.
    ''' </summary>
    Private LastTimeCheck As Date
    ''' <summary>
    ''' Countdown length in seconds, recomputed from the three NumericUpDown values on every
    ''' countdown call.
    ''' </summary>
    Private CountdownSeconds As Long

    ''' <summary>
    ''' Set True by GetThemAllUnabled and False by GetThemAllEnabled, so other code can tell whether
    ''' the input controls are locked while a timer runs.
    ''' </summary>
    Public GetThemAllUnabledTrue As Boolean
    ''' <summary>
    ''' Number of countdown calls counted so far; Button2 and the missing-file path in
    ''' SetMeOnProcess reset it to 0 so the next countdown starts fresh.
    ''' </summary>
    Private ElapsedSeconds As Long
    ''' <summary>
    ''' Set by the Monitor menu handlers together with the check mark of their menu item.
    ''' </summary>
    Private MonitorTimer, MonitorFolderSize, MonitorProcesses, MonitorActionFile As Boolean
    ''' <summary>
    ''' SAPI voice used by AdvancedTimerEvents to read the message aloud when CheckBox2 is checked.
    ''' </summary>
    Public voice As New SpeechLib.SpVoice

    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Button1 As Button
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents OptionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RestoreToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents DateTimePicker2 As DateTimePicker
    Friend WithEvents RadioButton3 As RadioButton
    Friend WithEvents RadioButton2 As RadioButton
    Friend WithEvents RadioButton1 As RadioButton
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents RadioButton4 As RadioButton
    Friend WithEvents TextBox2 As TextBox
    Friend WithEvents RadioButton5 As RadioButton
    Friend WithEvents TextBox3 As TextBox
    Friend WithEvents RadioButton6 As RadioButton
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents ToolStripButton1 As ToolStripSplitButton
    Friend WithEvents UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripDropDownButton1 As ToolStripDropDownButton
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents RadioButton8 As RadioButton
    Friend WithEvents RadioButton7 As RadioButton
    Friend WithEvents NumericUpDown3 As NumericUpDown
    Friend WithEvents NumericUpDown2 As NumericUpDown
    Friend WithEvents NumericUpDown1 As NumericUpDown
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents TextBox4 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TextBox5 As TextBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents RadioButton13 As RadioButton
    Friend WithEvents RadioButton12 As RadioButton
    Friend WithEvents RadioButton11 As RadioButton
    Friend WithEvents RadioButton10 As RadioButton
    Friend WithEvents RadioButton9 As RadioButton
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents RadioButton16 As RadioButton
    Friend WithEvents RadioButton15 As RadioButton
    Friend WithEvents RadioButton14 As RadioButton
    Friend WithEvents TextBox6 As TextBox
    Friend WithEvents Button6 As Button
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents TextBox7 As TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ListBox1 As ListBox
    Friend WithEvents RefreshProcessListToolStripButton As ToolStripButton
    Friend WithEvents HelpToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ViewLogFileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents ToolStripProgressBar2 As ToolStripProgressBar
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label

    ''' <summary>
    ''' Checks the set-time mode (RadioButton7) and the countdown mode (RadioButton8) independently
    ''' on each call; each fires AdvancedTimerEvents when its own condition holds.
    ''' </summary>
    Private Sub SetMeOnTime()
        If RadioButton7.Checked = True Then
            ' The progress bar only tracks the countdown, so it is hidden in set-time mode.
            ToolStripSeparator2.Visible = False
            ToolStripProgressBar2.Visible = False
            If DateTimePicker1.Checked = True Then
                ' The picker text is converted to Date implicitly, using the current culture's
                ' format.
                TargetDate = DateTimePicker1.Text
                TargetTime = DateTimePicker2.Text
            Else
                ' Date.Now is turned into text and split on spaces, and token 0 is kept as the
                ' date part, so with the date box unchecked the target always falls on the current
                ' day.
                Dim dateandtime As String = Date.Now
                Dim tokens() As String = dateandtime.Split(New Char() {" "c})
                TargetDate = tokens(0)
                TargetTime = DateTimePicker2.Text
            End If

            ' Both values are joined into the target, and the action runs on the first call made at
            ' or after it since the previous call (or Set Timer), so a late or skipped tick still
            ' reaches it, while a target that had already passed is not acted on.
            Dim target As Date = CDate(TargetDate & " " & TargetTime)
            Dim checkedAt As Date = Date.Now
            If LastTimeCheck < target AndAlso target <= checkedAt Then
                AdvancedTimerEvents()
            End If
            LastTimeCheck = checkedAt

        End If

        ' Countdown mode counts calls rather than reading the clock, so elapsed seconds equal the
        ' number of calls made while it is active.
        If RadioButton8.Checked = True Then
            NumericUpDown1.Refresh()
            NumericUpDown2.Refresh()
            NumericUpDown3.Refresh()
            ' Hours, minutes and seconds are folded into seconds; e.g. 1 h, 2 min, 3 s gives 3 +
            ' 2*60 + 1*3600 = 3723.
            CountdownSeconds = (Convert.ToInt64(NumericUpDown3.Value) + (Convert.ToInt64(NumericUpDown2.Value) * 60) +
                                  (Convert.ToInt64(NumericUpDown1.Value) * 3600))
            ' Maximum is set from the recomputed total on every call, and the bar then advances
            ' one step per call.
            ToolStripProgressBar2.Maximum = CountdownSeconds
            ElapsedSeconds = ElapsedSeconds + 1
            ' The guard keeps Value from passing Maximum, which the progress bar would reject with
            ' an exception.
            If ToolStripProgressBar2.Value < ToolStripProgressBar2.Maximum Then
                ToolStripProgressBar2.Value = ToolStripProgressBar2.Value + 1
            End If
            ' The timer is stopped before the action so the countdown fires only once; e.g. with a
            ' total of 3723 the action runs on the 3723rd call.
            If CountdownSeconds <= ElapsedSeconds Then
                Timer1.Enabled = False
                AdvancedTimerEvents()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Runs the chosen action: when the menu option is checked, a timer action (message, sound or
    ''' launch) picked by RadioButton4, 5 or 6; otherwise a Windows action picked by RadioButton1, 2
    ''' or 3. Every path with a checked option stops Timer1 and calls CallThemAllBecauseItsDone.
    ''' </summary>
    Private Sub AdvancedTimerEvents()
        If UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem.Checked = True Then
            If RadioButton4.Checked = True Then
                ' An empty or whitespace-only message stops the timer with an error instead of
                ' showing a blank box.
                If TextBox1.Text.Trim <> "" Then
                    Timer1.Enabled = False
                    If CheckBox2.Checked = True Then
                        ' Speech comes before the message box, and the text spoken is the same
                        ' trimmed message.
                        voice.Speak(TextBox1.Text.Trim)
                        WriteLog("Speaking is ENABLED")
                    End If
                    ' MsgBox is modal, so the log entry and CallThemAllBecauseItsDone run only
                    ' after the user closes it.
                    MsgBox(TextBox1.Text.Trim, MsgBoxStyle.Exclamation, "Advanced Timer Alert!")
                    WriteLog("Action performed: Display a Message = " & TextBox1.Text.Trim)
                    CallThemAllBecauseItsDone()
                Else
                    Timer1.Enabled = False
                    MsgBox("No message to show!", MsgBoxStyle.Critical, "Timer Stops Here!")
                    WriteLog("Error Showing Message: No message to show!")
                    CallThemAllBecauseItsDone()
                    Exit Sub
                End If
            End If

            If RadioButton5.Checked = True Then
                If TextBox2.Text.Trim <> "" Then
                    Timer1.Enabled = False
                    ' WaitToComplete blocks this thread until the sound ends, so logging and the
                    ' cleanup call follow playback and the form does not respond meanwhile.
                    My.Computer.Audio.Play(TextBox2.Text.Trim, AudioPlayMode.WaitToComplete)
                    WriteLog("Action Performed: Playing a WAVE File = " & TextBox2.Text.Trim)
                    CallThemAllBecauseItsDone()
                Else
                    Timer1.Enabled = False
                    MsgBox("No file to play!", MsgBoxStyle.Critical, "Timer Stops Here!")
                    WriteLog("Error Playing File: No file to play!")
                    CallThemAllBecauseItsDone()
                    Exit Sub
                End If
            End If

            If RadioButton6.Checked = True Then
                If TextBox3.Text.Trim <> "" Then
                    Timer1.Enabled = False
                    ' With CheckBox3 checked, the text in TextBox10 is passed as command-line
                    ' arguments; otherwise the file is started with no arguments.
                    If CheckBox3.Checked = True Then
                        System.Diagnostics.Process.Start(TextBox3.Text.Trim, TextBox10.Text.Trim)?.Dispose()

                    ElseIf CheckBox3.Checked = False Then
                        System.Diagnostics.Process.Start(TextBox3.Text.Trim)?.Dispose()
                    End If
                    WriteLog("Action Performed: Launching a file = " & TextBox3.Text.Trim)
                    CallThemAllBecauseItsDone()
                Else
                    Timer1.Enabled = False
                    MsgBox("No process to run!", MsgBoxStyle.Critical, "Timer Stops Here!")
                    Timer1.Enabled = False
                    WriteLog("Error Launching a file: No process to run!")
                    CallThemAllBecauseItsDone()
                    Exit Sub
                End If
            End If

        Else
            ' For the Windows actions, the log entry and CallThemAllBecauseItsDone come before the
            ' shutdown, restart or log-off call, so they complete while the session is still
            ' running.
            If RadioButton1.Checked = True Then
                Timer1.Enabled = False
                WriteLog("Action Performed: Windows Shut-Down")
                CallThemAllBecauseItsDone()
                BangBangYouShutMeDown()
            End If

            If RadioButton2.Checked = True Then
                Timer1.Enabled = False
                WriteLog("Action Performed: Windows Reset")
                CallThemAllBecauseItsDone()
                MeGoesToRestartWithoutThePro()
            End If
            If RadioButton3.Checked = True Then
                Timer1.Enabled = False
                WriteLog("Action Performed: User Log-Off")
                CallThemAllBecauseItsDone()
                LogMeOffNow()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Compares GetFolderSize(TextBox4.Text, True) with the number in TextBox5, using the operator
    ''' picked by RadioButton9 to 13: equal, less, greater, less-or-equal or greater-or-equal. The
    ''' action fires on every call while the condition holds, until the action itself stops Timer1.
    ''' </summary>
    Private Sub SetMeOnFolderSize()
        If RadioButton9.Checked = True Then
            ' CDbl throws on text that is not a number, so TextBox5 must hold a valid numeric
            ' value before this runs.
            If GetFolderSize(TextBox4.Text, True) = CDbl(TextBox5.Text.Trim) Then
                AdvancedTimerEvents()
            End If
        End If
        If RadioButton10.Checked = True Then
            If GetFolderSize(TextBox4.Text, True) < CDbl(TextBox5.Text.Trim) Then
                AdvancedTimerEvents()
            End If
        End If
        If RadioButton11.Checked = True Then
            If GetFolderSize(TextBox4.Text, True) > CDbl(TextBox5.Text.Trim) Then
                AdvancedTimerEvents()
            End If
        End If
        If RadioButton12.Checked = True Then
            If GetFolderSize(TextBox4.Text, True) <= CDbl(TextBox5.Text.Trim) Then
                AdvancedTimerEvents()
            End If
        End If
        If RadioButton13.Checked = True Then
            If GetFolderSize(TextBox4.Text, True) >= CDbl(TextBox5.Text.Trim) Then
                AdvancedTimerEvents()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each ListBox1 item is read as fields separated by "~" and compared with Label9, Label10 and
    ''' Label11; ProcNot ends False when the chosen condition is met, which triggers the action.
    ''' Every item needs at least three fields, or the indexing fails.
    ''' </summary>
    Private Sub SetMeOnProcess()
        Dim ProcNot As Boolean
        If CheckBox1.Checked = False Then
            ' RadioButton14: ProcNot becomes True if any item matches all three labels, so the
            ' action runs only when no item matches.
            If RadioButton14.Checked = True Then
                ProcNot = False
                For cntr = 0 To ListBox1.Items.Count - 1
                    Dim ListCurrenItem As String = ListBox1.Items(cntr).ToString
                    Dim tokensCurentItem() As String = ListCurrenItem.Split(New Char() {"~"c})
                    If Label9.Text = tokensCurentItem(0).Trim And Label10.Text = tokensCurentItem(1).Trim And
                        Label11.Text = tokensCurentItem(2).Trim Then
                        ProcNot = True
                    End If
                Next
            End If

            ' RadioButton16: fires when an item matches Label10 and Label11 but has a different
            ' first field, e.g. labels A, B, C and item "D ~ B ~ C". Label9 then takes the value
            ' D, so the same change does not fire again on the next call.
            If RadioButton16.Checked = True Then
                ProcNot = True
                For cntr = 0 To ListBox1.Items.Count - 1
                    Dim ListCurrenItem As String = ListBox1.Items(cntr).ToString
                    Dim tokensCurentItem() As String = ListCurrenItem.Split(New Char() {"~"c})
                    If Label9.Text <> tokensCurentItem(0).Trim And Label10.Text = tokensCurentItem(1).Trim And _
                        Label11.Text = tokensCurentItem(2).Trim Then
                        ProcNot = False
                        Label9.Text = tokensCurentItem(0).Trim
                    End If
                Next
            End If

            ' RadioButton15: fires when an item matches Label9 and Label10 and its third field
            ' equals TextBox6.
            If RadioButton15.Checked = True Then
                ProcNot = True
                For cntr = 0 To ListBox1.Items.Count - 1
                    Dim ListCurrenItem As String = ListBox1.Items(cntr).ToString
                    Dim tokensCurentItem() As String = ListCurrenItem.Split(New Char() {"~"c})
                    If Label9.Text = tokensCurentItem(0).Trim And Label10.Text = tokensCurentItem(1).Trim And
                       tokensCurentItem(2).Trim = TextBox6.Text.Trim Then
                        ProcNot = False
                    End If
                Next
            End If

            If ProcNot = False Then
                AdvancedTimerEvents()
            End If
        Else
            ' File mode: when the watched file exists, its name without extension is matched
            ' against the second or third field of each item.
            Dim FILE_NAME As String = TextBox7.Text.Trim
            If My.Computer.FileSystem.FileExists(FILE_NAME) Then
                For cntr = 0 To ListBox1.Items.Count - 1
                    Dim ListCurrenItem As String = ListBox1.Items(cntr).ToString
                    Dim tokensCurentItem() As String = ListCurrenItem.Split(New Char() {"~"c})
                    ' E.g. a path ending in "report.txt" gives "report", which matches an item
                    ' whose second or third field is "report".
                    Dim fileNo As String = Path.GetFileNameWithoutExtension(TextBox7.Text.Trim)
                    If fileNo = tokensCurentItem(1).Trim Or fileNo = tokensCurentItem(2).Trim Then
                        ' The loop ends at the first match, so several matching items run the
                        ' action once.
                        AdvancedTimerEvents()
                        Exit For
                    End If
                Next

            Else
                ' A missing file stops the timer and performs the same reset as Button2, logging
                ' both the error and the reset.
                MsgBox("The file you are watching is missing!", MsgBoxStyle.Critical, "File Error")
                WriteLog("User watching a missing file at: " & TextBox7.Text.Trim)
                Timer1.Enabled = False
                GetThemAllEnabled()
                ElapsedSeconds = 0
                ToolStripProgressBar2.Value = 0
                WriteLog("Timer forced a reset by software")
            End If
        End If
    End Sub

    Private Sub StartWindowsCalculatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StartWindowsCalculatorToolStripMenuItem.Click
        ' Starts calc by name, leaving it to Process.Start to locate the program.
        Process.Start("calc")
    End Sub

    Private Sub Label7_Click(sender As Object, e As EventArgs) Handles Label7.Click
        ' The third space-separated word of Label7's text is copied into TextBox5 as a whole
        ' number; e.g. a text whose third word is "2048" sets TextBox5 to 2048. A text with fewer
        ' than three words, or a non-numeric third word, throws.
        Dim tokens() As String = Label7.Text.Split(New Char() {" "c})
        TextBox5.Text = CLng(tokens(2))
    End Sub

    ''' <summary>
    ''' Locks every settings control while a timer runs and hides ListBox1 and GroupBox11, so the
    ''' settings cannot change under a running timer.
    ''' </summary>
    Private Sub GetThemAllUnabled()
        GroupBox4.Enabled = False
        GroupBox5.Enabled = False
        GroupBox6.Enabled = False
        GroupBox1.Enabled = False
        Button1.Enabled = False
        ToolStripButton1.Enabled = False
        GroupBox7.Enabled = False
        GroupBox8.Enabled = False
        ListBox1.Enabled = False
        GroupBox9.Enabled = False
        CheckBox1.Enabled = False
        TextBox7.Enabled = False
        Button6.Enabled = False
        ToolStripDropDownButton1.Enabled = False
        RefreshProcessListToolStripButton.Enabled = False
        OptionsToolStripMenuItem.Enabled = False
        ListBox1.Visible = False
        GetThemAllUnabledTrue = True
        HelpToolStripMenuItem.Enabled = False
        ViewLogFileToolStripMenuItem.Enabled = False
        TabControl1.Enabled = False
        GroupBox11.Visible = False
    End Sub

    ''' <summary>
    ''' Reverses GetThemAllUnabled, but re-enables only the group that belongs to the selected mode:
    ''' GroupBox4 for set time or GroupBox5 otherwise, and TextBox7 with Button6 in file mode or
    ''' GroupBox9 in process mode.
    ''' </summary>
    Private Sub GetThemAllEnabled()
        If RadioButton7.Checked = True Then
            GroupBox4.Enabled = True
        Else : GroupBox5.Enabled = True
        End If
        GroupBox6.Enabled = True
        GroupBox1.Enabled = True
        Button1.Enabled = True
        ToolStripButton1.Enabled = True
        GroupBox7.Enabled = True
        GroupBox8.Enabled = True
        ListBox1.Enabled = True
        CheckBox1.Enabled = True
        If CheckBox1.Checked = True Then
            TextBox7.Enabled = True
            Button6.Enabled = True
        Else : GroupBox9.Enabled = True
        End If
        ToolStripDropDownButton1.Enabled = True
        OptionsToolStripMenuItem.Enabled = True
        ' RefreshProcessListToolStripButton is re-enabled only when TabPage3 has focus.
        If TabPage3.Focused = True Then RefreshProcessListToolStripButton.Enabled = True
        ListBox1.Visible = True
        HelpToolStripMenuItem.Enabled = True
        ViewLogFileToolStripMenuItem.Enabled = True
        TabControl1.Enabled = True
        GroupBox11.Visible = RadioButton6.Checked
        GetThemAllUnabledTrue = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' A sound action that points to a missing file keeps the timer from starting.
        If UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem.Checked AndAlso RadioButton5.Checked AndAlso Not AreTheFilesThere() Then Exit Sub
        If RadioButton8.Checked Then
            ToolStripSeparator2.Visible = True
            ToolStripProgressBar2.Visible = True
        End If
        GetThemAllUnabled()
        WriteLog("Timer set by user")
        LastTimeCheck = Date.Now
        Timer1.Enabled = True
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Timer1 is stopped first so no tick can run between the reset steps; the counter and bar
        ' are zeroed so the next countdown starts from the beginning.
        Timer1.Enabled = False
        GetThemAllEnabled()
        ElapsedSeconds = 0
        ToolStripProgressBar2.Value = 0
        WriteLog("Timer reseted by user")
    End Sub

    Private Sub ViewLogFileToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewLogFileToolStripMenuItem.Click
        ' The log is expected as advtimer.log in an "Advanced Timer" folder under the user's
        ' Documents folder.
        If (File.Exists(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Wellatec",
                           "Advanced Timer", "advtimer.log"))) Then
            ' Form4 opens only when Form2.CheckBox3, loaded from the KeepLog setting, is checked;
            ' otherwise nothing happens even though the file exists.
            If Form2.CheckBox3.Checked = True Then
                Form4.Show()
            End If
        Else
            WriteLog("Software forced the creation of a Log File")
            MsgBox("There is no Log text file!" & vbNewLine & "You have deleted the Log file or you don't keep a log." &
                       vbNewLine & "You may activate the log from the Settings Form.", MsgBoxStyle.Exclamation,
                       "No Log Found!")
        End If
    End Sub

    ''' <summary>
    ''' Reads each option with GetSetting under the application title and the section "Options",
    ''' passing the checkbox's current state as the default when a key is missing; the string result
    ''' is converted to Boolean on assignment.
    ''' </summary>
    Public Sub LoadForm2Settings()
        Form2.CheckBox2.Checked = GetSetting(My.Application.Info.Title, "Options", "RunAtStartUp", Form2.CheckBox2.Checked)
        Form2.CheckBox3.Checked = GetSetting(My.Application.Info.Title, "Options", "KeepLog", Form2.CheckBox3.Checked)
        Form2.CheckBox4.Checked = GetSetting(My.Application.Info.Title, "Options", "StartMinimized",
                                             Form2.CheckBox4.Checked)
        Form2.CheckBox5.Checked = GetSetting(My.Application.Info.Title, "Options", "AtomicSyncAtStart",
                                             Form2.CheckBox5.Checked)
        Form2.CheckBox6.Checked = GetSetting(My.Application.Info.Title, "Options", "RefreshFolderSize",
                                             Form2.CheckBox6.Checked)
        Form2.CheckBox7.Checked = GetSetting(My.Application.Info.Title, "Options", "RealTimeRefreshFolderSize",
                                             Form2.CheckBox7.Checked)
        Form2.CheckBox9.Checked = GetSetting(My.Application.Info.Title, "Options", "StopShowingBaloons",
                                             Form2.CheckBox9.Checked)
    End Sub

    Private Sub Form1_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Depends on LoadForm2Settings having set Form2.CheckBox4 from StartMinimized; the form
        ' hides and the Restore menu item is enabled so it can be shown again.
        If Form2.CheckBox4.Checked = True Then
            Hide()
            RestoreToolStripMenuItem.Enabled = True
        End If
    End Sub
End Class
