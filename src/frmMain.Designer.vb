Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.Agent1 = New AxAgentObjects.AxAgent
        Me.ComDlgOpen = New System.Windows.Forms.OpenFileDialog
        Me.ComDlgSave = New System.Windows.Forms.SaveFileDialog
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenTextFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToTextFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SaveToWaveFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Tools = New System.Windows.Forms.ToolStripMenuItem
        Me.SpellingGrammerCheckerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StartDictationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SoundControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpeechControlToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CheckRemindersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.TodayToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.WeekToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.MouthToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.HotKeys = New System.Windows.Forms.ToolStripMenuItem
        Me.ReadToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.PauseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HideF5ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LookUpWordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Help = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.AddShortCutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DesktopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StartUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ActivationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton
        Me.TodayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WeekToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MouthToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.txtEditwindow = New System.Windows.Forms.TextBox
        Me.StopBtn = New System.Windows.Forms.Button
        Me.SpeakBtn = New System.Windows.Forms.Button
        Me.PauseBtn = New System.Windows.Forms.Button
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.listbSavedReminders = New System.Windows.Forms.ListBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtRemindertosay = New System.Windows.Forms.TextBox
        Me.lblNote = New System.Windows.Forms.Label
        Me.DPSelectDate = New System.Windows.Forms.DateTimePicker
        Me.lblDateReminders = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtPathtoProgram = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtWordtolistenfor = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lbShortCuts = New System.Windows.Forms.ListBox
        Me.butPathtoProgram = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.ListbWavefiles = New System.Windows.Forms.ListBox
        Me.txtFullView = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.HideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddYearToItemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteYearToSelectedItemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.NotifyITechSpeeh = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.ContextMenuStrip3 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFolderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Process1 = New System.Diagnostics.Process
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        CType(Me.Agent1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ContextMenuStrip2.SuspendLayout()
        Me.ContextMenuStrip3.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Agent1
        '
        Me.Agent1.Enabled = True
        Me.Agent1.Location = New System.Drawing.Point(194, 238)
        Me.Agent1.Name = "Agent1"
        Me.Agent1.OcxState = CType(resources.GetObject("Agent1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Agent1.Size = New System.Drawing.Size(32, 32)
        Me.Agent1.TabIndex = 0
        '
        'ComDlgOpen
        '
        Me.ComDlgOpen.FileName = "OpenFileDialog1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.filemenu
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.EditToolStripMenuItem, Me.Tools, Me.CheckRemindersToolStripMenuItem1, Me.HotKeys, Me.Help})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(700, 24)
        Me.MenuStrip1.TabIndex = 3
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.BackColor = System.Drawing.Color.Transparent
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenTextFileToolStripMenuItem, Me.SaveToTextFileToolStripMenuItem, Me.SaveToWaveFileToolStripMenuItem, Me.ToolStripMenuItem1, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'OpenTextFileToolStripMenuItem
        '
        Me.OpenTextFileToolStripMenuItem.Image = CType(resources.GetObject("OpenTextFileToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpenTextFileToolStripMenuItem.Name = "OpenTextFileToolStripMenuItem"
        Me.OpenTextFileToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.OpenTextFileToolStripMenuItem.Text = "Open Text File"
        '
        'SaveToTextFileToolStripMenuItem
        '
        Me.SaveToTextFileToolStripMenuItem.Image = CType(resources.GetObject("SaveToTextFileToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToTextFileToolStripMenuItem.Name = "SaveToTextFileToolStripMenuItem"
        Me.SaveToTextFileToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SaveToTextFileToolStripMenuItem.Text = "Save To Text File"
        '
        'SaveToWaveFileToolStripMenuItem
        '
        Me.SaveToWaveFileToolStripMenuItem.Image = CType(resources.GetObject("SaveToWaveFileToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SaveToWaveFileToolStripMenuItem.Name = "SaveToWaveFileToolStripMenuItem"
        Me.SaveToWaveFileToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.SaveToWaveFileToolStripMenuItem.Text = "Save To Wave File"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(165, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem})
        Me.EditToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'CutToolStripMenuItem
        '
        Me.CutToolStripMenuItem.Image = CType(resources.GetObject("CutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        Me.CutToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.CutToolStripMenuItem.Text = "Cut"
        '
        'CopyToolStripMenuItem
        '
        Me.CopyToolStripMenuItem.Image = CType(resources.GetObject("CopyToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        Me.CopyToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.CopyToolStripMenuItem.Text = "Copy"
        '
        'PasteToolStripMenuItem
        '
        Me.PasteToolStripMenuItem.Image = CType(resources.GetObject("PasteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        Me.PasteToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.PasteToolStripMenuItem.Text = "Paste"
        '
        'Tools
        '
        Me.Tools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpellingGrammerCheckerToolStripMenuItem, Me.StartDictationToolStripMenuItem, Me.SoundControlToolStripMenuItem, Me.SpeechControlToolStripMenuItem, Me.ToolStripMenuItem3, Me.OptionsToolStripMenuItem})
        Me.Tools.ForeColor = System.Drawing.Color.White
        Me.Tools.Name = "Tools"
        Me.Tools.Size = New System.Drawing.Size(48, 20)
        Me.Tools.Text = "Tools"
        '
        'SpellingGrammerCheckerToolStripMenuItem
        '
        Me.SpellingGrammerCheckerToolStripMenuItem.Image = CType(resources.GetObject("SpellingGrammerCheckerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SpellingGrammerCheckerToolStripMenuItem.Name = "SpellingGrammerCheckerToolStripMenuItem"
        Me.SpellingGrammerCheckerToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.SpellingGrammerCheckerToolStripMenuItem.Text = "Spelling && Grammar Checker"
        '
        'StartDictationToolStripMenuItem
        '
        Me.StartDictationToolStripMenuItem.Image = CType(resources.GetObject("StartDictationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StartDictationToolStripMenuItem.Name = "StartDictationToolStripMenuItem"
        Me.StartDictationToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.StartDictationToolStripMenuItem.Text = "Start Dictation"
        '
        'SoundControlToolStripMenuItem
        '
        Me.SoundControlToolStripMenuItem.Image = CType(resources.GetObject("SoundControlToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SoundControlToolStripMenuItem.Name = "SoundControlToolStripMenuItem"
        Me.SoundControlToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.SoundControlToolStripMenuItem.Text = "Sound Control"
        '
        'SpeechControlToolStripMenuItem
        '
        Me.SpeechControlToolStripMenuItem.Image = CType(resources.GetObject("SpeechControlToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SpeechControlToolStripMenuItem.Name = "SpeechControlToolStripMenuItem"
        Me.SpeechControlToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.SpeechControlToolStripMenuItem.Text = "Speech Control"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(225, 6)
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Image = CType(resources.GetObject("OptionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(228, 22)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'CheckRemindersToolStripMenuItem1
        '
        Me.CheckRemindersToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TodayToolStripMenuItem2, Me.WeekToolStripMenuItem2, Me.MouthToolStripMenuItem2})
        Me.CheckRemindersToolStripMenuItem1.ForeColor = System.Drawing.Color.White
        Me.CheckRemindersToolStripMenuItem1.Name = "CheckRemindersToolStripMenuItem1"
        Me.CheckRemindersToolStripMenuItem1.Size = New System.Drawing.Size(111, 20)
        Me.CheckRemindersToolStripMenuItem1.Text = "Check Reminders"
        '
        'TodayToolStripMenuItem2
        '
        Me.TodayToolStripMenuItem2.Image = CType(resources.GetObject("TodayToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.TodayToolStripMenuItem2.Name = "TodayToolStripMenuItem2"
        Me.TodayToolStripMenuItem2.Size = New System.Drawing.Size(110, 22)
        Me.TodayToolStripMenuItem2.Text = "Today"
        '
        'WeekToolStripMenuItem2
        '
        Me.WeekToolStripMenuItem2.Image = CType(resources.GetObject("WeekToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.WeekToolStripMenuItem2.Name = "WeekToolStripMenuItem2"
        Me.WeekToolStripMenuItem2.Size = New System.Drawing.Size(110, 22)
        Me.WeekToolStripMenuItem2.Text = "Week"
        '
        'MouthToolStripMenuItem2
        '
        Me.MouthToolStripMenuItem2.Image = CType(resources.GetObject("MouthToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.MouthToolStripMenuItem2.Name = "MouthToolStripMenuItem2"
        Me.MouthToolStripMenuItem2.Size = New System.Drawing.Size(110, 22)
        Me.MouthToolStripMenuItem2.Text = "Mouth"
        '
        'HotKeys
        '
        Me.HotKeys.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReadToolStripMenuItem1, Me.PauseToolStripMenuItem, Me.StopToolStripMenuItem, Me.HideF5ToolStripMenuItem, Me.LookUpWordToolStripMenuItem})
        Me.HotKeys.ForeColor = System.Drawing.Color.White
        Me.HotKeys.Name = "HotKeys"
        Me.HotKeys.Size = New System.Drawing.Size(66, 20)
        Me.HotKeys.Text = "Hot Keys"
        '
        'ReadToolStripMenuItem1
        '
        Me.ReadToolStripMenuItem1.Image = CType(resources.GetObject("ReadToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ReadToolStripMenuItem1.Name = "ReadToolStripMenuItem1"
        Me.ReadToolStripMenuItem1.Size = New System.Drawing.Size(171, 22)
        Me.ReadToolStripMenuItem1.Text = "Read    F2"
        '
        'PauseToolStripMenuItem
        '
        Me.PauseToolStripMenuItem.Image = CType(resources.GetObject("PauseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PauseToolStripMenuItem.Name = "PauseToolStripMenuItem"
        Me.PauseToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.PauseToolStripMenuItem.Text = "Pause  F3"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Image = CType(resources.GetObject("StopToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        Me.StopToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.StopToolStripMenuItem.Text = "Stop     F4"
        '
        'HideF5ToolStripMenuItem
        '
        Me.HideF5ToolStripMenuItem.Image = CType(resources.GetObject("HideF5ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HideF5ToolStripMenuItem.Name = "HideF5ToolStripMenuItem"
        Me.HideF5ToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.HideF5ToolStripMenuItem.Text = "Hide     F5"
        '
        'LookUpWordToolStripMenuItem
        '
        Me.LookUpWordToolStripMenuItem.Image = CType(resources.GetObject("LookUpWordToolStripMenuItem.Image"), System.Drawing.Image)
        Me.LookUpWordToolStripMenuItem.Name = "LookUpWordToolStripMenuItem"
        Me.LookUpWordToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.LookUpWordToolStripMenuItem.Text = "Look Up Word   F6"
        '
        'Help
        '
        Me.Help.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem1, Me.AboutToolStripMenuItem, Me.ToolStripMenuItem2, Me.AddShortCutToolStripMenuItem, Me.UpdateToolStripMenuItem, Me.ActivationToolStripMenuItem})
        Me.Help.ForeColor = System.Drawing.Color.White
        Me.Help.Name = "Help"
        Me.Help.Size = New System.Drawing.Size(44, 20)
        Me.Help.Text = "Help"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Image = CType(resources.GetObject("HelpToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.HelpToolStripMenuItem1.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Image = CType(resources.GetObject("AboutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(149, 6)
        '
        'AddShortCutToolStripMenuItem
        '
        Me.AddShortCutToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DesktopToolStripMenuItem, Me.StartUpToolStripMenuItem})
        Me.AddShortCutToolStripMenuItem.Image = CType(resources.GetObject("AddShortCutToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AddShortCutToolStripMenuItem.Name = "AddShortCutToolStripMenuItem"
        Me.AddShortCutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AddShortCutToolStripMenuItem.Text = "Add Short Cut"
        '
        'DesktopToolStripMenuItem
        '
        Me.DesktopToolStripMenuItem.Image = CType(resources.GetObject("DesktopToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DesktopToolStripMenuItem.Name = "DesktopToolStripMenuItem"
        Me.DesktopToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.DesktopToolStripMenuItem.Text = "Desktop"
        '
        'StartUpToolStripMenuItem
        '
        Me.StartUpToolStripMenuItem.Image = CType(resources.GetObject("StartUpToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StartUpToolStripMenuItem.Name = "StartUpToolStripMenuItem"
        Me.StartUpToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.StartUpToolStripMenuItem.Text = "Start Up"
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.Image = CType(resources.GetObject("UpdateToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.UpdateToolStripMenuItem.Text = "Update"
        '
        'ActivationToolStripMenuItem
        '
        Me.ActivationToolStripMenuItem.Image = CType(resources.GetObject("ActivationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ActivationToolStripMenuItem.Name = "ActivationToolStripMenuItem"
        Me.ActivationToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ActivationToolStripMenuItem.Text = "Activation"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ToolStrip1.BackgroundImage = My.Resources.Resources.flip
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton10, Me.ToolStripSeparator1, Me.ToolStripButton4, Me.ToolStripButton5, Me.ToolStripButton6, Me.ToolStripSeparator2, Me.ToolStripButton12, Me.ToolStripButton11, Me.ToolStripButton13, Me.ToolStripSplitButton1, Me.ToolStripButton7, Me.ToolStripButton8, Me.ToolStripSeparator3, Me.ToolStripButton9})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(700, 39)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "New"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        Me.ToolStripButton2.ToolTipText = "Open"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        Me.ToolStripButton3.ToolTipText = "Save Text"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton10.Text = "ToolStripButton10"
        Me.ToolStripButton10.ToolTipText = "Save to Wave"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton4.Text = "ToolStripButton4"
        Me.ToolStripButton4.ToolTipText = "Cut"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton5.Text = "ToolStripButton5"
        Me.ToolStripButton5.ToolTipText = "Copy"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton6.Text = "ToolStripButton6"
        Me.ToolStripButton6.ToolTipText = "Paste"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton12.Text = "ToolStripButton12"
        Me.ToolStripButton12.ToolTipText = "Start Dictation"
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), System.Drawing.Image)
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton11.Text = "ToolStripButton11"
        Me.ToolStripButton11.ToolTipText = "Sound Control"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton13.Image = CType(resources.GetObject("ToolStripButton13.Image"), System.Drawing.Image)
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton13.Text = "Speech Control"
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TodayToolStripMenuItem, Me.WeekToolStripMenuItem, Me.MouthToolStripMenuItem})
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(48, 36)
        Me.ToolStripSplitButton1.Text = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.ToolTipText = "Check Reminders"
        '
        'TodayToolStripMenuItem
        '
        Me.TodayToolStripMenuItem.Image = CType(resources.GetObject("TodayToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TodayToolStripMenuItem.Name = "TodayToolStripMenuItem"
        Me.TodayToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.TodayToolStripMenuItem.Text = "Today"
        Me.TodayToolStripMenuItem.ToolTipText = "Check Reminders Today"
        '
        'WeekToolStripMenuItem
        '
        Me.WeekToolStripMenuItem.Image = CType(resources.GetObject("WeekToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WeekToolStripMenuItem.Name = "WeekToolStripMenuItem"
        Me.WeekToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.WeekToolStripMenuItem.Text = "Week"
        Me.WeekToolStripMenuItem.ToolTipText = "Check Reminders Week"
        '
        'MouthToolStripMenuItem
        '
        Me.MouthToolStripMenuItem.Image = CType(resources.GetObject("MouthToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MouthToolStripMenuItem.Name = "MouthToolStripMenuItem"
        Me.MouthToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.MouthToolStripMenuItem.Text = "Mouth"
        Me.MouthToolStripMenuItem.ToolTipText = "Check Reminders Mouth"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton7.Text = "ToolStripButton7"
        Me.ToolStripButton7.ToolTipText = "Check Grammar"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton8.Text = "ToolStripButton8"
        Me.ToolStripButton8.ToolTipText = "Options"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 39)
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton9.Text = "ToolStripButton9"
        Me.ToolStripButton9.ToolTipText = "Help"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 63)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackgroundImage = My.Resources.Resources.stockprogrammenu
        Me.SplitContainer1.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.SplitContainer1.Panel1.Controls.Add(Me.txtEditwindow)
        Me.SplitContainer1.Panel1.Controls.Add(Me.StopBtn)
        Me.SplitContainer1.Panel1.Controls.Add(Me.SpeakBtn)
        Me.SplitContainer1.Panel1.Controls.Add(Me.PauseBtn)
        Me.SplitContainer1.Panel1.Controls.Add(Me.CheckBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.TabControl1)
        Me.SplitContainer1.Size = New System.Drawing.Size(700, 271)
        Me.SplitContainer1.SplitterDistance = 326
        Me.SplitContainer1.TabIndex = 5
        '
        'txtEditwindow
        '
        Me.txtEditwindow.AcceptsReturn = True
        Me.txtEditwindow.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEditwindow.CausesValidation = False
        Me.txtEditwindow.HideSelection = False
        Me.txtEditwindow.Location = New System.Drawing.Point(1, 1)
        Me.txtEditwindow.Multiline = True
        Me.txtEditwindow.Name = "txtEditwindow"
        Me.txtEditwindow.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEditwindow.Size = New System.Drawing.Size(325, 239)
        Me.txtEditwindow.TabIndex = 3
        Me.txtEditwindow.Text = "Enter text you wish spoken here."
        '
        'StopBtn
        '
        Me.StopBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StopBtn.Location = New System.Drawing.Point(249, 243)
        Me.StopBtn.Name = "StopBtn"
        Me.StopBtn.Size = New System.Drawing.Size(74, 24)
        Me.StopBtn.TabIndex = 6
        Me.StopBtn.Text = "Stop"
        Me.StopBtn.UseVisualStyleBackColor = True
        '
        'SpeakBtn
        '
        Me.SpeakBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SpeakBtn.Location = New System.Drawing.Point(172, 243)
        Me.SpeakBtn.Name = "SpeakBtn"
        Me.SpeakBtn.Size = New System.Drawing.Size(74, 24)
        Me.SpeakBtn.TabIndex = 5
        Me.SpeakBtn.Text = "Read"
        Me.SpeakBtn.UseVisualStyleBackColor = True
        '
        'PauseBtn
        '
        Me.PauseBtn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PauseBtn.Location = New System.Drawing.Point(95, 243)
        Me.PauseBtn.Name = "PauseBtn"
        Me.PauseBtn.Size = New System.Drawing.Size(74, 24)
        Me.PauseBtn.TabIndex = 4
        Me.PauseBtn.Text = "Pause"
        Me.PauseBtn.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.ForeColor = System.Drawing.Color.White
        Me.CheckBox1.Location = New System.Drawing.Point(3, 248)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(90, 17)
        Me.CheckBox1.TabIndex = 7
        Me.CheckBox1.Text = "Type Speech"
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "Check this then type something the the text window and press enter.")
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(370, 271)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.BackgroundImage = My.Resources.Resources.flip
        Me.TabPage1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.listbSavedReminders)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.txtRemindertosay)
        Me.TabPage1.Controls.Add(Me.lblNote)
        Me.TabPage1.Controls.Add(Me.DPSelectDate)
        Me.TabPage1.Controls.Add(Me.lblDateReminders)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(362, 245)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Reminders"
        Me.TabPage1.ToolTipText = "Reminders Tab"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(320, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Save"
        '
        'listbSavedReminders
        '
        Me.listbSavedReminders.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.listbSavedReminders.FormattingEnabled = True
        Me.listbSavedReminders.Location = New System.Drawing.Point(9, 120)
        Me.listbSavedReminders.Name = "listbSavedReminders"
        Me.listbSavedReminders.SelectionMode = System.Windows.Forms.SelectionMode.MultiExtended
        Me.listbSavedReminders.Size = New System.Drawing.Size(345, 95)
        Me.listbSavedReminders.Sorted = True
        Me.listbSavedReminders.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(6, 103)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Saved Reminders"
        '
        'txtRemindertosay
        '
        Me.txtRemindertosay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRemindertosay.Location = New System.Drawing.Point(9, 77)
        Me.txtRemindertosay.Name = "txtRemindertosay"
        Me.txtRemindertosay.Size = New System.Drawing.Size(345, 20)
        Me.txtRemindertosay.TabIndex = 3
        '
        'lblNote
        '
        Me.lblNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNote.AutoSize = True
        Me.lblNote.ForeColor = System.Drawing.Color.White
        Me.lblNote.Location = New System.Drawing.Point(6, 60)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(83, 13)
        Me.lblNote.TabIndex = 2
        Me.lblNote.Text = "Reminder to say"
        '
        'DPSelectDate
        '
        Me.DPSelectDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DPSelectDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DPSelectDate.Location = New System.Drawing.Point(9, 31)
        Me.DPSelectDate.Name = "DPSelectDate"
        Me.DPSelectDate.Size = New System.Drawing.Size(345, 20)
        Me.DPSelectDate.TabIndex = 1
        '
        'lblDateReminders
        '
        Me.lblDateReminders.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDateReminders.AutoSize = True
        Me.lblDateReminders.ForeColor = System.Drawing.Color.White
        Me.lblDateReminders.Location = New System.Drawing.Point(6, 16)
        Me.lblDateReminders.Name = "lblDateReminders"
        Me.lblDateReminders.Size = New System.Drawing.Size(30, 13)
        Me.lblDateReminders.TabIndex = 0
        Me.lblDateReminders.Text = "Date"
        '
        'TabPage2
        '
        Me.TabPage2.BackgroundImage = My.Resources.Resources.flip
        Me.TabPage2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.txtPathtoProgram)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.txtWordtolistenfor)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.lbShortCuts)
        Me.TabPage2.Controls.Add(Me.butPathtoProgram)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(362, 245)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Voice Commands"
        Me.TabPage2.ToolTipText = "Short Cuts Tab"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(320, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(36, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Save"
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(6, 103)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Saved Short Cuts"
        '
        'txtPathtoProgram
        '
        Me.txtPathtoProgram.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPathtoProgram.Location = New System.Drawing.Point(9, 77)
        Me.txtPathtoProgram.Name = "txtPathtoProgram"
        Me.txtPathtoProgram.Size = New System.Drawing.Size(304, 20)
        Me.txtPathtoProgram.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(6, 60)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(83, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Path to Program"
        '
        'txtWordtolistenfor
        '
        Me.txtWordtolistenfor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtWordtolistenfor.Location = New System.Drawing.Point(9, 31)
        Me.txtWordtolistenfor.Name = "txtWordtolistenfor"
        Me.txtWordtolistenfor.Size = New System.Drawing.Size(345, 20)
        Me.txtWordtolistenfor.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(6, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(91, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Word to Listen for"
        '
        'lbShortCuts
        '
        Me.lbShortCuts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbShortCuts.FormattingEnabled = True
        Me.lbShortCuts.Location = New System.Drawing.Point(9, 120)
        Me.lbShortCuts.Name = "lbShortCuts"
        Me.lbShortCuts.Size = New System.Drawing.Size(345, 121)
        Me.lbShortCuts.TabIndex = 1
        '
        'butPathtoProgram
        '
        Me.butPathtoProgram.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.butPathtoProgram.Location = New System.Drawing.Point(319, 72)
        Me.butPathtoProgram.Name = "butPathtoProgram"
        Me.butPathtoProgram.Size = New System.Drawing.Size(35, 28)
        Me.butPathtoProgram.TabIndex = 0
        Me.butPathtoProgram.Text = "..."
        Me.butPathtoProgram.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.BackgroundImage = My.Resources.Resources.flip
        Me.TabPage3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.TabPage3.Controls.Add(Me.ListbWavefiles)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(362, 245)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Saved Wave Files"
        Me.TabPage3.ToolTipText = "Saved Wave Files Tab"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ListbWavefiles
        '
        Me.ListbWavefiles.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListbWavefiles.FormattingEnabled = True
        Me.ListbWavefiles.Location = New System.Drawing.Point(9, 16)
        Me.ListbWavefiles.Name = "ListbWavefiles"
        Me.ListbWavefiles.Size = New System.Drawing.Size(345, 225)
        Me.ListbWavefiles.TabIndex = 0
        '
        'txtFullView
        '
        Me.txtFullView.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFullView.Location = New System.Drawing.Point(0, 26)
        Me.txtFullView.Multiline = True
        Me.txtFullView.Name = "txtFullView"
        Me.txtFullView.Size = New System.Drawing.Size(700, 308)
        Me.txtFullView.TabIndex = 9
        Me.txtFullView.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 6000
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 1000
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HideToolStripMenuItem, Me.ShowToolStripMenuItem, Me.ExitToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(104, 70)
        '
        'HideToolStripMenuItem
        '
        Me.HideToolStripMenuItem.Name = "HideToolStripMenuItem"
        Me.HideToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.HideToolStripMenuItem.Text = "Hide"
        '
        'ShowToolStripMenuItem
        '
        Me.ShowToolStripMenuItem.Name = "ShowToolStripMenuItem"
        Me.ShowToolStripMenuItem.Size = New System.Drawing.Size(103, 22)
        Me.ShowToolStripMenuItem.Text = "Show"
        '
        'ExitToolStripMenuItem1
        '
        Me.ExitToolStripMenuItem1.Name = "ExitToolStripMenuItem1"
        Me.ExitToolStripMenuItem1.Size = New System.Drawing.Size(103, 22)
        Me.ExitToolStripMenuItem1.Text = "Exit"
        '
        'ContextMenuStrip2
        '
        Me.ContextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteItemToolStripMenuItem, Me.AddYearToItemToolStripMenuItem, Me.DeleteYearToSelectedItemsToolStripMenuItem})
        Me.ContextMenuStrip2.Name = "ContextMenuStrip2"
        Me.ContextMenuStrip2.Size = New System.Drawing.Size(227, 70)
        '
        'DeleteItemToolStripMenuItem
        '
        Me.DeleteItemToolStripMenuItem.Name = "DeleteItemToolStripMenuItem"
        Me.DeleteItemToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.DeleteItemToolStripMenuItem.Text = "Delete Item"
        '
        'AddYearToItemToolStripMenuItem
        '
        Me.AddYearToItemToolStripMenuItem.Name = "AddYearToItemToolStripMenuItem"
        Me.AddYearToItemToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.AddYearToItemToolStripMenuItem.Text = "Add Year to Selected Items"
        '
        'DeleteYearToSelectedItemsToolStripMenuItem
        '
        Me.DeleteYearToSelectedItemsToolStripMenuItem.Name = "DeleteYearToSelectedItemsToolStripMenuItem"
        Me.DeleteYearToSelectedItemsToolStripMenuItem.Size = New System.Drawing.Size(226, 22)
        Me.DeleteYearToSelectedItemsToolStripMenuItem.Text = "Delete Year to Selected Items"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "bluesoundvista.gif")
        Me.ImageList1.Images.SetKeyName(1, "greensoundvista.gif")
        '
        'NotifyITechSpeeh
        '
        Me.NotifyITechSpeeh.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyITechSpeeh.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyITechSpeeh.Icon = CType(resources.GetObject("NotifyITechSpeeh.Icon"), System.Drawing.Icon)
        Me.NotifyITechSpeeh.Text = "Tech Speeh"
        Me.NotifyITechSpeeh.Visible = True
        '
        'ContextMenuStrip3
        '
        Me.ContextMenuStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PlayToolStripMenuItem, Me.DeleteToolStripMenuItem, Me.OpenFolderToolStripMenuItem})
        Me.ContextMenuStrip3.Name = "ContextMenuStrip3"
        Me.ContextMenuStrip3.Size = New System.Drawing.Size(140, 70)
        '
        'PlayToolStripMenuItem
        '
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        Me.PlayToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.PlayToolStripMenuItem.Text = "Play"
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'OpenFolderToolStripMenuItem
        '
        Me.OpenFolderToolStripMenuItem.Name = "OpenFolderToolStripMenuItem"
        Me.OpenFolderToolStripMenuItem.Size = New System.Drawing.Size(139, 22)
        Me.OpenFolderToolStripMenuItem.Text = "Open Folder"
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'Process1
        '
        Me.Process1.StartInfo.Domain = ""
        Me.Process1.StartInfo.LoadUserProfile = False
        Me.Process1.StartInfo.Password = Nothing
        Me.Process1.StartInfo.StandardErrorEncoding = Nothing
        Me.Process1.StartInfo.StandardOutputEncoding = Nothing
        Me.Process1.StartInfo.UserName = ""
        Me.Process1.SynchronizingObject = Me
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel1.Image = CType(resources.GetObject("ToolStripStatusLabel1.Image"), System.Drawing.Image)
        Me.ToolStripStatusLabel1.ImageTransparentColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(173, 17)
        Me.ToolStripStatusLabel1.Text = "Tech Speech is not Listening"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel2.Image = CType(resources.GetObject("ToolStripStatusLabel2.Image"), System.Drawing.Image)
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(70, 17)
        Me.ToolStripStatusLabel2.Text = "Full View"
        Me.ToolStripStatusLabel2.ToolTipText = "Best to use with Windows Vista"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackgroundImage = My.Resources.Resources.stockprogrammenu
        Me.StatusStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 334)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(700, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 356)
        Me.Controls.Add(Me.txtFullView)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Agent1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tech Speech"
        CType(Me.Agent1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ContextMenuStrip2.ResumeLayout(False)
        Me.ContextMenuStrip3.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
