' Writes window layout, option values, character position and a use count to the per-user settings
' store, then releases the voice, agent character, tray icon and recognition objects. It also
' refills the wave-file list from a documents folder, toggles dictation, creates desktop, startup
' or favorites shortcuts, and keeps the speak, stop and pause buttons in step with speech state.
' SaveSettings reads its option values from controls on frmOptions. StartDictation builds the
' recognition context and grammar on first use, and SaveSettings clears both so a later call
' builds them again.
Imports SpeechLib
Imports System.Collections.ObjectModel

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Public Sub SaveSettings()

        ' A failing step is skipped and the rest still run, so the unload and cleanup at the end
        ' happen even if one setting cannot be written.
        On Error Resume Next

        ' SaveSetting stores every value as a string, so Checked values are written as "True" or
        ' "False".
        SaveSetting(My.Application.Info.ProductName, "Engain", "Type", frmOptions.Option1.Checked)

        SaveSetting(My.Application.Info.ProductName, "StartUp", "SplitContainer", SplitContainer1.SplitterDistance)

        SaveSetting(My.Application.Info.ProductName, "StartUp", "Height", Me.Height)

        SaveSetting(My.Application.Info.ProductName, "StartUp", "Width", Me.Width)

        SaveSetting(My.Application.Info.ProductName, "StartUp", "Top", Me.Top)

        SaveSetting(My.Application.Info.ProductName, "StartUp", "Left", Me.Left)


        SaveSetting(My.Application.Info.ProductName, "StartUp", "LCharacter", frmOptions.Check1.Checked)

        SaveSetting(My.Application.Info.ProductName, "StartUp", "HCharacter", frmOptions.Check2.Checked)

        SaveSetting(My.Application.Info.ProductName, "StartUp", "TTOption", frmOptions.VoiceCB.Text)

        SaveSetting(My.Application.Info.ProductName, "StartUp", "Reminder", frmOptions.CheckBox2.Checked)

        SaveSetting(My.Application.Info.ProductName, "StartUp", "ACharacter", frmOptions.CheckBox1.Checked)

        SaveSetting(My.Application.Info.ProductName, "StartUp", "HCharacterIdle", frmOptions.CheckBox6.Checked)

        SaveSetting(My.Application.Info.ProductName, "StartUp", "Hide", frmOptions.CheckBox3.Checked)

        SaveSetting(My.Application.Info.ProductName, "StartUp", "RT", frmOptions.NumericUpDown1.Value)

        SaveSetting(My.Application.Info.ProductName, "StartUp", "RL", frmOptions.NumericUpDown2.Value)

        SaveSetting(My.Application.Info.ProductName, "StartUp", "RH", frmOptions.NumericUpDown3.Value)

        SaveSetting(My.Application.Info.ProductName, "StartUp", "RW", frmOptions.NumericUpDown4.Value)

        SaveSetting(My.Application.Info.ProductName, "StartUp", "Delay", frmOptions.NumericUpDown5.Value)

        SaveSetting(My.Application.Info.ProductName, "StartUp", "DelayOption", frmOptions.CheckBox4.Checked)

        SaveSetting(My.Application.Info.ProductName, "StartUp", "UseSpeech", frmOptions.CheckBox5.Checked)

        ' The position has to be read here, before the character is unloaded further
        ' down.
        SaveSetting(My.Application.Info.ProductName, "Character", "Top", Character.Top)

        SaveSetting(My.Application.Info.ProductName, "Character", "Left", Character.Left)


        ' Counts uses: with no stored key the default "1" is read, so the first save writes 2, the
        ' next 3, and so on.
        NumberOfUse = CInt(GetSetting(My.Application.Info.ProductName, "StartUp", "Default", "1"))

        NumberOfUse = NumberOfUse + 1

        SaveSetting(My.Application.Info.ProductName, "StartUp", "Default", NumberOfUse)


        Voice = Nothing
        ' After this, Character no longer refers to a loaded character.
        Agent1.Characters.Unload("Character")

        ' The icon is hidden before it is disposed so it leaves the tray at once.
        NotifyITechSpeeh.Visible = False
        NotifyITechSpeeh.Dispose()

        ' Clearing these makes StartDictation create a new context and grammar if it is called
        ' again.
        RecoContext = Nothing
        Grammar = Nothing
    End Sub
    Public Sub LoadWaveFiles()

        Dim files As ReadOnlyCollection(Of String)
        Dim tmpStr As String
        Dim idx As Integer

        ' The folder must exist, because this method has no error handler to absorb a failing
        ' GetFiles call.
        files = My.Computer.FileSystem.GetFiles(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\Wave Files\", FileIO.SearchOption.SearchTopLevelOnly, "*.wav")


        ' The list is rebuilt from the folder each time, so a deleted last file leaves it empty.
        ListbWavefiles.Items.Clear()
        If files.Count = 0 Then

        Else


            For idx = 0 To files.Count - 1

                tmpStr = IO.Path.GetFileName(files(idx))
                ' Replace removes every exact lower-case ".wav", so "hello.wav" is listed as
                ' "hello", but an upper-case ".WAV" extension stays in the name.
                tmpStr = Replace(tmpStr, ".wav", "")
                ListbWavefiles.Items.Add(tmpStr)

            Next idx

        End If

    End Sub
    ''' <summary>
    ''' Each call flips dictation: the first call builds the grammar and activates it, the second
    ''' deactivates it, the third activates it again.
    ''' </summary>
    Public Sub StartDictation()
        If (RecoContext Is Nothing) Then
            RecoContext = New SpSharedRecoContext()
            Grammar = RecoContext.CreateGrammar(1)
            Grammar.DictationLoad()
        End If

        If (m_bRecoRunning) Then
            m_bRecoRunning = False
            Grammar.DictationSetState(SpeechRuleState.SGDSInactive)
        Else
            m_bRecoRunning = True
            Grammar.DictationSetState(SpeechRuleState.SGDSActive)
        End If

    End Sub
    Public Sub CreateShortCut(ByVal ShortCutType As Integer)
        On Error Resume Next
        ' Enumeration for Shortcut Directories Icon
        ' 1 For All User Desktop , 2 For Startup Icon, 3 For Favorites
        Dim lobjShortcut As Object
        Dim sPath As String = ""
        Dim sLinkDir As String

        Dim objShell As Object = CreateObject("WScript.Shell")
        ' Any value other than 1, 2 or 3 leaves sPath empty.
        Select Case ShortCutType
            Case 1 ' For All User Desktop
                sLinkDir = objShell.SpecialFolders("AllUsersDesktop")
                sPath = sLinkDir & "\" & My.Application.Info.AssemblyName & ".lnk"
            Case 2 ' For Startup Icon
                sLinkDir = objShell.SpecialFolders("Startup")
                sPath = sLinkDir & "\" & My.Application.Info.AssemblyName & ".lnk"
            Case 3 ' For Favorites
                sLinkDir = objShell.SpecialFolders("Favorites")
                sPath = sLinkDir & "\" & My.Application.Info.AssemblyName & ".url"
        End Select

        ' An existing shortcut is left as it is, so repeated calls do not overwrite it.
        If My.Computer.FileSystem.FileExists(sPath) Then Exit Sub
        lobjShortcut = objShell.CreateShortCut(sPath)

        ' A .url shortcut takes only a target, so the window, folder, description and icon
        ' settings are set only for the .lnk types.
        If ShortCutType = 3 Then

            lobjShortcut.TargetPath = My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".exe"

        Else

            lobjShortcut.TargetPath = My.Application.Info.DirectoryPath & "\" & _
            My.Application.Info.AssemblyName & ".exe"
            ' A value of 1 opens the program in a normal window.
            lobjShortcut.WindowStyle = 1
            lobjShortcut.WorkingDirectory = My.Application.Info.DirectoryPath
            lobjShortcut.Description = My.Application.Info.AssemblyName
            ' The icon is taken from a .ico file with the assembly's name in the program folder.
            lobjShortcut.IconLocation = My.Application.Info.DirectoryPath & "\" & My.Application.Info.AssemblyName & ".ico"

        End If

        lobjShortcut.Save()
    End Sub

    Public WithEvents Voice As SpVoice

    ' RecoContext Variable
    Private WithEvents RecoContext As SpSharedRecoContext

    ''' <summary>
    ''' The speak button stays enabled, while stop and pause are enabled only during speech; for
    ''' example, (True, True) enables both, labels the pause button "Resume", and stores both flags
    ''' for later calls.
    ''' </summary>
    Private Sub SetSpeakingState(ByVal bSpeaking As Boolean, ByVal bPaused As Boolean)
        SpeakBtn.Enabled = True
        StopBtn.Enabled = bSpeaking
        PauseBtn.Enabled = bSpeaking

        If bPaused Then
            PauseBtn.Text = "Resume"
        Else : PauseBtn.Text = "Pause"

        End If
        m_bSpeaking = bSpeaking
        m_bPaused = bPaused
    End Sub

End Class
