' Handles the main form's events for the saved reminders list, the voice command shortcut list,
' the wave file list, the tray icon, speech recognition and a usage-count gate in front of several
' menu items. Each list row shows its two parts joined by " - ", while the files in the app's
' folder under My Documents store them joined by "]". Every edit therefore rewrites the whole file
' from the list rows, converting each separator back, and then reloads through LoadReminder or
' LoadShortCut. Recognised phrases are inserted into the edit window at a position kept in
' m_cChars. NumberOfUse, RegNumber and msg are shared across the gated handlers.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the date picker and reminder text box from the clicked row, laid out as date, " - ",
    ''' text. For a row "ab - hi", InStr finds the hyphen at 4, Right takes 7 - 4 - 1 = 2 characters
    ''' ("hi") and Left takes 3 ("ab "). With On Error Resume Next, a statement that throws, such as
    ''' parsing a row with no date, is skipped and the handler goes on.
    ''' </summary>
    Private Sub listbSavedReminders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listbSavedReminders.Click
        'List box is used to select one of the saved reminders and then it is used to be able to delete it
        On Error Resume Next
        Dim fFileName As String

        ' Nothing is filled in unless the reminders file exists, even though the values come from
        ' the list row rather than the file.
        fFileName = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\reminders.txt"
        If My.Computer.FileSystem.FileExists(fFileName) Then
            'File is found
        Else
            Exit Sub ' End this search.
        End If

        Dim Result As Integer 'Result to hold search position if found

        Result = InStr(1, listbSavedReminders.SelectedItem.ToString(), "-")
        Dim txt As String = Microsoft.VisualBasic.Right(listbSavedReminders.SelectedItem.ToString(), Len(listbSavedReminders.SelectedItem.ToString()) - Result - 1)
        ' Left keeps the 11 characters before the hyphen, trailing space included, which CDate
        ' accepts. A date shown with hyphens would split inside the date, so the date part must
        ' not contain "-".
        Dim Date1 As Object = Microsoft.VisualBasic.Left(listbSavedReminders.SelectedItem.ToString(), Result - 1)
        DPSelectDate.Value = CDate(Date1)
        txtRemindertosay.Text = txt
    End Sub

    ''' <summary>
    ''' A right-click opens the shared list menu. All three items are enabled only while the
    ''' Reminders tab is selected; on any other tab only the first stays enabled.
    ''' </summary>
    Private Sub listbSavedReminders_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listbSavedReminders.MouseDown
        If e.Button = MouseButtons.Right Then
            If TabControl1.SelectedTab.Text = "Reminders" Then
                ContextMenuStrip2.Items(0).Enabled = True
                ContextMenuStrip2.Items(1).Enabled = True
                ContextMenuStrip2.Items(2).Enabled = True
            Else
                ContextMenuStrip2.Items(0).Enabled = True
                ContextMenuStrip2.Items(1).Enabled = False
                ContextMenuStrip2.Items(2).Enabled = False
            End If
            ' The menu opens at the click point, in coordinates relative to the list box.
            ContextMenuStrip2.Show(Me.listbSavedReminders, e.X, e.Y)
        End If
    End Sub

 
    ''' <summary>
    ''' Toggles recognition on and off. The label's own text is the only record of the current
    ''' state, so the string compared here must match exactly the text that the other branch writes.
    ''' </summary>
    Private Sub ToolStripStatusLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel1.Click
        ' Start and stops the recognization process
        MsgBox(e.ToString())

        If StatusStrip1.Items(0).Text = "Tech Speech is not Listening" Then
            'activate recognition
            Character.Listen(True)
            StatusStrip1.Items(0).Image = ImageList1.Images(1)
            StatusStrip1.Items(0).Text = "Tech Speech is Listening"
            ' Timer1 runs only while listening and is stopped again when recognition is turned
            ' off.
            Timer1.Enabled = True
          
        Else
            'De-activate recognition
            Character.Listen(False)

            StatusStrip1.Items(0).Image = ImageList1.Images(0)
            StatusStrip1.Items(0).Text = "Tech Speech is not Listening"

            Timer1.Enabled = False

        End If

    End Sub

    Private Sub ToolStripStatusLabel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click

    End Sub

    Private Sub SaveToTextFileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToTextFileToolStripMenuItem.Click
        ' GetSetting reads the count from the per-user Visual Basic settings under StartUp and
        ' falls back to "1" when it has never been saved.
        NumberOfUse = GetSetting(My.Application.Info.ProductName, "StartUp", "Default", "1")
        ' Below 20 the save goes ahead. From 20 on this item shows the message and stops, and no
        ' Reg value is checked here.
        If NumberOfUse < 20 Then
        Else
            msg = MsgBox("If you would like to continue using this software please click on Activation and the Buy Now link you will be sent an Activation Number by email.", vbInformation, "Tech Speech")
            Exit Sub
        End If
        SaveToText()
    End Sub

    Private Sub StatusStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles StatusStrip1.ItemClicked

    End Sub



    ''' <summary>
    ''' Speaks the typed text and then empties the box. KeyData carries the modifier keys, so only a
    ''' plain Enter matches; Shift+Enter and similar keys do not.
    ''' </summary>
    Private Sub txtEditwindow_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtEditwindow.KeyDown

        If CheckBox1.Checked = True Then
            If e.KeyData = Keys.Enter Then 'on Return I will start my speaking procedure
                Voice.Speak(txtEditwindow.Text, m_speakFlags)
                txtEditwindow.Text = ""
            End If
        End If

    End Sub

    Private Sub txtEditwindow_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEditwindow.TextChanged

    End Sub

    Private Sub UpdateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdateToolStripMenuItem.Click

        ' This handler uses NumberOfUse as it is already held rather than reading it from
        ' settings. Past 20 uses, the stored Reg value must equal the string compared below or the
        ' update check is refused.
        If NumberOfUse < 20 Then
        Else
            RegNumber = GetSetting(My.Application.Info.ProductName, "StartUp", "Reg", "01")
            If RegNumber = "51" Then
            Else
                msg = MsgBox("If you would like to continue using this software please click on Activation and the Buy Now link you will be sent an Activation Number by email.", vbInformation, "Tech Speech")
                Exit Sub
            End If
        End If

        ' The checks run in order: network first, then the ClickOnce deployment, and only then the
        ' update query itself.
        If Not My.Computer.Network.IsAvailable Then
            MsgBox("You must first connect to the internet.", MsgBoxStyle.Information, "Conection not found.")
        ElseIf My.Application.IsNetworkDeployed Then
            UpdateDeployment()
        Else
            MsgBox("Application is not ClickOnce deployed", MsgBoxStyle.Information, "No updates")
        End If


    End Sub

    ''' <summary>
    ''' Kept apart from the menu handler: a runtime without ClickOnce (Mono) cannot compile a method
    ''' that uses ApplicationDeployment, and the handler must still give its messages there.
    ''' </summary>
    Private Sub UpdateDeployment()
        ' CheckForUpdate queries the deployment's update location, which is why the network is
        ' checked before this method is called.
        If My.Application.Deployment.CheckForUpdate Then
            msg = MsgBox("Update is available for download. Would you like to update now?", MsgBoxStyle.YesNo, "Update Found")
            If msg = vbYes Then
                ' Update downloads and installs the new version; it runs the next time the
                ' application starts.
                My.Application.Deployment.Update()
            Else
                Exit Sub
            End If
        Else
            MsgBox("No updates are available for download", MsgBoxStyle.Information, "No updates")
        End If
    End Sub

    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click

    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click

    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click

    End Sub

    Private Sub DesktopToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DesktopToolStripMenuItem.Click
        CreateShortCut(1) ' desktop
    End Sub

    Private Sub StartUpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartUpToolStripMenuItem.Click
        CreateShortCut(2) ' Start up
    End Sub

    ''' <summary>
    ''' Lets the user pick an executable for a voice command and writes its full path into the path
    ''' box.
    ''' </summary>
    Private Sub butPathtoProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles butPathtoProgram.Click
        'Add Dialoge Properties
        ComDlgOpen.Title = "Select File To Run are Open"
        ComDlgOpen.Filter = "Exe Files (*.exe)|*.exe"
        ComDlgOpen.FilterIndex = 2
        ComDlgOpen.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.ProgramFiles
        ' The file name is cleared first, so an empty name after the dialog closes means the user
        ' cancelled.
        ComDlgOpen.FileName = "" 'dummy file name

        'Show Dialog
        ComDlgOpen.ShowDialog()

        If ComDlgOpen.FileName = "" Then
            'Canceled so exit
        Else
            'Write file path into text window
            txtPathtoProgram.Text = ComDlgOpen.FileName
        End If
    End Sub

    Private Sub AddShortCutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddShortCutToolStripMenuItem.Click

    End Sub

    Private Sub NotifyITechSpeeh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyITechSpeeh.Click

    End Sub

    ''' <summary>
    ''' Double-clicking the tray icon toggles the form between hidden and shown.
    ''' </summary>
    Private Sub NotifyITechSpeeh_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyITechSpeeh.MouseDoubleClick
        If Me.Visible = True Then
            Me.Hide()
       
        Else
            Me.Show()

        End If
    End Sub

    ''' <summary>
    ''' Keeps the tray menu in step with the window: the first item is enabled while the form is
    ''' visible and the second while it is hidden. It is refreshed on every hover, before the menu
    ''' can open.
    ''' </summary>
    Private Sub NotifyITechSpeeh_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyITechSpeeh.MouseMove

        If Me.Visible = True Then
            ContextMenuStrip1.Items(0).Enabled = True
            ContextMenuStrip1.Items(1).Enabled = False
        End If
        If Me.Visible = False Then
            ContextMenuStrip1.Items(0).Enabled = False
            ContextMenuStrip1.Items(1).Enabled = True
        End If
    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub

    Private Sub HideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideToolStripMenuItem.Click
        Me.Hide()
    End Sub

    Private Sub ShowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem.Click
        Me.Show()
    End Sub

    Private Sub HideF5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HideF5ToolStripMenuItem.Click
        Me.Hide()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
    
        frmAbout.ShowDialog()
    End Sub

    Private Sub ToolStripSeparator1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSeparator1.Click

    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub ToolStripButton11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton11.Click
        ' Opens the Windows Sound control panel applet through RunDll32, minimized with focus.
        Shell("RunDll32.exe shell32.dll,Control_RunDLL mmsys.cpl", AppWinStyle.MinimizedFocus)
    End Sub

    ''' <summary>
    ''' Inserts each recognised phrase into the edit window, followed by a space. m_cChars holds the
    ''' insertion point, so the caret or the user's typing does not move where the next phrase
    ''' lands.
    ''' </summary>
    Private Sub RecoContext_Recognition(ByVal StreamNumber As Integer, ByVal StreamPosition As Object, ByVal RecognitionType As SpeechLib.SpeechRecognitionType, ByVal Result As SpeechLib.ISpeechRecoResult) Handles RecoContext.Recognition

        Dim RetStr As String 'String used in text box
        ' GetText with 0 and -1 returns all elements of the phrase, with replacements applied
        ' because of True.
        RetStr = Result.PhraseInfo.GetText(0, -1, True)

        txtEditwindow.SelectionStart = m_cChars
        txtEditwindow.SelectedText = RetStr & " "
        ' The counter advances by the phrase length plus the added space; inserting "hello" at 0
        ' leaves m_cChars at 6. It is held as a Short.
        m_cChars = CShort(m_cChars + 1 + Len(RetStr))

    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        ' Settings are saved first because End stops the process at once, without raising the
        ' form's closing events.
        SaveSettings()
        End
    End Sub

    Private Sub FileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileToolStripMenuItem.Click

    End Sub

    Private Sub EditToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditToolStripMenuItem.Click

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        ' Opens the text to speech settings. The sapi.cpl applet is tried first, and if it is
        ' missing, the control.exe page is opened instead.
        On Error GoTo ErrHandler

        Dim shellStr As String
        ' Try running alternate text to speech control panel applet (xp)
        shellStr = Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles)
        shellStr = shellStr & "\Microsoft Shared\Speech\sapi.cpl"
        If My.Computer.FileSystem.FileExists(shellStr) Then
            Shell(shellStr, AppWinStyle.MinimizedFocus)
        Else ' Otherwise run text to speech for Vista
            shellStr = Environment.GetEnvironmentVariable("SystemRoot")
            shellStr = shellStr & "\system32\control.exe /name Microsoft.TextToSpeech"
            Shell(shellStr, AppWinStyle.MinimizedFocus)
        End If

' Both a normal finish and any error end here, so a failed launch closes the handler silently.
ErrHandler:

    End Sub


    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click

    End Sub

    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Saves the entered reminder, then resets the inputs to the current date and empty text so the
    ''' next entry starts fresh.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        'Add Reminder
        listbSavedReminders.Items.Clear()
        SaveReminder()
        DPSelectDate.Value = Date.Now
        txtRemindertosay.Text = ""
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        'Add Short Cut 
        SaveShortCut()
    End Sub

    ''' <summary>
    ''' Label2 turns black while the pointer is over it, and the tab page's MouseMove turns it white
    ''' again once the pointer leaves it for the page.
    ''' </summary>
    Private Sub Label2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label2.MouseMove
        Label2.ForeColor = System.Drawing.Color.Black
    End Sub

    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub

    Private Sub TabPage2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPage2.MouseMove

        Label2.ForeColor = System.Drawing.Color.White
    End Sub

    Private Sub Label1_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label1.MouseEnter

    End Sub

    ''' <summary>
    ''' Label1 uses the same hover effect, reset to white by TabPage1's MouseMove.
    ''' </summary>
    Private Sub Label1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Label1.MouseMove

        Label1.ForeColor = System.Drawing.Color.Black

    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub TabPage1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TabPage1.MouseMove
        Label1.ForeColor = System.Drawing.Color.White

   
    End Sub

    ''' <summary>
    ''' Removes the selected row from the list on the current tab, then rewrites that tab's file
    ''' from the rows that remain and reloads the list. A tab other than the two named ones does
    ''' nothing.
    ''' </summary>
    Private Sub DeleteItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteItemToolStripMenuItem.Click
        Dim NewFT As String
        Dim strFile As String
        Dim FN As Integer 'File counter

        ' FreeFile gives an unused file number, which both branches share because only one of them
        ' can run.
        FN = FreeFile()
        If TabControl1.SelectedTab.Text = "Reminders" Then
            ' A missing selection compares equal to "", so the handler exits before anything is
            ' removed or written.
            If listbSavedReminders.SelectedItem = "" Then Exit Sub 'Dont want to add an empty line!!
            listbSavedReminders.Items.Remove(listbSavedReminders.SelectedItem)
            strFile = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\reminders.txt"
            ' Output mode truncates the file, so the loop below must write back every remaining
            ' row.
            FileOpen(FN, strFile, OpenMode.Output)
            For i As Integer = 0 To listbSavedReminders.Items.Count - 1
                ' Each " - " is turned back into "]", the separator the file stores between the
                ' two parts.
                NewFT = Replace(listbSavedReminders.Items(i), " - ", "]")
                PrintLine(FN, NewFT)
            Next
            FileClose(FN)
            ' Reloading rebuilds the list from the file just written, so the shown rows match the
            ' stored ones.
            LoadReminder()
        End If
        If TabControl1.SelectedTab.Text = "Voice Commands" Then
            If lbShortCuts.SelectedItem = "" Then Exit Sub 'Dont want to add an empty line!!
            lbShortCuts.Items.Remove(lbShortCuts.SelectedItem)
            strFile = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\short cuts.txt"
            FileOpen(FN, strFile, OpenMode.Output)
            For i As Integer = 0 To lbShortCuts.Items.Count - 1
                NewFT = Replace(lbShortCuts.Items(i), " - ", "]")
                PrintLine(FN, NewFT)
            Next
            FileClose(FN)
            LoadShortCut()
        End If
        
    End Sub

    ''' <summary>
    ''' Rewrites the reminders file with one year added to every selected row's date; unselected
    ''' rows are written back unchanged. GetSelected is checked row by row, so a multiple selection
    ''' shifts each selected row.
    ''' </summary>
    Private Sub AddYearToItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddYearToItemToolStripMenuItem.Click
        'Puts one year to the selected reminder
        Dim NewFT As String
        If listbSavedReminders.SelectedItem = "" Then Exit Sub 'Dont want to add an empty line!!
        Dim strFile As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\reminders.txt"
        Dim FN As Integer = FreeFile()
        FileOpen(FN, strFile, OpenMode.Output)

        'cycle through list
        For i As Integer = 0 To listbSavedReminders.Items.Count - 1
            ' Replace converts every " - ", but InStr and Split below use only the first "]", so
            ' reminder text containing " - " stays with the text part.
            NewFT = Replace(listbSavedReminders.Items(i), " - ", "]")
            ' A row whose text before "]" is no date is copied unchanged.
            If listbSavedReminders.GetSelected(i) AndAlso IsDate(Split(NewFT, "]")(0)) Then
                Dim start As Integer
                Dim txt
                Dim Date1 As Date
                ' For "ab]hi", start is 3, the text is the 5 - 3 = 2 characters "hi" and the date
                ' is "ab". AddYears moves 29 February to 28 February when the target year has no
                ' leap day.
                start = InStr(1, NewFT, "]", CompareMethod.Binary)
                txt = Microsoft.VisualBasic.Right(NewFT, Len(NewFT) - start)
                Date1 = Microsoft.VisualBasic.Left(NewFT, start - 1)
                Date1 = Date1.AddYears(1)  ' change year
                ' The date is written back through string concatenation, so it takes the current
                ' culture's date format rather than the text it was read from.
                PrintLine(FN, Date1 & "]" & txt)
            Else
                PrintLine(FN, NewFT)
            End If
        Next
        FileClose(FN)
        ' Reloading shows the new dates and drops the old selection.
        LoadReminder()


    End Sub

    ''' <summary>
    ''' Mirrors the add-a-year handler with AddYears(-1). Under On Error Resume Next, a statement
    ''' that throws is skipped and the loop goes on to the next statement.
    ''' </summary>
    Private Sub DeleteYearToSelectedItemsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteYearToSelectedItemsToolStripMenuItem.Click
        'Takes one year off the selected items
        On Error Resume Next
        Dim NewFT As String
        If listbSavedReminders.SelectedItem = "" Then Exit Sub 'Dont want to add an empty line!!
        Dim FN As Integer = FreeFile()
        Dim strFile As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\reminders.txt"
        FileOpen(FN, strFile, OpenMode.Output)

        'cycle through list
        For i As Integer = 0 To listbSavedReminders.Items.Count - 1
            ' Selected rows whose first part is not a date are copied unchanged, just as in the
            ' add-a-year handler.
            NewFT = Replace(listbSavedReminders.Items(i), " - ", "]")
            ' A row whose text before "]" is no date is copied unchanged.
            If listbSavedReminders.GetSelected(i) AndAlso IsDate(Split(NewFT, "]")(0)) Then
                Dim start As Integer
                Dim txt
                Dim Date1 As Date
                start = InStr(1, NewFT, "]", CompareMethod.Binary)
                txt = Microsoft.VisualBasic.Right(NewFT, Len(NewFT) - start)
                Date1 = Microsoft.VisualBasic.Left(NewFT, start - 1)
                Date1 = Date1.AddYears(-1)  ' change year
                PrintLine(FN, Date1 & "]" & txt)
            Else
                PrintLine(FN, NewFT)
            End If
        Next
        FileClose(FN)
        LoadReminder()
    End Sub


    ''' <summary>
    ''' Fills the phrase and program path boxes from the clicked shortcut row, which shows the
    ''' phrase, " - ", and then the path. The split is at the first "-", so a phrase that itself
    ''' contains a hyphen is cut inside the phrase.
    ''' </summary>
    Private Sub lbShortCuts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbShortCuts.Click
        On Error Resume Next
        Dim fFileName As String


        fFileName = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\short cuts.txt"
        If My.Computer.FileSystem.FileExists(fFileName) Then
            'File is found
        Else
            Exit Sub ' End this search.
        End If

        Dim Result As Integer 'Result to hold search position if found

        Result = InStr(1, lbShortCuts.SelectedItem.ToString(), "-")
        Dim ProgramPath As String = Microsoft.VisualBasic.Right(lbShortCuts.SelectedItem.ToString(), Len(lbShortCuts.SelectedItem.ToString()) - Result - 1)
        ' Left keeps the space before the hyphen, so the phrase box receives a trailing space.
        Dim PhraseToListenFor As String = Microsoft.VisualBasic.Left(lbShortCuts.SelectedItem.ToString(), Result - 1)
        txtWordtolistenfor.Text = PhraseToListenFor
        txtPathtoProgram.Text = ProgramPath

    End Sub

    ''' <summary>
    ''' Uses the same menu rules as the reminders list, but opens the menu over the shortcut list.
    ''' </summary>
    Private Sub lbShortCuts_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbShortCuts.MouseDown
        If e.Button = MouseButtons.Right Then
            If TabControl1.SelectedTab.Text = "Reminders" Then
                ContextMenuStrip2.Items(0).Enabled = True
                ContextMenuStrip2.Items(1).Enabled = True
                ContextMenuStrip2.Items(2).Enabled = True
            Else
                ContextMenuStrip2.Items(0).Enabled = True
                ContextMenuStrip2.Items(1).Enabled = False
                ContextMenuStrip2.Items(2).Enabled = False
            End If
            ContextMenuStrip2.Show(Me.lbShortCuts, e.X, e.Y)
        End If
    End Sub

    ''' <summary>
    ''' Plays the wave file named by the item, plus ".wav", from the app's Wave Files folder.
    ''' WaitToComplete blocks the form until playback ends.
    ''' </summary>
    Private Sub ListbWavefiles_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListbWavefiles.MouseDoubleClick
        If ListbWavefiles.SelectedItem = "" Then Exit Sub
        My.Computer.Audio.Play(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\Wave Files\" & ListbWavefiles.SelectedItem & ".wav", AudioPlayMode.WaitToComplete)
    End Sub

    ''' <summary>
    ''' On an empty list, the first two menu items are hidden rather than disabled, leaving only the
    ''' items that need no selection.
    ''' </summary>
    Private Sub ListbWavefiles_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListbWavefiles.MouseDown
        If e.Button = MouseButtons.Right Then
            If ListbWavefiles.Items.Count = 0 Then
                ContextMenuStrip3.Items(0).Visible = False
                ContextMenuStrip3.Items(1).Visible = False
            Else
                ContextMenuStrip3.Items(0).Visible = True
                ContextMenuStrip3.Items(1).Visible = True
            End If
            ContextMenuStrip3.Show(Me.ListbWavefiles, e.X, e.Y)
        End If
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click

    End Sub

    Private Sub ContextMenuStrip3_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip3.Opening

    End Sub

    Private Sub PlayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayToolStripMenuItem.Click
        If ListbWavefiles.SelectedItem = "" Then Exit Sub
        My.Computer.Audio.Play(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\Wave Files\" & ListbWavefiles.SelectedItem & ".wav", AudioPlayMode.WaitToComplete)
    End Sub

    ''' <summary>
    ''' Deletes the selected item's wave file from disk and then reloads the list so it no longer
    ''' shows the file.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click

        If ListbWavefiles.SelectedItem = "" Then Exit Sub
        Kill(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\Wave Files\" & ListbWavefiles.SelectedItem & ".wav")
        LoadWaveFiles()
    End Sub

    Private Sub OpenFolderToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenFolderToolStripMenuItem.Click
        ' Opens the Wave Files folder in Explorer with focus.
        Shell("explorer.exe " & My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\Tech Speech\Wave Files\", AppWinStyle.NormalFocus)
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

    End Sub

    Private Sub TodayToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    ''' <summary>
    ''' Opens the activation form without a usage check, so activation stays reachable after the
    ''' limit.
    ''' </summary>
    Private Sub ActivationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ActivationToolStripMenuItem.Click
        ' if not activated at this point allow user to activate
        frmActivation.Show()
    End Sub

    ''' <summary>
    ''' Re-reads the usage count from settings and, past 20 uses, requires the stored Reg value to
    ''' match before checking for reminders due today.
    ''' </summary>
    Private Sub TodayToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TodayToolStripMenuItem2.Click
        'Runs the Sub that checks if reminders are today
        NumberOfUse = GetSetting(My.Application.Info.ProductName, "StartUp", "Default", "1")
        If NumberOfUse < 20 Then
        Else
            RegNumber = GetSetting(My.Application.Info.ProductName, "StartUp", "Reg", "01")
            If RegNumber = "51" Then
            Else
                msg = MsgBox("If you would like to continue using this software please click on Activation and the Buy Now link you will be sent an Activation Number by email.", vbInformation, "Tech Speech")
                Exit Sub
            End If
        End If

        CheckReminders("Reminder Today")
    End Sub

    ''' <summary>
    ''' Applies the same usage and Reg check, then passes the week label to CheckReminders.
    ''' </summary>
    Private Sub WeekToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeekToolStripMenuItem2.Click

        NumberOfUse = GetSetting(My.Application.Info.ProductName, "StartUp", "Default", "1")
        If NumberOfUse < 20 Then
        Else
            RegNumber = GetSetting(My.Application.Info.ProductName, "StartUp", "Reg", "01")
            If RegNumber = "51" Then
            Else
                msg = MsgBox("If you would like to continue using this software please click on Activation and the Buy Now link you will be sent an Activation Number by email.", vbInformation, "Tech Speech")
                Exit Sub
            End If
        End If

        CheckReminders("Reminder Week")
        ' runs the Sub that checks if reminders will start in one week
    End Sub


End Class
