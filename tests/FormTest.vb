Imports System.Reflection
Imports Advanced_Timer

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test starts with an empty settings store and no log, and closes every message box the
''' program shows, keeping their captions in Boxes.
''' </summary>
Public MustInherit Class FormTest
    Implements IDisposable

    Protected ReadOnly Boxes As New List(Of String)
    Protected Shared ReadOnly LogPath As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "Wellatec", "Advanced Timer", "advtimer.log")
    Private WithEvents Closer As New Timer With {.Interval = 50}

    Sub New()
        Try
            DeleteSetting("Advanced Timer")
        Catch
        End Try
        If File.Exists(LogPath) Then File.Delete(LogPath)
        ' The program's AuthenticationMode.Windows gives My.User the account's name.
        Threading.Thread.CurrentPrincipal = New Security.Principal.WindowsPrincipal(Security.Principal.WindowsIdentity.GetCurrent())
        AddHandler Application.ThreadException, AddressOf Failed
        Closer.Start()
    End Sub

    Private Sub Closer_Tick(sender As Object, e As EventArgs) Handles Closer.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form).ToList()
            If box.GetType().Name = "MessageBoxForm" Then
                Boxes.Add(box.Text)
                box.Close()
            End If
        Next
    End Sub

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

    Protected Shared Function Log() As String
        Return If(File.Exists(LogPath), File.ReadAllText(LogPath), "")
    End Function

    Private ReadOnly Errors As New List(Of Exception)

    Private Sub Failed(sender As Object, e As Threading.ThreadExceptionEventArgs)
        Errors.Add(e.Exception)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, AddressOf Failed
        Closer.Dispose()
        Advanced_Timer.My.MyProject.Forms.Form1 = Nothing
        Advanced_Timer.My.MyProject.Forms.Form2 = Nothing
        ' A handler that threw fails the test.
        Assert.Empty(Errors)
    End Sub
End Class
