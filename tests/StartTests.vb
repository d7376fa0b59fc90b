''' <summary>Start, Safe Mode, leaving and coming back from the tray.</summary>
Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub StartTitlesTheWindowListsTheProcessesAndLogsTheUser()
        Dim form = StartForm1()
        ' The window title carries the assembly version.
        Assert.Equal("Advanced Timer v" & GetType(Form1).Assembly.GetName().Version.ToString(), form.Text)
        ' The list at start includes the test process itself, matched by its PID and a space.
        Assert.Contains(form.ListBox1.Items.Cast(Of String), Function(line) line.StartsWith(CStr(Process.GetCurrentProcess().Id) & " "))
        Assert.Contains("initiated on user " & Environment.UserName, Log())
        Assert.True(form.RegisterYourCopyToolStripMenuItem.Available)
    End Sub

    <Fact>
    Public Sub RegisteredCopyHidesTheRegisterItem()
        ' ShowRegMenu set to "False" hides the register item at load.
        SaveSetting(Title, "Settings", "ShowRegMenu", "False")
        Assert.False(StartForm1().RegisterYourCopyToolStripMenuItem.Available)
    End Sub

    <Fact>
    Public Sub StartMinimizedHidesTheWindowAndRestoreBringsItBack()
        SaveSetting(Title, "Options", "StartMinimized", "True")
        Dim form = StartForm1()
        Assert.False(form.Visible)
        Assert.True(form.RestoreToolStripMenuItem.Enabled)
        form.RestoreToolStripMenuItem.PerformClick()
        Assert.True(form.Visible)
        Assert.False(form.RestoreToolStripMenuItem.Enabled)
    End Sub

    <Fact>
    Public Sub RunThatNeverReachedCloseTimerIsReportedOnce()
        StartForm1()
        ' Clearing Form1 without CloseTimer leaves the run unclosed, so the next start enters Safe
        ' Mode.
        Advanced_Timer.My.MyProject.Forms.Form1 = Nothing
        Dim form = StartForm1()
        Assert.EndsWith(" [Safe Mode]", form.Text)
        Assert.Equal({"Advanced Timer Safe Mode"}, Boxes)
        Assert.Contains("Advanced Timer started in Safe Mode", Log())
        form.CloseTimer()
        Advanced_Timer.My.MyProject.Forms.Form1 = Nothing
        Assert.DoesNotContain("Safe Mode", StartForm1().Text)
        ' After CloseTimer the next start is normal and shows no second box.
        Assert.Single(Boxes)
    End Sub

    <Fact>
    Public Sub TrayExitSavesTheSettingsThatTheNextStartRestores()
        Dim form = StartForm1()
        form.TextBox1.Text = "Tea is ready"
        form.NumericUpDown3.Value = 7
        form.RadioButton8.Checked = True
        form.ExitToolStripMenuItem.PerformClick()
        Assert.True(form.IsDisposed)
        ' Exit records SecuOff as True. The next start then shows no Safe Mode box, as the check
        ' at 712 confirms.
        Assert.Equal("True", GetSetting(Title, "Info", "SecuOff"))
        form = StartForm1()
        Assert.Equal("Tea is ready", form.TextBox1.Text)
        Assert.Equal(7D, form.NumericUpDown3.Value)
        Assert.True(form.RadioButton8.Checked)
        Assert.Empty(Boxes)
    End Sub
End Class
