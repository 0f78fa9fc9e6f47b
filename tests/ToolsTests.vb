''' <summary>The spelling check through Word.Application and Add Short Cut through WScript.Shell.</summary>
Public Class ToolsTests
    <Fact>
    Public Sub SpellingCheckLeavesTheCheckedTextOfSeveralLines()
        Run(Sub()
                Dim f As frmMain = Start()
                f.txtEditwindow.Text = "First line" & vbCrLf & "Second line"
                ' The menu item and ToolStripButton7 both run the check. Two lines joined by CR LF
                ' must come back unchanged each time, so line ends survive the round trip.
                f.SpellingGrammerCheckerToolStripMenuItem.PerformClick()
                Assert.Equal("First line" & vbCrLf & "Second line", f.txtEditwindow.Text)
                f.ToolStripButton7.PerformClick()
                Assert.Equal("First line" & vbCrLf & "Second line", f.txtEditwindow.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub AddShortCutWritesDesktopAndStartUpShortcutsAndNeverOverwritesOne()
        Run(Sub()
                Dim f As frmMain = Start()
                ' The paths are built from HOME. Deleting both files first means the clicks that
                ' follow must create them.
                Dim home As String = Environment.GetEnvironmentVariable("HOME")
                Dim desktop As String = Path.Combine(home, "Desktop", "TechSpeech.lnk")
                Dim startUp As String = Path.Combine(home, ".config", "autostart", "TechSpeech.lnk")
                File.Delete(desktop)
                File.Delete(startUp)
                f.DesktopToolStripMenuItem.PerformClick()
                f.StartUpToolStripMenuItem.PerformClick()
                ' The desktop shortcut must carry a TargetPath line that points at the exe in the
                ' base directory, with the trailing slash trimmed. The start-up shortcut must have
                ' exactly the same content.
                Assert.Contains("TargetPath=" & AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c) & "\TechSpeech.exe", File.ReadAllLines(desktop))
                Assert.Equal(File.ReadAllText(desktop), File.ReadAllText(startUp))
                ' A file already at the desktop path must be left as it is by a second click.
                File.WriteAllText(desktop, "mine")
                f.DesktopToolStripMenuItem.PerformClick()
                Assert.Equal("mine", File.ReadAllText(desktop))
            End Sub)
    End Sub
End Class
