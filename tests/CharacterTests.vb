Imports AxAgentObjects

''' <summary>The character (Options: Option1), listening and voice commands.</summary>
Public Class CharacterTests
    ''' <summary>
    ''' The status label toggles listening, so each call flips the state;
    ''' StatusLabelTurnsListeningOnAndOff relies on its second call turning listening off.
    ''' </summary>
    Private Sub Listen(ByVal f As frmMain)
        Answering(Sub() f.ToolStripStatusLabel1.PerformClick(), {"OK"})
    End Sub

    <Fact>
    Public Sub CharacterChosenInOptionsIsLoadedThroughDirpaths()
        Run(Sub()
                Start()
                Options.Combo1.SelectedItem = "Robby the Robot"
                Assert.NotNull(Options.PictureBox1.Image)
                Assert.Equal("Robby the Robot", GetSetting(Product, "Character", "Name"))
                ' fresh:=False keeps the saved settings, so the character here must come from the
                ' saved Name rather than from the combo box choice above.
                Dim f As frmMain = Start(fresh:=False)
                Assert.NotNull(f.Character)
                Assert.Equal("Robby the Robot", Options.Combo1.Text)
                f.Character.Show()
                Assert.StartsWith("Robby", Says())
            End Sub)
    End Sub

    <Fact>
    Public Sub ReadShowsTheCharacterAndSpeaksTheText()
        Run(Sub()
                Dim f As frmMain = Start()
                f.txtEditwindow.Text = "Hello character"
                f.SpeakBtn.PerformClick()
                Assert.True(WaitFor(Function() Says() = "Robby: Hello character"))
            End Sub)
    End Sub

    <Fact>
    Public Sub HotKeysPauseAndStopDropWhatTheCharacterHasQueued()
        Run(Sub()
                Dim f As frmMain = Start()
                f.txtEditwindow.Text = "Never said"
                f.ReadToolStripMenuItem1.PerformClick()
                ' Read, Stop, Read, Pause: after 1.2 seconds only the name may show, so Stop must
                ' have dropped the first text and Pause must be holding the second.
                f.StopToolStripMenuItem.PerformClick()
                f.ReadToolStripMenuItem1.PerformClick()
                f.PauseToolStripMenuItem.PerformClick()
                Pump(1.2)
                Assert.Equal("Robby", Says())
            End Sub)
    End Sub

    <Fact>
    Public Sub StatusLabelTurnsListeningOnAndOff()
        Run(Sub()
                Dim f As frmMain = Start()
                Listen(f)
                Assert.Equal("Tech Speech is Listening", f.ToolStripStatusLabel1.Text)
                Assert.True(f.Timer1.Enabled)
                AxAgent.Hear("Time")
                ' The pattern accepts a 12-hour time with no leading zero on the hour, minutes 00
                ' to 59 and either case of AM/PM, e.g. "It is now 9:05 PM"; Says() is passed as
                ' the failure message.
                Assert.True(WaitFor(Function() Text.RegularExpressions.Regex.IsMatch(Says(), "^Robby: It is now (1[0-2]|[1-9]):[0-5][0-9] (AM|PM|am|pm)$")), Says())
                Listen(f)
                Assert.Equal("Tech Speech is not Listening", f.ToolStripStatusLabel1.Text)
                Assert.False(f.Timer1.Enabled)
                ' With listening off and the character hidden, the later Hear must leave Says()
                ' empty.
                f.Character.Hide()
                AxAgent.Hear("Time")
                Pump(0.5)
                Assert.Equal("", Says())
            End Sub)
    End Sub

    <Fact>
    Public Sub Timer1KeepsTheCharacterListening()
        Run(Sub()
                Dim f As frmMain = Start()
                Listen(f)
                ' Listening is switched off on the character itself; Date is still answered after
                ' 6.5 seconds only if Timer1 turned it back on meanwhile.
                f.Character.Listen(False)
                Pump(6.5)
                AxAgent.Hear("Date")
                Assert.True(WaitFor(Function() Says().StartsWith("Robby: Todays Date")))
            End Sub)
    End Sub

    <Fact>
    Public Sub DateSpeaksTodayWithItsSuffix()
        Run(Sub()
                Dim f As frmMain = Start()
                Listen(f)
                AxAgent.Hear("date")
                Dim d As Integer = Date.Now.Day
                ' Days 1, 21 and 31 take st, 2 and 22 take nd, 3 and 23 take rd, and every other
                ' day, 11 to 13 included, takes th; on day 22 this expects e.g. "Todays Date is
                ' Monday the 22nd".
                Dim suffix As String = If(d = 1 OrElse d = 21 OrElse d = 31, "st", If(d = 2 OrElse d = 22, "nd", If(d = 3 OrElse d = 23, "rd", "th")))
                Assert.True(WaitFor(Function() Says() = "Robby: Todays Date is " & Date.Now.DayOfWeek.ToString() & " the " & d & suffix))
            End Sub)
    End Sub

    <Fact>
    Public Sub UnmatchedWeakOrUnheardPhrasesDoNothing()
        Run(Sub()
                Dim f As frmMain = Start()
                ' Three cases, one per part of the test name: a phrase heard before listening is
                ' on, one heard with -60 as the second argument, and one that no command matches.
                AxAgent.Hear("Time")
                Listen(f)
                AxAgent.Hear("Time", -60)
                AxAgent.Hear("Open the pod bay doors")
                Pump(1)
                Assert.Equal("", Says())
            End Sub)
    End Sub

    <Fact>
    Public Sub ReadPauseAndStopCommandsActAsTheButtons()
        Run(Sub()
                Dim f As frmMain = Start()
                Options.Option2.Checked = True
                ' Forty words keep reading going long enough for the Pause and Stop commands to
                ' arrive while it is still under way.
                f.txtEditwindow.Text = String.Join(" ", Enumerable.Repeat("word", 40))
                Listen(f)
                AxAgent.Hear("Read")
                Assert.True(f.StopBtn.Enabled)
                AxAgent.Hear("Pause")
                Assert.Equal("Resume", f.PauseBtn.Text)
                AxAgent.Hear("Stop")
                Assert.False(f.StopBtn.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub ReminderCommandsCheckTheirReminders()
        Run(Sub()
                ' Each reminder line is a date, then ], then the text; one is dated three days
                ' ahead and one today.
                Dim f As frmMain = Start(Sub() Write("reminders.txt", Date.Today.AddDays(3).ToShortDateString() & "]Soon", Date.Today.ToShortDateString() & "]Now"))
                Dim shown As New List(Of String)
                AddHandler Reminder.VisibleChanged, Sub() If Reminder.Visible Then shown.Add(Reminder.Label1.Text)
                Listen(f)
                AxAgent.Hear("Reminder Week")
                AxAgent.Hear("Reminder Today")
                ' Exactly two showings are expected, in this order, with a space in place of the
                ' ]; only today's reminder is then spoken.
                Assert.Equal({Date.Today.AddDays(3).ToShortDateString() & " Soon", Date.Today.ToShortDateString() & " Now"}, shown)
                Assert.True(WaitFor(Function() Says() = "Robby: Now"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ShortcutSavedOnTheVoiceCommandsTabStartsItsProgramWhenHeard()
        Run(Sub()
                Dim f As frmMain = Start()
                Dim script As String = Path.Combine(Path.GetTempPath(), "techspeech-shortcut.sh")
                Dim mark As String = script & ".ran"
                ' Deleting the mark first keeps a file left by an earlier run from passing the
                ' test; chmod lets the script run directly.
                File.Delete(mark)
                File.WriteAllText(script, "#!/bin/sh" & vbLf & "touch '" & mark & "'" & vbLf)
                Process.Start("chmod", "+x " & script).WaitForExit()
                f.txtWordtolistenfor.Text = "Make Mark"
                f.txtPathtoProgram.Text = script
                Click(f.Label2, "Label2_Click")
                Assert.Equal({"Make Mark - " & script}, f.lbShortCuts.Items.Cast(Of String)())
                Listen(f)
                ' The command was saved as "Make Mark" but is heard in lower case, so matching is
                ' expected to ignore case.
                AxAgent.Hear("make mark")
                Assert.True(WaitFor(Function() File.Exists(mark)))
            End Sub)
    End Sub

    <Fact>
    Public Sub IdleCharacterHidesOnlyWithAHideOption()
        Run(Sub()
                Dim f As frmMain = Start()
                f.Character.Show()
                ' Without the hide option the character must still be showing after 4 seconds;
                ' with Check2 on, speaking must end with it hidden.
                Pump(4)
                Assert.NotEqual("", Says())
                Options.Check2.Checked = True
                f.Character.Speak("Going idle")
                Assert.True(WaitFor(Function() Says() = ""))
            End Sub)
    End Sub

    <Fact>
    Public Sub CharacterPositionIsSavedOnExitAndRestoredAtStart()
        Run(Sub()
                Dim f As frmMain = Start()
                f.Character.Top = 120
                f.Character.Left = 240
                f.SaveSettings()
                Assert.Equal("2", GetSetting(Product, "StartUp", "Default"))
                f = Start(fresh:=False)
                ' Top and Left are compared as Short, so the restored position comes back in that
                ' type.
                Assert.Equal(CShort(120), f.Character.Top)
                Assert.Equal(CShort(240), f.Character.Left)
            End Sub)
    End Sub
End Class
