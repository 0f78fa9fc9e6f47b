' Handles the main form's speech commands: voice commands from the Agent control, the
' Read/Pause/Stop buttons and menus, text editing and file loading, and global function-key
' hotkeys polled by a timer. Text is spoken either by the animated Character or by the SAPI Voice,
' chosen by frmOptions.Option1. The Voice stream events keep m_bSpeaking and m_bPaused current
' through SetSpeakingState and highlight the spoken word in txtEditwindow. Several menu handlers
' first run the same use-count and registration gate, which reads the application's stored
' settings before doing any work.
Imports SpeechLib

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dispatches a recognised Agent voice command by its name: fixed phrases launch programs, open
    ''' pages, speak the time or date, drive reading, or power actions. Any other name is looked up
    ''' in the user's shortcut file.
    ''' </summary>
    Private Sub Agent1_Command(ByVal UserInput As Object, ByVal e As AxAgentObjects._AgentEvents_CommandEvent) Handles Agent1.Command
        ' Any failure, such as an unset Character, moves on to the next statement instead of stopping
        ' the handler.
        On Error Resume Next

        ' The command's name is the phrase that was matched. An empty name means nothing usable
        ' was recognised.
        Dim msg As String = e.userInput.name

        If msg = "" Then Exit Sub

        ' Commands recognised with low confidence are ignored: -75 is dropped, while -59 still
        ' runs.
        If e.userInput.Confidence <= -60 Then Exit Sub

        Select Case msg
            Case "Note Pad"
                Shell(Environment.SystemDirectory & "\notepad.exe", vbNormalFocus)
            Case "Internet"
                ' Each web command opens its page with the default browser handler, and only when
                ' a network connection is reported. Without a connection the command does nothing.
                If My.Computer.Network.IsAvailable = True Then
                    Shell("rundll32.exe url.dll,FileProtocolHandler http://www.yahoo.com", vbHide)
                End If
            Case "Time"
                Character.Show()
                ' A 12-hour clock with padded minutes, so 14:05 is spoken as "It is now 2:05 PM".
                Character.Speak("It is now " & Format(TimeOfDay, "h:mm tt"))
            Case "Date"
                Dim s As String

                ' The day number is compared as a string against numeric cases, so VB converts it
                ' before matching. Day 22 gives "nd", while 11, 12 and 13 fall to Case Else and
                ' get "th". The 22nd of a Tuesday is spoken as "Todays Date is Tuesday the 22nd".
                Select Case System.DateTime.Now.Day.ToString
                    Case 1, 21, 31
                        s = "st"
                    Case 2, 22
                        s = "nd"
                    Case 3, 23
                        s = "rd"
                    Case Else
                        s = "th"
                End Select
                ' Same sound-effect and output choice as SpeakBtn_Click, but speaks the date
                ' sentence instead of the editor text.
                If frmOptions.CheckBox1.Checked = True Then
                    Character.SoundEffectsOn = True
                Else
                    Character.SoundEffectsOn = False
                End If
                ' Get  state flags
                If frmOptions.Option1.Checked = True Then

                    Character.Show()
                    Character.Play("Read")

                    Character.Speak("Todays Date is " & System.DateTime.Now.DayOfWeek.ToString & " the " & System.DateTime.Now.Day.ToString & s)
                Else
                    ' Speech starts unless the voice is both paused and speaking. In that case the
                    ' paused stream is resumed below instead of queuing a new one.
                    If (m_bPaused And m_bSpeaking) = False Then
                        ' if not paused and not speaking begin speaking
                        Voice.Speak("Todays Date is " & System.DateTime.Now.DayOfWeek.ToString & " the " & System.DateTime.Now.Day.ToString & s, m_speakFlags)
                    End If
                    If m_bPaused = True Then
                        ' if the speech is paused then resume
                        Voice.Resume()
                    End If
                    ' set the speaking state to true
                    ' set the paused state to false 
                    SetSpeakingState(True, False)
                End If
            Case "Weather"
                If My.Computer.Network.IsAvailable = True Then
                    Shell("rundll32.exe url.dll,FileProtocolHandler http://www.weather.com/outlook/recreation/golf/local/46226", vbHide)
                End If
            Case "Stock"
                If My.Computer.Network.IsAvailable = True Then
                    Shell("rundll32.exe url.dll,FileProtocolHandler http://www.nasdaq.com/", vbHide)
                End If
            Case "Law Book"
                If My.Computer.Network.IsAvailable = True Then
                    Shell("rundll32.exe url.dll,FileProtocolHandler http://www.law.cornell.edu/uscode/", vbHide)
                End If
            Case "Check Email"
                CheckEmail()
            Case "Write Email"
                ' An empty mailto link opens a new message in the default mail program, with no
                ' network check.
                Shell("rundll32.exe url.dll,FileProtocolHandler mailto:", vbHide)
            Case "Reminder Today"
                CheckReminders("Reminder Today")
            Case "Reminder Week"
                CheckReminders("Reminder Week")
            ' The phrase is passed to CheckReminders exactly as written, so it must match the text
            ' that CheckReminders tests.
            Case "Reminder Mouth"
                CheckReminders("Reminder Mouth")
            Case "Read"
                ' Voice commands for reading reuse the button handlers, so they pass through the
                ' same gate and state handling as a click.
                SpeakBtn_Click(SpeakBtn, New System.EventArgs)
            Case "Pause"
                PauseBtn_Click(PauseBtn, New System.EventArgs)
            Case "Stop"
                StopBtn_Click(StopBtn, New System.EventArgs)
            Case "Computer Shut Down"
                Shell("RunDll32.exe USER.DLL,exitwindows", vbMinimizedFocus)
            Case "Computer Stand By"
                Shell("RunDll32.exe powrprof.dll, SetSuspendState", vbMinimizedFocus)
            ' Three update-related control panel entries are launched one after another. Under On
            ' Error Resume Next, any that fails to start is skipped.
            Case "Computer Windows Update"
                Shell("RunDll32.exe shell32.dll,Control_RunDLL wuaucpl.cpl,,1", vbMinimizedFocus)
                Shell("RunDll32.exe shell32.dll,Control_RunDLL sysdm.cpl,,5", vbMinimizedFocus)
                Shell(Environment.GetEnvironmentVariable("SystemRoot") & "\system32\control.exe /name Microsoft.Update", vbMinimizedFocus)

            Case Else
                Dim vFirstField As String
                Dim vSecondField As String
                Dim vSplitLine As Integer
                Dim filenum As Integer
                Dim inputline As String
                Dim filename As String
                ' Each line of the shortcut file has the form "phrase]target". A line such as
                ' "Calc]calc.exe" splits into "Calc" and "calc.exe". The file is optional; if it
                ' is missing, unknown commands do nothing.
                filename = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\short cuts.txt"
                If My.Computer.FileSystem.FileExists(filename) Then
                    ' FreeFile picks an unused file number, so this read does not clash with other
                    ' open files.
                    filenum = FreeFile()
                    FileOpen(filenum, filename, OpenMode.Input)
                    Do Until EOF(filenum)
                        inputline = LineInput(filenum)
                        ' Blank lines, and lines with no "]", are skipped before splitting.
                        If InStr(inputline, "]") = 0 Then
                            Continue Do
                        End If
                        ' Only the first "]" splits the line, so any later "]" characters stay
                        ' part of the target.
                        vSplitLine = InStr(1, inputline, "]")
                        vFirstField = Strings.Left(inputline, vSplitLine - 1)
                        vSecondField = Strings.Right(inputline, Len(inputline) - vSplitLine)
                        ' The comparison is exact and is made against every line. Duplicate
                        ' phrases therefore start each of their targets. Because of On Error
                        ' Resume Next, a target that cannot be started is skipped and the loop
                        ' goes on.
                        If msg = vFirstField Then
                            Process.Start(vSecondField)
                        End If
                    Loop
                    FileClose(filenum)
                End If
        End Select
    End Sub

    Private Sub Agent1_IdleStart(ByVal sender As System.Object, ByVal e As AxAgentObjects._AgentEvents_IdleStartEvent) Handles Agent1.IdleStart
        ' Hides the Character when idle if either of the two options is checked.
        If frmOptions.CheckBox6.Checked = True Then Character.Hide()
        If frmOptions.Check2.Checked = True Then Character.Hide()
    End Sub

    Private Sub Voice_EndStream(ByVal StreamNumber As Integer, ByVal StreamPosition As Object) Handles Voice.EndStream
        ' When a stream ends, the whole text is selected, replacing the last single-word
        ' highlight. The paused flag is kept as it is.
        txtEditwindow.SelectionStart = 0
        txtEditwindow.SelectionLength = Len(txtEditwindow.Text)
        ' Set speaking state to false
        SetSpeakingState(False, m_bPaused)
    End Sub

    Private Sub Voice_StartStream(ByVal StreamNumber As Integer, ByVal StreamPosition As Object) Handles Voice.StartStream

        ' Set speaking state to true
        SetSpeakingState(True, m_bPaused)
    End Sub

    ''' <summary>
    ''' Keeps the options voice list in step with the voice actually in use: the first item whose
    ''' text equals the new token's description is selected. If no item matches, the selection is
    ''' left alone.
    ''' </summary>
    Private Sub Voice_VoiceChange(ByVal StreamNumber As Integer, ByVal StreamPosition As Object, ByVal VoiceObjectToken As SpObjectToken) Handles Voice.VoiceChange
        Dim i As Integer
        On Error Resume Next
        For i = 0 To (frmOptions.VoiceCB.Items.Count - 1)
            If frmOptions.VoiceCB.Items(i) = VoiceObjectToken.GetDescription Then
                frmOptions.VoiceCB.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' SAPI reports each word's character offset and length in the spoken text. These match the
    ''' editor only when the editor's own text is being read.
    ''' </summary>
    Private Sub Voice_Word(ByVal StreamNumber As Integer, ByVal StreamPosition As Object, ByVal CharacterPosition As Integer, ByVal Length As Integer) Handles Voice.Word
        ' Select word being spoken
        txtEditwindow.SelectionStart = CharacterPosition
        txtEditwindow.SelectionLength = Length
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        txtEditwindow.Text = ""
    End Sub


    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click

    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click

    End Sub

    ''' <summary>
    ''' Reads the editor text aloud after the usage gate. NumberOfUse comes from stored settings,
    ''' defaulting to "1". Below 20 the gate is skipped. From 20 on, the stored registration value
    ''' (default "01") must equal "51", or a message is shown and nothing is spoken.
    ''' </summary>
    Private Sub SpeakBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeakBtn.Click
        On Error Resume Next
        NumberOfUse = GetSetting(My.Application.Info.ProductName, "StartUp", "Default", "1")
        If NumberOfUse < 20 Then
        Else
            RegNumber = GetSetting(My.Application.Info.ProductName, "StartUp", "Reg", "01")

            If RegNumber = "51" Then
            Else
                msg = MsgBox("If you would like to continue using this software please click on Activation and the Buy Now link you will be sent an Activation Number by email.", (MsgBoxStyle.OkOnly + MsgBoxStyle.Information), "Tech Speech")
                Exit Sub
            End If
        End If
        ' Empty text exits here, so neither speech engine is started on nothing.
        If txtEditwindow.Text = "" Then Exit Sub
        If frmOptions.CheckBox1.Checked = True Then
            Character.SoundEffectsOn = True
        Else
            Character.SoundEffectsOn = False
        End If
        ' Get  state flags
        If frmOptions.Option1.Checked = True Then

            Character.Show()
            Character.Play("Read")

            Character.Speak(txtEditwindow.Text)
        Else
            If (m_bPaused And m_bSpeaking) = False Then
                ' if not paused and not speaking begin speaking
                Voice.Speak(txtEditwindow.Text, m_speakFlags)
            End If
            If m_bPaused = True Then
                ' if the speech is paused then resume
                Voice.Resume()
            End If
            ' set the speaking state to true
            ' set the paused state to false 
            SetSpeakingState(True, False)
        End If
    End Sub

    ''' <summary>
    ''' Toggles on the button's caption. A caption other than "Pause" or "Resume" does nothing. The
    ''' Character is stopped in both cases because it cannot be paused. The speaking flag is passed
    ''' through unchanged.
    ''' </summary>
    Private Sub PauseBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PauseBtn.Click
        Select Case PauseBtn.Text
            Case "Pause"
                Character.Stop()
                Voice.Pause()
                SetSpeakingState(m_bSpeaking, True)
            Case "Resume"
                Character.Stop()
                Voice.Resume()
                SetSpeakingState(m_bSpeaking, False)
        End Select
    End Sub

    Private Sub StopBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopBtn.Click
        On Error Resume Next
        ' speaks NULL, purge before speak flag will stop 
        ' any current and pending speech
        Character.Stop()
        Voice.Speak(vbNullString, SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
        ' After the purge, a paused voice is resumed so the pause does not carry over to the next
        ' Speak call.
        If m_bPaused = True Then
            ' if the speech is paused then resume
            Voice.Resume()
        End If
        ' set the speaking state to false
        ' set the paused state to false 
        SetSpeakingState(False, False)
    End Sub


    Private Sub HelpToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem1.Click
        frmHelp.Show()
    End Sub

    ''' <summary>
    ''' Loads a text file into the editor after the usage gate. Cancelling the dialog leaves
    ''' FileName empty, which exits without changes.
    ''' </summary>
    Private Sub OpenTextFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenTextFileToolStripMenuItem.Click
        Dim Intext As Object = ""
        On Error Resume Next
        NumberOfUse = GetSetting(My.Application.Info.ProductName, "StartUp", "Default", "1")
        If NumberOfUse < 20 Then
        Else
            RegNumber = GetSetting(My.Application.Info.ProductName, "StartUp", "Reg", "01")

            If RegNumber = "51" Then
            Else
                msg = MsgBox("If you would like to continue using this software please click on Activation and the Buy Now link you will be sent an Activation Number by email.", (MsgBoxStyle.OkOnly + MsgBoxStyle.Information), "Tech Speech")
                Exit Sub
            End If
        End If
        ComDlgOpen.Title = "Open a Text File"
        ComDlgOpen.InitialDirectory = (My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech")
        ComDlgOpen.Filter = "All Files (*.*)|*.*|Text Files (*.txt)|*.txt"
        ' Index 2 selects the second filter entry, so text files are listed first.
        ComDlgOpen.FilterIndex = 2
        ComDlgOpen.FileName = ""
        ComDlgOpen.ShowDialog()
        Dim filename As Object = ComDlgOpen.FileName
        If filename = "" Then
            Exit Sub
        End If
        ' Fixed file number 1 is used here instead of FreeFile.
        FileOpen(1, filename, OpenMode.Input)
        ' A file that cannot be opened, e.g. one another program holds, leaves the editor as it is.
        If Err.Number <> 0 Then Exit Sub
        Dim InLine As Object
        ' Each line gets vbCrLf appended, so a file with lines "a" and "b" becomes "a", CRLF, "b",
        ' CRLF, including a trailing line break.
        Do Until EOF(1)
            InLine = LineInput(1)
            Intext = Intext & InLine & vbCrLf
        Loop
        FileClose(1)
        ' An empty file leaves the current editor text in place instead of clearing it.
        If Intext = "" Then
            Exit Sub
        End If
        txtEditwindow.Text = Intext
    End Sub


    Private Sub SaveToWaveFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToWaveFileToolStripMenuItem.Click
        NumberOfUse = GetSetting(My.Application.Info.ProductName, "StartUp", "Default", "1")
        If NumberOfUse < 20 Then
        Else
            RegNumber = GetSetting(My.Application.Info.ProductName, "StartUp", "Reg", "01")

            If RegNumber = "51" Then
            Else
                msg = MsgBox("If you would like to continue using this software please click on Activation and the Buy Now link you will be sent an Activation Number by email.", (MsgBoxStyle.OkOnly + MsgBoxStyle.Information), "Tech Speech")
                Exit Sub
            End If
        End If
        ' Writing to a wave file is handed to SaveToWave once the gate passes.
        SaveToWave()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Settings are saved first because End terminates the program at once, without further
        ' form closing events.
        SaveSettings()
        End
    End Sub

    Private Sub CutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CutToolStripMenuItem.Click
        On Error Resume Next
        ' Cut and Copy act only when something is selected, so the clipboard is not overwritten by
        ' an empty selection.
        If txtEditwindow.SelectedText <> "" Then
            txtEditwindow.Cut()
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CopyToolStripMenuItem.Click
        On Error Resume Next
        If txtEditwindow.SelectionLength > 0 Then
            txtEditwindow.Copy()
        End If
    End Sub

    Private Sub PasteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasteToolStripMenuItem.Click
        On Error Resume Next
        ' If there is text in the Clipboard.
        If Clipboard.GetDataObject.GetDataPresent(DataFormats.Text) Then
            ' If there is text selected in the TextBox.

            If txtEditwindow.SelectionLength > 0 Then

                ' Display message box to ask if we should paste over data.
                If MessageBox.Show("Do you want to paste over current selection?", _
                    "Cut Example", MessageBoxButtons.YesNo) = DialogResult.No Then

                    ' Set insertion point to end of selection
                    ' if user chooses not to paste over.
                    txtEditwindow.SelectionStart = _
                        (txtEditwindow.SelectionStart + txtEditwindow.SelectionLength)
                    ' Declining collapses the selection to its end, so the paste inserts after it.
                    ' Start 4 and length 3 puts the caret at 7.
                    txtEditwindow.SelectionLength = 0
                End If
            End If

            ' Paste current text in Clipboard into TextBox.
            txtEditwindow.Paste()
        End If
    End Sub

    Private Sub SpellingGrammerCheckerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpellingGrammerCheckerToolStripMenuItem.Click
        NumberOfUse = GetSetting(My.Application.Info.ProductName, "StartUp", "Default", "1")
        If NumberOfUse < 20 Then
        Else
            RegNumber = GetSetting(My.Application.Info.ProductName, "StartUp", "Reg", "01")

            If RegNumber = "51" Then
            Else
                msg = MsgBox("If you would like to continue using this software please click on Activation and the Buy Now link you will be sent an Activation Number by email.", (MsgBoxStyle.OkOnly + MsgBoxStyle.Information), "Tech Speech")
                Exit Sub
            End If
        End If
        CheckSpelling()
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        NumberOfUse = GetSetting(My.Application.Info.ProductName, "StartUp", "Default", "1")
        If NumberOfUse < 20 Then
        Else
            RegNumber = GetSetting(My.Application.Info.ProductName, "StartUp", "Reg", "01")

            If RegNumber = "51" Then
            Else
                msg = MsgBox("If you would like to continue using this software please click on Activation and the Buy Now link you will be sent an Activation Number by email.", (MsgBoxStyle.OkOnly + MsgBoxStyle.Information), "Tech Speech")
                Exit Sub
            End If
        End If
        frmOptions.Show()

    End Sub

    ''' <summary>
    ''' In Character mode the menu can only stop, since the Agent has no pause. In Voice mode the
    ''' Pause button's toggle is used.
    ''' </summary>
    Private Sub PauseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PauseToolStripMenuItem.Click
        If frmOptions.Option1.Checked = True Then
            Character.Stop()
        Else
            PauseBtn_Click(PauseBtn, New System.EventArgs)
        End If
    End Sub

    ''' <summary>
    ''' Handles the sound-effect setting and Character output itself. In Voice mode it delegates to
    ''' SpeakBtn_Click, which runs the gate a second time and also applies the empty-text check that
    ''' the Character path here skips.
    ''' </summary>
    Private Sub ReadToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReadToolStripMenuItem1.Click
        NumberOfUse = GetSetting(My.Application.Info.ProductName, "StartUp", "Default", "1")
        If NumberOfUse < 20 Then
        Else
            RegNumber = GetSetting(My.Application.Info.ProductName, "StartUp", "Reg", "01")

            If RegNumber = "51" Then
            Else
                msg = MsgBox("If you would like to continue using this software please click on Activation and the Buy Now link you will be sent an Activation Number by email.", (MsgBoxStyle.OkOnly + MsgBoxStyle.Information), "Tech Speech")
                Exit Sub
            End If
        End If
        If frmOptions.CheckBox1.Checked = True Then
            Character.SoundEffectsOn = True
        Else
            Character.SoundEffectsOn = False
        End If
        ' Get  state flags
        If frmOptions.Option1.Checked = True Then

            Character.Show()
            Character.Play("Read")

            Character.Speak(txtEditwindow.Text)
        Else
            SpeakBtn_Click(SpeakBtn, New System.EventArgs)
        End If
    End Sub

    Private Sub StopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StopToolStripMenuItem.Click
        If frmOptions.Option1.Checked = True Then
            Character.Stop()
        Else
            StopBtn_Click(StopBtn, New System.EventArgs)
        End If
    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click

    End Sub


    ''' <summary>
    ''' Runs recurring housekeeping and global hotkeys. GetAsyncKeyState is nonzero when a key is
    ''' down or was pressed since the last call, so it works while other windows have focus. A held
    ''' key retriggers on every tick.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        On Error Resume Next
        ' On startup, if CheckBox3 is checked, the form is hidden on the first tick where it is
        ' visible and the flag is then cleared. Otherwise the flag is cleared straight away.
        If FormLoading = True Then
            If frmOptions.CheckBox3.Checked = True Then
                If Me.Visible = True Then
                    Me.Hide()
                    FormLoading = False
                End If
            Else
                FormLoading = False
            End If
        End If
        ' Context menu items 0 and 1 are enabled opposite to each other according to whether the
        ' form is shown, so only the action that applies can be chosen.
        If Me.Visible = True Then
            ContextMenuStrip1.Items(0).Enabled = True
            ContextMenuStrip1.Items(1).Enabled = False
        End If
        If Me.Visible = False Then
            ContextMenuStrip1.Items(0).Enabled = False
            ContextMenuStrip1.Items(1).Enabled = True
        End If
        ' F2 reads the clipboard text aloud. Unlike the button, it uses the default speak flags
        ' instead of m_speakFlags.
        Dim Ret As Short = GetAsyncKeyState(Keys.F2)
        If Ret <> 0 Then
            If frmOptions.Option1.Checked = True Then

                Character.Show()
                Character.Play("Read")
                Character.Speak(My.Computer.Clipboard.GetText())
            Else
                If (m_bPaused And m_bSpeaking) = False Then
                    ' if not paused and not speaking begin speaking
                    Voice.Speak(My.Computer.Clipboard.GetText(), SpeechVoiceSpeakFlags.SVSFDefault)
                End If
                If m_bPaused = True Then
                    ' if the speech is paused then resume
                    Voice.Resume()
                End If
                ' set the speaking state to true
                ' set the paused state to false 
                SetSpeakingState(True, False)
            End If
        End If
        ' F3 and F4 give pause and stop. In Character mode both simply stop the Character.
        Ret = GetAsyncKeyState(Keys.F3)
        If Ret <> 0 Then
            If frmOptions.Option1.Checked = True Then
                Character.Stop()
            Else
                PauseBtn_Click(PauseBtn, New System.EventArgs)
            End If
        End If
        Ret = GetAsyncKeyState(Keys.F4)
        If Ret <> 0 Then
            If frmOptions.Option1.Checked = True Then
                Character.Stop()
            Else
                StopBtn_Click(StopBtn, New System.EventArgs)
            End If
        End If
        ' F5 toggles the form between hidden and shown.
        Ret = GetAsyncKeyState(Keys.F5)
        If Ret <> 0 Then
            If Me.Visible = True Then
                Me.Hide()
            Else
                Me.Show()
            End If
        End If
        ' F6 runs the word lookup menu action.
        Ret = GetAsyncKeyState(Keys.F6)
        If Ret <> 0 Then
            LookUpWordToolStripMenuItem_Click(LookUpWordToolStripMenuItem, New System.EventArgs)
        End If

    End Sub

    ''' <summary>
    ''' Turns Agent listening back on at every tick, so voice commands keep reaching Agent1_Command.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Character.Listen(True)
    End Sub
End Class
