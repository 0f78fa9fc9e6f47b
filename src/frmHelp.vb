''' <summary>
''' Shows the program's help inside an embedded web browser control, loading local HTML pages from a
''' help folder beside the application's executable. Apart from the exit item, each handler with a
''' body builds a full file path from the application directory plus a fixed page name and passes it
''' to WebBrowser1.Navigate. The browser control is the only state the handlers share, so the most
''' recent click decides which page is on screen. The form opens on the installation how-to page and
''' is torn down through its exit menu item.
''' </summary>
Public Class frmHelp

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Dispose closes the window and frees the form along with its child controls, including
        ' the browser. A disposed form cannot be shown again, so code that opens help needs a new
        ' frmHelp instance each time.
        Me.Dispose()
    End Sub

    Private Sub HowToInstallToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HowToInstallToolStripMenuItem.Click
        ' The page name starts with a backslash because DirectoryPath has no trailing separator.
        ' With the program in C:\Tools, the result is C:\Tools\help\installinghowto.htm. Every
        ' handler below repeats this pattern, so renaming or moving the help folder means editing
        ' each string.
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\installinghowto.htm"
        ' Navigate starts loading and returns at once. The page appears when the browser finishes,
        ' and a later click simply replaces it.
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub WhatNeedsToBeInstalledToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WhatNeedsToBeInstalledToolStripMenuItem.Click
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\installingwhatneeds.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub WindowsVistaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WindowsVistaToolStripMenuItem.Click
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\usinginvista.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub WindowsXPToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\howtoplay.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub TopMenuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopMenuToolStripMenuItem.Click
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\topmenu.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub ToolBarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolBarToolStripMenuItem.Click
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\toolbar.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub ToolsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\howtoplay.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click

    End Sub

    Private Sub HotKeysToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HotKeysToolStripMenuItem.Click
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\hotkeys.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub OpeningFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpeningFilesToolStripMenuItem.Click
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\openingfiles.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub SavingFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SavingFilesToolStripMenuItem.Click
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\savingfiles.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub TextReadingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextReadingToolStripMenuItem.Click
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\textreading.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub CreatingItemsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CreatingItemsToolStripMenuItem.Click

    End Sub

    Private Sub ShortCutsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\howtoplay.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub RemindersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemindersToolStripMenuItem.Click
        ' Two menu items open reminders.htm: this one and RemindersToolStripMenuItem1 further
        ' down. A change to this page name has to be made in both handlers to keep them in step.
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\reminders.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub VoiceCommandsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VoiceCommandsToolStripMenuItem.Click
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\voicecommands.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub StartDictationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartDictationToolStripMenuItem.Click
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\dictation.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub UpdatesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpdatesToolStripMenuItem.Click
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\updates.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub TrToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\howtoplay.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub ContactInformationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContactInformationToolStripMenuItem.Click
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\contactinformation.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub WereAreMyFilesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\howtoplay.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub TTSVoiceEnginesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TTSVoiceEnginesToolStripMenuItem.Click
        ' The two text-to-speech topics use different files: ttsvoiceengines.htm here and
        ' texttospeechengines.htm in the last handler. Each page can be edited or renamed without
        ' affecting the other, as long as the matching string is updated.
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\ttsvoiceengines.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub CharactersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CharactersToolStripMenuItem.Click
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\characters.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub StartUpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartUpToolStripMenuItem.Click
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\startup.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub RemindersToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemindersToolStripMenuItem1.Click
        ' This has the same target as the first reminders item, so the two path strings must stay
        ' identical or the menus will show different pages.
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\reminders.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub frmHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs once, before the window first appears, so this line sets the starting page. It
        ' is the same file the how-to-install menu item opens, so changing the opening page only
        ' requires editing this string.
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\installinghowto.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub

    Private Sub MoreTextToSpeechEnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoreTextToSpeechEnToolStripMenuItem.Click
        ' This handler is reached from its own menu item and always loads texttospeechengines.htm,
        ' whatever page was showing before.
        Dim urlPage As String = My.Application.Info.DirectoryPath & "\help\texttospeechengines.htm"
        WebBrowser1.Navigate(urlPage)
    End Sub
End Class
