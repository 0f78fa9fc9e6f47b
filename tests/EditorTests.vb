''' <summary>New, Open, Save, Cut / Copy / Paste and Full View of the editor.</summary>
Public Class EditorTests
    <Fact>
    Public Sub NewClearsTheEditor()
        ' Run executes the body on the single UI thread that owns the forms. Start returns a
        ' freshly loaded main window after wiping the settings and the documents folder.
        Run(Sub()
                Dim f As frmMain = Start()
                ' ToolStripButton1 must leave the editor completely empty.
                f.ToolStripButton1.PerformClick()
                Assert.Equal("", f.txtEditwindow.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub OpenPutsTheFileIntoTheEditorAndCancelLeavesIt()
        Run(Sub()
                Dim f As frmMain = Start()
                Dim source As String = Path.Combine(Path.GetTempPath(), "techspeech-open.txt")
                File.WriteAllLines(source, {"first", "second"})
                ' No file name is queued, so any file dialog this button opens is cancelled. The
                ' editor is then expected to hold the prompt text.
                Answering(Sub() f.ToolStripButton2.PerformClick(), {"OK"})
                Assert.Equal("Enter text you wish spoken here.", f.txtEditwindow.Text)
                Answering(Sub() f.OpenTextFileToolStripMenuItem.PerformClick(), {"OK"}, {source})
                ' WriteAllLines ends every line with CR LF, so the expected text is "first", CR
                ' LF, "second", CR LF.
                Assert.Equal("first" & vbCrLf & "second" & vbCrLf, f.txtEditwindow.Text)
                f.txtEditwindow.Text = "kept"
                ' FileShare.None locks the file for the length of the Using block, so this open
                ' cannot read it. The editor must keep "kept" rather than being cleared, and no
                ' exception may escape.
                Using held As New FileStream(source, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
                    Answering(Sub() f.OpenTextFileToolStripMenuItem.PerformClick(), {"OK"}, {source})
                End Using
                Assert.Equal("kept", f.txtEditwindow.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveWritesTheEditorToATextFile()
        Run(Sub()
                Dim f As frmMain = Start()
                Dim target As String = Path.Combine(Docs, "saved.txt")
                f.txtEditwindow.Text = "kept text"
                Answering(Sub() f.SaveToTextFileToolStripMenuItem.PerformClick(), {"OK"}, {target})
                ' Carriage returns are stripped before comparing, so the check holds whether the
                ' save wrote CR LF or LF. Either way, "kept text" followed by one line end is
                ' expected.
                Assert.Equal("kept text" & vbLf, File.ReadAllText(target).Replace(vbCr, ""))
                f.txtEditwindow.Text = "not saved"
                ' Read access with no sharing blocks the save. "Yes" answers an overwrite question
                ' if one is asked, and the last message box shown must be the in-use notice.
                Using held As New FileStream(target, FileMode.Open, FileAccess.Read, FileShare.None)
                    Dim said As List(Of String) = Answering(Sub() f.SaveToTextFileToolStripMenuItem.PerformClick(), {"Yes", "OK"}, {target})
                    Assert.Equal("File is in use. Please close the program currently using file.", said.Last())
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub CutCopyAndPasteAskBeforePastingOverASelection()
        Run(Sub()
                Dim f As frmMain = Start()
                f.txtEditwindow.Text = "alpha beta"
                ' Select(0, 5) covers "alpha". Select(6, 4) below covers "beta", skipping the
                ' space at index 5.
                f.txtEditwindow.Select(0, 5)
                f.CopyToolStripMenuItem.PerformClick()
                Assert.Equal("alpha", Clipboard.GetText())
                f.txtEditwindow.Select(6, 4)
                f.CutToolStripMenuItem.PerformClick()
                ' Cutting "beta" leaves "alpha" with its trailing space.
                Assert.Equal("alpha ", f.txtEditwindow.Text)
                Assert.Equal("beta", Clipboard.GetText())
                f.txtEditwindow.Select(0, 5)
                ' Answering No keeps "alpha" and puts the clipboard text in at the start of the
                ' selection, giving "alphabeta ".
                Dim asked As List(Of String) = Answering(Sub() f.PasteToolStripMenuItem.PerformClick(), {"No"})
                Assert.Equal({"Do you want to paste over current selection?"}, asked)
                Assert.Equal("alphabeta ", f.txtEditwindow.Text)
                f.txtEditwindow.Select(0, 5)
                ' With Yes, the five selected characters "alpha" are replaced by "beta", giving
                ' "betabeta ".
                Answering(Sub() f.PasteToolStripMenuItem.PerformClick(), {"Yes"})
                Assert.Equal("betabeta ", f.txtEditwindow.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub FullViewShowsTheTextAndGivesItBack()
        Run(Sub()
                Dim f As frmMain = Start()
                f.txtEditwindow.Text = "short"
                ' ToolStripStatusLabel2 toggles. The first click shows txtFullView with a copy of
                ' the editor text. The second hides it and copies the edited text back, so changes
                ' made in full view reach the editor.
                f.ToolStripStatusLabel2.PerformClick()
                Assert.True(f.txtFullView.Visible)
                Assert.Equal("short", f.txtFullView.Text)
                f.txtFullView.Text = "longer"
                f.ToolStripStatusLabel2.PerformClick()
                Assert.False(f.txtFullView.Visible)
                Assert.Equal("longer", f.txtEditwindow.Text)
            End Sub)
    End Sub
End Class
