<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHelp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHelp))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.HelpMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InstallingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HowToInstallToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WhatNeedsToBeInstalledToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowsVistaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TopMenuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TTSVoiceEnginesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CharactersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StartUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RemindersToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.HotKeysToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OpeningFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SavingFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TextReadingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CreatingItemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RemindersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VoiceCommandsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StartDictationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UpdatesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContactInformationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser
        Me.MoreTextToSpeechEnToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackgroundImage = My.Resources.Resources.filemenu
        Me.MenuStrip1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpMenuToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(607, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "Help Menu"
        '
        'HelpMenuToolStripMenuItem
        '
        Me.HelpMenuToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InstallingToolStripMenuItem, Me.MoreTextToSpeechEnToolStripMenuItem, Me.WindowsVistaToolStripMenuItem, Me.MenusToolStripMenuItem, Me.OptionsToolStripMenuItem, Me.HotKeysToolStripMenuItem, Me.OpeningFilesToolStripMenuItem, Me.SavingFilesToolStripMenuItem, Me.TextReadingToolStripMenuItem, Me.CreatingItemsToolStripMenuItem, Me.StartDictationToolStripMenuItem, Me.UpdatesToolStripMenuItem, Me.ContactInformationToolStripMenuItem, Me.ToolStripMenuItem2, Me.ExitToolStripMenuItem})
        Me.HelpMenuToolStripMenuItem.ForeColor = System.Drawing.Color.White
        Me.HelpMenuToolStripMenuItem.Image = CType(resources.GetObject("HelpMenuToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HelpMenuToolStripMenuItem.Name = "HelpMenuToolStripMenuItem"
        Me.HelpMenuToolStripMenuItem.Size = New System.Drawing.Size(94, 20)
        Me.HelpMenuToolStripMenuItem.Text = "Help Menu"
        '
        'InstallingToolStripMenuItem
        '
        Me.InstallingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HowToInstallToolStripMenuItem, Me.WhatNeedsToBeInstalledToolStripMenuItem})
        Me.InstallingToolStripMenuItem.Image = CType(resources.GetObject("InstallingToolStripMenuItem.Image"), System.Drawing.Image)
        Me.InstallingToolStripMenuItem.Name = "InstallingToolStripMenuItem"
        Me.InstallingToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.InstallingToolStripMenuItem.Text = "Installing"
        '
        'HowToInstallToolStripMenuItem
        '
        Me.HowToInstallToolStripMenuItem.Image = CType(resources.GetObject("HowToInstallToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HowToInstallToolStripMenuItem.Name = "HowToInstallToolStripMenuItem"
        Me.HowToInstallToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.HowToInstallToolStripMenuItem.Text = "How to Install"
        '
        'WhatNeedsToBeInstalledToolStripMenuItem
        '
        Me.WhatNeedsToBeInstalledToolStripMenuItem.Image = CType(resources.GetObject("WhatNeedsToBeInstalledToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WhatNeedsToBeInstalledToolStripMenuItem.Name = "WhatNeedsToBeInstalledToolStripMenuItem"
        Me.WhatNeedsToBeInstalledToolStripMenuItem.Size = New System.Drawing.Size(213, 22)
        Me.WhatNeedsToBeInstalledToolStripMenuItem.Text = "What needs to be Installed"
        '
        'WindowsVistaToolStripMenuItem
        '
        Me.WindowsVistaToolStripMenuItem.Image = CType(resources.GetObject("WindowsVistaToolStripMenuItem.Image"), System.Drawing.Image)
        Me.WindowsVistaToolStripMenuItem.Name = "WindowsVistaToolStripMenuItem"
        Me.WindowsVistaToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.WindowsVistaToolStripMenuItem.Text = "Using in Windows Vista"
        '
        'MenusToolStripMenuItem
        '
        Me.MenusToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TopMenuToolStripMenuItem, Me.ToolBarToolStripMenuItem})
        Me.MenusToolStripMenuItem.Image = CType(resources.GetObject("MenusToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MenusToolStripMenuItem.Name = "MenusToolStripMenuItem"
        Me.MenusToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.MenusToolStripMenuItem.Text = "Menus"
        '
        'TopMenuToolStripMenuItem
        '
        Me.TopMenuToolStripMenuItem.Image = CType(resources.GetObject("TopMenuToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TopMenuToolStripMenuItem.Name = "TopMenuToolStripMenuItem"
        Me.TopMenuToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.TopMenuToolStripMenuItem.Text = "Top Menu"
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Image = CType(resources.GetObject("ToolBarToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        Me.ToolBarToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.ToolBarToolStripMenuItem.Text = "Tool Bar"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TTSVoiceEnginesToolStripMenuItem, Me.CharactersToolStripMenuItem, Me.StartUpToolStripMenuItem, Me.RemindersToolStripMenuItem1})
        Me.OptionsToolStripMenuItem.Image = CType(resources.GetObject("OptionsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.OptionsToolStripMenuItem.Text = "Options"
        '
        'TTSVoiceEnginesToolStripMenuItem
        '
        Me.TTSVoiceEnginesToolStripMenuItem.Image = CType(resources.GetObject("TTSVoiceEnginesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TTSVoiceEnginesToolStripMenuItem.Name = "TTSVoiceEnginesToolStripMenuItem"
        Me.TTSVoiceEnginesToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.TTSVoiceEnginesToolStripMenuItem.Text = "TTS Voice Engines"
        '
        'CharactersToolStripMenuItem
        '
        Me.CharactersToolStripMenuItem.Image = CType(resources.GetObject("CharactersToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CharactersToolStripMenuItem.Name = "CharactersToolStripMenuItem"
        Me.CharactersToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.CharactersToolStripMenuItem.Text = "Characters"
        '
        'StartUpToolStripMenuItem
        '
        Me.StartUpToolStripMenuItem.Image = CType(resources.GetObject("StartUpToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StartUpToolStripMenuItem.Name = "StartUpToolStripMenuItem"
        Me.StartUpToolStripMenuItem.Size = New System.Drawing.Size(170, 22)
        Me.StartUpToolStripMenuItem.Text = "Start Up"
        '
        'RemindersToolStripMenuItem1
        '
        Me.RemindersToolStripMenuItem1.Image = CType(resources.GetObject("RemindersToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.RemindersToolStripMenuItem1.Name = "RemindersToolStripMenuItem1"
        Me.RemindersToolStripMenuItem1.Size = New System.Drawing.Size(170, 22)
        Me.RemindersToolStripMenuItem1.Text = "Reminders"
        '
        'HotKeysToolStripMenuItem
        '
        Me.HotKeysToolStripMenuItem.Image = CType(resources.GetObject("HotKeysToolStripMenuItem.Image"), System.Drawing.Image)
        Me.HotKeysToolStripMenuItem.Name = "HotKeysToolStripMenuItem"
        Me.HotKeysToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.HotKeysToolStripMenuItem.Text = "Hot Keys"
        '
        'OpeningFilesToolStripMenuItem
        '
        Me.OpeningFilesToolStripMenuItem.Image = CType(resources.GetObject("OpeningFilesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OpeningFilesToolStripMenuItem.Name = "OpeningFilesToolStripMenuItem"
        Me.OpeningFilesToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.OpeningFilesToolStripMenuItem.Text = "Opening Files"
        '
        'SavingFilesToolStripMenuItem
        '
        Me.SavingFilesToolStripMenuItem.Image = CType(resources.GetObject("SavingFilesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SavingFilesToolStripMenuItem.Name = "SavingFilesToolStripMenuItem"
        Me.SavingFilesToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.SavingFilesToolStripMenuItem.Text = "Saving Files"
        '
        'TextReadingToolStripMenuItem
        '
        Me.TextReadingToolStripMenuItem.Image = CType(resources.GetObject("TextReadingToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TextReadingToolStripMenuItem.Name = "TextReadingToolStripMenuItem"
        Me.TextReadingToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.TextReadingToolStripMenuItem.Text = "Text Reading"
        '
        'CreatingItemsToolStripMenuItem
        '
        Me.CreatingItemsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RemindersToolStripMenuItem, Me.VoiceCommandsToolStripMenuItem})
        Me.CreatingItemsToolStripMenuItem.Image = CType(resources.GetObject("CreatingItemsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CreatingItemsToolStripMenuItem.Name = "CreatingItemsToolStripMenuItem"
        Me.CreatingItemsToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.CreatingItemsToolStripMenuItem.Text = "Creating Items"
        '
        'RemindersToolStripMenuItem
        '
        Me.RemindersToolStripMenuItem.Image = CType(resources.GetObject("RemindersToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RemindersToolStripMenuItem.Name = "RemindersToolStripMenuItem"
        Me.RemindersToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.RemindersToolStripMenuItem.Text = "Reminders"
        '
        'VoiceCommandsToolStripMenuItem
        '
        Me.VoiceCommandsToolStripMenuItem.Image = CType(resources.GetObject("VoiceCommandsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VoiceCommandsToolStripMenuItem.Name = "VoiceCommandsToolStripMenuItem"
        Me.VoiceCommandsToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.VoiceCommandsToolStripMenuItem.Text = "Voice Commands"
        '
        'StartDictationToolStripMenuItem
        '
        Me.StartDictationToolStripMenuItem.Image = CType(resources.GetObject("StartDictationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.StartDictationToolStripMenuItem.Name = "StartDictationToolStripMenuItem"
        Me.StartDictationToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.StartDictationToolStripMenuItem.Text = "Start Dictation"
        '
        'UpdatesToolStripMenuItem
        '
        Me.UpdatesToolStripMenuItem.Image = CType(resources.GetObject("UpdatesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.UpdatesToolStripMenuItem.Name = "UpdatesToolStripMenuItem"
        Me.UpdatesToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.UpdatesToolStripMenuItem.Text = "Updates"
        '
        'ContactInformationToolStripMenuItem
        '
        Me.ContactInformationToolStripMenuItem.Image = CType(resources.GetObject("ContactInformationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ContactInformationToolStripMenuItem.Name = "ContactInformationToolStripMenuItem"
        Me.ContactInformationToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.ContactInformationToolStripMenuItem.Text = "Contact Information"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(230, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(0, 24)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.Size = New System.Drawing.Size(607, 327)
        Me.WebBrowser1.TabIndex = 1
        '
        'MoreTextToSpeechEnToolStripMenuItem
        '
        Me.MoreTextToSpeechEnToolStripMenuItem.Image = CType(resources.GetObject("MoreTextToSpeechEnToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MoreTextToSpeechEnToolStripMenuItem.Name = "MoreTextToSpeechEnToolStripMenuItem"
        Me.MoreTextToSpeechEnToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.MoreTextToSpeechEnToolStripMenuItem.Text = "More Text-To-Speech Engines"
        '
        'frmHelp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(607, 351)
        Me.Controls.Add(Me.WebBrowser1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmHelp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tech Speech Help"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents HelpMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InstallingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsVistaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CreatingItemsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HotKeysToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TextReadingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartDictationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SavingFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpeningFilesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HowToInstallToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WhatNeedsToBeInstalledToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UpdatesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ContactInformationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TopMenuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WebBrowser1 As System.Windows.Forms.WebBrowser
    Friend WithEvents RemindersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VoiceCommandsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TTSVoiceEnginesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CharactersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StartUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemindersToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MoreTextToSpeechEnToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
