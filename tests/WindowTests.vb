''' <summary>Hide / Show / tray, Help, Update, Look Up Word, Activation and the trial gate.</summary>
Public Class WindowTests
    ''' <summary>
    ''' The exact message each gated handler must show; the last test compares whole strings against
    ''' it, so any wording change makes that test fail.
    ''' </summary>
    Private Const Gate As String = "If you would like to continue using this software please click on Activation and the Buy Now link you will be sent an Activation Number by email."

    <Fact>
    Public Sub HideShowTrayAndClosingTheWindowHideIt()
        Run(Sub()
                Dim f As frmMain = Start()
                f.HideF5ToolStripMenuItem.PerformClick()
                Assert.False(f.Visible, "Hot Keys > Hide")
                ' After Hide, tray menu item 1 must be enabled and item 0 disabled; the condition
                ' goes to WaitFor rather than being checked once.
                Assert.True(WaitFor(Function() f.ContextMenuStrip1.Items(1).Enabled AndAlso Not f.ContextMenuStrip1.Items(0).Enabled))
                f.ShowToolStripMenuItem.PerformClick()
                Assert.True(f.Visible)
                Assert.True(WaitFor(Function() f.ContextMenuStrip1.Items(0).Enabled))
                f.HideToolStripMenuItem.PerformClick()
                Assert.False(f.Visible, "tray Hide")
                ' A left-button MouseEventArgs with a click count of 2 stands in for the tray
                ' icon's double-click, which must bring the window back.
                Click(f.NotifyITechSpeeh, "NotifyITechSpeeh_MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                Assert.True(f.Visible)
                ' Closing must only hide the form: it stays undisposed, so the tray can show it
                ' again.
                f.Close()
                Assert.False(f.Visible, "closed")
                Assert.False(f.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub HelpOpensAndEveryPageIsBesideTheProgram()
        Run(Sub()
                Dim f As frmMain = Start()
                f.ToolStripButton9.PerformClick()
                Assert.True(Tech_Speech.My.MyProject.Forms.frmHelp.Visible)
                ' The page name is the assertion message, so a failure names the missing .htm file
                ' in the help folder under the base directory.
                For Each page As String In {"installinghowto", "installingwhatneeds", "usinginvista", "topmenu", "toolbar", "hotkeys", "openingfiles", "savingfiles", "textreading", "reminders", "voicecommands", "dictation", "updates", "contactinformation", "ttsvoiceengines", "characters", "startup", "texttospeechengines"}
                    Assert.True(File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "help", page & ".htm")), page)
                Next
            End Sub)
    End Sub

    <Fact>
    Public Sub UpdateSaysTheProgramIsNotClickOnceDeployed()
        Run(Sub()
                Dim f As frmMain = Start()
                ' The test run is not ClickOnce deployed, so Update can only report that message.
                Dim said As List(Of String) = Answering(Sub() f.UpdateToolStripMenuItem.PerformClick(), {"OK"})
                Assert.Equal({"Application is not ClickOnce deployed"}, said)
            End Sub)
    End Sub

    <Fact>
    Public Sub LookUpWordRefusesAnEmptyClipboardAndSeveralWords()
        Run(Sub()
                Dim f As frmMain = Start()
                ' A lone space counts as no word, giving the first message; "two words" holds a
                ' space and gives the second, and both are gathered in click order.
                Clipboard.SetText(" ")
                Dim said As List(Of String) = Answering(Sub() f.LookUpWordToolStripMenuItem.PerformClick(), {"OK"})
                Clipboard.SetText("two words")
                said.AddRange(Answering(Sub() f.LookUpWordToolStripMenuItem.PerformClick(), {"OK"}))
                Assert.Equal({"No Word to look up.", "There can only be one word on the clipboard to look up at a time."}, said)
            End Sub)
    End Sub

    <Fact>
    Public Sub AnErrorIsShownAndLoggedWithItsDescription()
        Run(Sub()
                Dim f As frmMain = Start()
                Dim said As List(Of String) = Nothing
                Dim log As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "errorlog.log")
                ' Deleting the log first means the later ReadAllText sees only what this call
                ' writes.
                File.Delete(log)
                Try
                    Throw New IOException("Disk full")
                Catch ex As IOException
                    ' HandleErrors is called inside the Catch while the IOException is being
                    ' handled; the assertions require its description to reach both the first
                    ' shown message and the log.
                    said = Answering(Sub() f.HandleErrors("SaveToText", 61), {"OK", "No"})
                End Try
                Assert.Contains("Error Description: Disk full", said(0))
                Assert.Contains("Error Description: Disk full", File.ReadAllText(log))
            End Sub)
    End Sub

    <Fact>
    Public Sub ActivationRefusesAWrongNumber()
        Run(Sub()
                ' The StartUp\Default setting is written before the form starts, so a value of 20
                ' still leaves Activation available.
                Dim f As frmMain = Start(Sub() SaveSetting(Product, "StartUp", "Default", "20"))
                Assert.True(f.ActivationToolStripMenuItem.Available)
                f.ActivationToolStripMenuItem.PerformClick()
                Dim activation As frmActivation = Tech_Speech.My.MyProject.Forms.frmActivation
                activation.txtActivationNumber.Text = "1234-5678"
                Dim said As List(Of String) = Answering(Sub() activation.buActivate.PerformClick(), {"OK"})
                Assert.Equal({"Activation Number incorrect please make sure number is correct."}, said)
                ' A wrong number must leave the Reg setting at "01".
                Assert.Equal("01", GetSetting(Product, "StartUp", "Reg", "01"))
                activation.buClose.PerformClick()
                ' Clicking Close must dispose the activation form, not just hide it.
                Assert.True(activation.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Public Sub PastTwentyUsesTheGatedHandlersRefuseAndDoNothing()
        Run(Sub()
                Dim f As frmMain = Start(Sub()
                                             ' A Default of 21 is past the twenty-use limit; the
                                             ' reminder line uses today's date, a "]" separator
                                             ' and the text "Due", so Today would have an entry if
                                             ' it ran.
                                             SaveSetting(Product, "StartUp", "Default", "21")
                                             Write("reminders.txt", Date.Today.ToShortDateString() & "]Due")
                                         End Sub)
                Options.Option2.Checked = True
                f.txtEditwindow.Text = "gated"
                Dim said As New List(Of String)
                said.AddRange(Answering(Sub() f.SpeakBtn.PerformClick(), {"OK"}))
                ' Eleven items plus the Speak button give the twelve gate messages expected below.
                For Each item As ToolStripItem In {f.OpenTextFileToolStripMenuItem, f.SaveToTextFileToolStripMenuItem, f.SaveToWaveFileToolStripMenuItem,
                                                   f.SpellingGrammerCheckerToolStripMenuItem, f.OptionsToolStripMenuItem, f.ReadToolStripMenuItem1,
                                                   f.StartDictationToolStripMenuItem, f.TodayToolStripMenuItem2, f.WeekToolStripMenuItem2, f.MouthToolStripMenuItem2, f.UpdateToolStripMenuItem}
                    said.AddRange(Answering(Sub() item.PerformClick(), {"OK"}))
                Next
                Assert.Equal(Enumerable.Repeat(Gate, 12), said)
                ' Each check shows a gated handler did nothing: no speech started, the text is
                ' unchanged, Options and Reminder stay hidden, and no wave file was written.
                Assert.False(f.StopBtn.Enabled)
                Assert.Equal("gated", f.txtEditwindow.Text)
                Assert.False(Options.Visible)
                Assert.False(Reminder.Visible)
                Assert.Empty(Directory.GetFiles(Path.Combine(Docs, "Wave Files")))
            End Sub)
    End Sub
End Class
