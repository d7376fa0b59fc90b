Public Class StartTests
    Inherits FormTest

    <Fact>
    Public Sub StartLogsTheUserAndTitlesTheWindow()
        Dim form = StartForm1()
        Assert.Contains("initiated on user", Log())
        Assert.StartsWith("Advanced Timer v", form.Text)
    End Sub

    <Fact>
    Public Sub MsgBoxIsClosed()
        Dim form = StartForm1()
        Raise(form, "ShowCurrentTimeToolStripMenuItem_Click")
        Assert.Equal({"Current Time"}, Boxes)
    End Sub
End Class
