Partial Public Class Form1
    Inherits Form

    ''' <summary>
    ''' Each control below is declared WithEvents, so procedures in other parts of this partial
    ''' class can attach to its events with a Handles clause, and assigning a different instance to
    ''' a field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FileToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Button2 As Button
    Friend WithEvents SettingsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolTip1 As ToolTip
    ''' <summary>
    ''' A NotifyIcon appears in the notification area only while its Visible property is true, and
    ''' the icon stays there until it is hidden or disposed.
    ''' </summary>
    Friend WithEvents NotifyIcon1 As NotifyIcon
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents Label1 As Label
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' Despite its name, this field is a ToolStripSeparator, which only draws a divider and is not
    ''' a clickable menu entry.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents TurnOffWindowsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RestartWindowsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LogOffUserToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Button3 As Button
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user picks a file, and FileName is
    ''' meaningful only after that.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents Button4 As Button
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents MonitorTheTimeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MonitorTheFolderSizeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MonitorAProcessToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label2 As Label
    Friend WithEvents Label5 As Label
End Class
