''' <summary>
''' The options that frmMain reads while it runs: LoadOptions fills this window at start and
''' SaveSettings saves it on Exit, so closing it only hides it.
''' </summary>
Public Class frmOptions

    Private Sub VoiceCB_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VoiceCB.SelectedIndexChanged
        If frmMain.Voice Is Nothing OrElse VoiceCB.SelectedIndex < 0 Then Exit Sub
        frmMain.Voice.Voice = frmMain.Voice.GetVoices()(VoiceCB.SelectedIndex)
    End Sub

    Private Sub RateSldr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RateSldr.ValueChanged
        If frmMain.Voice IsNot Nothing Then frmMain.Voice.Rate = RateSldr.Value
    End Sub

    Private Sub VolumeSldr_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VolumeSldr.ValueChanged
        If frmMain.Voice IsNot Nothing Then frmMain.Voice.Volume = VolumeSldr.Value
    End Sub

    ''' <summary>
    ''' The chosen character is loaded at the next start: LoadChar and LoadOptions look its name up
    ''' in dirpaths.txt, where its "Picture:" line names the picture shown here.
    ''' </summary>
    Private Sub Combo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Combo1.SelectedIndexChanged
        On Error Resume Next
        SaveSetting(My.Application.Info.ProductName, "Character", "Name", Combo1.Text)
        Dim lines As String() = IO.File.ReadAllLines(IO.Path.Combine(My.Application.Info.DirectoryPath, "dirpaths.txt"))
        Dim found As Boolean = False
        For Each line As String In lines
            If line = "[" & Combo1.Text & "]" Then found = True
            If found AndAlso line.StartsWith("Picture:") Then
                PictureBox1.Image = Image.FromFile(IO.Path.Combine(My.Application.Info.DirectoryPath, "Characters", Combo1.Text, line.Substring(8)))
                Exit For
            End If
        Next
    End Sub

    Private Sub frmOptions_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
