''' <summary>The Reminders, Voice Commands and Saved Wave Files tabs.</summary>
Public Class ListsTests
    ''' <summary>
    ''' A right-button press at (5, 5) with one click. It is shared by the tests that call a list's
    ''' MouseDown handler to bring up its context menu.
    ''' </summary>
    Private Shared ReadOnly Right As New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)

    <Fact>
    Public Sub RemindersAreAddedListedSelectedDeletedAndMovedByAYear()
        Run(Sub()
                Dim f As frmMain = Start()
                Dim file As String = Path.Combine(Docs, "reminders.txt")
                ' d is the picker's display text for this date, and the list entries are expected
                ' to begin with it.
                f.DPSelectDate.Value = New Date(2030, 3, 4)
                Dim d As String = f.DPSelectDate.Text
                For Each note As String In {"Call Bob", "Pay rent"}
                    ' The date is set again on each pass, since adding a reminder may change the
                    ' picker. Both reminders are meant to fall on the same date.
                    f.DPSelectDate.Value = New Date(2030, 3, 4)
                    f.txtRemindertosay.Text = note
                    ' Click calls Label1_Click by reflection, as the label's click would. Each
                    ' call adds the date and text as a reminder and clears the text box, as the
                    ' assertions below check.
                    Click(f.Label1, "Label1_Click")
                Next
                ' The list shows "date - text", while the file checked below stores "date]text".
                ' The two forms are expected to stay in step.
                Assert.Equal({d & " - Call Bob", d & " - Pay rent"}, f.listbSavedReminders.Items.Cast(Of String)())
                Assert.Equal("", f.txtRemindertosay.Text)
                f.listbSavedReminders.SelectedIndex = 1
                ' Clicking an entry loads its text and date back into the editing controls, so
                ' index 1 yields "Pay rent" on 4 March 2030.
                Click(f.listbSavedReminders, "listbSavedReminders_Click")
                Assert.Equal("Pay rent", f.txtRemindertosay.Text)
                Assert.Equal(New Date(2030, 3, 4), f.DPSelectDate.Value.Date)
                Click(f.listbSavedReminders, "listbSavedReminders_MouseDown", Right)
                ' After a right click on the reminders list, the menu's second item is enabled.
                ' After the same right click on the shortcuts list it is disabled.
                Assert.True(f.ContextMenuStrip2.Items(1).Enabled)
                f.AddYearToItemToolStripMenuItem.PerformClick()
                ' Only the selected row is rewritten: its date moves from 2030-03-04 to
                ' 2031-03-04, formatted as CStr gives it. The first row keeps the picker's text.
                Assert.Equal({d & "]Call Bob", CStr(New Date(2031, 3, 4)) & "]Pay rent"}, IO.File.ReadAllLines(file))
                f.listbSavedReminders.ClearSelected()
                f.listbSavedReminders.SelectedIndex = 1
                ' The selection is cleared first so that only index 1 changes. Taking a year off
                ' returns that row to 2030.
                f.DeleteYearToSelectedItemsToolStripMenuItem.PerformClick()
                Assert.Equal({d & "]Call Bob", CStr(New Date(2030, 3, 4)) & "]Pay rent"}, IO.File.ReadAllLines(file))
                f.listbSavedReminders.ClearSelected()
                f.listbSavedReminders.SelectedIndex = 0
                ' Deleting index 0 drops that row from the file and leaves the other row as it
                ' was.
                f.DeleteItemToolStripMenuItem.PerformClick()
                Assert.Equal({CStr(New Date(2030, 3, 4)) & "]Pay rent"}, IO.File.ReadAllLines(file))
            End Sub)
    End Sub

    <Fact>
    Public Sub ARowThatIsNoDateIsWrittenBackUnchangedWhenAYearIsAddedOrTakenOff()
        Run(Sub()
                Dim d As String = CStr(New Date(2030, 3, 4))
                ' The file is written before Start so that Load reads it. The date part of the
                ' second row cannot be read as a date.
                Dim f As frmMain = Start(Sub() Write("reminders.txt", d & "]Call Bob", "someday]Broken"))
                Dim file As String = Path.Combine(Docs, "reminders.txt")
                f.listbSavedReminders.SelectedIndex = 0
                ' Index 0 loses a year, going from 2030-03-04 to 2029-03-04. Index 1 must come
                ' back exactly as written, with no exception escaping.
                f.DeleteYearToSelectedItemsToolStripMenuItem.PerformClick()
                f.listbSavedReminders.SelectedIndex = 1
                f.DeleteYearToSelectedItemsToolStripMenuItem.PerformClick()
                Assert.Equal({CStr(New Date(2029, 3, 4)) & "]Call Bob", "someday]Broken"}, IO.File.ReadAllLines(file))
                f.listbSavedReminders.SelectedIndex = 1
                ' Adding a year to the unreadable row also leaves the file unchanged.
                f.AddYearToItemToolStripMenuItem.PerformClick()
                Assert.Equal({CStr(New Date(2029, 3, 4)) & "]Call Bob", "someday]Broken"}, IO.File.ReadAllLines(file))
            End Sub)
    End Sub

    <Fact>
    Public Sub AReminderWithEmptyTextIsRefused()
        Run(Sub()
                Dim f As frmMain = Start()
                f.txtRemindertosay.Text = ""
                ' With empty text, one message is shown and nothing is written. Because Start
                ' removed the documents folder, reminders.txt must not exist afterwards.
                Dim said As List(Of String) = Answering(Sub() Click(f.Label1, "Label1_Click"), {"OK"})
                Assert.Equal({"Please Enter Spoken Text."}, said)
                Assert.False(File.Exists(Path.Combine(Docs, "reminders.txt")))
            End Sub)
    End Sub

    <Fact>
    Public Sub ShortcutsArePickedSavedSelectedAndDeleted()
        Run(Sub()
                Dim f As frmMain = Start()
                f.TabControl1.SelectedTab = f.TabPage2
                ' The queued name is typed into the file dialog and opened, and the chosen path
                ' lands in txtPathtoProgram.
                Answering(Sub() f.butPathtoProgram.PerformClick(), {"OK"}, {"/bin/true"})
                Assert.Equal("/bin/true", f.txtPathtoProgram.Text)
                f.txtWordtolistenfor.Text = "Truth"
                Click(f.Label2, "Label2_Click")
                f.txtWordtolistenfor.Text = "Lies"
                f.txtPathtoProgram.Text = "/bin/false"
                Click(f.Label2, "Label2_Click")
                ' Each Label2_Click adds one word and path pair, shown as "word - path".
                Assert.Equal({"Truth - /bin/true", "Lies - /bin/false"}, f.lbShortCuts.Items.Cast(Of String)())
                f.lbShortCuts.SelectedIndex = 1
                Click(f.lbShortCuts, "lbShortCuts_Click")
                ' Trim lets the word match even if the loaded text carries surrounding spaces.
                Assert.Equal("Lies", f.txtWordtolistenfor.Text.Trim())
                Assert.Equal("/bin/false", f.txtPathtoProgram.Text)
                Click(f.lbShortCuts, "lbShortCuts_MouseDown", Right)
                Assert.False(f.ContextMenuStrip2.Items(1).Enabled)
                f.DeleteItemToolStripMenuItem.PerformClick()
                ' Deleting index 1 rewrites "short cuts.txt" in the "word]path" form with only the
                ' first pair left, and the list shrinks to match.
                Assert.Equal({"Truth]/bin/true"}, File.ReadAllLines(Path.Combine(Docs, "short cuts.txt")))
                Assert.Equal({"Truth - /bin/true"}, f.lbShortCuts.Items.Cast(Of String)())
            End Sub)
    End Sub

    <Fact>
    Public Sub AShortcutWithAnEmptyWordOrPathIsRefused()
        Run(Sub()
                Dim f As frmMain = Start()
                f.txtPathtoProgram.Text = "/bin/true"
                ' The word box is still empty after Start, so the first click is refused for the
                ' word. The second click supplies a word but an empty path. Each refusal shows one
                ' message and writes nothing.
                Dim said As List(Of String) = Answering(Sub() Click(f.Label2, "Label2_Click"), {"OK"})
                f.txtWordtolistenfor.Text = "Truth"
                f.txtPathtoProgram.Text = ""
                said.AddRange(Answering(Sub() Click(f.Label2, "Label2_Click"), {"OK"}))
                Assert.Equal({"Please Enter Spoke Word.", "Please Enter File Path."}, said)
                Assert.False(File.Exists(Path.Combine(Docs, "short cuts.txt")))
            End Sub)
    End Sub

    <Fact>
    Public Sub SavedWaveFilesArePlayedDeletedAndTheirFolderOpened()
        Run(Sub()
                Dim wave As String = Path.Combine(Docs, "Wave Files", "tone.wav")
                Dim f As frmMain = Start(Sub()
                                             Write("reminders.txt")
                                             ' The tone is made before Start so that Load finds
                                             ' it; writing reminders.txt also creates the Wave
                                             ' Files folder. WaitForExit lets the file be complete
                                             ' before the window loads.
                                             Process.Start("sox", "-n -r 22050 -b 16 -c 1 """ & wave & """ synth 0.2 sine 440").WaitForExit()
                                         End Sub)
                ' The list shows the file's name without its folder or extension.
                Assert.Equal({"tone"}, f.ListbWavefiles.Items.Cast(Of String)())
                f.ListbWavefiles.SelectedIndex = 0
                Click(f.ListbWavefiles, "ListbWavefiles_MouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                f.PlayToolStripMenuItem.PerformClick()
                ' The handler is invoked by reflection, so its failure arrives wrapped. The test
                ' expects the inner exception to be FileNotFoundException.
                Dim shell As Exception = Assert.ThrowsAny(Of Exception)(Sub() Click(f.OpenFolderToolStripMenuItem, "OpenFolderToolStripMenuItem_Click"))
                Assert.IsType(Of FileNotFoundException)(shell.InnerException)
                ' Delete removes both the file on disk and its list entry.
                f.DeleteToolStripMenuItem.PerformClick()
                Assert.False(File.Exists(wave))
                Assert.Empty(f.ListbWavefiles.Items)
            End Sub)
    End Sub
End Class
