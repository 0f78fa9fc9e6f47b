''' <summary>
''' Shows one reminder for CheckReminders, which waits on Timer1.Enabled and then on Visible.
''' </summary>
Public Class frmReminder

    Private Sub frmReminder_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' The delay option is in milliseconds.
        If Me.Visible Then Timer1.Interval = Math.Max(1, CInt(frmOptions.NumericUpDown5.Value))
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Me.Hide()
    End Sub

    Private Sub frmReminder_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub
End Class
