Option Strict Off
Option Explicit On

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Menu"
    Private Sub MouthToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MouthToolStripMenuItem2.Click

        ' The use count is read from the registry under the product name's StartUp key, and "1" is
        ' used when no value is stored yet.
        NumberOfUse = GetSetting(My.Application.Info.ProductName, "StartUp", "Default", "1")
        ' Below 20 the gate passes without reading the registration value. For example, a stored
        ' "19" continues, while "20" goes on to the registration check.
        If NumberOfUse < 20 Then
            ' don't worry will work fine until 20 is reached
        Else

            RegNumber = GetSetting(My.Application.Info.ProductName, "StartUp", "Reg", "01")
            ' Only the exact string "51" passes. The default "01", and any other value, shows the
            ' message and ends the handler.
            If RegNumber = "51" Then
                ' Don't worry verisons has been registerd
            Else
                ' You have used the software too many time please now register or stop using the software
                msg = MsgBox("If you would like to continue using this software please click on Activation and the Buy Now link you will be sent an Activation Number by email.", vbInformation, "Tech Speech")
                Exit Sub
            End If

        End If
        ' The argument is the same name that LoadCommands registers as a voice command, so the
        ' menu item and the spoken command pass the same text to CheckReminders.
        CheckReminders("Reminder Mouth")
    End Sub

    ''' <summary>
    ''' This runs the same gate as the handler above. A change to the limit or to the registration
    ''' test must be made in both handlers.
    ''' </summary>
    Private Sub StartDictationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartDictationToolStripMenuItem.Click

        NumberOfUse = GetSetting(My.Application.Info.ProductName, "StartUp", "Default", "1")
        If NumberOfUse < 20 Then
            ' don't worry will work fine until 20 is reached
        Else
            RegNumber = GetSetting(My.Application.Info.ProductName, "StartUp", "Reg", "01")
            If RegNumber = "51" Then
                ' Don't worry verisons has been registerd
            Else
                ' You have used the software too many time please now register or stop using the software
                msg = MsgBox("If you would like to continue using this software please click on Activation and the Buy Now link you will be sent an Activation Number by email.", vbInformation, "Tech Speech")
                Exit Sub
            End If
        End If
        StartDictation()
    End Sub

    Private Sub SoundControlToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SoundControlToolStripMenuItem.Click
        ' Errors from Shell, such as RunDll32 not being found, are ignored silently.
        On Error Resume Next
        Shell("RunDll32.exe shell32.dll,Control_RunDLL mmsys.cpl", AppWinStyle.MinimizedFocus)
    End Sub

    Private Sub SpeechControlToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeechControlToolStripMenuItem.Click
        ' A failure in either launch jumps to L0, which only ends the handler.
        On Error GoTo L0

        Dim FileName As String = Environment.GetFolderPath(Environment.SpecialFolder.CommonProgramFiles) + "\Microsoft Shared\Speech\sapi.cpl"

        ' When the Speech control panel file is absent, the fallback opens the text-to-speech page
        ' through control.exe instead.
        If My.Computer.FileSystem.FileExists(FileName) Then
            ' The quotes around FileName let the path contain spaces.
            Call Shell("RunDll32.exe shell32.dll,Control_RunDLL """ & FileName & """", AppWinStyle.MinimizedFocus)
        Else
            'Next, let's try the XP location of the control panel at "C:\Windows\system32\control.exe /name Microsoft.TextToSpeech"
            Call Shell(Environment.GetEnvironmentVariable("SystemRoot") + "\system32\control.exe /name Microsoft.TextToSpeech", AppWinStyle.MinimizedFocus)
        End If
L0:


    End Sub

    Private Sub ToolStripSplitButton1_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.ButtonClick

    End Sub

    Private Sub CheckRemindersToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckRemindersToolStripMenuItem1.Click

    End Sub

    Private Sub listbSavedReminders_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listbSavedReminders.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' This toggles a full view over the edit box. Text is copied into the full view when it is
    ''' shown and copied back when it is hidden, so edits made in either box survive the switch.
    ''' </summary>
    Private Sub ToolStripStatusLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripStatusLabel2.Click

        If txtFullView.Visible = False Then
            txtFullView.BringToFront()
            txtFullView.Text = txtEditwindow.Text
            txtFullView.Visible = True
        Else
            ' Copying back before hiding keeps the changes made in the full view.
            txtEditwindow.Text = txtFullView.Text
            txtFullView.Visible = False
        End If
    End Sub
    Private Sub LookUpWordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpWordToolStripMenuItem.Click

        Dim ClipText As String

        ' Only network availability is checked, not whether the site can be reached.
        If My.Computer.Network.IsAvailable = False Then
            MsgBox("You must first connect to the internet.", MsgBoxStyle.Information, "Conection not found.")
        Else
            ' The text is trimmed so that leading or trailing spaces do not count as a second word
            ' in the space test below.
            ClipText = Trim(My.Computer.Clipboard.GetText)
            If ClipText = "" Then
                MsgBox("No Word to look up.", MsgBoxStyle.Information, "No Word to look up.")
                Exit Sub
            End If
            ' Only spaces split words here. A tab or line break inside the text still passes and
            ' goes into the URL.
            If InStr(1, ClipText, " ") > 0 Then
                MsgBox("There can only be one word on the clipboard to look up at a time.", MsgBoxStyle.Information, "More then one word selected.")
            Else
                ' The word is appended to the URL as it is. For example, "cat" opens the wiki page
                ' for cat in the default handler for web links.
                Process.Start("http://en.wikipedia.org/wiki/" & ClipText)
            End If
        End If

    End Sub
#End Region

End Class
