Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts with an empty settings store and no log. Every message box the program shows is
''' closed, its caption kept in Boxes; a window named in WhenOpen is handed to the test's action.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected Const Title As String = "Advanced Timer"
    Protected Shared ReadOnly LogPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Wellatec", "Advanced Timer", "advtimer.log")
    Protected ReadOnly Boxes As New List(Of String)
    Protected ReadOnly Work As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
    Private ReadOnly Pending As New Dictionary(Of String, Action(Of Form))
    Private ReadOnly Errors As New List(Of Exception)
    Private WithEvents Closer As New Timer With {.Interval = 50}

    Sub New()
        Try
            DeleteSetting(Title)
        Catch
        End Try
        If File.Exists(LogPath) Then File.Delete(LogPath)
        Directory.CreateDirectory(Work)
        ' The program's AuthenticationMode.Windows gives My.User the account's name.
        Threading.Thread.CurrentPrincipal = New Security.Principal.WindowsPrincipal(Security.Principal.WindowsIdentity.GetCurrent())
        AddHandler Application.ThreadException, AddressOf Failed
        Closer.Start()
    End Sub

    Private Sub Closer_Tick(sender As Object, e As EventArgs) Handles Closer.Tick
        For Each window As Form In Application.OpenForms.Cast(Of Form).ToList()
            Dim name As String = window.GetType().Name
            If Pending.ContainsKey(name) AndAlso window.Visible Then
                Dim act As Action(Of Form) = Pending(name)
                Pending.Remove(name)
                act(window)
            ElseIf name = "MessageBoxForm" Then
                Boxes.Add(window.Text)
                window.Close()
            End If
        Next
    End Sub

    ''' <summary>Hands the next window of that type to action, once it shows.</summary>
    Protected Sub WhenOpen(typeName As String, action As Action(Of Form))
        Pending(typeName) = action
    End Sub

    ''' <summary>Picks path in the next file dialog, as a user typing it and pressing Open.</summary>
    Protected Sub PickFile(dialog As FileDialog, path As String)
        WhenOpen("DialogForm", Sub(window)
                                   Field(Of ComboBox)(dialog, "fileNameComboBox").Text = path
                                   Field(Of Button)(dialog, "openSaveButton").PerformClick()
                               End Sub)
    End Sub

    Private Shared Function Field(Of T)(target As Object, name As String) As T
        Return CType(GetType(FileDialog).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(target), T)
    End Function

    ''' <summary>Form1 as the program makes it: its default instance, shown.</summary>
    Protected Function StartForm1() As Form1
        Dim form As Form1 = Advanced_Timer.My.MyProject.Forms.Form1
        form.Show()
        Application.DoEvents()
        Return form
    End Function

    ''' <summary>Runs one of the form's private handlers, as its event would.</summary>
    Protected Shared Sub Raise(target As Object, handler As String)
        target.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(target, {target, EventArgs.Empty})
    End Sub

    ''' <summary>One tick of Timer1, as the clock gives it.</summary>
    Protected Shared Sub Tick(form As Form1)
        Raise(form, "Timer1_Tick")
    End Sub

    ''' <summary>Switches to the timer's actions and picks one of them.</summary>
    Protected Shared Sub UseTimerAction(form As Form1, action As RadioButton)
        If Not form.UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem.Checked Then form.UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem.PerformClick()
        action.Checked = True
    End Sub

    Protected Shared Sub ShowMessage(form As Form1, text As String)
        UseTimerAction(form, form.RadioButton4)
        form.TextBox1.Text = text
    End Sub

    ''' <summary>Delay mode, acting after that many ticks.</summary>
    Protected Shared Sub Delay(form As Form1, seconds As Integer)
        form.RadioButton8.Checked = True
        form.NumericUpDown3.Value = seconds
    End Sub

    ''' <summary>An executable shell script in this test's folder.</summary>
    Protected Function Script(name As String, body As String) As String
        Dim file As String = Path.Combine(Work, name)
        IO.File.WriteAllText(file, "#!/bin/sh" & vbLf & body & vbLf)
        Process.Start("chmod", "+x " & file).WaitForExit()
        Return file
    End Function

    ''' <summary>A script that stands first on the PATH under that name, for this test only.</summary>
    Protected Sub OnPath(name As String, body As String)
        Script(name, body)
        If SavedPath Is Nothing Then SavedPath = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", Work & ":" & SavedPath)
    End Sub

    Private SavedPath As String

    ''' <summary>Waits up to five seconds, pumping messages, for a file that a child process writes.</summary>
    Protected Shared Function WaitForFile(file As String) As String
        Dim limit As Date = Now.AddSeconds(5)
        Do Until IO.File.Exists(file) OrElse Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        Loop
        Threading.Thread.Sleep(100)
        Return If(IO.File.Exists(file), IO.File.ReadAllText(file), Nothing)
    End Function

    Protected Shared Function Log() As String
        Return If(File.Exists(LogPath), File.ReadAllText(LogPath), "")
    End Function

    Private Sub Failed(sender As Object, e As Threading.ThreadExceptionEventArgs)
        Errors.Add(e.Exception)
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, AddressOf Failed
        Closer.Dispose()
        If SavedPath IsNot Nothing Then Environment.SetEnvironmentVariable("PATH", SavedPath)
        Advanced_Timer.My.MyProject.Forms.Form1 = Nothing
        Advanced_Timer.My.MyProject.Forms.Form2 = Nothing
        ' A handler that threw fails the test.
        Assert.Empty(Errors)
    End Sub
End Class
