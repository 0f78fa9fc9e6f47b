' Stand-in for SpeechLib, the SAPI 5 type library (Microsoft Speech Object Library), which these
' machines lack. It speaks, saves speech to wave files and lists voices through Debian's espeak-ng.
' The shared recognizer is a plain stand-in with no microphone: SpSharedRecoContext.Hear(phrase)
' hands it a phrase, as if the user had said it.
Imports System.Text.RegularExpressions

Namespace SpeechLib

    Public Enum SpeechVoiceSpeakFlags
        SVSFDefault = 0
        SVSFlagsAsync = 1
        SVSFPurgeBeforeSpeak = 2
        SVSFIsFilename = 4
        SVSFIsXML = 8
        SVSFIsNotXML = 16
        SVSFPersistXML = 32
        SVSFNLPSpeakPunc = 64
    End Enum

    Public Enum SpeechAudioFormatType
        SAFTDefault = -1
        SAFTNoAssignedFormat = 0
        SAFTText = 1
        SAFTNonStandardFormat = 2
        SAFTExtendedAudioFormat = 3
        SAFT8kHz8BitMono = 4
        SAFT8kHz8BitStereo = 5
        SAFT8kHz16BitMono = 6
        SAFT8kHz16BitStereo = 7
        SAFT11kHz8BitMono = 8
        SAFT11kHz8BitStereo = 9
        SAFT11kHz16BitMono = 10
        SAFT11kHz16BitStereo = 11
        SAFT12kHz8BitMono = 12
        SAFT12kHz8BitStereo = 13
        SAFT12kHz16BitMono = 14
        SAFT12kHz16BitStereo = 15
        SAFT16kHz8BitMono = 16
        SAFT16kHz8BitStereo = 17
        SAFT16kHz16BitMono = 18
        SAFT16kHz16BitStereo = 19
        SAFT22kHz8BitMono = 20
        SAFT22kHz8BitStereo = 21
        SAFT22kHz16BitMono = 22
        SAFT22kHz16BitStereo = 23
        SAFT24kHz8BitMono = 24
        SAFT24kHz8BitStereo = 25
        SAFT24kHz16BitMono = 26
        SAFT24kHz16BitStereo = 27
        SAFT32kHz8BitMono = 28
        SAFT32kHz8BitStereo = 29
        SAFT32kHz16BitMono = 30
        SAFT32kHz16BitStereo = 31
        SAFT44kHz8BitMono = 32
        SAFT44kHz8BitStereo = 33
        SAFT44kHz16BitMono = 34
        SAFT44kHz16BitStereo = 35
        SAFT48kHz8BitMono = 36
        SAFT48kHz8BitStereo = 37
        SAFT48kHz16BitMono = 38
        SAFT48kHz16BitStereo = 39
    End Enum

    Public Enum SpeechStreamFileMode
        SSFMOpenForRead = 0
        SSFMOpenReadWrite = 1
        SSFMCreate = 2
        SSFMCreateForWrite = 3
    End Enum

    Public Enum SpeechRuleState
        SGDSInactive = 0
        SGDSActive = 1
        SGDSActiveWithAutoPause = 3
        SGDSActiveUserDelimited = 4
    End Enum

    Public Enum SpeechRecognitionType
        SRTStandard = 0
        SRTAutopause = 1
        SRTEmulated = 2
        SRTSMLTimeout = 4
        SRTExtendableParse = 8
        SRTReSent = 16
    End Enum

    Public Interface ISpeechObjectToken
        Function GetDescription(Optional ByVal Locale As Integer = 0) As String
    End Interface

    ''' <summary>A voice of espeak-ng (Id is what -v takes), or the sound device.</summary>
    Public Class SpObjectToken
        Implements ISpeechObjectToken

        Friend ReadOnly Id As String
        Private ReadOnly description As String

        Friend Sub New(ByVal id As String, ByVal description As String)
            Me.Id = id
            Me.description = description
        End Sub

        Public Function GetDescription(Optional ByVal Locale As Integer = 0) As String Implements ISpeechObjectToken.GetDescription
            Return description
        End Function
    End Class

    Public Class SpAudioFormat
        ''' <summary>
        ''' Type is never read in this stub. SAPI writes a stream in the format it is set to, but
        ''' here the samples always go out as 22050 Hz 16-bit mono.
        ''' </summary>
        Public Property Type As SpeechAudioFormatType = SpeechAudioFormatType.SAFT22kHz16BitMono
    End Class

    ''' <summary>
    ''' A wave file that speech is written into: Open creates it, each Speak adds espeak-ng's
    ''' 22 kHz 16-bit mono samples, Close writes the RIFF header and the samples.
    ''' </summary>
    Public Class SpFileStream
        Public Property Format As New SpAudioFormat
        Private path As String
        Private ReadOnly samples As New MemoryStream

        ''' <summary>
        ''' FileMode only decides whether the file is emptied. SSFMOpenForRead reads nothing in this
        ''' stub, and Close later writes over whatever file is at the path.
        ''' </summary>
        Public Sub Open(ByVal FileName As String, Optional ByVal FileMode As SpeechStreamFileMode = SpeechStreamFileMode.SSFMOpenForRead, Optional ByVal DoEvents As Boolean = False)
            path = Espeak.LocalPath(FileName)
            samples.SetLength(0)
            If FileMode >= SpeechStreamFileMode.SSFMCreate Then File.WriteAllBytes(path, New Byte() {})
        End Sub

        Friend Sub AddWave(ByVal wave As Byte())
            ' Skips the RIFF chunks up to "data"; espeak-ng writes 22050 Hz 16-bit mono.
            Dim pos As Integer = 12
            Do While pos + 8 <= wave.Length
                Dim size As Integer = BitConverter.ToInt32(wave, pos + 4)
                If Text.Encoding.ASCII.GetString(wave, pos, 4) = "data" Then
                    samples.Write(wave, pos + 8, Math.Min(size, wave.Length - pos - 8))
                    Exit Do
                End If
                pos += 8 + size
            Loop
        End Sub

        Public Sub Close()
            If path Is Nothing Then Exit Sub
            Dim data As Byte() = samples.ToArray()
            Using w As New BinaryWriter(File.Create(path))
                w.Write(Text.Encoding.ASCII.GetBytes("RIFF"))
                w.Write(36 + data.Length)
                w.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
                w.Write(16)
                w.Write(CShort(1))
                w.Write(CShort(1))
                w.Write(22050)
                w.Write(44100)
                w.Write(CShort(2))
                w.Write(CShort(16))
                w.Write(Text.Encoding.ASCII.GetBytes("data"))
                w.Write(data.Length)
                w.Write(data)
            End Using
            path = Nothing
        End Sub
    End Class

    ''' <summary>Runs espeak-ng.</summary>
    Friend Module Espeak
        Friend Function LocalPath(ByVal p As String) As String
            If IO.Path.DirectorySeparatorChar = "/"c Then Return p.Replace("\"c, "/"c)
            Return p
        End Function

        Friend Function Start(ByVal text As String, ByVal args As String) As Process
            Dim info As New ProcessStartInfo("espeak-ng", args & " --stdin") With {
                .UseShellExecute = False, .RedirectStandardInput = True,
                .RedirectStandardError = True, .RedirectStandardOutput = True, .CreateNoWindow = True}
            Dim p As Process = Process.Start(info)
            p.StandardInput.Write(text)
            p.StandardInput.Close()
            p.BeginErrorReadLine()
            p.BeginOutputReadLine()
            Return p
        End Function

        Friend Function Voices() As List(Of SpObjectToken)
            Dim list As New List(Of SpObjectToken)
            Dim p As Process = Process.Start(New ProcessStartInfo("espeak-ng", "--voices") With {
                .UseShellExecute = False, .RedirectStandardOutput = True, .CreateNoWindow = True})
            Dim lines As String() = p.StandardOutput.ReadToEnd().Split(ControlChars.Lf)
            p.WaitForExit()
            For Each line As String In lines.Skip(1)
                Dim f As String() = line.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                If f.Length < 4 Then Continue For
                Dim token As New SpObjectToken(f(1), f(3).Replace("_"c, " "c))
                ' The default voice comes first, as SAPI lists its default first.
                If f(1) = "en-us" Then list.Insert(0, token) Else list.Add(token)
            Next
            Return list
        End Function
    End Module

    ''' <summary>
    ''' Speaks through espeak-ng. A Speak call becomes a stream of words; each word raises Word and is
    ''' then spoken. Without SVSFlagsAsync the call returns when the stream has ended; with it, a
    ''' timer on the calling (UI) thread speaks the words one by one, so Pause holds them.
    ''' </summary>
    Public Class SpVoice
        Public Event StartStream(ByVal StreamNumber As Integer, ByVal StreamPosition As Object)
        Public Event EndStream(ByVal StreamNumber As Integer, ByVal StreamPosition As Object)
        Public Event Word(ByVal StreamNumber As Integer, ByVal StreamPosition As Object, ByVal CharacterPosition As Integer, ByVal Length As Integer)
        Public Event VoiceChange(ByVal StreamNumber As Integer, ByVal StreamPosition As Object, ByVal VoiceObjectToken As SpObjectToken)

        Private Class Job
            Public Number As Integer
            Public Text As String
            Public Words As New Queue(Of Match)
            Public Voice As SpObjectToken
            Public Started As Boolean
        End Class

        Private Shared voiceList As List(Of SpObjectToken)
        Private ReadOnly jobs As New Queue(Of Job)
        Private current As Process
        Private paused As Boolean
        Private streams As Integer
        Private WithEvents pump As Timer

        Public Property Voice As SpObjectToken
        ''' <summary>-10 to 10; 0 is espeak-ng's 175 words a minute, each 10 steps three times as fast.</summary>
        Public Property Rate As Integer
        ''' <summary>0 to 100, espeak-ng's amplitude.</summary>
        Public Property Volume As Integer = 100
        ''' <summary>Nothing speaks to the sound device; an SpFileStream receives the speech.</summary>
        Public Property AudioOutputStream As SpFileStream

        Public Sub New()
            Voice = GetVoices().FirstOrDefault()
        End Sub

        ''' <summary>
        ''' Both attribute strings are ignored, so the whole espeak-ng list comes back. SAPI's
        ''' GetVoices returns only the voices matching RequiredAttributes.
        ''' </summary>
        Public Function GetVoices(Optional ByVal RequiredAttributes As String = "", Optional ByVal OptionalAttributes As String = "") As List(Of SpObjectToken)
            If voiceList Is Nothing Then voiceList = Espeak.Voices()
            Return voiceList
        End Function

        Public Function GetAudioOutputs(Optional ByVal RequiredAttributes As String = "", Optional ByVal OptionalAttributes As String = "") As List(Of SpObjectToken)
            ' In this stub the list is always one fixed token, whatever the attributes. SAPI lists
            ' the system's actual audio outputs.
            Return New List(Of SpObjectToken) From {New SpObjectToken("default", "Default sound device")}
        End Function

        Private Function Arguments() As String
            Dim speed As Integer = CInt(175 * Math.Pow(3, Math.Max(-10, Math.Min(10, Rate)) / 10))
            Return String.Format("-v {0} -s {1} -a {2}", If(Voice Is Nothing, "en", Voice.Id), Math.Max(80, speed), Math.Max(0, Math.Min(100, Volume)))
        End Function

        ''' <summary>
        ''' SVSFIsFilename is never checked, so the text itself is spoken rather than the file it
        ''' names, as SAPI would do. With SVSFIsXML, tags are dropped instead of acted on.
        ''' </summary>
        Public Function Speak(ByVal Text As String, Optional ByVal Flags As SpeechVoiceSpeakFlags = SpeechVoiceSpeakFlags.SVSFDefault) As Integer
            If (Flags And SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak) <> 0 Then Purge()
            If String.IsNullOrEmpty(Text) Then Return 0
            streams += 1
            Dim job As New Job With {.Number = streams, .Text = Text, .Voice = Voice}
            Dim pattern As String = If((Flags And SpeechVoiceSpeakFlags.SVSFIsXML) <> 0, "<[^>]*>|[^\s<]+", "\S+")
            For Each m As Match In Regex.Matches(Text, pattern)
                If Not m.Value.StartsWith("<") OrElse pattern = "\S+" Then job.Words.Enqueue(m)
            Next
            ' With a file stream set, SVSFlagsAsync is ignored. The call returns only after the
            ' whole text is synthesized, and every event fires afterwards with StreamPosition 0,
            ' whereas SAPI reports real positions.
            If AudioOutputStream IsNot Nothing Then
                ' Into a file: the whole text in one espeak-ng call, then the stream's events.
                Dim tmp As String = IO.Path.GetTempFileName()
                Dim p As Process = Espeak.Start(String.Join(" ", job.Words.Select(Function(w) w.Value)), Arguments() & " -w """ & tmp & """")
                p.WaitForExit()
                AudioOutputStream.AddWave(File.ReadAllBytes(tmp))
                File.Delete(tmp)
                RaiseEvent StartStream(job.Number, 0)
                RaiseEvent VoiceChange(job.Number, 0, job.Voice)
                For Each w As Match In job.Words
                    RaiseEvent Word(job.Number, 0, w.Index, w.Length)
                Next
                RaiseEvent EndStream(job.Number, 0)
                Return job.Number
            End If
            jobs.Enqueue(job)
            If (Flags And SpeechVoiceSpeakFlags.SVSFlagsAsync) = 0 Then
                Do While jobs.Count > 0 OrElse current IsNot Nothing
                    Stepping()
                    If current IsNot Nothing Then current.WaitForExit()
                Loop
            Else
                If pump Is Nothing Then pump = New Timer With {.Interval = 15}
                pump.Start()
            End If
            Return job.Number
        End Function

        Private Sub pump_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles pump.Tick
            If Not paused Then Stepping()
            If jobs.Count = 0 AndAlso current Is Nothing Then pump.Stop()
        End Sub

        ''' <summary>One step: waits on the word being spoken, else starts the next word or stream.</summary>
        Private Sub Stepping()
            If current IsNot Nothing Then
                If Not current.HasExited Then Exit Sub
                current.Dispose()
                current = Nothing
            End If
            If jobs.Count = 0 Then Exit Sub
            Dim job As Job = jobs.Peek()
            If Not job.Started Then
                job.Started = True
                RaiseEvent StartStream(job.Number, 0)
                RaiseEvent VoiceChange(job.Number, 0, job.Voice)
            End If
            If job.Words.Count = 0 Then
                jobs.Dequeue()
                RaiseEvent EndStream(job.Number, 0)
                Exit Sub
            End If
            Dim w As Match = job.Words.Dequeue()
            RaiseEvent Word(job.Number, 0, w.Index, w.Length)
            current = Espeak.Start(w.Value, Arguments())
        End Sub

        Private Sub Purge()
            If current IsNot Nothing Then
                Try
                    current.Kill()
                Catch ex As InvalidOperationException
                End Try
                current = Nothing
            End If
            Dim started As Job = jobs.FirstOrDefault(Function(j) j.Started)
            jobs.Clear()
            If started IsNot Nothing Then RaiseEvent EndStream(started.Number, 0)
        End Sub

        Public Sub Pause()
            paused = True
        End Sub

        Public Sub [Resume]()
            paused = False
        End Sub
    End Class

    Public Interface ISpeechPhraseInfo
        Function GetText(Optional ByVal StartElement As Integer = 0, Optional ByVal Elements As Integer = -1, Optional ByVal UseReplacements As Boolean = True) As String
    End Interface

    Public Interface ISpeechRecoResult
        ReadOnly Property PhraseInfo As ISpeechPhraseInfo
    End Interface

    Public Interface ISpeechRecoGrammar
        Sub DictationLoad(Optional ByVal TopicName As String = "", Optional ByVal LoadOption As Integer = 0)
        Sub DictationSetState(ByVal State As SpeechRuleState)
    End Interface

    Friend Class RecoResult
        Implements ISpeechRecoResult, ISpeechPhraseInfo

        Private ReadOnly words As String()

        Public Sub New(ByVal phrase As String)
            words = phrase.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        End Sub

        Public ReadOnly Property PhraseInfo As ISpeechPhraseInfo Implements ISpeechRecoResult.PhraseInfo
            Get
                Return Me
            End Get
        End Property

        ''' <summary>
        ''' UseReplacements is ignored here. A negative Elements means every word from StartElement
        ''' to the end, e.g. "what time is it" with StartElement 1 gives "time is it".
        ''' </summary>
        Public Function GetText(Optional ByVal StartElement As Integer = 0, Optional ByVal Elements As Integer = -1, Optional ByVal UseReplacements As Boolean = True) As String Implements ISpeechPhraseInfo.GetText
            Dim count As Integer = If(Elements < 0, words.Length - StartElement, Elements)
            Return String.Join(" ", words.Skip(StartElement).Take(count))
        End Function
    End Class

    Friend Class RecoGrammar
        Implements ISpeechRecoGrammar

        Public Loaded As Boolean
        Public State As SpeechRuleState

        Public Sub DictationLoad(Optional ByVal TopicName As String = "", Optional ByVal LoadOption As Integer = 0) Implements ISpeechRecoGrammar.DictationLoad
            Loaded = True
        End Sub

        Public Sub DictationSetState(ByVal State As SpeechRuleState) Implements ISpeechRecoGrammar.DictationSetState
            Me.State = State
        End Sub
    End Class

    ''' <summary>A context of the shared recognizer; Hear hands every context a phrase.</summary>
    Public Class SpSharedRecoContext
        Public Event Recognition(ByVal StreamNumber As Integer, ByVal StreamPosition As Object, ByVal RecognitionType As SpeechRecognitionType, ByVal Result As ISpeechRecoResult)

        Private Shared ReadOnly contexts As New List(Of WeakReference)
        Private ReadOnly grammars As New List(Of RecoGrammar)
        Private streams As Integer

        Public Sub New()
            contexts.Add(New WeakReference(Me))
        End Sub

        ''' <summary>
        ''' GrammarId is ignored, and any grammar that is loaded and not inactive makes Hear deliver
        ''' the phrase. Every result reports SRTStandard, as opposed to SAPI, which sets the type
        ''' per recognition.
        ''' </summary>
        Public Function CreateGrammar(Optional ByVal GrammarId As Object = 0) As ISpeechRecoGrammar
            Dim g As New RecoGrammar
            grammars.Add(g)
            Return g
        End Function

        Private Sub Recognized(ByVal phrase As String)
            streams += 1
            RaiseEvent Recognition(streams, 0, SpeechRecognitionType.SRTStandard, New RecoResult(phrase))
        End Sub

        ''' <summary>The shared recognizer heard the phrase: each context with dictation on recognises it.</summary>
        Public Shared Sub Hear(ByVal phrase As String)
            For Each ref As WeakReference In contexts.ToArray()
                Dim c As SpSharedRecoContext = TryCast(ref.Target, SpSharedRecoContext)
                If c Is Nothing Then
                    contexts.Remove(ref)
                ElseIf c.grammars.Any(Function(g) g.Loaded AndAlso g.State <> SpeechRuleState.SGDSInactive) Then
                    c.Recognized(phrase)
                End If
            Next
        End Sub
    End Class

End Namespace
