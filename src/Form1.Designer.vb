<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewLogFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitTimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.AtomicClockSyncToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ShowCurrentTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StartWindowsCalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.AttachTimerToProcessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenerateTemplateDoActionFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutTheTimerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.RegisterYourCopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VisitGarvoNexWebSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.MonitorTheTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonitorTheFolderSizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonitorAProcessToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MonitorTheActionFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RefreshProcessListToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripProgressBar2 = New System.Windows.Forms.ToolStripProgressBar()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RadioButton8 = New System.Windows.Forms.RadioButton()
        Me.RadioButton7 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NumericUpDown3 = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.NumericUpDown2 = New System.Windows.Forms.NumericUpDown()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.RadioButton13 = New System.Windows.Forms.RadioButton()
        Me.RadioButton12 = New System.Windows.Forms.RadioButton()
        Me.RadioButton11 = New System.Windows.Forms.RadioButton()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton9 = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton15 = New System.Windows.Forms.RadioButton()
        Me.RadioButton14 = New System.Windows.Forms.RadioButton()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.RadioButton17 = New System.Windows.Forms.RadioButton()
        Me.RadioButton18 = New System.Windows.Forms.RadioButton()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.RadioButton6 = New System.Windows.Forms.RadioButton()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.RadioButton5 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.TurnOffWindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestartWindowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LogOffUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(556, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewLogFileToolStripMenuItem, Me.ToolStripMenuItem3, Me.ExitTimerToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ViewLogFileToolStripMenuItem
        '
        Me.ViewLogFileToolStripMenuItem.Image = Global.Advanced_Timer.My.Resources.Resources.log
        Me.ViewLogFileToolStripMenuItem.Name = "ViewLogFileToolStripMenuItem"
        Me.ViewLogFileToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.ViewLogFileToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ViewLogFileToolStripMenuItem.Text = "&View Log File"
        Me.ViewLogFileToolStripMenuItem.ToolTipText = "Ctrl+L"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(180, 6)
        '
        'ExitTimerToolStripMenuItem
        '
        Me.ExitTimerToolStripMenuItem.Image = Global.Advanced_Timer.My.Resources.Resources._exit
        Me.ExitTimerToolStripMenuItem.Name = "ExitTimerToolStripMenuItem"
        Me.ExitTimerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.F4), System.Windows.Forms.Keys)
        Me.ExitTimerToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ExitTimerToolStripMenuItem.Text = "&Exit Timer"
        Me.ExitTimerToolStripMenuItem.ToolTipText = "Alt+F4"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.ToolStripMenuItem4, Me.AtomicClockSyncToolStripMenuItem, Me.ShowCurrentTimeToolStripMenuItem, Me.StartWindowsCalculatorToolStripMenuItem, Me.ToolStripMenuItem5, Me.AttachTimerToProcessToolStripMenuItem, Me.GenerateTemplateDoActionFileToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Image = Global.Advanced_Timer.My.Resources.Resources.configure
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SettingsToolStripMenuItem.Size = New System.Drawing.Size(341, 22)
        Me.SettingsToolStripMenuItem.Text = "&Settings"
        Me.SettingsToolStripMenuItem.ToolTipText = "Ctrl+S"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(338, 6)
        '
        'AtomicClockSyncToolStripMenuItem
        '
        Me.AtomicClockSyncToolStripMenuItem.Image = Global.Advanced_Timer.My.Resources.Resources.Clock
        Me.AtomicClockSyncToolStripMenuItem.Name = "AtomicClockSyncToolStripMenuItem"
        Me.AtomicClockSyncToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.AtomicClockSyncToolStripMenuItem.Size = New System.Drawing.Size(341, 22)
        Me.AtomicClockSyncToolStripMenuItem.Text = "&Atomic Clock Sync"
        Me.AtomicClockSyncToolStripMenuItem.ToolTipText = "CTRL+A"
        '
        'ShowCurrentTimeToolStripMenuItem
        '
        Me.ShowCurrentTimeToolStripMenuItem.Image = Global.Advanced_Timer.My.Resources.Resources.Advanced_Timer1
        Me.ShowCurrentTimeToolStripMenuItem.Name = "ShowCurrentTimeToolStripMenuItem"
        Me.ShowCurrentTimeToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.ShowCurrentTimeToolStripMenuItem.Size = New System.Drawing.Size(341, 22)
        Me.ShowCurrentTimeToolStripMenuItem.Text = "S&how Current Time"
        Me.ShowCurrentTimeToolStripMenuItem.ToolTipText = "Ctrl+Shift+T"
        '
        'StartWindowsCalculatorToolStripMenuItem
        '
        Me.StartWindowsCalculatorToolStripMenuItem.Image = Global.Advanced_Timer.My.Resources.Resources.calc
        Me.StartWindowsCalculatorToolStripMenuItem.Name = "StartWindowsCalculatorToolStripMenuItem"
        Me.StartWindowsCalculatorToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.StartWindowsCalculatorToolStripMenuItem.Size = New System.Drawing.Size(341, 22)
        Me.StartWindowsCalculatorToolStripMenuItem.Text = "Start Windows &Calculator"
        Me.StartWindowsCalculatorToolStripMenuItem.ToolTipText = "CTRL+ALT+C"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(338, 6)
        '
        'AttachTimerToProcessToolStripMenuItem
        '
        Me.AttachTimerToProcessToolStripMenuItem.Image = Global.Advanced_Timer.My.Resources.Resources.konsole
        Me.AttachTimerToProcessToolStripMenuItem.Name = "AttachTimerToProcessToolStripMenuItem"
        Me.AttachTimerToProcessToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.AttachTimerToProcessToolStripMenuItem.Size = New System.Drawing.Size(341, 22)
        Me.AttachTimerToProcessToolStripMenuItem.Text = "Attach Timer to &Process"
        Me.AttachTimerToProcessToolStripMenuItem.ToolTipText = "Ctrl+Alt+P"
        '
        'GenerateTemplateDoActionFileToolStripMenuItem
        '
        Me.GenerateTemplateDoActionFileToolStripMenuItem.Image = Global.Advanced_Timer.My.Resources.Resources.IconDeveloper
        Me.GenerateTemplateDoActionFileToolStripMenuItem.Name = "GenerateTemplateDoActionFileToolStripMenuItem"
        Me.GenerateTemplateDoActionFileToolStripMenuItem.ShortcutKeys = CType((((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.GenerateTemplateDoActionFileToolStripMenuItem.Size = New System.Drawing.Size(341, 22)
        Me.GenerateTemplateDoActionFileToolStripMenuItem.Text = "Generate Template DoAction File"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1, Me.AboutTheTimerToolStripMenuItem, Me.ToolStripMenuItem2, Me.RegisterYourCopyToolStripMenuItem, Me.VisitGarvoNexWebSiteToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Image = Global.Advanced_Timer.My.Resources.Resources.help
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(206, 22)
        Me.HelpToolStripMenuItem1.Text = "&Help"
        Me.HelpToolStripMenuItem1.ToolTipText = "F1"
        Me.HelpToolStripMenuItem1.Visible = False
        '
        'AboutTheTimerToolStripMenuItem
        '
        Me.AboutTheTimerToolStripMenuItem.Image = Global.Advanced_Timer.My.Resources.Resources.Info2
        Me.AboutTheTimerToolStripMenuItem.Name = "AboutTheTimerToolStripMenuItem"
        Me.AboutTheTimerToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.AboutTheTimerToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.AboutTheTimerToolStripMenuItem.Text = "&About the Timer"
        Me.AboutTheTimerToolStripMenuItem.ToolTipText = "Ctrl+F1"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(203, 6)
        '
        'RegisterYourCopyToolStripMenuItem
        '
        Me.RegisterYourCopyToolStripMenuItem.Image = Global.Advanced_Timer.My.Resources.Resources.Key
        Me.RegisterYourCopyToolStripMenuItem.Name = "RegisterYourCopyToolStripMenuItem"
        Me.RegisterYourCopyToolStripMenuItem.ShowShortcutKeys = False
        Me.RegisterYourCopyToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.RegisterYourCopyToolStripMenuItem.Text = "Register Your Copy"
        Me.RegisterYourCopyToolStripMenuItem.Visible = False
        '
        'VisitGarvoNexWebSiteToolStripMenuItem
        '
        Me.VisitGarvoNexWebSiteToolStripMenuItem.Image = Global.Advanced_Timer.My.Resources.Resources.Globe_Connected
        Me.VisitGarvoNexWebSiteToolStripMenuItem.Name = "VisitGarvoNexWebSiteToolStripMenuItem"
        Me.VisitGarvoNexWebSiteToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.F1), System.Windows.Forms.Keys)
        Me.VisitGarvoNexWebSiteToolStripMenuItem.Size = New System.Drawing.Size(206, 22)
        Me.VisitGarvoNexWebSiteToolStripMenuItem.Text = "&Help (Online)"
        Me.VisitGarvoNexWebSiteToolStripMenuItem.ToolTipText = "Ctrl+Shift+F1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripDropDownButton1, Me.ToolStripSeparator1, Me.RefreshProcessListToolStripButton, Me.ToolStripSeparator2, Me.ToolStripProgressBar2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(556, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem})
        Me.ToolStripButton1.Image = Global.Advanced_Timer.My.Resources.Resources.computer_16
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(109, 22)
        Me.ToolStripButton1.Text = "&Action Picker"
        '
        'UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem
        '
        Me.UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem.Name = "UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem"
        Me.UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem.Size = New System.Drawing.Size(399, 22)
        Me.UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem.Text = "Use &Timer's Actions Instead of Windows Actions"
        Me.UseTimersActionsInsteadOfWindowsActionsToolStripMenuItem.ToolTipText = "Ctrl+Shift+T"
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MonitorTheTimeToolStripMenuItem, Me.MonitorTheFolderSizeToolStripMenuItem, Me.MonitorAProcessToolStripMenuItem, Me.MonitorTheActionFileToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = Global.Advanced_Timer.My.Resources.Resources.applications_16
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(79, 22)
        Me.ToolStripDropDownButton1.Text = "&Monitor"
        '
        'MonitorTheTimeToolStripMenuItem
        '
        Me.MonitorTheTimeToolStripMenuItem.Checked = True
        Me.MonitorTheTimeToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.MonitorTheTimeToolStripMenuItem.Name = "MonitorTheTimeToolStripMenuItem"
        Me.MonitorTheTimeToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.MonitorTheTimeToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.MonitorTheTimeToolStripMenuItem.Text = "Monitor the &Time"
        Me.MonitorTheTimeToolStripMenuItem.ToolTipText = "Ctrl+T"
        '
        'MonitorTheFolderSizeToolStripMenuItem
        '
        Me.MonitorTheFolderSizeToolStripMenuItem.Name = "MonitorTheFolderSizeToolStripMenuItem"
        Me.MonitorTheFolderSizeToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.MonitorTheFolderSizeToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.MonitorTheFolderSizeToolStripMenuItem.Text = "Monitor the &Folder Size"
        Me.MonitorTheFolderSizeToolStripMenuItem.ToolTipText = "Ctrl+F"
        '
        'MonitorAProcessToolStripMenuItem
        '
        Me.MonitorAProcessToolStripMenuItem.Name = "MonitorAProcessToolStripMenuItem"
        Me.MonitorAProcessToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.MonitorAProcessToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.MonitorAProcessToolStripMenuItem.Text = "Monitor a &Process"
        Me.MonitorAProcessToolStripMenuItem.ToolTipText = "Ctrl+P"
        '
        'MonitorTheActionFileToolStripMenuItem
        '
        Me.MonitorTheActionFileToolStripMenuItem.Name = "MonitorTheActionFileToolStripMenuItem"
        Me.MonitorTheActionFileToolStripMenuItem.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) _
            Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.MonitorTheActionFileToolStripMenuItem.Size = New System.Drawing.Size(268, 22)
        Me.MonitorTheActionFileToolStripMenuItem.Text = "Monitor the Action File"
        Me.MonitorTheActionFileToolStripMenuItem.ToolTipText = "CTRL+SHIFT+F"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'RefreshProcessListToolStripButton
        '
        Me.RefreshProcessListToolStripButton.Enabled = False
        Me.RefreshProcessListToolStripButton.Image = Global.Advanced_Timer.My.Resources.Resources.undo_16
        Me.RefreshProcessListToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.RefreshProcessListToolStripButton.Name = "RefreshProcessListToolStripButton"
        Me.RefreshProcessListToolStripButton.Size = New System.Drawing.Size(130, 22)
        Me.RefreshProcessListToolStripButton.Text = "&Refresh Process List"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator2.Visible = False
        '
        'ToolStripProgressBar2
        '
        Me.ToolStripProgressBar2.Name = "ToolStripProgressBar2"
        Me.ToolStripProgressBar2.Size = New System.Drawing.Size(100, 22)
        Me.ToolStripProgressBar2.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(4, 52)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(550, 172)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox6)
        Me.TabPage1.Controls.Add(Me.GroupBox5)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(542, 146)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Date and Time"
        Me.ToolTip1.SetToolTip(Me.TabPage1, "Set the Timer to work based on Date and Time.")
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RadioButton8)
        Me.GroupBox6.Controls.Add(Me.RadioButton7)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 98)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(530, 42)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Select the Time Options:"
        '
        'RadioButton8
        '
        Me.RadioButton8.AutoSize = True
        Me.RadioButton8.Location = New System.Drawing.Point(375, 17)
        Me.RadioButton8.Name = "RadioButton8"
        Me.RadioButton8.Size = New System.Drawing.Size(149, 17)
        Me.RadioButton8.TabIndex = 6
        Me.RadioButton8.Text = "Do Action based on Delay"
        Me.ToolTip1.SetToolTip(Me.RadioButton8, "Pick this if you want the action to take place after the set delay.")
        Me.RadioButton8.UseVisualStyleBackColor = True
        '
        'RadioButton7
        '
        Me.RadioButton7.AutoSize = True
        Me.RadioButton7.Checked = True
        Me.RadioButton7.Location = New System.Drawing.Point(6, 17)
        Me.RadioButton7.Name = "RadioButton7"
        Me.RadioButton7.Size = New System.Drawing.Size(192, 17)
        Me.RadioButton7.TabIndex = 5
        Me.RadioButton7.TabStop = True
        Me.RadioButton7.Text = "Do Action based on Date and Time"
        Me.ToolTip1.SetToolTip(Me.RadioButton7, "Pick this if you like the action to take place at a set date and time.")
        Me.RadioButton7.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown3)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown2)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.NumericUpDown1)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 52)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(530, 40)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Delay Settings:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(405, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Seconds"
        '
        'NumericUpDown3
        '
        Me.NumericUpDown3.Location = New System.Drawing.Point(342, 14)
        Me.NumericUpDown3.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown3.Name = "NumericUpDown3"
        Me.NumericUpDown3.Size = New System.Drawing.Size(57, 20)
        Me.NumericUpDown3.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.NumericUpDown3, "Set the delay seconds." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Max. 59 seconds)")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(292, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Minutes"
        '
        'NumericUpDown2
        '
        Me.NumericUpDown2.Location = New System.Drawing.Point(230, 14)
        Me.NumericUpDown2.Maximum = New Decimal(New Integer() {59, 0, 0, 0})
        Me.NumericUpDown2.Name = "NumericUpDown2"
        Me.NumericUpDown2.Size = New System.Drawing.Size(56, 20)
        Me.NumericUpDown2.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.NumericUpDown2, "Set the delay minutes." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Max. 59 minutes)")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(189, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Hours"
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Location = New System.Drawing.Point(126, 14)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {999, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(57, 20)
        Me.NumericUpDown1.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.NumericUpDown1, "Set the delay hours." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Max. 999 hours)")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(74, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Set the Delay:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox4.Controls.Add(Me.DateTimePicker2)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(530, 38)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Date and Time Settings:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(296, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Date and Time (Uncheck the Date Picker for Today Actions):"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.DateTimePicker1.Location = New System.Drawing.Point(308, 12)
        Me.DateTimePicker1.MinDate = New Date(2006, 1, 1, 0, 0, 0, 0)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowCheckBox = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(112, 20)
        Me.DateTimePicker1.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.DateTimePicker1, "If you want to set the timer for the current day uncheck the checkbox.")
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Time
        Me.DateTimePicker2.Location = New System.Drawing.Point(426, 12)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowUpDown = True
        Me.DateTimePicker2.Size = New System.Drawing.Size(98, 20)
        Me.DateTimePicker2.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.DateTimePicker2, "Pick the time you want the action to take place.")
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox8)
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(542, 146)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Folder"
        Me.ToolTip1.SetToolTip(Me.TabPage2, "Set the Timer to work based on Folder Size.")
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.RadioButton13)
        Me.GroupBox8.Controls.Add(Me.RadioButton12)
        Me.GroupBox8.Controls.Add(Me.RadioButton11)
        Me.GroupBox8.Controls.Add(Me.RadioButton10)
        Me.GroupBox8.Controls.Add(Me.RadioButton9)
        Me.GroupBox8.Location = New System.Drawing.Point(9, 93)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(525, 47)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Watch If Folder Size  Is:"
        '
        'RadioButton13
        '
        Me.RadioButton13.AutoSize = True
        Me.RadioButton13.Checked = True
        Me.RadioButton13.Location = New System.Drawing.Point(134, 19)
        Me.RadioButton13.Name = "RadioButton13"
        Me.RadioButton13.Size = New System.Drawing.Size(116, 17)
        Me.RadioButton13.TabIndex = 4
        Me.RadioButton13.TabStop = True
        Me.RadioButton13.Text = "&More or Equal With"
        Me.ToolTip1.SetToolTip(Me.RadioButton13, "When the target size is more or equal with" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the folder size the action will be performed.")
        Me.RadioButton13.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Location = New System.Drawing.Point(14, 20)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(114, 17)
        Me.RadioButton12.TabIndex = 3
        Me.RadioButton12.Text = "&Less or Equal With"
        Me.ToolTip1.SetToolTip(Me.RadioButton12, "When the target size is less or equal with the" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "folder size the action will be performed.")
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(442, 19)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(77, 17)
        Me.RadioButton11.TabIndex = 7
        Me.RadioButton11.Text = "&More Than"
        Me.ToolTip1.SetToolTip(Me.RadioButton11, "When the target size is strictly more than" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the folder size the action will be performed.")
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton10
        '
        Me.RadioButton10.AutoSize = True
        Me.RadioButton10.Location = New System.Drawing.Point(361, 19)
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.Size = New System.Drawing.Size(75, 17)
        Me.RadioButton10.TabIndex = 6
        Me.RadioButton10.Text = "&Less Than"
        Me.ToolTip1.SetToolTip(Me.RadioButton10, "When the target size is strictly less than" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the folder size the action will be performed.")
        Me.RadioButton10.UseVisualStyleBackColor = True
        '
        'RadioButton9
        '
        Me.RadioButton9.AutoSize = True
        Me.RadioButton9.Location = New System.Drawing.Point(278, 19)
        Me.RadioButton9.Name = "RadioButton9"
        Me.RadioButton9.Size = New System.Drawing.Size(77, 17)
        Me.RadioButton9.TabIndex = 5
        Me.RadioButton9.Text = "&Equal With"
        Me.ToolTip1.SetToolTip(Me.RadioButton9, "When the target size is strictly equal with" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the folder size the action will be performed.")
        Me.RadioButton9.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TextBox5)
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Controls.Add(Me.Label7)
        Me.GroupBox7.Controls.Add(Me.Button5)
        Me.GroupBox7.Controls.Add(Me.TextBox4)
        Me.GroupBox7.Controls.Add(Me.Label6)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(529, 78)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Folder Information:"
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(424, 46)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(99, 20)
        Me.TextBox5.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.TextBox5, "Set the target folder-zise." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(TIP: Right-Click to copy value to Windows" & _
        " Clipboard)")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(287, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(131, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Folder Target Size (Bytes):"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Help
        Me.Label7.Location = New System.Drawing.Point(7, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Folder Size: 0 Bytes"
        Me.ToolTip1.SetToolTip(Me.Label7, "Left-click on this label to copy the file zise into the Target Size textbox.")
        '
        'Button5
        '
        Me.Button5.Image = Global.Advanced_Timer.My.Resources.Resources.folder_open_16
        Me.Button5.Location = New System.Drawing.Point(496, 14)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(27, 25)
        Me.Button5.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Button5, "Pick the folder's path you want to monitor.")
        Me.Button5.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(100, 17)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(390, 20)
        Me.TextBox4.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(7, 19)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "The Folder Path:"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ListBox1)
        Me.TabPage3.Controls.Add(Me.TextBox7)
        Me.TabPage3.Controls.Add(Me.CheckBox1)
        Me.TabPage3.Controls.Add(Me.GroupBox9)
        Me.TabPage3.Controls.Add(Me.Button6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(542, 146)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Processes"
        Me.ToolTip1.SetToolTip(Me.TabPage3, "Set the Timer to work based on a Process.")
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(12, 8)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(514, 43)
        Me.ListBox1.TabIndex = 0
        '
        'TextBox7
        '
        Me.TextBox7.Enabled = False
        Me.TextBox7.Location = New System.Drawing.Point(227, 113)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(266, 20)
        Me.TextBox7.TabIndex = 6
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(12, 115)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(209, 17)
        Me.CheckBox1.TabIndex = 5
        Me.CheckBox1.Text = "Check If The Fo&llowind Process Starts:"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "If the process you pick starts then the action is performed.")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.TextBox6)
        Me.GroupBox9.Controls.Add(Me.RadioButton16)
        Me.GroupBox9.Controls.Add(Me.RadioButton15)
        Me.GroupBox9.Controls.Add(Me.RadioButton14)
        Me.GroupBox9.Location = New System.Drawing.Point(12, 63)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(515, 41)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Check If:"
        '
        'TextBox6
        '
        Me.TextBox6.Enabled = False
        Me.TextBox6.Location = New System.Drawing.Point(310, 15)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(199, 20)
        Me.TextBox6.TabIndex = 4
        '
        'RadioButton16
        '
        Me.RadioButton16.AutoSize = True
        Me.RadioButton16.Location = New System.Drawing.Point(106, 16)
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.Size = New System.Drawing.Size(88, 17)
        Me.RadioButton16.TabIndex = 2
        Me.RadioButton16.Text = "&Changes PID"
        Me.ToolTip1.SetToolTip(Me.RadioButton16, "If the process changes its PID (Process ID) the action is performed." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(HINT: The PID may change when a p" & _
        "rocess ends and then restarts.)")
        Me.RadioButton16.UseVisualStyleBackColor = True
        '
        'RadioButton15
        '
        Me.RadioButton15.AutoSize = True
        Me.RadioButton15.Location = New System.Drawing.Point(200, 16)
        Me.RadioButton15.Name = "RadioButton15"
        Me.RadioButton15.Size = New System.Drawing.Size(109, 17)
        Me.RadioButton15.TabIndex = 3
        Me.RadioButton15.Text = "Changes &Title To:"
        Me.ToolTip1.SetToolTip(Me.RadioButton15, "When the process changes its title (if it has one) the action is performed.")
        Me.RadioButton15.UseVisualStyleBackColor = True
        '
        'RadioButton14
        '
        Me.RadioButton14.AutoSize = True
        Me.RadioButton14.Checked = True
        Me.RadioButton14.Location = New System.Drawing.Point(10, 16)
        Me.RadioButton14.Name = "RadioButton14"
        Me.RadioButton14.Size = New System.Drawing.Size(90, 17)
        Me.RadioButton14.TabIndex = 1
        Me.RadioButton14.TabStop = True
        Me.RadioButton14.Text = "&Process Ends"
        Me.ToolTip1.SetToolTip(Me.RadioButton14, "If the process ends the action is performed.")
        Me.RadioButton14.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Enabled = False
        Me.Button6.Image = Global.Advanced_Timer.My.Resources.Resources.folder_open_16
        Me.Button6.Location = New System.Drawing.Point(499, 110)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(27, 25)
        Me.Button6.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.Button6, "Pick the starting process.")
        Me.Button6.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.RadioButton17)
        Me.TabPage4.Controls.Add(Me.RadioButton18)
        Me.TabPage4.Controls.Add(Me.GroupBox10)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(542, 146)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Action File"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'RadioButton17
        '
        Me.RadioButton17.AutoSize = True
        Me.RadioButton17.Checked = True
        Me.RadioButton17.Location = New System.Drawing.Point(17, 116)
        Me.RadioButton17.Name = "RadioButton17"
        Me.RadioButton17.Size = New System.Drawing.Size(152, 17)
        Me.RadioButton17.TabIndex = 4
        Me.RadioButton17.TabStop = True
        Me.RadioButton17.Text = "Watch &Local DoAction File"
        Me.ToolTip1.SetToolTip(Me.RadioButton17, "If this is selected Advanced Timer will monitor a local" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DoAction file.")
        Me.RadioButton17.UseVisualStyleBackColor = True
        '
        'RadioButton18
        '
        Me.RadioButton18.AutoSize = True
        Me.RadioButton18.Location = New System.Drawing.Point(367, 116)
        Me.RadioButton18.Name = "RadioButton18"
        Me.RadioButton18.Size = New System.Drawing.Size(163, 17)
        Me.RadioButton18.TabIndex = 5
        Me.RadioButton18.Text = "Watch DoAction File On-Li&ne"
        Me.ToolTip1.SetToolTip(Me.RadioButton18, "If this is selected Advanced Timer will monitor a remotely stored" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DoAction file." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Make sur" & _
        "e your network connection work properly!")
        Me.RadioButton18.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label16)
        Me.GroupBox10.Controls.Add(Me.Label15)
        Me.GroupBox10.Controls.Add(Me.TextBox8)
        Me.GroupBox10.Controls.Add(Me.Label13)
        Me.GroupBox10.Controls.Add(Me.ComboBox1)
        Me.GroupBox10.Controls.Add(Me.Label12)
        Me.GroupBox10.Controls.Add(Me.Button7)
        Me.GroupBox10.Controls.Add(Me.TextBox9)
        Me.GroupBox10.Controls.Add(Me.Label14)
        Me.GroupBox10.Location = New System.Drawing.Point(7, 6)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(529, 99)
        Me.GroupBox10.TabIndex = 1
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Action File Properties:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(360, 74)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 13)
        Me.Label16.TabIndex = 6
        Me.Label16.Text = "Unknown"
        Me.ToolTip1.SetToolTip(Me.Label16, "This is the current value for the ""actnow"" property." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If the file is stored remotely the cu" & _
        "rrent value is ""Unknown"".")
        '
        'Label15
        '
        Me.Label15.Location = New System.Drawing.Point(280, 74)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(83, 13)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "Current value is:"
        Me.ToolTip1.SetToolTip(Me.Label15, "This is the current value for the ""actnow"" property." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If the file is stored remotely the cu" & _
        "rrent value is ""Unknown"".")
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(154, 45)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(369, 20)
        Me.TextBox8.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.TextBox8, "Write here the URL to the doaction.xml." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Make sure your network connection works" & _
        " fine!")
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(7, 47)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(106, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "The Action File URL:"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"False", "True"})
        Me.ComboBox1.Location = New System.Drawing.Point(154, 71)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(111, 21)
        Me.ComboBox1.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.ComboBox1, "Select the value to watch for ActNow atribute.")
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(7, 74)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(141, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Wait until ""actnow"" value is:"
        '
        'Button7
        '
        Me.Button7.Image = Global.Advanced_Timer.My.Resources.Resources.folder_open_16
        Me.Button7.Location = New System.Drawing.Point(496, 14)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(27, 25)
        Me.Button7.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.Button7, "Pick the action file you want to monitor.")
        Me.Button7.UseVisualStyleBackColor = True
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(154, 17)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(336, 20)
        Me.TextBox9.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(7, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(106, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "The Action File Path:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 230)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(543, 132)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Which Action to Take?"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GroupBox11)
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.Button4)
        Me.GroupBox3.Controls.Add(Me.TextBox3)
        Me.GroupBox3.Controls.Add(Me.RadioButton6)
        Me.GroupBox3.Controls.Add(Me.Button3)
        Me.GroupBox3.Controls.Add(Me.TextBox2)
        Me.GroupBox3.Controls.Add(Me.RadioButton5)
        Me.GroupBox3.Controls.Add(Me.RadioButton4)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Enabled = False
        Me.GroupBox3.Location = New System.Drawing.Point(143, 19)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(393, 106)
        Me.GroupBox3.TabIndex = 7
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Timer's Actions:"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox3)
        Me.GroupBox11.Controls.Add(Me.TextBox10)
        Me.GroupBox11.Location = New System.Drawing.Point(128, 9)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(259, 60)
        Me.GroupBox11.TabIndex = 19
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Program's Arguments:"
        Me.GroupBox11.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(6, 41)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(162, 17)
        Me.CheckBox3.TabIndex = 1
        Me.CheckBox3.Text = "Program runs with arguments"
        Me.ToolTip1.SetToolTip(Me.CheckBox3, "Check this checkbox if the program needs to run with parametters.")
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(6, 16)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(247, 20)
        Me.TextBox10.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.TextBox10, "Type here the program's parametters you want to program to run with." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A simple file" & _
        " can no run with parametters. Only programs can run use them.")
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Enabled = False
        Me.CheckBox2.Location = New System.Drawing.Point(340, 18)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(47, 17)
        Me.CheckBox2.TabIndex = 10
        Me.CheckBox2.Text = "&Talk"
        Me.ToolTip1.SetToolTip(Me.CheckBox2, "You can hear the message (if it is written in English) by clicking this checkbox.")
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Enabled = False
        Me.Button4.Image = Global.Advanced_Timer.My.Resources.Resources.folder_open_16
        Me.Button4.Location = New System.Drawing.Point(349, 72)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(27, 25)
        Me.Button4.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.Button4, "Choose the file path.")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'TextBox3
        '
        Me.TextBox3.Enabled = False
        Me.TextBox3.Location = New System.Drawing.Point(128, 75)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(206, 20)
        Me.TextBox3.TabIndex = 15
        '
        'RadioButton6
        '
        Me.RadioButton6.AutoSize = True
        Me.RadioButton6.Location = New System.Drawing.Point(8, 76)
        Me.RadioButton6.Name = "RadioButton6"
        Me.RadioButton6.Size = New System.Drawing.Size(76, 17)
        Me.RadioButton6.TabIndex = 14
        Me.RadioButton6.Text = "Run a &File:"
        Me.ToolTip1.SetToolTip(Me.RadioButton6, "The action is:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A file is runned." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(TI" & _
        "P: You may use Wellatecs's Add-Ons here to perform various tasks.)")
        Me.RadioButton6.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Enabled = False
        Me.Button3.Image = Global.Advanced_Timer.My.Resources.Resources.folder_open_16
        Me.Button3.Location = New System.Drawing.Point(349, 41)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(27, 25)
        Me.Button3.TabIndex = 13
        Me.ToolTip1.SetToolTip(Me.Button3, "Pick the file containing the sound (a .WAV File)")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Location = New System.Drawing.Point(129, 44)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(205, 20)
        Me.TextBox2.TabIndex = 12
        '
        'RadioButton5
        '
        Me.RadioButton5.AutoSize = True
        Me.RadioButton5.Location = New System.Drawing.Point(9, 45)
        Me.RadioButton5.Name = "RadioButton5"
        Me.RadioButton5.Size = New System.Drawing.Size(91, 17)
        Me.RadioButton5.TabIndex = 11
        Me.RadioButton5.Text = "&Play a Sound:"
        Me.ToolTip1.SetToolTip(Me.RadioButton5, "The action is:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A sound will be played.")
        Me.RadioButton5.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(9, 16)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(117, 17)
        Me.RadioButton4.TabIndex = 8
        Me.RadioButton4.Text = "&Display a Message:"
        Me.ToolTip1.SetToolTip(Me.RadioButton4, "The action is:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "A message box will be shown with the text you set.")
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(129, 16)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(205, 20)
        Me.TextBox1.TabIndex = 9
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.RadioButton3)
        Me.GroupBox2.Controls.Add(Me.RadioButton1)
        Me.GroupBox2.Controls.Add(Me.RadioButton2)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 19)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(131, 106)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Windows Actions:"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(6, 76)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(85, 17)
        Me.RadioButton3.TabIndex = 10
        Me.RadioButton3.Text = "L&og-Off User"
        Me.ToolTip1.SetToolTip(Me.RadioButton3, "The action is:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "User is logged-off.")
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(6, 16)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(111, 17)
        Me.RadioButton1.TabIndex = 8
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "T&urn-Off Windows"
        Me.ToolTip1.SetToolTip(Me.RadioButton1, "The action is:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Windows Shut-Down")
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(6, 45)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(106, 17)
        Me.RadioButton2.TabIndex = 9
        Me.RadioButton2.Text = "R&estart Windows"
        Me.ToolTip1.SetToolTip(Me.RadioButton2, "The action is:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Windows Reboot")
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ShowAlways = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Advanced Timer"
        '
        'Button1
        '
        Me.Button1.Image = Global.Advanced_Timer.My.Resources.Resources.save_161
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.Location = New System.Drawing.Point(8, 368)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(111, 25)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "&Set Timer"
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.Button1, "Sets the timer." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "If the voice option is enabled then you may hear the" & _
        " current date and time.")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = Global.Advanced_Timer.My.Resources.Resources.undo_161
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button2.Location = New System.Drawing.Point(438, 368)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(111, 25)
        Me.Button2.TabIndex = 18
        Me.Button2.Text = "&Reset Timer"
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.Button2, "Resets the timer." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "This will cause the timer to stop and enable everyt" & _
        "hing on the form.")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon1.BalloonTipText = "Advanced Timer"
        Me.NotifyIcon1.BalloonTipTitle = "Advanced Timer"
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Visible = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RestoreToolStripMenuItem, Me.ExitToolStripMenuItem, Me.ToolStripMenuItem1, Me.TurnOffWindowsToolStripMenuItem, Me.RestartWindowsToolStripMenuItem, Me.LogOffUserToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(173, 120)
        Me.ContextMenuStrip1.Text = "Advanced Timer"
        '
        'RestoreToolStripMenuItem
        '
        Me.RestoreToolStripMenuItem.Image = Global.Advanced_Timer.My.Resources.Resources.restore
        Me.RestoreToolStripMenuItem.Name = "RestoreToolStripMenuItem"
        Me.RestoreToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.RestoreToolStripMenuItem.Text = "&Restore"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = Global.Advanced_Timer.My.Resources.Resources._exit
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ExitToolStripMenuItem.Text = "&Exit"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(169, 6)
        '
        'TurnOffWindowsToolStripMenuItem
        '
        Me.TurnOffWindowsToolStripMenuItem.Image = Global.Advanced_Timer.My.Resources.Resources._stop
        Me.TurnOffWindowsToolStripMenuItem.Name = "TurnOffWindowsToolStripMenuItem"
        Me.TurnOffWindowsToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.TurnOffWindowsToolStripMenuItem.Text = "T&urn-Off Windows"
        '
        'RestartWindowsToolStripMenuItem
        '
        Me.RestartWindowsToolStripMenuItem.Image = Global.Advanced_Timer.My.Resources.Resources.reset
        Me.RestartWindowsToolStripMenuItem.Name = "RestartWindowsToolStripMenuItem"
        Me.RestartWindowsToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.RestartWindowsToolStripMenuItem.Text = "Re&start Windows"
        '
        'LogOffUserToolStripMenuItem
        '
        Me.LogOffUserToolStripMenuItem.Image = Global.Advanced_Timer.My.Resources.Resources.user_female
        Me.LogOffUserToolStripMenuItem.Name = "LogOffUserToolStripMenuItem"
        Me.LogOffUserToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.LogOffUserToolStripMenuItem.Text = "L&og-Off User"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "WAV"
        Me.OpenFileDialog1.Filter = "Wave Audio Files (*.wav)|*.wav"
        Me.OpenFileDialog1.InitialDirectory = "\"
        Me.OpenFileDialog1.Title = "Open a Sound to Be Played"
        '
        'FolderBrowserDialog1
        '
        Me.FolderBrowserDialog1.Description = "Select the folder that you want this advanced timer to watch."
        Me.FolderBrowserDialog1.RootFolder = System.Environment.SpecialFolder.MyComputer
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(125, 375)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Label9"
        Me.Label9.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(170, 374)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Label10"
        Me.Label10.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(221, 374)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 13)
        Me.Label11.TabIndex = 8
        Me.Label11.Text = "Label11"
        Me.Label11.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(556, 397)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Advanced Timer"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.NumericUpDown3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents AboutTheTimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AtomicClockSyncToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AttachTimerToProcessToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents ExitTimerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents MonitorTheActionFileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowCurrentTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartWindowsCalculatorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents VisitGarvoNexWebSiteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
