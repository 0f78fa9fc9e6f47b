Imports SpeechLib

''' <summary>Speaking through the voice (Options: Option2), saving speech and dictation.</summary>
Public Class VoiceTests
    ''' <summary>
    ''' Starts fresh, turns on Option2 so that speech goes through Voice, and fills the editor.
    ''' Every test here begins this way.
    ''' </summary>
    Private Function VoiceMode(ByVal text As String) As frmMain
        Dim f As frmMain = Start()
        Options.Option2.Checked = True
        f.txtEditwindow.Text = text
        Return f
    End Function

    <Fact>
    Public Sub ReadSelectsEachWordAndEnablesPauseAndStopWhileSpeaking()
        Run(Sub()
                Dim f As frmMain = VoiceMode("one two three")
                Dim words As New List(Of String)
                ' Word fires once per spoken word. Recording the selection at that moment shows
                ' which word the editor has highlighted.
                AddHandler f.Voice.Word, Sub(s, p, c, l) words.Add(f.txtEditwindow.SelectedText)
                f.SpeakBtn.PerformClick()
                ' Pause and Stop are already enabled when SpeakBtn's click returns, while speech
                ' goes on in the background. WaitFor pumps messages until Stop turns off at the
                ' end.
                Assert.True(f.PauseBtn.Enabled AndAlso f.StopBtn.Enabled)
                Assert.True(WaitFor(Function() Not f.StopBtn.Enabled))
                Assert.Equal({"one", "two", "three"}, words)
                Assert.False(f.PauseBtn.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub PauseHoldsTheWordsResumeGoesOnAndStopEndsTheSpeech()
        Run(Sub()
                ' Forty repeated words make the speech long enough to pause and stop partway
                ' through.
                Dim f As frmMain = VoiceMode(String.Join(" ", Enumerable.Repeat("word", 40)))
                Dim words As Integer = 0
                AddHandler f.Voice.Word, Sub(s, p, c, l) words += 1
                f.SpeakBtn.PerformClick()
                Assert.True(WaitFor(Function() words > 0))
                f.PauseBtn.PerformClick()
                Assert.Equal("Resume", f.PauseBtn.Text)
                ' A short pump first lets any word event already queued arrive. After that the
                ' count must stay still for half a second.
                Pump(0.3)
                Dim held As Integer = words
                Pump(0.5)
                Assert.Equal(held, words)
                f.PauseBtn.PerformClick()
                Assert.Equal("Pause", f.PauseBtn.Text)
                ' After Resume the count must rise past the held value. Stop then disables itself
                ' at once, no further words arrive, and fewer than forty were spoken.
                Assert.True(WaitFor(Function() words > held))
                f.StopBtn.PerformClick()
                Assert.False(f.StopBtn.Enabled)
                Dim stopped As Integer = words
                Pump(0.5)
                Assert.Equal(stopped, words)
                Assert.True(stopped < 40)
            End Sub)
    End Sub

    <Fact>
    Public Sub EmptyEditorSpeaksNothing()
        Run(Sub()
                Dim f As frmMain = VoiceMode("")
                Dim streams As Integer = 0
                ' StartStream fires once for each speech started, and an empty editor must start
                ' none.
                AddHandler f.Voice.StartStream, Sub(s, p) streams += 1
                f.SpeakBtn.PerformClick()
                Pump(0.3)
                Assert.Equal(0, streams)
            End Sub)
    End Sub

    <Fact>
    Public Sub TypeSpeechSpeaksTheLineOnEnterAndClearsIt()
        Run(Sub()
                Dim f As frmMain = VoiceMode("hello there")
                Dim words As New List(Of Integer)
                AddHandler f.Voice.Word, Sub(s, p, c, l) words.Add(l)
                ' With CheckBox1 on, Enter speaks the editor text and clears it. The Word handler
                ' records each word's length: "hello" and "there" have five characters each,
                ' giving {5, 5}.
                f.CheckBox1.Checked = True
                Click(f.txtEditwindow, "txtEditwindow_KeyDown", New KeyEventArgs(Keys.Enter))
                Assert.Equal("", f.txtEditwindow.Text)
                Assert.True(WaitFor(Function() words.Count = 2))
                Assert.Equal({5, 5}, words)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveToWaveFileWritesAWaveThatTheListShowsByName()
        Run(Sub()
                Dim f As frmMain = VoiceMode("Hello from the wave file")
                Dim target As String = Path.Combine(Docs, "Wave Files", "hello.wav")
                Answering(Sub() f.SaveToWaveFileToolStripMenuItem.PerformClick(), {"OK"}, {target})
                Dim wave As Byte() = File.ReadAllBytes(target)
                ' These assertions check the WAVE header. "RIFF" is at offset 0 and "WAVEfmt " at
                ' 8, the sample rate of 22050 is at 24, and the data size at 40 equals the file
                ' length less the 44-byte header. A length above 22050 bytes shows that audio was
                ' written.
                Assert.Equal("RIFFWAVEfmt ", Text.Encoding.ASCII.GetString(wave, 0, 4) & Text.Encoding.ASCII.GetString(wave, 8, 8))
                Assert.Equal(22050, BitConverter.ToInt32(wave, 24))
                Assert.Equal(wave.Length - 44, BitConverter.ToInt32(wave, 40))
                Assert.True(wave.Length > 22050)
                ' The saved file appears in the list by name, without its extension.
                Assert.Equal({"hello"}, f.ListbWavefiles.Items.Cast(Of String)())
            End Sub)
    End Sub

    <Fact>
    Public Sub AWaveFileThatAnotherProgramHoldsIsReported()
        Run(Sub()
                Dim f As frmMain = VoiceMode("Not saved")
                Dim target As String = Path.Combine(Docs, "Wave Files", "held.wav")
                ' FileMode.Create with no sharing creates the file and holds it. "Yes" covers an
                ' overwrite question, and the last message must be the in-use notice.
                Using held As New FileStream(target, FileMode.Create, FileAccess.ReadWrite, FileShare.None)
                    Dim said As List(Of String) = Answering(Sub() f.SaveToWaveFileToolStripMenuItem.PerformClick(), {"Yes", "OK"}, {target})
                    Assert.Equal("File is in use. Please close the program currently using file.", said.Last())
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub CancelledWaveSaveWritesNothing()
        Run(Sub()
                Dim f As frmMain = VoiceMode("Nothing to keep")
                ' No file name is queued, so the save dialog is cancelled. No file is written and
                ' the list stays empty.
                Answering(Sub() f.SaveToWaveFileToolStripMenuItem.PerformClick(), {"OK"})
                Assert.Empty(Directory.GetFiles(Path.Combine(Docs, "Wave Files")))
                Assert.Empty(f.ListbWavefiles.Items)
            End Sub)
    End Sub

    <Fact>
    Public Sub DictationPutsPhrasesAtTheTrackedPositionUntilTurnedOff()
        Run(Sub()
                Dim f As frmMain = VoiceMode("end")
                f.StartDictationToolStripMenuItem.PerformClick()
                ' Each Hear delivers a recognised phrase. The phrases go in at the tracked
                ' position ahead of "end", which moves forward after each one, giving "hello world
                ' again end".
                SpSharedRecoContext.Hear("hello world")
                SpSharedRecoContext.Hear("again")
                Assert.Equal("hello world again end", f.txtEditwindow.Text)
                ' A second click turns dictation off, and phrases heard after that leave the text
                ' unchanged.
                f.StartDictationToolStripMenuItem.PerformClick()
                SpSharedRecoContext.Hear("not heard")
                Assert.Equal("hello world again end", f.txtEditwindow.Text)
            End Sub)
    End Sub
End Class
