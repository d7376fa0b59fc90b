Imports System.IO
Imports System.Threading
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Security.Cryptography
Imports System.Xml
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' TextBox9 holds the local action file path and TextBox8 the remote address. RadioButton17
    ''' selects the local source and RadioButton18 the remote one, as the branches below use them.
    ''' </summary>
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' The trigger choice is enabled only while a remote address is entered. Whitespace-only text
    ''' counts as empty, so "   " leaves ComboBox1 disabled.
    ''' </summary>
    Private Sub TextBox8_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox8.TextChanged
        If Not TextBox8.Text.Trim() = "" Then
            ComboBox1.Enabled = True
        Else
            ComboBox1.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Reads the local action file into Label16 when the local source is chosen. Nothing happens
    ''' when the path box is empty. A missing file or a non-.xml extension is reported and logged,
    ''' and Label16 is left untouched.
    ''' </summary>
    Private Sub WorkWithDoActionFile()

        If RadioButton17.Checked = True Then
            If TextBox9.Text.Trim.Length > 0 Then
                If Not File.Exists(TextBox9.Text.Trim) Then
                    MsgBox("The path you provided for the DoAction file is invalid!", MsgBoxStyle.Critical, "File Not Found")
                    WriteLog("Error: DoAction file path is invalid!")
                    Exit Sub
                End If
                ' LCase makes the extension test case-insensitive, so "Actions.XML" passes while
                ' "actions.txt" is refused.
                If LCase(Path.GetExtension(TextBox9.Text.Trim)) = ".xml" Then
                    ' The reader is closed however the read ends; malformed XML is logged, and
                    ' Label16 keeps what was read before the error.
                    Try
                        Using reader As New XmlTextReader(TextBox9.Text.Trim())
                            ' With the resolver cleared, the reader does not fetch external resources that
                            ' the file refers to.
                            reader.XmlResolver = Nothing
                            ' Every actnow element overwrites Label16, so when the file holds several of
                            ' them, the last one's text is what remains.
                            Do While reader.Read()
                                If reader.Name = "actnow" AndAlso reader.NodeType = XmlNodeType.Element Then
                                    Label16.Text = reader.ReadString
                                End If
                            Loop
                        End Using
                    Catch ex As XmlException
                        WriteLog("Error: DoAction file is not valid XML: " & ex.Message)
                    End Try
                Else
                    MsgBox("The file you specified is not an .XML file!", MsgBoxStyle.Exclamation, "XML File Error")
                    WriteLog("The file you specified is not an .XML file!")
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes Label16 from the chosen source, then runs AdvancedTimerEvents when that value
    ''' equals the option in ComboBox1. If both buttons are checked, both sources are read and the
    ''' remote one is read last.
    ''' </summary>
    Private Sub SetMeOnDoActionFile()
        If RadioButton17.Checked = True Then
            WorkWithDoActionFile()
        End If
        If RadioButton18.Checked = True Then
            If TextBox8.Text.Trim.Length > 0 Then
                ' The two-argument DownloadFile does not overwrite an existing file, so any
                ' earlier copy in the application folder is deleted before the download.
                If File.Exists(My.Application.Info.DirectoryPath & "\syterio_doaction.xml") Then
                    File.Delete(My.Application.Info.DirectoryPath & "\syterio_doaction.xml")
                    WriteLog("Deleting the SYTERIO_DoAction.XML file located at: " & My.Application.Info.DirectoryPath & "\syterio_doaction.xml")
                    WriteLog("Trying to download the new DoAction file from " & TextBox8.Text.Trim)
                    Try
                        ' The download and the parse share one Try. A network failure or malformed
                        ' XML is logged, and Label16 keeps its previous value.
                        My.Computer.Network.DownloadFile(TextBox8.Text.Trim, My.Application.Info.DirectoryPath & "\syterio_doaction.xml")
                        Using reader As New XmlTextReader(My.Application.Info.DirectoryPath & "\syterio_doaction.xml")
                            reader.XmlResolver = Nothing
                            Do While reader.Read()
                                If reader.Name = "actnow" AndAlso reader.NodeType = XmlNodeType.Element Then
                                    Label16.Text = reader.ReadString
                                End If
                            Loop
                        End Using
                    Catch ioex As Exception
                        WriteLog("An error occured while trying to download a remote SYTERIO_DoAction.XML file. The error reported by Advanced Timer is as follows: " & ioex.Message.Trim)
                    End Try
                Else
                    WriteLog("Trying to download the new DoAction file from " & TextBox8.Text.Trim)
                    Try
                        My.Computer.Network.DownloadFile(TextBox8.Text.Trim, My.Application.Info.DirectoryPath & "\syterio_doaction.xml")
                        Using reader As New XmlTextReader(My.Application.Info.DirectoryPath & "\syterio_doaction.xml")
                            reader.XmlResolver = Nothing
                            Do While reader.Read()
                                If reader.Name = "actnow" AndAlso reader.NodeType = XmlNodeType.Element Then
                                    Label16.Text = reader.ReadString
                                End If
                            Loop
                        End Using
                    Catch ex As Exception
                        WriteLog("An error occured while trying to download a remote SYTERIO_DoAction.XML file. The error reported by Advanced Timer is as follows: " & ex.Message.Trim)
                        ' Only this branch marks the window title, and each failure appends
                        ' another " [ERROR!]".
                        Me.Text = Me.Text & " [ERROR!]"
                    End Try
                End If
            Else
                ' An empty remote address skips the download, but the comparison below still runs.
                MsgBox("The remote file path is ivalid or void.", MsgBoxStyle.Exclamation, "Remote file path error")
            End If
        End If
        ' Both sides are trimmed, so an actnow text of "go" matches a ComboBox1 entry of "go ".
        ' Because Label16 keeps earlier values, a failed read can still fire the action on a match
        ' left from a previous read.
        If Label16.Text.Trim() = ComboBox1.Text.Trim() Then
            AdvancedTimerEvents()
        End If
    End Sub


    Private Sub HelpToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        Try
            ' Opens the .chm file beside the executable at its table of contents. Any exception is
            ' logged and shown instead of being propagated.
            Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "\advtimer.chm", HelpNavigator.TableOfContents)
        Catch ex As Exception
            WriteLog("Error: " & ex.Message)
            MsgBox("Advanced Timer encountered an error trying to launch the help file.", MsgBoxStyle.Exclamation, "Help file error")
        End Try
    End Sub

    Private Sub RegisterYourCopyToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles RegisterYourCopyToolStripMenuItem.Click
        Form5.ShowDialog()
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles SettingsToolStripMenuItem.Click
        Form2.ShowDialog()
    End Sub

    Private Sub RestoreToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles RestoreToolStripMenuItem.Click
        NotifyIcon1_MouseDoubleClick(sender, Nothing)
    End Sub


    ''' <summary>
    ''' Brings the form back from the tray and restores it to normal size. The Restore menu item is
    ''' disabled because the window is already visible.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick
        MyBase.Show()
        Me.WindowState = FormWindowState.Normal
        RestoreToolStripMenuItem.Enabled = False
    End Sub


    ''' <summary>
    ''' TextBox10 is editable only while CheckBox3 is checked.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            TextBox10.Enabled = True
        Else
            TextBox10.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Focusing TextBox3 reveals GroupBox11.
    ''' </summary>
    Private Sub TextBox3_GotFocus(sender As Object, e As System.EventArgs) Handles TextBox3.GotFocus
        GroupBox11.Visible = True
    End Sub

    ''' <summary>
    ''' Each visibility change reapplies the CheckBox3 rule so TextBox10 stays disabled when the box
    ''' is unchecked. This handler never enables it.
    ''' </summary>
    Private Sub GroupBox11_VisibleChanged(sender As Object, e As System.EventArgs) Handles GroupBox11.VisibleChanged
        If CheckBox3.Checked = False Then
            TextBox10.Enabled = False
        End If
    End Sub

    Private Sub TextBox3_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox3.TextChanged

    End Sub

    ''' <summary>
    ''' Releases the designer-held components only on explicit disposal, then lets the base form
    ''' release its own resources.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
