''' <summary>Set Timer and Reset Timer, the two time modes, and the timer's actions.</summary>
Public Class TimerTests
    Inherits FormTest

    <Fact>
    Public Sub SetTimerLocksTheInputsAndResetUnlocksThem()
        Dim form = StartForm1()
        form.Button1.PerformClick()
        Assert.True(form.Timer1.Enabled)
        Assert.False(form.GroupBox1.Enabled)
        Assert.False(form.TabControl1.Enabled)
        Assert.Contains("Timer set by user", Log())
        form.Button2.PerformClick()
        Assert.False(form.Timer1.Enabled)
        Assert.True(form.Button1.Enabled)
        Assert.True(form.TabControl1.Enabled)
    End Sub

    <Fact>
    Public Sub SetTimerRefusesASoundFileThatIsMissing()
        Dim form = StartForm1()
        UseTimerAction(form, form.RadioButton5)
        form.TextBox2.Text = Path.Combine(Work, "missing.wav")
        form.Button1.PerformClick()
        Assert.False(form.Timer1.Enabled)
        Assert.Equal({"File Not Found"}, Boxes)
        Assert.True(form.Button1.Enabled)
    End Sub

    <Fact>
    Public Sub ActionPickerSwitchesBetweenWindowsAndTimerActions()
        Dim form = StartForm1()
        Assert.True(form.GroupBox2.Enabled)
        Assert.False(form.GroupBox3.Enabled)
        form.UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem.PerformClick()
        Assert.False(form.GroupBox2.Enabled)
        Assert.True(form.GroupBox3.Enabled)
    End Sub

    ''' <summary>Form1 set to show a message today at target.</summary>
    Private Function SetTimerAt(target As Date) As Form1
        Dim form = StartForm1()
        ShowMessage(form, "Time is up")
        ' RadioButton7 selects date-and-time mode.
        form.RadioButton7.Checked = True
        form.DateTimePicker1.Checked = False
        form.DateTimePicker2.Value = target
        form.Button1.PerformClick()
        Return form
    End Function

    <Fact>
    Public Sub DateAndTimeModeActsOnTheTickAtTheSetTimeAndNotBefore()
        Dim target As Date = Now.AddSeconds(2)
        Dim form = SetTimerAt(target)
        Tick(form)
        Assert.Empty(Boxes)
        ' Ticks come every 100 ms until a box appears or two seconds pass after the target, so the
        ' loop always ends.
        Do While Boxes.Count = 0 AndAlso Now < target.AddSeconds(2)
            Threading.Thread.Sleep(100)
            Tick(form)
        Loop
        ' The target is compared truncated to whole seconds. For a target of 12:00:05.700, acting
        ' from 12:00:05.000 on passes.
        Assert.True(Now >= target.AddMilliseconds(-target.Millisecond))
        Assert.Equal({"Advanced Timer Alert!"}, Boxes)
        Assert.Contains("Action performed: Display a Message = Time is up", Log())
    End Sub

    <Fact>
    Public Sub DateAndTimeModeActsOnALateTickThatSkippedTheSetSecond()
        Dim target As Date = Now.AddSeconds(1)
        Dim form = SetTimerAt(target)
        ' The test sleeps until a full second after the target, so the single tick comes after the
        ' set second has passed.
        Threading.Thread.Sleep(target.AddSeconds(1) - Now)
        Tick(form)
        Assert.Equal({"Advanced Timer Alert!"}, Boxes)
    End Sub

    <Fact>
    Public Sub DelayModeRunsTheFileAfterItsTicksAndUnlocksTheInputs()
        Dim form = StartForm1()
        UseTimerAction(form, form.RadioButton6)
        form.TextBox3.Text = Script("done.sh", "touch " & Path.Combine(Work, "done"))
        Delay(form, 3)
        form.Button1.PerformClick()
        Assert.True(form.ToolStripProgressBar2.Visible)
        Tick(form)
        Tick(form)
        ' After two of the three ticks, the bar reads 2 and the timer still runs. The third tick
        ' runs the file and stops the timer.
        Assert.Equal(2, form.ToolStripProgressBar2.Value)
        Assert.True(form.Timer1.Enabled)
        Tick(form)
        Assert.NotNull(WaitForFile(Path.Combine(Work, "done")))
        Assert.False(form.Timer1.Enabled)
        Assert.True(form.Button1.Enabled)
        Assert.False(form.ToolStripProgressBar2.Visible)
    End Sub

    <Fact>
    Public Sub MessageWithTalkIsSpokenThenShown()
        Dim spoken As String = Path.Combine(Work, "spoken")
        ' SpVoice writes the text to espeak-ng's input. This fake appends that input to "spoken".
        OnPath("espeak-ng", "cat >> " & spoken)
        Dim form = StartForm1()
        ShowMessage(form, "  Tea is ready ")
        ' CheckBox2 makes the message spoken before it is shown.
        form.CheckBox2.Checked = True
        Delay(form, 1)
        form.Button1.PerformClick()
        Tick(form)
        Assert.Equal("Tea is ready", WaitForFile(spoken).Trim())
        Assert.Equal({"Advanced Timer Alert!"}, Boxes)
        Assert.Contains("Speaking is ENABLED", Log())
    End Sub

    <Fact>
    Public Sub SoundActionPlaysTheWaveFile()
        Dim wave As String = Path.Combine(Work, "bell.wav")
        ' Bound 8000 gives 8001 bytes. The header below is the RIFF size, a 16-byte fmt chunk,
        ' PCM, mono, 8000 Hz, 8000 bytes/s, 1-byte blocks and 8 bits, so the sound lasts about 1
        ' s.
        Dim data(8000) As Byte
        Using writer As New BinaryWriter(File.Create(wave))
            writer.Write(Text.Encoding.ASCII.GetBytes("RIFF"))
            writer.Write(36 + data.Length)
            writer.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
            writer.Write(16)
            writer.Write(CShort(1))
            writer.Write(CShort(1))
            writer.Write(8000)
            writer.Write(8000)
            writer.Write(CShort(1))
            writer.Write(CShort(8))
            writer.Write(Text.Encoding.ASCII.GetBytes("data"))
            writer.Write(data.Length)
            writer.Write(data)
        End Using
        Dim form = StartForm1()
        UseTimerAction(form, form.RadioButton5)
        form.TextBox2.Text = wave
        Delay(form, 1)
        form.Button1.PerformClick()
        Tick(form)
        Assert.Contains("Action Performed: Playing a WAVE File = " & wave, Log())
        Assert.True(form.Button1.Enabled)
    End Sub

    <Theory>
    <InlineData(False, "")>
    <InlineData(True, "one two")>
    Public Sub RunActionStartsTheFileWithOrWithoutArguments(withArguments As Boolean, expected As String)
        Dim form = StartForm1()
        UseTimerAction(form, form.RadioButton6)
        ' The script echoes "$*", which joins the arguments with spaces. With no arguments it
        ' writes an empty line, which trims to "".
        form.TextBox3.Text = Script("args.sh", "echo ""$*"" > " & Path.Combine(Work, "args"))
        form.CheckBox3.Checked = withArguments
        form.TextBox10.Text = "one two"
        Delay(form, 1)
        Tick(form)
        Assert.Equal(expected, WaitForFile(Path.Combine(Work, "args")).Trim())
        Assert.Contains("Action Performed: Launching a file = " & form.TextBox3.Text, Log())
    End Sub

    <Theory>
    <InlineData(4, "Error Showing Message: No message to show!")>
    <InlineData(5, "Error Playing File: No file to play!")>
    <InlineData(6, "Error Launching a file: No process to run!")>
    Public Sub EmptyActionBoxStopsTheTimer(action As Integer, logLine As String)
        Dim form = StartForm1()
        ' The controls are looked up by name: RadioButton4 is the message action, 5 is sound and 6
        ' is run.
        UseTimerAction(form, CType(form.GroupBox3.Controls("RadioButton" & action), RadioButton))
        Delay(form, 1)
        ' The timer is enabled directly, so the Assert.False below shows that the tick itself
        ' stopped it.
        form.Timer1.Enabled = True
        Tick(form)
        Assert.False(form.Timer1.Enabled)
        Assert.Equal({"Timer Stops Here!"}, Boxes)
        Assert.Contains(logLine, Log())
    End Sub
End Class
