Option Strict On
Imports Microsoft.Win32
''' <summary>
''' Edits seven option checkboxes and, on Apply, saves them, updates the current user's Run key, and
''' pushes the tooltip and log-menu state onto Form1 at once. Load calls Form1.LoadForm2Settings
''' before choosing whether this dialog's tooltips are active, so CheckBox9 is read only after that
''' call. Default only resets the checkboxes and Cancel closes, so nothing is written until Apply.
''' </summary>
Public Class Form2
    'This subrotine controls my Button's Click apply changes to advanced options.


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Settings are saved before the Run key is touched, so a registry failure, which
        ' RegistryEditor catches and logs, still leaves the choices stored.
        SaveMySettings()
        'I am using subrotine for the Registry Editor.
        RegistryEditor()
        If CheckBox3.Checked = True Then WriteLog("User set Advanced Timer Log File ON")
        ' Both Form1's and this dialog's tooltips are switched so the change shows at once,
        ' without restarting.
        If CheckBox9.Checked = True Then
            Form1.ToolTip1.Active = False 'Disables the ToolTip's.
            ToolTip1.Active = False
        Else
            Form1.ToolTip1.Active = True 'Enables the ToolTip's.
            ToolTip1.Active = True
        End If
        If CheckBox3.Checked = True Then
            Form1.ViewLogFileToolStripMenuItem.Enabled = True
        Else
            Form1.ViewLogFileToolStripMenuItem.Enabled = False
        End If
        Me.Close()
    End Sub
    'This button closes form2 and dosent change anything.
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
    'This subrotine sets or removes the Windows start-up entry in the registry
    Sub RegistryEditor()
        Try
            If CheckBox2.Checked = True Then
                Dim regKey_ As RegistryKey
                ' OpenSubKey returns Nothing if the Run key is missing; SetValue then throws and
                ' the Catch below logs it.
                regKey_ = Microsoft.Win32.Registry.CurrentUser.OpenSubKey _
                ("Software\Microsoft\Windows\CurrentVersion\Run", True)
                ' The entry is named after ProductName and points to the executable in the
                ' application folder, built as DirectoryPath & "\" & AssemblyName & ".exe".
                regKey_.SetValue(My.Application.Info.ProductName, My.Application.Info.DirectoryPath & "\" & _
                My.Application.Info.AssemblyName & ".exe")
                regKey_.Close()
            Else
                Dim regKey_ As RegistryKey
                regKey_ = Registry.CurrentUser.OpenSubKey _
                ("Software\Microsoft\Windows\CurrentVersion\Run", True)
                ' Passing False means unchecking when no entry exists is not an error.
                regKey_.DeleteValue(My.Application.Info.ProductName, False)
                regKey_.Close()
            End If
        Catch ex As Exception
            WriteLog("Error found and reported: " & ex.Message.Trim)
        End Try
    End Sub
    'This sub saves all my Advanced Settings.
    Sub SaveMySettings()
        ' Each option is stored as the text "True" or "False" under the "Options" section of the
        ' application title.
        SaveSetting(My.Application.Info.Title, "Options", "RunAtStartUp", CheckBox2.Checked.ToString)
        SaveSetting(My.Application.Info.Title, "Options", "KeepLog", CheckBox3.Checked.ToString)
        SaveSetting(My.Application.Info.Title, "Options", "StartMinimized", CheckBox4.Checked.ToString)
        SaveSetting(My.Application.Info.Title, "Options", "AtomicSyncAtStart", CheckBox5.Checked.ToString)
        SaveSetting(My.Application.Info.Title, "Options", "RefreshFolderSize", CheckBox6.Checked.ToString)
        SaveSetting(My.Application.Info.Title, "Options", "RealTimeRefreshFolderSize", CheckBox7.Checked.ToString)
        SaveSetting(My.Application.Info.Title, "Options", "StopShowingBaloons", CheckBox9.Checked.ToString)
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call Form1.LoadForm2Settings() 'Gets Advanced User Settings
        If CheckBox9.Checked = True Then
            ToolTip1.Active = False 'Disable this ToolTip.
        Else
            ToolTip1.Active = True
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Defaults leave only the event log on; they are kept only if Apply is pressed.
        CheckBox2.Checked = False
        CheckBox3.Checked = True
        CheckBox4.Checked = False
        CheckBox5.Checked = False
        CheckBox6.Checked = False
        CheckBox7.Checked = False
        CheckBox9.Checked = False
    End Sub
End Class
