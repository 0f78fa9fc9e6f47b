''' <summary>
''' Checks that loading the main window reads the reminders and shortcuts files written before the
''' start, creates the Wave Files folder, and fills the option lists for voices, formats and
''' characters. It also checks that a character window is created and placed with Top at 18. Each
''' row is shown as "left - right" from its stored "left]right" form.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub LoadJoinsOptionsListsAndFolders()
        Run(Sub()
                Dim f As frmMain = Start(Sub()
                                             Write("reminders.txt", "1/2/2030]Dentist")
                                             Write("short cuts.txt", "Editor]/usr/bin/true")
                                         End Sub)
                Assert.True(Directory.Exists(Path.Combine(Docs, "Wave Files")))
                Assert.Contains("English (America)", Options.VoiceCB.Items.Cast(Of String)())
                Assert.Contains("SAFT22kHz16BitMono", Options.FormatCB.Items.Cast(Of String)())
                Assert.Equal(36, Options.FormatCB.Items.Count)
                Assert.Equal({"1/2/2030 - Dentist"}, f.listbSavedReminders.Items.Cast(Of String)())
                Assert.Equal({"Editor - /usr/bin/true"}, f.lbShortCuts.Items.Cast(Of String)())
                Assert.True(Options.Option1.Checked)
                Assert.Contains("Robby the Robot", Options.Combo1.Items.Cast(Of String)())
                Assert.NotNull(f.Character)
                Assert.Equal(CShort(18), f.Character.Top)
            End Sub)
    End Sub
End Class
