''' <summary>frmOptions, the reminder checks with frmReminder, and frmAbout.</summary>
Public Class OptionsReminderTests
    ''' <summary>
    ''' Gives the short date text for today plus offset days, in the form the reminders file and the
    ''' reminder window use; Day(3), for example, is three days from today.
    ''' </summary>
    Private Shared Function Day(ByVal offset As Integer) As String
        Return Date.Today.AddDays(offset).ToShortDateString()
    End Function

    <Fact>
    Public Sub OptionsActAtOnceAreSavedOnExitAndLoadedAtStart()
        Run(Sub()
                Dim f As frmMain = Start()
                ' Options act at once: choosing a voice and a rate changes f.Voice before anything
                ' is saved.
                Options.VoiceCB.SelectedItem = "English (Great Britain)"
                Options.RateSldr.Value = 5
                Assert.Equal("English (Great Britain)", f.Voice.Voice.GetDescription())
                Assert.Equal(5, f.Voice.Rate)
                ' A spread of radio, check and number settings is changed, so the reload can show
                ' that each value came through.
                Options.Option2.Checked = True
                For Each box As CheckBox In {Options.Check2, Options.CheckBox1, Options.CheckBox4}
                    box.Checked = True
                Next
                Options.CheckBox5.Checked = False
                Options.NumericUpDown1.Value = 10
                Options.NumericUpDown2.Value = 20
                Options.NumericUpDown3.Value = 30
                Options.NumericUpDown4.Value = 40
                Options.NumericUpDown5.Value = 1500
                ' SaveSettings stores the values. Start with fresh:=False keeps the settings and
                ' documents and rebuilds every form from them.
                f.SaveSettings()
                Start(fresh:=False)
                Assert.True(Options.Option2.Checked AndAlso Not Options.Option1.Checked)
                Assert.True(Options.Check2.Checked AndAlso Options.CheckBox1.Checked AndAlso Options.CheckBox4.Checked AndAlso Not Options.CheckBox6.Checked)
                ' With CheckBox5 cleared, Check1 must also come back disabled, so Load restores
                ' that dependency as well as the stored value.
                Assert.False(Options.CheckBox5.Checked OrElse Options.Check1.Enabled)
                Assert.Equal({10D, 20D, 30D, 40D, 1500D}, {Options.NumericUpDown1.Value, Options.NumericUpDown2.Value, Options.NumericUpDown3.Value, Options.NumericUpDown4.Value, Options.NumericUpDown5.Value})
                Assert.Equal("English (Great Britain)", Options.VoiceCB.Text)
                ' Main is the rebuilt window, so its voice must have been set from the saved
                ' choice during Load.
                Assert.Equal("English (Great Britain)", Main.Voice.Voice.GetDescription())
            End Sub)
    End Sub

    <Fact>
    Public Sub TodayWeekAndMonthShowAndSpeakOnlyTheirReminders()
        Run(Sub()
                ' Reminders fall 0, 3, 20 and 40 days ahead, and each menu item should pick out
                ' only the ones in its range.
                Dim f As frmMain = Start(Sub() Write("reminders.txt", Day(0) & "]Today", Day(3) & "]In three", Day(20) & "]In twenty", Day(40) & "]In forty"))
                Options.Option2.Checked = True
                ' A small NumericUpDown5 keeps each reminder on screen only briefly; the test
                ' further down times it at 200.
                Options.NumericUpDown5.Value = 100
                Dim shown As New List(Of String)
                Dim streams As Integer = 0
                ' VisibleChanged fires on both show and hide. Recording only the shows gives the
                ' order in which the reminders appeared.
                AddHandler Reminder.VisibleChanged, Sub() If Reminder.Visible Then shown.Add(Reminder.Label1.Text)
                AddHandler f.Voice.StartStream, Sub(s, p) streams += 1
                f.TodayToolStripMenuItem2.PerformClick()
                ' Today shows only the day-0 row. Week, checked next, shows only day 3, and Month
                ' shows days 3 and 20, but neither today nor day 40.
                Assert.Equal({Day(0) & " Today"}, shown)
                shown.Clear()
                f.WeekToolStripMenuItem.PerformClick()
                Assert.Equal({Day(3) & " In three"}, shown)
                shown.Clear()
                f.MouthToolStripMenuItem2.PerformClick()
                Assert.Equal({Day(3) & " In three", Day(20) & " In twenty"}, shown)
                ' Four reminders were shown in total, and eight streams means two speech streams
                ' per reminder shown with Option2 on.
                Assert.Equal(8, streams)
                Assert.False(Reminder.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub ALineThatIsNoDateIsPassedOverWithoutStoppingTheLaterReminders()
        Run(Sub()
                ' The unreadable row comes first. Today must skip it and still show the later row,
                ' and Week finds nothing because the only date is today.
                Dim f As frmMain = Start(Sub() Write("reminders.txt", "someday]Broken", Day(0) & "]Later"))
                Options.CheckBox5.Checked = False
                Options.NumericUpDown5.Value = 100
                Dim shown As New List(Of String)
                AddHandler Reminder.VisibleChanged, Sub() If Reminder.Visible Then shown.Add(Reminder.Label1.Text)
                f.TodayToolStripMenuItem2.PerformClick()
                Assert.Equal({Day(0) & " Later"}, shown)
                shown.Clear()
                f.WeekToolStripMenuItem.PerformClick()
                Assert.Empty(shown)
            End Sub)
    End Sub

    <Fact>
    Public Sub AReminderStaysUntilClosedOnlyWithCheckBox4()
        Run(Sub()
                Dim f As frmMain = Start(Sub() Write("reminders.txt", Day(0) & "]Stay"))
                Options.CheckBox5.Checked = False
                Options.NumericUpDown5.Value = 200
                Dim watch As Stopwatch = Stopwatch.StartNew()
                f.TodayToolStripMenuItem2.PerformClick()
                ' Without CheckBox4, the click returns after about the display time of 200 ms. The
                ' range allows up to 3 seconds of slack.
                Assert.InRange(watch.ElapsedMilliseconds, 150, 3000)
                Options.CheckBox4.Checked = True
                Dim stillShown As Boolean = False
                ' With CheckBox4 on, the click is expected to stay inside the open reminder. This
                ' form timer ticks on the same thread's message loop, so after 1.5 s it records
                ' whether the window is still up and closes it, letting the click return.
                Dim closer As New System.Windows.Forms.Timer With {.Interval = 1500}
                AddHandler closer.Tick, Sub()
                                            closer.Stop()
                                            stillShown = Reminder.Visible
                                            Reminder.Close()
                                        End Sub
                closer.Start()
                f.TodayToolStripMenuItem2.PerformClick()
                Assert.True(stillShown)
                Assert.False(Reminder.Visible)
            End Sub)
    End Sub

    <Fact>
    Public Sub AboutShowsTheProductAndClosesWithOK()
        Run(Sub()
                Dim f As frmMain = Start()
                ' The about box is handled as a modal form: its caption is recorded and OK is
                ' clicked, so it is hidden afterwards.
                Dim shown As List(Of String) = Answering(Sub() f.AboutToolStripMenuItem.PerformClick(), {"OK"})
                Assert.Equal({"About Tech Speech"}, shown)
                Assert.False(Tech_Speech.My.MyProject.Forms.frmAbout.Visible)
                ' Only the start of the version label is checked.
                Assert.StartsWith("Version 3.0", Tech_Speech.My.MyProject.Forms.frmAbout.labVersion.Text)
            End Sub)
    End Sub
End Class
