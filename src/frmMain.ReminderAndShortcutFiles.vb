' Keeps the form's reminders and voice shortcuts in two text files in a "Tech Speech" folder under
' the user's Documents folder, one record per line with "]" between its two fields. Each save
' routine appends a line and then calls the matching load routine, so the list box matches the
' file at once. SaveShortCut also calls LoadCommands, which registers each shortcut's spoken word
' and a fixed set of built-in phrases with Character.Commands. Other routines fill the audio
' format choices, write the edit window to a chosen text file, and announce e-mail counts through
' Character or Voice. Most routines run under On Error Resume Next, so a failing step is skipped
' and the next line runs.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form



    Private Sub AddItemToFmtCB()
        
        ' A failing AddFmts call is skipped, and the remaining formats are still added.
        On Error Resume Next
        ' Each format goes to AddFmts in this order, as a display name paired with its SpeechLib
        ' format value.
        AddFmts("SAFT8kHz8BitMono", SpeechLib.SpeechAudioFormatType.SAFT8kHz8BitMono)
        AddFmts("SAFT8kHz8BitStereo", SpeechLib.SpeechAudioFormatType.SAFT8kHz8BitStereo)
        AddFmts("SAFT8kHz16BitMono", SpeechLib.SpeechAudioFormatType.SAFT8kHz16BitMono)
        AddFmts("SAFT8kHz16BitStereo", SpeechLib.SpeechAudioFormatType.SAFT8kHz16BitStereo)
        AddFmts("SAFT11kHz8BitMono", SpeechLib.SpeechAudioFormatType.SAFT11kHz8BitMono)
        AddFmts("SAFT11kHz8BitStereo", SpeechLib.SpeechAudioFormatType.SAFT11kHz8BitStereo)
        AddFmts("SAFT11kHz16BitMono", SpeechLib.SpeechAudioFormatType.SAFT11kHz16BitMono)
        AddFmts("SAFT11kHz16BitStereo", SpeechLib.SpeechAudioFormatType.SAFT11kHz16BitStereo)
        AddFmts("SAFT12kHz8BitMono", SpeechLib.SpeechAudioFormatType.SAFT12kHz8BitMono)
        AddFmts("SAFT12kHz8BitStereo", SpeechLib.SpeechAudioFormatType.SAFT12kHz8BitStereo)
        AddFmts("SAFT12kHz16BitMono", SpeechLib.SpeechAudioFormatType.SAFT12kHz16BitMono)
        AddFmts("SAFT12kHz16BitStereo", SpeechLib.SpeechAudioFormatType.SAFT12kHz16BitStereo)
        AddFmts("SAFT16kHz8BitMono", SpeechLib.SpeechAudioFormatType.SAFT16kHz8BitMono)
        AddFmts("SAFT16kHz8BitStereo", SpeechLib.SpeechAudioFormatType.SAFT16kHz8BitStereo)
        AddFmts("SAFT16kHz16BitMono", SpeechLib.SpeechAudioFormatType.SAFT16kHz16BitMono)
        AddFmts("SAFT16kHz16BitStereo", SpeechLib.SpeechAudioFormatType.SAFT16kHz16BitStereo)
        AddFmts("SAFT22kHz8BitMono", SpeechLib.SpeechAudioFormatType.SAFT22kHz8BitMono)
        AddFmts("SAFT22kHz8BitStereo", SpeechLib.SpeechAudioFormatType.SAFT22kHz8BitStereo)
        ' This entry uses the DefaultFmt label instead of its literal enum name, unlike every
        ' other entry here.
        AddFmts(DefaultFmt, SpeechLib.SpeechAudioFormatType.SAFT22kHz16BitMono)
        AddFmts("SAFT22kHz16BitStereo", SpeechLib.SpeechAudioFormatType.SAFT22kHz16BitStereo)
        AddFmts("SAFT24kHz8BitMono", SpeechLib.SpeechAudioFormatType.SAFT24kHz8BitMono)
        AddFmts("SAFT24kHz8BitStereo", SpeechLib.SpeechAudioFormatType.SAFT24kHz8BitStereo)
        AddFmts("SAFT24kHz16BitMono", SpeechLib.SpeechAudioFormatType.SAFT24kHz16BitMono)
        AddFmts("SAFT24kHz16BitStereo", SpeechLib.SpeechAudioFormatType.SAFT24kHz16BitStereo)
        AddFmts("SAFT32kHz8BitMono", SpeechLib.SpeechAudioFormatType.SAFT32kHz8BitMono)
        AddFmts("SAFT32kHz8BitStereo", SpeechLib.SpeechAudioFormatType.SAFT32kHz8BitStereo)
        AddFmts("SAFT32kHz16BitMono", SpeechLib.SpeechAudioFormatType.SAFT32kHz16BitMono)
        AddFmts("SAFT32kHz16BitStereo", SpeechLib.SpeechAudioFormatType.SAFT32kHz16BitStereo)
        AddFmts("SAFT44kHz8BitMono", SpeechLib.SpeechAudioFormatType.SAFT44kHz8BitMono)
        AddFmts("SAFT44kHz8BitStereo", SpeechLib.SpeechAudioFormatType.SAFT44kHz8BitStereo)
        AddFmts("SAFT44kHz16BitMono", SpeechLib.SpeechAudioFormatType.SAFT44kHz16BitMono)
        AddFmts("SAFT44kHz16BitStereo", SpeechLib.SpeechAudioFormatType.SAFT44kHz16BitStereo)
        AddFmts("SAFT48kHz8BitMono", SpeechLib.SpeechAudioFormatType.SAFT48kHz8BitMono)
        AddFmts("SAFT48kHz8BitStereo", SpeechLib.SpeechAudioFormatType.SAFT48kHz8BitStereo)
        AddFmts("SAFT48kHz16BitMono", SpeechLib.SpeechAudioFormatType.SAFT48kHz16BitMono)
        AddFmts("SAFT48kHz16BitStereo", SpeechLib.SpeechAudioFormatType.SAFT48kHz16BitStereo)

    End Sub


    Public Sub SaveReminder()

        On Error Resume Next
        ' An empty reminder text is rejected before the file is touched.
        If txtRemindertosay.Text = "" Then
            MsgBox("Please Enter Spoken Text.")
            Exit Sub
        End If

        Dim iFile As Integer = FreeFile()
        ' The "Tech Speech" folder must already exist. Append mode creates the file itself if it
        ' is missing, but not the folder.
        Dim path As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\reminders.txt"
        FileOpen(iFile, path, OpenMode.Append)
        ' Writes one record per line as date text, "]", then spoken text. LoadReminder relies on
        ' this "]" to build the display form.
        PrintLine(iFile, DPSelectDate.Text & "]" & txtRemindertosay.Text)
        FileClose(iFile)
        ' Reloads the list from the file, so the new line shows without a separate refresh.
        LoadReminder()

    End Sub



    Public Sub LoadReminder()

        On Error Resume Next
        Dim iFile As Integer
        Dim path As String
        Dim strFileout As String
        iFile = FreeFile()
        path = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\reminders.txt"

        ' If the file is missing, the routine returns before clearing, so the list box keeps
        ' whatever it already showed.
        If My.Computer.FileSystem.FileExists(path) = False Then Exit Sub

        ' Clears the list first because every record is re-read from the file, which avoids
        ' duplicate entries on repeated loads.
        listbSavedReminders.Items.Clear()
        FileOpen(iFile, path, OpenMode.Input)
        Do While Not EOF(iFile)
            strFileout = LineInput(iFile)
            ' Blank lines, such as a trailing empty line, are skipped without adding an item.
            If strFileout = "" Then GoTo OkNext
            ' Every "]" in the line becomes " - ", including any that the user typed inside the
            ' reminder text itself.
            listbSavedReminders.Items.Add(Replace(strFileout, "]", " - "))
OkNext:
        Loop
        FileClose(iFile)

    End Sub

    Public Sub LoadShortCut()


        On Error Resume Next
        Dim iFile As Integer
        Dim path As String
        Dim strFileout As String
        iFile = FreeFile()
        ' This is the same file that SaveShortCut writes and LoadCommands parses.
        path = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\short cuts.txt"

        If Not My.Computer.FileSystem.FileExists(path) Then Exit Sub

        lbShortCuts.Items.Clear()
        FileOpen(iFile, path, OpenMode.Input)
        Do While Not EOF(iFile)
            strFileout = LineInput(iFile)
            If strFileout = "" Then GoTo OkNext
            ' For example, "editor]C:\Tools\edit.exe" is shown as "editor - C:\Tools\edit.exe".
            lbShortCuts.Items.Add(Replace(strFileout, "]", " - "))
OkNext:
        Loop
        FileClose(iFile)

    End Sub

    Public Sub CheckEmail()

        On Error Resume Next
        Dim NewEmail As Integer
        Dim UnReadEmail As Integer
        Dim n As Integer

        If UnReadEmail > NewEmail Then
            n = UnReadEmail - NewEmail
            ' The two option buttons are checked separately, so both the animated character and
            ' the plain voice can speak when both are set.
            If frmOptions.Option1.Checked = True Then
                Character.Play("Congratulate")
                ' The \pau= tags in this string insert pauses in the character's speech. The Voice
                ' text on the next line has no such tags.
                Character.Speak("You have " & n & "\pau=100\unread \pau=50\e-mail")
            End If
            If frmOptions.Option2.Checked = True Then Voice.Speak("You have " & n & "unread e-mail")
            Exit Sub
        End If

        ' This is the path taken when the unread count does not exceed the new count.
        If frmOptions.Option1.Checked = True Then
            Character.Play("Sad")
            Character.Speak("Sorry, You have no\pau=100\ new \pau=50\e-mail messages")
        End If
        If frmOptions.Option2.Checked = True Then Voice.Speak("Sorry, You have no new e-mail messages")

    End Sub

    Public Sub SaveToText()
        On Error GoTo errHandle
        ComDlgSave.Title = "Save to a Text File"
        ComDlgSave.Filter = "Text Files (*.txt)|*.txt"
        ' The dialog opens in the same "Tech Speech" folder that the reminder and shortcut files
        ' use.
        ComDlgSave.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech"
        ComDlgSave.FileName = ""
        ComDlgSave.ShowDialog()
        Dim strFileName As String = ComDlgSave.FileName

        ' An empty file name after the dialog closes means nothing was chosen, so no file is
        ' written.
        If strFileName = "" Then Exit Sub

        Dim iFile As Integer = FreeFile()
        ' Output mode replaces any existing content of the chosen file with the edit window text.
        FileOpen(iFile, strFileName, OpenMode.Output)
        PrintLine(iFile, txtEditwindow.Text)
        FileClose(iFile)

' Execution also reaches this label after a successful save, so the close call and the error
' checks below run on both paths.
errHandle:
        FileClose(iFile)
        If Err.Number <> 32755 Then SetSpeakingState(False, m_bPaused)
        If Err.Number <> 0 And Err.Number <> 32755 Then
            MsgBox("File is in use. Please close the program currently using file.", MsgBoxStyle.Critical, "File in use.")
        Else
            Exit Sub
        End If

    End Sub

    Public Sub SaveShortCut()

        On Error Resume Next
        If txtWordtolistenfor.Text = "" Then
            MsgBox("Please Enter Spoke Word.", MsgBoxStyle.Information, "Tech Speech")
            Exit Sub
        End If

        ' Both fields are required, because the saved line needs text on each side of "]".
        If txtPathtoProgram.Text = "" Then
            MsgBox("Please Enter File Path.", MsgBoxStyle.Information, "Tech Speech")
            Exit Sub
        End If

        Dim path As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\short cuts.txt"
        Dim iFile As Integer = FreeFile()
        FileOpen(iFile, path, OpenMode.Append)
        ' On Error Resume Next would hide a failed open, so Err is checked here. The routine
        ' returns before anything is written and before the text boxes are cleared.
        If Err.Number <> 0 Then Exit Sub
        PrintLine(iFile, txtWordtolistenfor.Text & "]" & txtPathtoProgram.Text)
        FileClose(iFile)

        ' The inputs are cleared only after a successful write.
        txtWordtolistenfor.Text = ""
        txtPathtoProgram.Text = ""

        LoadShortCut()
        ' Registers the new spoken word as a voice command. LoadCommands also re-adds every
        ' earlier shortcut and built-in phrase.
        LoadCommands()

    End Sub

    Public Sub LoadCommands()

        On Error Resume Next
        Dim path As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\short cuts.txt"
        Dim iFile As Integer
        Dim strFileOut As String
        Dim sCommand As String
        Dim pos As Integer
        If My.Computer.FileSystem.FileExists(path) Then
            iFile = FreeFile()
            FileOpen(iFile, path, OpenMode.Input)
            Do While Not EOF(iFile)
                strFileOut = LineInput(iFile)
                ' Blank lines are skipped before parsing, so InStr is never run on an empty line.
                If strFileOut = "" Then GoTo OkNext
                pos = InStr(1, strFileOut, "]")
                ' Takes the text before the first "]" as the spoken word. For example,
                ' "editor]C:\Tools\edit.exe" gives pos 7 and Left returns the 6 characters
                ' "editor". A line with no "]" gives pos 0 and a length of -1.
                sCommand = Strings.Left(strFileOut, pos - 1)
                ' The same string is passed for all three arguments. Any error Add raises is
                ' skipped and the loop continues.
                Character.Commands.Add(sCommand, sCommand, sCommand)
OkNext:
            Loop
            FileClose(iFile)
        End If

        ' The built-in phrases are added whether or not the shortcut file exists, and again on
        ' every call to LoadCommands.
        Character.Commands.Add("Note Pad", "Note Pad", "Note Pad")
        Character.Commands.Add("Internet", "Internet", "Internet")
        Character.Commands.Add("Time", "Time", "Time")
        Character.Commands.Add("Date", "Date", "Date")
        Character.Commands.Add("Weather", "Weather", "Weather")
        Character.Commands.Add("News", "News", "News")
        Character.Commands.Add("Stock", "Stock", "Stock")
        Character.Commands.Add("Law Book", "Law Book", "Law Book")
        Character.Commands.Add("Write Email", "Write Email", "Write Email")
        Character.Commands.Add("Reminder Today", "Reminder Today", "Reminder Today")
        Character.Commands.Add("Reminder Week", "Reminder Week", "Reminder Week")
        Character.Commands.Add("Reminder Mouth", "Reminder Mouth", "Reminder Mouth")
        Character.Commands.Add("Read", "Read", "Read")
        Character.Commands.Add("Pause", "Pause", "Pause")
        Character.Commands.Add("Stop", "Stop", "Stop")
        Character.Commands.Add("Computer Shut Down", "Computer Shut Down", "Computer Shut Down")
        Character.Commands.Add("Computer Stand By", "Computer Stand By", "Computer Stand By")
        Character.Commands.Add("Computer Windows Update", "Computer Windows Update", "Computer Windows Update")

    End Sub

End Class
