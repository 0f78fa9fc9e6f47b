' Reads dated reminders from a text file in the user's Documents folder, where each line is a
' date, a "]" and a message, and shows every entry due today, or within the next 7 or 30 days, in
' frmReminder. Depending on frmOptions, the entry can also be announced by Character or Voice. The
' same partial form also logs errors to a file next to the executable, and hides itself rather
' than closing when the user closes it. Its Load restores window layout from saved settings and
' connects toolbar buttons to menu handlers. Load then calls the Load routines before it reads
' Character and the frmOptions boxes, and only after that may it run the check for today's
' reminders.
Imports SpeechLib

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Task sets the date window. "Reminder Today" matches today only, "Reminder Week" matches days
    ''' 1 to 7 ahead and "Reminder Mouth" matches days 1 to 30 ahead. Any other value reads the file
    ''' but shows nothing. Each matching line blocks this method in a DoEvents loop until its
    ''' reminder is finished, so lines are handled one at a time, in file order.
    ''' </summary>
    Public Sub CheckReminders(ByVal Task As String)
        ' Errors are skipped, not raised. A line with no "]", or whose date is no date, is passed
        ' over without stopping the loop, and FileClose below is still reached.
        On Error Resume Next
        Dim sReminderFile As String
        Dim ifreefile As Integer
        Dim istartpos As Integer
        Dim sLine As String
        Dim sText As String
        Dim sDateOccurance As String
        Dim iCount As Integer
        Dim DayAhead As Date

        ' When the file is missing the method returns at once, before any file number is taken or
        ' anything is shown.
        sReminderFile = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\reminders.txt"
        If My.Computer.FileSystem.FileExists(sReminderFile) = False Then Exit Sub
        ifreefile = FreeFile()
        ' FreeFile gives an unused file number. The file is opened for sequential input and is
        ' read one line per loop pass.
        FileOpen(ifreefile, sReminderFile, OpenMode.Input)
        Do While Not EOF(ifreefile)
            sLine = LineInput(ifreefile)
            ' Blank lines, and lines with no "]", are skipped before parsing.
            If InStr(sLine, "]") = 0 Then Continue Do
            ' Only the first "]" splits the line, so any later "]" stays in the message. For a
            ' 15-character line with "]" at position 10, sText is the last 5 characters and
            ' sDateOccurance is the first 9.
            istartpos = InStr(1, sLine, "]")
            sText = Microsoft.VisualBasic.Right(sLine, Len(sLine) - istartpos)
            sDateOccurance = Microsoft.VisualBasic.Left(sLine, istartpos - 1)
            Select Case Task
                Case "Reminder Today"
                    ' AndAlso keeps CDate from running on text that is not a date. The comparison
                    ' is with midnight today, so an entry that carries a time of day never
                    ' matches.
                    If IsDate(sDateOccurance) AndAlso CDate(sDateOccurance) = Date.Today.Date Then
                        ' The label shows the date exactly as written in the file, not
                        ' reformatted, followed by the message.
                        frmReminder.Label1.Text = sDateOccurance & " " & sText
                        frmReminder.Visible = True
                        frmReminder.Show()
                        ' DoEvents lets frmReminder paint before any speech starts.
                        System.Windows.Forms.Application.DoEvents()
                        ' CheckBox5 turns spoken announcements on. Option1 picks Character and
                        ' Option2 picks Voice. Each is tested on its own.
                        If frmOptions.CheckBox5.Checked = True Then
                            If frmOptions.Option1.Checked = True Then
                                ' SoundEffectsOn is set from CheckBox1 before Show and Play, so
                                ' the animation's sounds follow the option.
                                If frmOptions.CheckBox1.Checked = True Then
                                    Character.SoundEffectsOn = True
                                Else
                                    Character.SoundEffectsOn = False
                                End If
                                Character.Show()
                                Character.Play("Congratulate")
                                Character.Speak(sDateOccurance)
                                Character.Speak(sText)
                                ' With CheckBox4 checked, the timer is stopped and the wait lasts
                                ' until frmReminder is hidden. Otherwise Timer1 is started and the
                                ' loop ends only once something sets Timer1.Enabled back to False.
                                If frmOptions.CheckBox4.Checked = True Then
                                    frmReminder.Timer1.Enabled = False
                                    Do While frmReminder.Visible = True
                                        System.Windows.Forms.Application.DoEvents()
                                    Loop
                                Else
                                    frmReminder.Timer1.Enabled = True
                                    Do While frmReminder.Timer1.Enabled = True
                                        System.Windows.Forms.Application.DoEvents()
                                    Loop
                                End If
                            End If
                            If frmOptions.Option2.Checked = True Then
                                ' The date is spoken first and then the message, followed by the
                                ' same choice of waiting as the Character path.
                                Voice.Speak(sDateOccurance)
                                Voice.Speak(sText)
                                System.Windows.Forms.Application.DoEvents()

                                If frmOptions.CheckBox4.Checked = True Then
                                    frmReminder.Timer1.Enabled = False
                                    Do While frmReminder.Visible = True
                                        System.Windows.Forms.Application.DoEvents()
                                    Loop
                                Else
                                    frmReminder.Timer1.Enabled = True
                                    Do While frmReminder.Timer1.Enabled = True
                                        System.Windows.Forms.Application.DoEvents()
                                    Loop
                                End If

                            End If
                        Else
                            ' With announcements off, only the wait runs: either until the form is
                            ' hidden or until Timer1 is disabled.
                            If frmOptions.CheckBox4.Checked = True Then
                                frmReminder.Timer1.Enabled = False
                                Do While frmReminder.Visible = True
                                    System.Windows.Forms.Application.DoEvents()
                                Loop
                            Else
                                frmReminder.Timer1.Enabled = True
                                Do While frmReminder.Timer1.Enabled = True
                                    System.Windows.Forms.Application.DoEvents()
                                Loop
                            End If
                        End If
                        ' After a timer-based wait the form may still be on screen. This loop
                        ' keeps reading paused until frmReminder is hidden, so the next line is
                        ' handled only after the form is hidden.
                        While frmReminder.Visible = True
                            System.Windows.Forms.Application.DoEvents()
                        End While
                    End If
                ' Today itself is left out because the loop starts at 1. If today is day 0, an
                ' entry dated day 3 matches when iCount is 3, and an entry dated day 8 matches
                ' nothing.
                Case "Reminder Week"
                    For iCount = 1 To 7
                        DayAhead = Date.Today.AddDays(iCount)
                        ' An entry's date equals at most one DayAhead value, so each line is shown
                        ' at most once per call even though all seven days are tried.
                        If IsDate(sDateOccurance) AndAlso CDate(sDateOccurance) = DayAhead Then
                            frmReminder.Label1.Text = sDateOccurance & " " & sText
                            frmReminder.Visible = True
                            frmReminder.Show()
                            System.Windows.Forms.Application.DoEvents()
                            ' This follows the same announcement and wait flow as the Today case.
                            If frmOptions.CheckBox5.Checked = True Then
                                If frmOptions.Option1.Checked = True Then
                                    If frmOptions.CheckBox1.Checked = True Then
                                        Character.SoundEffectsOn = True
                                    Else
                                        Character.SoundEffectsOn = False
                                    End If
                                    Character.Show()
                                    Character.Play("Congratulate")
                                    Character.Speak(sDateOccurance)
                                    Character.Speak(sText)
                                    System.Windows.Forms.Application.DoEvents()

                                    If frmOptions.CheckBox4.Checked = True Then
                                        frmReminder.Timer1.Enabled = False
                                        Do While frmReminder.Visible = True
                                            System.Windows.Forms.Application.DoEvents()
                                        Loop
                                    Else
                                        frmReminder.Timer1.Enabled = True
                                        Do While frmReminder.Timer1.Enabled = True
                                            System.Windows.Forms.Application.DoEvents()
                                        Loop
                                    End If
                                End If
                                If frmOptions.Option2.Checked = True Then
                                    Voice.Speak(sDateOccurance)
                                    Voice.Speak(sText)
                                    System.Windows.Forms.Application.DoEvents()
                                    If frmOptions.CheckBox4.Checked = True Then
                                        frmReminder.Timer1.Enabled = False
                                        Do While frmReminder.Visible = True
                                            System.Windows.Forms.Application.DoEvents()
                                        Loop
                                    Else
                                        frmReminder.Timer1.Enabled = True
                                        Do While frmReminder.Timer1.Enabled = True
                                            System.Windows.Forms.Application.DoEvents()
                                        Loop
                                    End If

                                End If
                            Else
                                If frmOptions.CheckBox4.Checked = True Then
                                    frmReminder.Timer1.Enabled = False
                                    Do While frmReminder.Visible = True
                                        System.Windows.Forms.Application.DoEvents()
                                    Loop
                                Else
                                    frmReminder.Timer1.Enabled = True
                                    Do While frmReminder.Timer1.Enabled = True
                                        System.Windows.Forms.Application.DoEvents()
                                    Loop
                                End If
                            End If
                            While frmReminder.Visible = True
                                System.Windows.Forms.Application.DoEvents()
                            End While
                        End If
                    Next iCount
                ' The window is 30 days, not a calendar month. Day 30 ahead matches and day 31
                ' does not. An entry 3 days ahead matches here as well as in the Week case.
                Case "Reminder Mouth"
                    For iCount = 1 To 30
                        DayAhead = Date.Today.AddDays(iCount)
                        ' As in the Week case, a line matches at most one of the 30 days tried.
                        If IsDate(sDateOccurance) AndAlso CDate(sDateOccurance) = DayAhead Then
                            frmReminder.Label1.Text = sDateOccurance & " " & sText
                            frmReminder.Visible = True
                            frmReminder.Show()
                            System.Windows.Forms.Application.DoEvents()
                            If frmOptions.CheckBox5.Checked = True Then
                                If frmOptions.Option1.Checked = True Then
                                    If frmOptions.CheckBox1.Checked = True Then
                                        Character.SoundEffectsOn = True
                                    Else
                                        Character.SoundEffectsOn = False
                                    End If
                                    Character.Show()
                                    Character.Play("Congratulate")
                                    Character.Speak(sDateOccurance)
                                    Character.Speak(sText)
                                    System.Windows.Forms.Application.DoEvents()
                                    If frmOptions.CheckBox4.Checked = True Then
                                        frmReminder.Timer1.Enabled = False
                                        Do While frmReminder.Visible = True
                                            System.Windows.Forms.Application.DoEvents()
                                        Loop
                                    Else
                                        frmReminder.Timer1.Enabled = True
                                        Do While frmReminder.Timer1.Enabled = True
                                            System.Windows.Forms.Application.DoEvents()
                                        Loop
                                    End If
                                End If
                                If frmOptions.Option2.Checked = True Then
                                    Voice.Speak(sDateOccurance)
                                    Voice.Speak(sText)
                                    System.Windows.Forms.Application.DoEvents()
                                    If frmOptions.CheckBox4.Checked = True Then
                                        frmReminder.Timer1.Enabled = False
                                        Do While frmReminder.Visible = True
                                            System.Windows.Forms.Application.DoEvents()
                                        Loop
                                    Else
                                        frmReminder.Timer1.Enabled = True
                                        Do While frmReminder.Timer1.Enabled = True
                                            System.Windows.Forms.Application.DoEvents()
                                        Loop
                                    End If
                                End If
                            Else
                                If frmOptions.CheckBox4.Checked = True Then
                                    frmReminder.Timer1.Enabled = False
                                    Do While frmReminder.Visible = True
                                        System.Windows.Forms.Application.DoEvents()
                                    Loop
                                Else
                                    frmReminder.Timer1.Enabled = True
                                    Do While frmReminder.Timer1.Enabled = True
                                        System.Windows.Forms.Application.DoEvents()
                                    Loop
                                End If
                            End If
                            While frmReminder.Visible = True
                                System.Windows.Forms.Application.DoEvents()
                            End While
                        End If
                    Next iCount

            End Select
        Loop
        FileClose(ifreefile)
    End Sub

    ''' <summary>
    ''' ErrorFound names where the error happened and ErrorNumber is the caller's error number. The
    ''' method shows a message box, appends an entry to the log and then asks about sending a
    ''' report. Because On Error Resume Next is active, a failure to open or write the log does not
    ''' stop the prompts.
    ''' </summary>
    Public Sub HandleErrors(ByVal ErrorFound As String, ByVal ErrorNumber As Integer)
        Dim ErrorDescription As String = Err.Description
        On Error Resume Next
        Dim ErrorLog As String
        Dim Findings As String
        Dim iFreeFile As Integer
        Dim sLine As String
        Dim sAllLines As String = ""
        ' The log lives in the application's directory, not in Documents. Append mode creates the
        ' file if it does not exist, and nothing in this method trims it.
        ErrorLog = My.Application.Info.DirectoryPath & "\errorlog.log"
        ' The description is the caller's error, kept before On Error cleared Err. The caller
        ' supplies only the location and number.
        MsgBox("Tech Speech generated an error!" & vbCrLf & vbCrLf & "Error Found In: " & ErrorFound & vbCrLf & "Error Number: " & ErrorNumber & vbCrLf & "Error Description: " & ErrorDescription, vbInformation, "Error Information")
        iFreeFile = FreeFile()
        FileOpen(iFreeFile, ErrorLog, OpenMode.Append)
        ' Each entry is five lines: the current date and time, the location, the number, the
        ' description and a blank separator.
        PrintLine(iFreeFile, Date.Now)
        PrintLine(iFreeFile, "Error Found In: " & ErrorFound)
        PrintLine(iFreeFile, "Error Number: " & ErrorNumber)
        PrintLine(iFreeFile, "Error Description: " & ErrorDescription)
        PrintLine(iFreeFile, "")
        FileClose(iFreeFile)

        Findings = MsgBox("Would you like to send an error report?", vbYesNo, "Send Error Report?")
        If Findings = vbYes Then
            ' When the user answers yes, the same file number is reused now that the log is
            ' closed. Every line of the log, including earlier entries, is gathered into
            ' sAllLines, ending each with a CRLF.
            FileOpen(iFreeFile, ErrorLog, OpenMode.Input)
            Do While Not EOF(iFreeFile)
                sLine = LineInput(iFreeFile)
                sAllLines = sAllLines & sLine & vbCrLf
            Loop
            FileClose(iFreeFile)
        Else

        End If
    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''' <summary>
    ''' Closing by the user, such as the title-bar button or Alt+F4, is cancelled and the form is
    ''' only hidden, so the program keeps running. Other reasons, such as Windows shutting down or
    ''' an Application.Exit call, let the close go ahead.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        On Error Resume Next
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        Else

        End If
    End Sub

    ''' <summary>
    ''' Every step runs under On Error Resume Next, so a bad saved value or a failing Load routine
    ''' is skipped and the rest of startup still runs.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error Resume Next
        Me.txtFullView.Top = 26
        ' GetSetting reads strings saved under the product name, and they are converted to numbers
        ' on assignment. On a first run with nothing saved, the window is 716 by 392 and the
        ' splitter sits at 326.
        Me.Height = GetSetting(My.Application.Info.ProductName, "StartUp", "Height", "392")
        Me.Width = GetSetting(My.Application.Info.ProductName, "StartUp", "Width", "716")
        SplitContainer1.SplitterDistance = GetSetting(My.Application.Info.ProductName, "StartUp", "SplitContainer", "326")
        ' A saved Top of "300", or no saved Top at all, centres the window. Any other value
        ' restores both Top and Left, so a window saved with its top exactly at 300 is centred
        ' rather than restored.
        If GetSetting(My.Application.Info.ProductName, "StartUp", "Top", "300") = "300" Then
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Else
            Me.Top = GetSetting(My.Application.Info.ProductName, "StartUp", "Top", "300")
            Me.Left = GetSetting(My.Application.Info.ProductName, "StartUp", "Left", "300")
        End If
        ' The count comes from the "Default" key and starts at 1. The activation menu item stays
        ' hidden below 20: at 19 it is hidden and at 20 it is shown.
        NumberOfUse = GetSetting(My.Application.Info.ProductName, "StartUp", "Default", "1")
        If NumberOfUse < 20 Then
            ActivationToolStripMenuItem.Visible = False
        Else
            ActivationToolStripMenuItem.Visible = True
        End If

        'Reinalize all toolstrip buttons
        AddHandler ToolStripButton2.Click, AddressOf OpenTextFileToolStripMenuItem_Click
        ' Each toolbar button shares a menu item's Click handler, so a button and its menu item
        ' always do the same thing. The handlers are attached here in Load, once each time the
        ' form loads.
        AddHandler ToolStripButton3.Click, AddressOf SaveToTextFileToolStripMenuItem_Click
        AddHandler ToolStripButton10.Click, AddressOf SaveToWaveFileToolStripMenuItem_Click
        AddHandler ToolStripButton4.Click, AddressOf CutToolStripMenuItem_Click
        AddHandler ToolStripButton5.Click, AddressOf CopyToolStripMenuItem_Click
        AddHandler ToolStripButton6.Click, AddressOf PasteToolStripMenuItem_Click
        AddHandler ToolStripButton12.Click, AddressOf StartDictationToolStripMenuItem_Click
        AddHandler ToolStripButton11.Click, AddressOf SoundControlToolStripMenuItem_Click
        AddHandler ToolStripButton13.Click, AddressOf SpeechControlToolStripMenuItem_Click
        AddHandler ToolStripButton8.Click, AddressOf OptionsToolStripMenuItem_Click
        AddHandler ToolStripButton7.Click, AddressOf SpellingGrammerCheckerToolStripMenuItem_Click
        ' The Today, Week and Mouth menu items are connected to the handlers whose names end in 2.
        AddHandler TodayToolStripMenuItem.Click, AddressOf Me.TodayToolStripMenuItem2_Click
        AddHandler WeekToolStripMenuItem.Click, AddressOf Me.WeekToolStripMenuItem2_Click
        AddHandler MouthToolStripMenuItem.Click, AddressOf Me.MouthToolStripMenuItem2_Click
        AddHandler ToolStripButton9.Click, AddressOf HelpToolStripMenuItem1_Click


        ' These run before Character and the frmOptions boxes are read below.
        LoadChar()
        LoadOptions()
        LoadCommands()
        LoadShortCut()
        LoadReminder()
        LoadWaveFiles()
        ' The first status strip item takes the first image in ImageList1 as its starting icon.
        StatusStrip1.Items(0).Image = ImageList1.Images(0)

        'Reinalize speaking flags
        m_speakFlags = SpeechVoiceSpeakFlags.SVSFlagsAsync Or SpeechVoiceSpeakFlags.SVSFPurgeBeforeSpeak Or SpeechVoiceSpeakFlags.SVSFIsXML

        SetSpeakingState(False, False)

        ' The saved position is applied before Show, so Character appears where it was left. The
        ' defaults are 18 for Top and -40 for Left. Check1 decides whether it appears at startup.
        Character.Top = GetSetting(My.Application.Info.ProductName, "Character", "Top", "18")
        Character.Left = GetSetting(My.Application.Info.ProductName, "Character", "Left", "-40")
        If frmOptions.Check1.Checked = True Then
            Character.Show()
        End If

        ' When CheckBox2 is set, today's reminders are checked inside Load. Since CheckReminders
        ' waits on each reminder, the remaining Load steps, including folder creation and setting
        ' FormLoading, wait until every reminder due today has been dismissed or timed out.
        If frmOptions.CheckBox2.Checked = True Then

            CheckReminders("Reminder Today")
        End If
        ' Both folders are created only when "Tech Speech" is missing. If that folder exists
        ' without "Wave Files", the subfolder is not created here. Because this runs after the
        ' reminder check, a first run finds no reminders file and the check returns early.
        If My.Computer.FileSystem.DirectoryExists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech") = False Then
            My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech")
            My.Computer.FileSystem.CreateDirectory(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\Wave Files")
        End If
        ' FormLoading is set to True as the final step, after every setting, handler and Load
        ' routine above has run.
        FormLoading = True

    End Sub

    Private Sub Agent1_ActivateInput(ByVal sender As Object, ByVal e As AxAgentObjects._AgentEvents_ActivateInputEvent) Handles Agent1.ActivateInput
    End Sub

End Class
