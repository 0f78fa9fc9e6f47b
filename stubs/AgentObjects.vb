' Stand-in for Microsoft Agent: its ActiveX control (AxAgentObjects.AxAgent) and type library
' (AgentObjects). Agent is a host program with its own animation and recognition engine, not rebuilt
' here. A shown character is a small window at Top/Left with its name and what it is doing; it
' speaks through the SpeechLib stand-in (espeak-ng). There is no microphone:
' AxAgentObjects.AxAgent.Hear(phrase) hands a phrase to every listening character.
Imports System.ComponentModel
Imports System.Text.RegularExpressions

Namespace AgentObjects

    Public Interface IAgentCtlCommandsEx
        Function Add(ByVal Name As String, Optional ByVal Caption As Object = Nothing, Optional ByVal Voice As Object = Nothing) As Object
    End Interface

    Public Interface IAgentCtlCharacterEx
        Property Top As Short
        Property Left As Short
        Property SoundEffectsOn As Boolean
        ReadOnly Property Commands As IAgentCtlCommandsEx
        Function Show(Optional ByVal Fast As Object = Nothing) As Object
        Function Hide(Optional ByVal Fast As Object = Nothing) As Object
        Function Play(ByVal Animation As String) As Object
        Function Speak(Optional ByVal Text As Object = Nothing, Optional ByVal Url As Object = Nothing) As Object
        Sub [Stop](Optional ByVal Request As Object = Nothing)
        Function Listen(ByVal [On] As Boolean) As Boolean
    End Interface

    Public Class AgentUserInput
        Public Property Name As String
        Public Property Confidence As Integer
    End Class

    Friend Class AgentCommands
        Implements IAgentCtlCommandsEx

        Public ReadOnly Voices As New Dictionary(Of String, String)

        Public Function Add(ByVal Name As String, Optional ByVal Caption As Object = Nothing, Optional ByVal Voice As Object = Nothing) As Object Implements IAgentCtlCommandsEx.Add
            If Voices.ContainsKey(Name) Then Throw New ArgumentException("A command named " & Name & " is already there.")
            Voices.Add(Name, CStr(If(Voice, "")))
            Return Name
        End Function
    End Class

    ''' <summary>A loaded character: queues Play and Speak, goes idle after a few seconds.</summary>
    Friend Class AgentCharacter
        Implements IAgentCtlCharacterEx

        Private Const IdleSeconds As Integer = 3
        Private ReadOnly owner As AxAgentObjects.AxAgent
        Private ReadOnly id As String
        Private ReadOnly name As String
        Private ReadOnly queue As New Queue(Of String())
        Private ReadOnly commandList As New AgentCommands
        Private WithEvents voice As SpeechLib.SpVoice
        Private WithEvents pump As New Timer With {.Interval = 100}
        Private window As Form
        Private caption As Label
        Private busyUntil As Date
        Private speaking As Boolean
        Private idleSince As Date = Date.Now
        Private idleRaised As Boolean
        Friend Listening As Boolean

        Public Property Top As Short Implements IAgentCtlCharacterEx.Top
        Public Property Left As Short Implements IAgentCtlCharacterEx.Left
        Public Property SoundEffectsOn As Boolean Implements IAgentCtlCharacterEx.SoundEffectsOn

        Friend Sub New(ByVal owner As AxAgentObjects.AxAgent, ByVal id As String, ByVal name As String)
            Me.owner = owner
            Me.id = id
            Me.name = name
            pump.Start()
        End Sub

        Public ReadOnly Property Commands As IAgentCtlCommandsEx Implements IAgentCtlCharacterEx.Commands
            Get
                Return commandList
            End Get
        End Property

        Friend Function CommandFor(ByVal phrase As String) As String
            For Each c As KeyValuePair(Of String, String) In commandList.Voices
                If String.Equals(c.Value.Trim(), phrase.Trim(), StringComparison.OrdinalIgnoreCase) Then Return c.Key
            Next
            Return ""
        End Function

        ''' <summary>
        ''' Shows the window at once and returns Nothing in this stub. Agent instead queues Show
        ''' behind the character's other requests and returns a Request object for it.
        ''' </summary>
        Public Function Show(Optional ByVal Fast As Object = Nothing) As Object Implements IAgentCtlCharacterEx.Show
            If window Is Nothing Then
                window = New Form With {.Name = id, .Text = name, .FormBorderStyle = FormBorderStyle.FixedToolWindow,
                    .ShowInTaskbar = False, .TopMost = True, .StartPosition = FormStartPosition.Manual,
                    .Size = New Size(220, 90), .BackColor = Color.FromArgb(32, 32, 48)}
                caption = New Label With {.Dock = DockStyle.Fill, .ForeColor = Color.White, .Text = name}
                window.Controls.Add(caption)
                AddHandler window.FormClosing, Sub(s, e)
                                                   e.Cancel = True
                                                   window.Hide()
                                               End Sub
            End If
            window.Location = New Point(Left, Top)
            window.Show()
            Return Nothing
        End Function

        ''' <summary>
        ''' Hides at once in this stub, ahead of any Play or Speak still waiting in the queue. Agent
        ''' queues Hide behind them.
        ''' </summary>
        Public Function Hide(Optional ByVal Fast As Object = Nothing) As Object Implements IAgentCtlCharacterEx.Hide
            If window IsNot Nothing Then window.Hide()
            Return Nothing
        End Function

        Public Function Play(ByVal Animation As String) As Object Implements IAgentCtlCharacterEx.Play
            queue.Enqueue(New String() {"Play", Animation})
            Return Nothing
        End Function

        ''' <summary>
        ''' The Url argument is ignored in this stub. Agent plays the sound file it names.
        ''' </summary>
        Public Function Speak(Optional ByVal Text As Object = Nothing, Optional ByVal Url As Object = Nothing) As Object Implements IAgentCtlCharacterEx.Speak
            queue.Enqueue(New String() {"Speak", CStr(If(Text, ""))})
            Return Nothing
        End Function

        ''' <summary>
        ''' The Request argument is ignored in this stub, so every queued request is dropped. When
        ''' Agent is given a request, it stops only that one.
        ''' </summary>
        Public Sub [Stop](Optional ByVal Request As Object = Nothing) Implements IAgentCtlCharacterEx.Stop
            queue.Clear()
            If voice IsNot Nothing Then voice.Speak(vbNullString, SpeechLib.SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak)
            speaking = False
            busyUntil = Date.Now
        End Sub

        ''' <summary>
        ''' Always returns True in this stub. Agent returns False when listening cannot be turned
        ''' on.
        ''' </summary>
        Public Function Listen(ByVal [On] As Boolean) As Boolean Implements IAgentCtlCharacterEx.Listen
            Listening = [On]
            Return True
        End Function

        Private Sub voice_EndStream(ByVal StreamNumber As Integer, ByVal StreamPosition As Object) Handles voice.EndStream
            speaking = False
        End Sub

        Private Sub pump_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles pump.Tick
            If speaking OrElse Date.Now < busyUntil Then Exit Sub
            If queue.Count = 0 Then
                If window IsNot Nothing AndAlso window.Visible AndAlso Not idleRaised AndAlso (Date.Now - idleSince).TotalSeconds >= IdleSeconds Then
                    idleRaised = True
                    owner.OnIdleStart(id)
                End If
                Exit Sub
            End If
            Dim request As String() = queue.Dequeue()
            idleSince = Date.Now
            idleRaised = False
            If caption Is Nothing Then Show()
            If request(0) = "Play" Then
                caption.Text = name & ": [" & request(1) & "]"
                busyUntil = Date.Now.AddMilliseconds(500)
            Else
                ' Agent's \tag\ marks (such as \pau=100\) are shown but not spoken.
                caption.Text = name & ": " & request(1)
                If voice Is Nothing Then voice = New SpeechLib.SpVoice
                speaking = True
                voice.Speak(Regex.Replace(request(1), "\\[^\\]*\\", " "), SpeechLib.SpeechVoiceSpeakFlags.SVSFlagsAsync)
            End If
        End Sub

        Friend Sub Unload()
            [Stop]()
            pump.Stop()
            If window IsNot Nothing Then window.Dispose()
        End Sub
    End Class

    Public Class AgentCharacters
        Private ReadOnly owner As AxAgentObjects.AxAgent
        Friend ReadOnly Loaded As New Dictionary(Of String, AgentCharacter)

        Friend Sub New(ByVal owner As AxAgentObjects.AxAgent)
            Me.owner = owner
        End Sub

        ''' <summary>Loads the character from its .acs file; fails, as Agent does, when the file is missing.</summary>
        Public Function Load(ByVal CharacterID As String, Optional ByVal LoadKey As Object = Nothing) As Object
            Dim path As String = CStr(LoadKey)
            If IO.Path.DirectorySeparatorChar = "/"c Then path = path.Replace("\"c, "/"c)
            If Not File.Exists(path) Then Throw New FileNotFoundException("The character file was not found.", path)
            If Loaded.ContainsKey(CharacterID) Then Unload(CharacterID)
            Loaded.Add(CharacterID, New AgentCharacter(owner, CharacterID, IO.Path.GetFileNameWithoutExtension(path)))
            Return Nothing
        End Function

        Public Function Item(ByVal CharacterID As String) As IAgentCtlCharacterEx
            Return Loaded(CharacterID)
        End Function

        Public Sub Unload(ByVal CharacterID As String)
            If Loaded.ContainsKey(CharacterID) Then
                Loaded(CharacterID).Unload()
                Loaded.Remove(CharacterID)
            End If
        End Sub
    End Class

End Namespace

Namespace AxAgentObjects

    Public Class _AgentEvents_CommandEvent
        Public userInput As Object

        Public Sub New(ByVal userInput As Object)
            Me.userInput = userInput
        End Sub
    End Class

    Public Class _AgentEvents_IdleStartEvent
        Public characterID As String

        Public Sub New(ByVal characterID As String)
            Me.characterID = characterID
        End Sub
    End Class

    Public Class _AgentEvents_ActivateInputEvent
        Public characterID As String

        Public Sub New(ByVal characterID As String)
            Me.characterID = characterID
        End Sub
    End Class

    ''' <summary>The Agent control: invisible at run time, as the ActiveX control is.</summary>
    Public Class AxAgent
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly agents As New List(Of WeakReference)

        Public Event Command(ByVal sender As Object, ByVal e As _AgentEvents_CommandEvent)
        Public Event IdleStart(ByVal sender As Object, ByVal e As _AgentEvents_IdleStartEvent)
        Public Event ActivateInput(ByVal sender As Object, ByVal e As _AgentEvents_ActivateInputEvent)

        Public Property OcxState As AxHost.State
        Public ReadOnly Property Characters As AgentObjects.AgentCharacters

        Public Sub New()
            Characters = New AgentObjects.AgentCharacters(Me)
            Visible = False
            agents.Add(New WeakReference(Me))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend Sub OnCommand(ByVal input As AgentObjects.AgentUserInput)
            RaiseEvent Command(Me, New _AgentEvents_CommandEvent(input))
        End Sub

        Friend Sub OnIdleStart(ByVal characterID As String)
            RaiseEvent IdleStart(Me, New _AgentEvents_IdleStartEvent(characterID))
        End Sub

        ''' <summary>
        ''' A phrase spoken to the characters: each listening character raises Command for the command
        ''' whose voice text matches (an empty Name when none does), with the given confidence.
        ''' </summary>
        Public Shared Sub Hear(ByVal phrase As String, Optional ByVal confidence As Integer = 90)
            For Each ref As WeakReference In agents.ToArray()
                Dim agent As AxAgent = TryCast(ref.Target, AxAgent)
                If agent Is Nothing OrElse agent.IsDisposed Then
                    agents.Remove(ref)
                    Continue For
                End If
                For Each c As AgentObjects.AgentCharacter In agent.Characters.Loaded.Values.ToArray()
                    If Not c.Listening Then Continue For
                    Dim input As New AgentObjects.AgentUserInput With {.Name = c.CommandFor(phrase), .Confidence = confidence}
                    agent.OnCommand(input)
                Next
            Next
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                For Each key As String In Characters.Loaded.Keys.ToArray()
                    Characters.Unload(key)
                Next
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
