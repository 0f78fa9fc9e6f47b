' Handles four jobs for the main form: Word-based spelling and grammar checking of the editor
' text, saving the text as spoken audio to a 22 kHz 16-bit mono wave file, loading an Agent
' character, and filling frmOptions from saved settings. LoadOptions creates the Voice object that
' SaveToWave speaks through, and it fills frmOptions.CheckBox1, which LoadChar reads. LoadChar and
' LoadOptions both scan dirpaths.txt through file number 1. They find the first non-empty line
' that contains the character name and then read the lines that follow it, so each file must be
' closed before the other opens it.
Option Strict Off
Option Explicit On

Imports SpeechLib
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs a hidden Word instance, puts the editor text into a new document, runs Word's grammar
    ''' check (which also checks spelling), copies the result back into the editor, and shuts Word
    ''' down. Under On Error Resume Next, a failure such as Word being unavailable does not raise an
    ''' error; the failing statements are skipped.
    ''' </summary>
    Public Sub CheckSpelling()
        On Error Resume Next
        Cursor.Current = Cursors.WaitCursor
        Dim EditorText As String
        Dim doc As Object
        Dim App As Object

        App = CreateObject("Word.Application")
        App.Visible = False

        ' Versions 9.0 to 11.0 pass a document type and visibility to Documents.Add, and every
        ' other version uses Word's defaults.
        Select Case App.Version


            Case "9.0"
                doc = App.Documents.Add(, , 1, True)
            Case "10.0", "11.0"
                doc = App.Documents.Add(, , 1, True)
            Case Else
                doc = App.Documents.Add

        End Select

        EditorText = txtEditwindow.Text
        App.Selection.Text = (txtEditwindow.Text)
        doc.CheckGrammar()

        ' If Word hands back a blank selection, the copy kept in EditorText is restored so the
        ' editor is not emptied.
        If Trim(App.Selection.Text) = "" Then
            txtEditwindow.Text = EditorText
        Else
            txtEditwindow.Text = App.Selection.Text
        End If

        ' This assignment runs after the If block above, so the editor always ends up holding the
        ' whole document content.
        txtEditwindow.Text = (doc.Content)
        ' Passing False discards the document without a save prompt, so the hidden Word instance
        ' is not left waiting on a dialog before Quit.
        doc.Close(False)
        doc = Nothing
        App.Quit()
        App = Nothing
        Cursor.Current = Cursors.AppStarting

    End Sub

    ''' <summary>
    ''' Speaks the editor text into a wave file that the user picks. Execution falls through into
    ''' Err_Handler on success too; Err.Number is then 0, so only SetSpeakingState runs.
    ''' </summary>
    Public Sub SaveToWave()
        On Error GoTo Err_Handler
        Dim WaveStream As New SpFileStream

        'Set the file format
        WaveStream.Format.Type = SpeechLib.SpeechAudioFormatType.SAFT22kHz16BitMono
        On Error GoTo Err_Handler
        ComDlgSave.OverwritePrompt = True
        ComDlgSave.CheckPathExists = True
        ComDlgSave.Title = "Save to a Wave File"
        ComDlgSave.Filter = "Wave Files (*.wav)|*.wav"
        ComDlgSave.FilterIndex = 2
        ComDlgSave.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\Wave Files"
        ' Clearing FileName is what makes the empty-name test after ShowDialog detect a cancel,
        ' because the dialog's return value is not checked.
        ComDlgSave.FileName = ""

        'Show the dialog box
        ComDlgSave.ShowDialog()
        If ComDlgSave.FileName = "" Then Exit Sub ' Canceled by user.

        ' SSFMCreateForWrite creates the file or overwrites it; the dialog has already asked
        ' before an existing file is overwritten.
        WaveStream.Open(ComDlgSave.FileName, SpeechStreamFileMode.SSFMCreateForWrite)

        ' set the stream to receive speech values
        Voice.AudioOutputStream = WaveStream
        ' With default flags, SpVoice.Speak returns only after all the text has been rendered, so
        ' closing the stream on the next line does not cut off the audio.
        Voice.Speak(txtEditwindow.Text)
        WaveStream.Close()
        WaveStream = Nothing
        ' make sure each time you're outputting speech values to the stream to do this
        Voice.AudioOutputStream = Nothing
        LoadWaveFiles()

Err_Handler:
        ' An error number of 32755 is treated as a cancel and skips the speaking-state reset. Any
        ' other nonzero error shows the file-in-use message.
        If Err.Number <> 32755 Then     'CHECK IF CANCEL WAS SELECTED
            SetSpeakingState(False, m_bPaused)
            ' Any error here means the wave file could not be written, e.g. another program holds it.
            If Err.Number <> 0 Then
                MsgBox(prompt:="File is in use. Please close the program currently using file.", buttons:=vbCritical, title:="File in use.")
            End If
        Else
            'User selected Cancel
        End If
    End Sub

    ''' <summary>
    ''' Loads the saved Agent character, keeps it hidden, and stores it in Character. The default
    ''' setting value is a full path to Robby.acs, and that value is loaded directly. Any other name
    ''' is looked up in dirpaths.txt. For example, if the setting holds "Genie" and the file has the
    ''' lines "[Genie]" and then "FileName:Genie.acs", this loads Characters\Genie\Genie.acs.
    ''' </summary>
    Public Sub LoadChar()
        On Error Resume Next
        Dim CharacterName, iNameFound, FileName, x

        iNameFound = 0
        CharacterName = GetSetting(My.Application.Info.ProductName, "Character", "Name", My.Application.Info.DirectoryPath & "\Characters\Robby the Robot\Robby.acs")
        ' Only the other branch applies frmOptions.CheckBox1 to the sound effects, so the default
        ' character keeps the Agent default.
        If CharacterName = (My.Application.Info.DirectoryPath & "\Characters\Robby the Robot\Robby.acs") Then
            Agent1.Characters.Load("Character", CharacterName)
            Character = Agent1.Characters.Item("Character")
            Character.Hide()
        Else
            FileName = My.Application.Info.DirectoryPath & "\dirpaths.txt"
            x = Dir(FileName)
            If Len(x) > 0 Then
            Else
                MsgBox(FileName & "Was not found you need this file to change Characters.", vbCritical, title:="File Not Found")
                Exit Sub
            End If
            FileOpen(1, FileName, OpenMode.Input)
            While Not EOF(1) ' Begin loading the text file.
                Dim sLine
                sLine = LineInput(1)    ' Read data into a variable
                If sLine = "" Then
                ElseIf iNameFound = 1 Then
                    sLine = Replace(sLine, "FileName:", "")
                    Agent1.Characters.Load("Character", My.Application.Info.DirectoryPath & "\Characters\" & CharacterName & "\" & sLine)
                    Character = Agent1.Characters.Item("Character")
                    If frmOptions.CheckBox1.Checked = True Then
                        Character.SoundEffectsOn = True
                    Else
                        Character.SoundEffectsOn = False
                    End If
                    Character.Hide()
                    Exit While
                Else
                    ' InStr matches substrings anywhere in a line, so the first non-empty line
                    ' that contains the name counts, whatever line it is. The next non-empty line
                    ' is then taken as the file entry.
                    x = InStr(1, sLine, CharacterName)

                    If x > 0 Then
                        iNameFound = iNameFound + 1
                    End If
                End If
            End While
            ' close file after loading all the items
            FileClose(1)

        End If

    End Sub

    ''' <summary>
    ''' Builds a new SpVoice, which replaces any earlier Voice. It then fills the voice, format and
    ''' audio-output lists and restores saved options from the registry through GetSetting. Finally
    ''' it reads dirpaths.txt twice: once to list the characters and once to show the saved
    ''' character's picture.
    ''' </summary>
    Public Sub LoadOptions()
        On Error Resume Next

        Voice = New SpVoice

        Dim CharacterName As String
        Dim UseSAPISettings As Boolean, x As Object, opt As SpeechLib.ISpeechObjectToken
        Dim j
        Dim FileName As String
        For Each opt In Voice.GetVoices
            frmOptions.VoiceCB.Items.Add(opt.GetDescription())
        Next

        ' With no voices installed, this assignment raises an error, and On Error Resume Next
        ' skips it.
        frmOptions.VoiceCB.SelectedIndex = 0

        ' Set up the combo boxes
        ' Audio formats
        AddItemToFmtCB()

        ' To match the initial speed and volume to
        ' the initial values inside the VOICE object.
        frmOptions.RateSldr.Value = Voice.Rate
        ' These values come from the voice itself, so the sliders start in step with the engine. A
        ' value outside a slider's range raises an error that is skipped, and the slider keeps its
        ' old value.
        frmOptions.VolumeSldr.Value = Voice.Volume

        ' Default to something, since other formats
        ' can produce error messages in the ouput
        frmOptions.FormatCB.Text = DefaultFmt

        ' AudioOutput objects
        If Voice.GetAudioOutputs.Count > 0 Then
            For Each opt In Voice.GetAudioOutputs
                frmOptions.AudioOutputCB.Items.Add(opt.GetDescription())
            Next
        Else
            ' The placeholder item keeps index 0 valid for the selection made below.
            frmOptions.AudioOutputCB.Items.Add(NoAudioOutput)
            frmOptions.AudioOutputCB.Enabled = False
        End If

        frmOptions.AudioOutputCB.SelectedIndex = 0

        ' GetSetting returns a string, which Option Strict Off converts to Boolean. Because the
        ' default is True, Option1 is chosen on the first run.
        UseSAPISettings = GetSetting(My.Application.Info.ProductName, "Engain", "Type", True)
        If UseSAPISettings = False Then
            frmOptions.Option1.Checked = False
            frmOptions.Option2.Checked = True
        Else
            frmOptions.Option1.Checked = True
            frmOptions.Option2.Checked = False
        End If
        frmOptions.Check1.Checked = GetSetting(My.Application.Info.ProductName, "StartUp", "LCharacter", False)
        frmOptions.Check2.Checked = GetSetting(My.Application.Info.ProductName, "StartUp", "HCharacter", False)
        ' Setting Text overrides the index-0 selection made earlier, whenever the saved name
        ' matches an item.
        frmOptions.VoiceCB.Text = GetSetting(My.Application.Info.ProductName, "StartUp", "TTOption", "Microsoft Mary")
        frmOptions.CheckBox2.Checked = GetSetting(My.Application.Info.ProductName, "StartUp", "Reminder", False)
        frmOptions.CheckBox3.Checked = GetSetting(My.Application.Info.ProductName, "StartUp", "Hide", False)
        frmOptions.CheckBox1.Checked = GetSetting(My.Application.Info.ProductName, "StartUp", "ACharacter", False)
        frmOptions.CheckBox6.Checked = GetSetting(My.Application.Info.ProductName, "StartUp", "HCharacterIdle", False)
        If frmOptions.CheckBox3.Checked = True Then
            Me.Hide()
        End If
        ' Each value must lie within the control's Minimum and Maximum. Otherwise the error is
        ' skipped and the control keeps its current value.
        frmOptions.NumericUpDown1.Value = GetSetting(My.Application.Info.ProductName, "StartUp", "RT", 0)
        frmOptions.NumericUpDown2.Value = GetSetting(My.Application.Info.ProductName, "StartUp", "RL", 0)
        frmOptions.NumericUpDown3.Value = GetSetting(My.Application.Info.ProductName, "StartUp", "RH", 0)
        frmOptions.NumericUpDown4.Value = GetSetting(My.Application.Info.ProductName, "StartUp", "RW", 0)
        frmOptions.NumericUpDown5.Value = GetSetting(My.Application.Info.ProductName, "StartUp", "Delay", 500)
        frmOptions.CheckBox4.Checked = GetSetting(My.Application.Info.ProductName, "StartUp", "DelayOption", False)
        frmOptions.CheckBox5.Checked = GetSetting(My.Application.Info.ProductName, "StartUp", "UseSpeech", True)

        ' Choosing Option2 discards the loaded LCharacter value and disables Check1.
        If frmOptions.Option1.Checked = True Then
        Else
            frmOptions.Check1.Enabled = False
            frmOptions.Check1.Checked = False
        End If

        FileName = My.Application.Info.DirectoryPath & "\dirpaths.txt"
        x = Dir(FileName)
        If Len(x) > 0 Then
        Else
            MsgBox(FileName & "Was not found you need this file to change Characters.", vbCritical, title:="File Not Found")
            Exit Sub
        End If
        FileOpen(1, FileName, OpenMode.Input)
        While Not EOF(1) ' Begin loading the text file.
            Dim sLine
            sLine = LineInput(1)    ' Read data into a variable
            If sLine = "" Then
            Else
                ' Every non-empty line containing "]" becomes a character name, with its brackets
                ' removed. For example, "[Robby the Robot]" becomes "Robby the Robot".
                x = InStr(1, sLine, "]")
                If x > 0 Then
                    sLine = Replace(sLine, "[", "")
                    sLine = Replace(sLine, "]", "")
                    frmOptions.Combo1.Items.Add(sLine)
                End If
            End If
        End While
        ' close file after loading all the items
        FileClose(1)
        ' j counts lines after the name match. It is 0 while searching, becomes 1 on the match
        ' line, and becomes 2 on the next non-empty line, which holds the file entry. The next
        ' non-empty line after that is read as "Picture:". The default full-path name matches no
        ' line, so the loop runs to the end of the file without loading a picture.
        j = 0
        FileName = My.Application.Info.DirectoryPath & "\dirpaths.txt"
        x = Dir(FileName)
        If Len(x) > 0 Then
        Else
            MsgBox(FileName & "Was not found you need this file to change Characters.", vbCritical, title:="File Not Found")
            Exit Sub
        End If
        CharacterName = GetSetting(My.Application.Info.ProductName, "Character", "Name", My.Application.Info.DirectoryPath & "\Characters\Robby the Robot\Robby.acs")
        frmOptions.Combo1.Text = CharacterName
        FileOpen(1, FileName, OpenMode.Input)
        While Not EOF(1) ' Begin loading the text file.
            Dim sLine
            sLine = LineInput(1)    ' Read data into a variable
            If sLine = "" Then
            ElseIf j = 2 Then
                sLine = Replace(sLine, "Picture:", "")
                frmOptions.PictureBox1.Image = Image.FromFile(My.Application.Info.DirectoryPath & "\Characters\" & CharacterName & "\" & sLine)
                ' The early exit skips the FileClose at the end of the method, so file number 1 is
                ' closed here first.
                FileClose(1)
                Exit Sub
            ElseIf j = 1 Then
                j = j + 1
            Else
                x = InStr(1, sLine, CharacterName)
                If x > 0 Then
                    j = j + 1
                End If
            End If
        End While
        ' close file after loading all the items
        FileClose(1)
    End Sub


    ''' <summary>
    ''' Inserting at Count appends name at the end of the list. SetItemData then attaches fmt to
    ''' that same index, so the format type can be read back from the selected entry.
    ''' </summary>
    Private Sub AddFmts(ByRef name As String, ByVal fmt As SpeechLib.SpeechAudioFormatType)
        On Error Resume Next
        Dim x As Integer
        x = frmOptions.FormatCB.Items.Count
        frmOptions.FormatCB.Items.Insert(x, name)
        SetItemData(frmOptions.FormatCB, x, fmt)
    End Sub


End Class
