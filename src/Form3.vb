''' <summary>
''' About window: the program's title, version, description and copyright, as My.Application.Info
''' gives them. OK closes it.
''' </summary>
Public Class Form3

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = My.Application.Info.Title
        Label2.Text = "Version " & My.Application.Info.Version.ToString
        Label3.Text = My.Application.Info.Description
        Label4.Text = My.Application.Info.Copyright
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
End Class
